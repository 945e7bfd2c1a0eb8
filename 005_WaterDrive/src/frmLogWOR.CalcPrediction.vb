Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Globalization
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid
Imports C1.C1Pdf
Partial Friend Class frmLogWOR
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' This validates the shared inputs, builds the monthly calendar, runs each checked trend in
    ''' the order Mid, Low, High, and then refreshes the report values, grid and chart. Validation
    ''' stops at the first missing input, so trends processed before it may already show new
    ''' results.
    ''' </summary>
    Private Sub btnCalcPred_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalcPred.Click
        Dim counter, i As Integer
        Dim calcMid_RemainingOilReserves, calcLow_RemainingOilReserves, calcHigh_RemainingOilReserves As Double
        Dim calcMid_FinalWOR_Days, calcLow_FinalWOR_Days, calcHigh_FinalWOR_Days As Double
        Dim calcMid_Rate_prev, calcMid_Rate_diff, calcLow_Rate_prev, calcLow_Rate_diff As Double
        Dim calcHigh_Rate_prev, calcHigh_Rate_diff As Double
        Dim calcMid_Rate_tot, calcLow_Rate_tot, calcHigh_Rate_tot As Double
        Dim calcMid_Rate_target, calcLow_Rate_target, calcHigh_Rate_target As Double
        Dim sPrompt As String
        Dim sTitle As MsgBoxStyle
        Dim Message As String
        Dim style As NumberStyles = NumberStyles.AllowLeadingWhite Or NumberStyles.AllowTrailingWhite Or NumberStyles.AllowLeadingSign Or NumberStyles.AllowTrailingSign Or NumberStyles.AllowDecimalPoint Or NumberStyles.AllowThousands Or NumberStyles.AllowExponent

        sTitle = MsgBoxStyle.Critical
        ' MsgBox takes the prompt, then the style, then the title. Message therefore becomes the
        ' caption of every validation box, and sTitle sets its icon.
        Message = "Please input a value"

        ' Every validation failure below sets this to False and leaves before the report, grid,
        ' chart or export buttons are touched.
        CalcSuccess = True

        'If the input has not been made, rectify this now
        'Start Date and End Date have date values
        If dtSStartDate.Text.Length > 0 Then
            StartDate = DateAdd(DateInterval.Day, 1, FindEOPM(dtSStartDate.Value))
        Else              'No start date provided
            sPrompt = "Please input a value for " & lblStartDate.Text
            MsgBox(sPrompt, sTitle, Message)     ' Display message.
            CalcSuccess = False
            ControlSetFocus(dtSStartDate)
            Exit Sub
        End If

        If dtSEndDate.Text.Length > 0 Then
            EndDate = FindEOCM(dtSEndDate.Value)
        Else              'No End date provided
            sPrompt = "Please input a value for " & lblEndDate.Text
            MsgBox(sPrompt, sTitle, Message)     ' Display message.
            CalcSuccess = False
            ControlSetFocus(dtSEndDate)
            Exit Sub
        End If

        'Prediction Frequency has a value selected
        If lstFrequency.SelectedIndex <> -1 Then
            ' The list position itself is the frequency code passed on to the report and grid
            ' routines. Reordering the items in lstFrequency changes the value those routines
            ' receive.
            ReportFrequency = lstFrequency.SelectedIndex
        Else              'No Prediction Frequency selected
            sPrompt = "Please select a value for " & lblFrequency.Text
            MsgBox(sPrompt, sTitle, Message)     ' Display message.
            CalcSuccess = False
            ControlSetFocus(lstFrequency)
            Exit Sub
        End If

        'Create a dates and days arrays
        ReDim CalcDates(DateDiff(DateInterval.Month, StartDate, EndDate) + 1)
        ReDim CalcDays(DateDiff(DateInterval.Month, StartDate, EndDate) + 1)
        'Establish CalcDates start date, and CalcDays number of days in the associated calculation month
        CalcDates(1) = StartDate
        Do
            ' counter starts at 0 from its declaration, so the first pass fills index 1. The same
            ' variable is reused later as the bisection pass count and as the fill index.
            counter = counter + 1
            CalcDates(counter) = DateAdd(DateInterval.Month, counter - 1, StartDate)
            ' The +1 makes the day count include both ends, so a period from the 1st to the 30th
            ' counts 30 days. These counts turn daily rates into monthly volumes, for example 1000
            ' per day over 31 days gives 31,000.
            CalcDays(counter) = DateDiff(DateInterval.Day, CalcDates(counter), FindEOCM(CalcDates(counter))) + 1
        Loop While CalcDates(counter) < DateAdd(DateInterval.Day, 1, FindEOPM(EndDate))
        ' NumCalcPeriods is taken from the array bound, not from how many passes the loop made.
        ' Every prediction array below is sized and walked to this bound.
        NumCalcPeriods = UBound(CalcDays)

        'Redimension the arrays
        ReDim calcMid_OilRate(NumCalcPeriods), calcMid_OilCum(NumCalcPeriods), calcMid_WOR(NumCalcPeriods), calcMid_WaterRate(NumCalcPeriods), calcMid_WaterCum(NumCalcPeriods)
        ' ReDim without Preserve clears these arrays on every run, even when this trend is
        ' unchecked. An unchecked trend therefore leaves zeros, not results from an earlier run.
        Calc_MID = chkMidPrediction.Checked
        If Calc_MID Then
            If cboMidInitialValue.SelectedIndex <> -1 Then
                ' The selected position is the mode: 0 uses MID_Inter, and 1 uses MID_Inter_mod,
                ' which is anchored on the last history point.
                Mid_InitValue = cboMidInitialValue.SelectedIndex
            Else              'No Initial Value selected
                sPrompt = "Please select a value for Initial Value Mid Trend"
                MsgBox(sPrompt, sTitle, Message)     ' Display message.
                CalcSuccess = False
                ControlSetFocus(cboMidInitialValue)
                Exit Sub
            End If

            If cboMidConvertTime.SelectedIndex <> -1 Then
                Mid_cTime = cboMidConvertTime.SelectedIndex
            Else              'No Mid Convert Time selected
                sPrompt = "Please select a value for Mid " & lblConvertTime.Text
                MsgBox(sPrompt, sTitle, Message)     ' Display message.
                CalcSuccess = False
                ControlSetFocus(cboMidConvertTime)
                Exit Sub
            End If

            If txtMidFinalValue.Text <> "" Then
                ' Parsing uses the current culture and allows thousands separators, a sign on
                ' either side, and an exponent.
                Mid_FinalWOR = Double.Parse(txtMidFinalValue.Text, style)
            Else              'No Mid Final Value provided
                sPrompt = "Please input a value for Mid " & lblFinalValue.Text
                MsgBox(sPrompt, sTitle, Message)     ' Display message.
                CalcSuccess = False
                ControlSetFocus(txtMidFinalValue)
                Exit Sub
            End If
            If txtMidPredRate.Text <> "" Then
                Mid_Rate = Double.Parse(txtMidPredRate.Text, style)
            Else              'No Mid Predicted Rate provided
                sPrompt = "Please input a value for Mid " & lblPredRate.Text
                MsgBox(sPrompt, sTitle, Message)     ' Display message.
                CalcSuccess = False
                ControlSetFocus(txtMidPredRate)
                Exit Sub
            End If

            If txtMidGradient.Text = "" Then
                sPrompt = "Please input a value for MID Case " & lblGradient.Text
                MsgBox(sPrompt, sTitle, Message)     ' Display message.
                CalcSuccess = False
                ControlSetFocus(txtMidGradient)
                Exit Sub
            End If

            If txtMidIntercept.Text = "" Then
                sPrompt = "Please input a value for MID Case " & lblIntercept.Text
                MsgBox(sPrompt, sTitle, Message)     ' Display message.
                CalcSuccess = False
                ControlSetFocus(txtMidIntercept)
                Exit Sub
            End If
            MID_Slope = Double.Parse(txtMidGradient.Text, style)
            MID_Inter = Double.Parse(txtMidIntercept.Text, style)

            ' Establish the time of intersection of WOR trend with calcMid_FinalWOR value predicted Date
            If Mid_InitValue = 0 Then 'Use Trend from History Match and adjust days forward to allow for the final WOR value predicted Date
                ' This inverts log10(WOR) = Slope × Cum / 1,000,000 + Intercept to find the
                ' cumulative oil, in millions, at which the trend reaches the final WOR. With
                ' Slope 0.5, Intercept -1 and a final WOR of 10, it gives (1 + 1) / 0.5 = 4. The
                ' final WOR must be positive and the slope nonzero; otherwise Log10 or the
                ' division gives an infinite or NaN result.
                calcMid_FinalWOR_Days = (Math.Log10(Mid_FinalWOR) - MID_Inter) / MID_Slope
            ElseIf Mid_InitValue = 1 Then 'Use Trend from History match and setting at the latest WOR value Date
                'modified intercept solely to honour the same Log10(WOR) value at this date
                MID_Inter_mod = Math.Log10(HistWOR(NoHistoryPoints)) - (MID_Slope * HistCumOilVolume(NoHistoryPoints) / 1000000)
                ' The modified intercept keeps the history slope but moves the line through the
                ' last history point. With HistWOR 4, Slope 0.5 and a last cumulative of
                ' 2,000,000, it is log10(4) - 1 ≈ -0.398. A final WOR of 10 is then reached at (1
                ' + 0.398) / 0.5 ≈ 2.796 million.
                calcMid_FinalWOR_Days = (Math.Log10(Mid_FinalWOR) - MID_Inter_mod) / MID_Slope
            End If

            ' Horizontal Backtrack starts from the last history oil rate and, month by month,
            ' solves for the oil rate whose oil plus water equals Mid_Rate.
            If Mid_cTime = 0 Then 'Horizontal Backtrack

                'Set initial values to last actual history match points
                calcMid_OilRate(0) = HistOilRate(NoHistoryPoints)
                ' Index 0 holds the last history point, so period 1 continues directly from it.
                calcMid_OilCum(0) = HistCumOilVolume(NoHistoryPoints)
                calcMid_WaterCum(0) = HistCumWaterVolume(NoHistoryPoints)

                ' Calculate WOR for each calculation date
                i = 0
                Do
                    i = i + 1
                    Select Case Mid_InitValue
                        Case 0 'Use Trend from History Match

                            ' Establish bounds for the bisection routine used to determine the oil rate which gives a compliment of water AND oil which adds up to the predicted rate
                            calcMid_Rate_tot = calcMid_OilRate(i - 1) * 10
                            ' The bracket runs from 0.00001 up to ten times the previous month's
                            ' oil rate, and the first trial is the previous rate itself. A root
                            ' outside this bracket cannot be reached, and the loop then ends on
                            ' the pass limit without meeting the 0.001 tolerance.
                            calcMid_Rate_prev = 0.00001
                            calcMid_OilRate(i) = calcMid_OilRate(i - 1)
                            'Iterate through bisection process (Max 100 times)
                            counter = 0
                            ' Cumulative oil depends on the trial rate, and WOR depends on
                            ' cumulative oil, so the rate cannot be solved directly and is found
                            ' by bisection. Each pass recomputes the cumulative, WOR and water
                            ' rate for the trial oil rate, then narrows the bracket.
                            Do
                                calcMid_OilCum(i) = calcMid_OilCum(i - 1) + calcMid_OilRate(i) * CalcDays(i)    ' Find the Cumulative Oil amount
                                ' The trend is linear in log10(WOR) against cumulative oil in
                                ' millions, so WOR = 10^(Slope × Cum / 1,000,000 + Intercept).
                                ' With Slope 0.5, Intercept -1 and a cumulative of 3,000,000, this
                                ' gives 10^0.5, about 3.16.
                                calcMid_WOR(i) = 10 ^ (calcMid_OilCum(i) / 1000000 * MID_Slope + MID_Inter)          ' Find the WOR log amount
                                calcMid_WaterRate(i) = calcMid_WOR(i) * calcMid_OilRate(i)                    ' Find the Water rate from WOR and OilRate
                                ' This difference equals oil plus water minus Mid_Rate. A positive
                                ' value means the total is too high, so the upper bound drops to
                                ' the trial rate and the next trial moves toward the lower bound.
                                ' Otherwise the lower bound rises to the trial rate and the next
                                ' trial moves toward the upper bound.
                                calcMid_Rate_diff = calcMid_OilRate(i) - (Mid_Rate - calcMid_WaterRate(i))
                                If calcMid_Rate_diff > 0 Then
                                    calcMid_Rate_tot = calcMid_OilRate(i)
                                    calcMid_OilRate(i) = (calcMid_OilRate(i) + calcMid_Rate_prev) / 2
                                Else
                                    calcMid_Rate_prev = calcMid_OilRate(i)
                                    calcMid_OilRate(i) = (calcMid_OilRate(i) + calcMid_Rate_tot) / 2
                                End If
                                counter = counter + 1
                                ' counter starts at 0 and is tested after it is incremented, so
                                ' the loop stops after the 101st pass at most.
                                If counter > 100 Then
                                    Exit Do
                                End If
                            Loop Until Math.Abs(Mid_Rate - (calcMid_OilRate(i) + calcMid_WaterRate(i))) <= 0.001

                        ' This is the same bisection as Case 0, except that the WOR comes from the
                        ' line through the last history point (MID_Inter_mod).
                        Case 1 'Use Trend from last History Match Point

                            ' Establish bounds for the bisection routine used to determine the oil rate which gives a compliment of water AND oil which adds up to the predicted rate
                            calcMid_Rate_tot = calcMid_OilRate(i - 1) * 10
                            calcMid_Rate_prev = 0.00001
                            calcMid_OilRate(i) = calcMid_OilRate(i - 1)
                            'Iterate through bisection process (Max 100 times)
                            counter = 0
                            Do
                                calcMid_OilCum(i) = calcMid_OilCum(i - 1) + calcMid_OilRate(i) * CalcDays(i)    ' Find the Cumulative Oil amount
                                calcMid_WOR(i) = 10 ^ (calcMid_OilCum(i) / 1000000 * MID_Slope + MID_Inter_mod)          ' Find the WOR log amount
                                calcMid_WaterRate(i) = calcMid_WOR(i) * calcMid_OilRate(i)                    ' Find the Water rate from WOR and OilRate
                                calcMid_Rate_diff = calcMid_OilRate(i) - (Mid_Rate - calcMid_WaterRate(i))
                                If calcMid_Rate_diff > 0 Then
                                    calcMid_Rate_tot = calcMid_OilRate(i)
                                    calcMid_OilRate(i) = (calcMid_OilRate(i) + calcMid_Rate_prev) / 2
                                Else
                                    calcMid_Rate_prev = calcMid_OilRate(i)
                                    calcMid_OilRate(i) = (calcMid_OilRate(i) + calcMid_Rate_tot) / 2
                                End If
                                counter = counter + 1
                                If counter > 100 Then
                                    Exit Do
                                End If
                            Loop Until Math.Abs(Mid_Rate - (calcMid_OilRate(i) + calcMid_WaterRate(i))) <= 0.001

                    End Select
                    ' This uses the water rate from the last tested trial. The stored oil rate for
                    ' the month is the midpoint set after that test, so the two can differ
                    ' slightly.
                    calcMid_WaterCum(i) = calcMid_WaterCum(i - 1) + calcMid_WaterRate(i) * CalcDays(i)   ' Find the Cumulative Water amount

                    ' Exit loop if final WOR value passed or the last calculation interval reached
                Loop Until calcMid_WOR(i) >= Mid_FinalWOR Or i >= NumCalcPeriods

                'Additional points have to be added until the end of the prediction period
                If i < NumCalcPeriods Then
                    ' The outer loop stops at the first month whose WOR reaches Mid_FinalWOR. From
                    ' that month to NumCalcPeriods the cumulatives are held flat, so the grid and
                    ' chart have a value for every month. Rates and WOR in those months stay at
                    ' zero from the ReDim.
                    For counter = i To NumCalcPeriods
                        calcMid_OilCum(counter) = calcMid_OilCum(i)
                        calcMid_WaterCum(counter) = calcMid_WaterCum(i)
                    Next counter
                End If

            ElseIf Mid_cTime = 1 Then 'Rate Change

                'Set initial values to last actual history match points
                calcMid_OilRate(0) = Mid_Rate
                calcMid_OilCum(0) = HistCumOilVolume(NoHistoryPoints)
                calcMid_WaterCum(0) = HistCumWaterVolume(NoHistoryPoints)

                ' Rate Change seeds index 0 with Mid_Rate as the oil rate and evaluates the WOR at
                ' the last history cumulative, so the total becomes Mid_Rate × (1 + WOR(0)). With
                ' Mid_Rate 1000 and WOR(0) 3, the total is 4000. This total is the stop test for
                ' each month below.
                calcMid_WOR(0) = 10 ^ (calcMid_OilCum(0) / 1000000 * MID_Slope + MID_Inter)
                calcMid_WaterRate(0) = calcMid_WOR(0) * calcMid_OilRate(0)
                calcMid_Rate_target = calcMid_OilRate(0) + calcMid_WaterRate(0)


                ' Calculate WOR for each calculation date
                i = 0
                Do
                    i = i + 1
                    Select Case Mid_InitValue
                        Case 0 'Use Trend from History Match

                            ' Establish bounds for the bisection routine used to determine the oil rate which gives a compliment of water AND oil which adds up to the predicted rate
                            calcMid_Rate_tot = calcMid_OilRate(i - 1) * 10
                            calcMid_Rate_prev = 0.00001
                            calcMid_OilRate(i) = calcMid_OilRate(i - 1)
                            'Iterate through bisection process (Max 100 times)
                            counter = 0
                            Do
                                calcMid_OilCum(i) = calcMid_OilCum(i - 1) + calcMid_OilRate(i) * CalcDays(i)    ' Find the Cumulative Oil amount
                                calcMid_WOR(i) = 10 ^ (calcMid_OilCum(i) / 1000000 * MID_Slope + MID_Inter)          ' Find the WOR log amount
                                calcMid_WaterRate(i) = calcMid_WOR(i) * calcMid_OilRate(i)                    ' Find the Water rate from WOR and OilRate
                                calcMid_Rate_diff = calcMid_OilRate(i) - (Mid_Rate - calcMid_WaterRate(i))
                                If calcMid_Rate_diff > 0 Then
                                    calcMid_Rate_tot = calcMid_OilRate(i)
                                    calcMid_OilRate(i) = (calcMid_OilRate(i) + calcMid_Rate_prev) / 2
                                Else
                                    calcMid_Rate_prev = calcMid_OilRate(i)
                                    calcMid_OilRate(i) = (calcMid_OilRate(i) + calcMid_Rate_tot) / 2
                                End If
                                counter = counter + 1
                                If counter > 100 Then
                                    Exit Do
                                End If
                            Loop Until Math.Abs(calcMid_Rate_target - (calcMid_OilRate(i) + calcMid_WaterRate(i))) <= 0.001

                        Case 1 'Use Trend from last History Match Point

                            ' Establish bounds for the bisection routine used to determine the oil rate which gives a compliment of water AND oil which adds up to the predicted rate
                            calcMid_Rate_tot = calcMid_OilRate(i - 1) * 10
                            calcMid_Rate_prev = 0.00001
                            calcMid_OilRate(i) = calcMid_OilRate(i - 1)
                            'Iterate through bisection process (Max 100 times)
                            counter = 0
                            Do
                                calcMid_OilCum(i) = calcMid_OilCum(i - 1) + calcMid_OilRate(i) * CalcDays(i)    ' Find the Cumulative Oil amount
                                calcMid_WOR(i) = 10 ^ (calcMid_OilCum(i) / 1000000 * MID_Slope + MID_Inter_mod)          ' Find the WOR log amount
                                calcMid_WaterRate(i) = calcMid_WOR(i) * calcMid_OilRate(i)                    ' Find the Water rate from WOR and OilRate
                                calcMid_Rate_diff = calcMid_OilRate(i) - (Mid_Rate - calcMid_WaterRate(i))
                                If calcMid_Rate_diff > 0 Then
                                    calcMid_Rate_tot = calcMid_OilRate(i)
                                    calcMid_OilRate(i) = (calcMid_OilRate(i) + calcMid_Rate_prev) / 2
                                Else
                                    calcMid_Rate_prev = calcMid_OilRate(i)
                                    calcMid_OilRate(i) = (calcMid_OilRate(i) + calcMid_Rate_tot) / 2
                                End If
                                counter = counter + 1
                                If counter > 100 Then
                                    Exit Do
                                End If
                            Loop Until Math.Abs(calcMid_Rate_target - (calcMid_OilRate(i) + calcMid_WaterRate(i))) <= 0.001

                    End Select

                    calcMid_WaterCum(i) = calcMid_WaterCum(i - 1) + calcMid_WaterRate(i) * CalcDays(i)   ' Find the Cumulative Water amount

                    ' Exit loop if final WOR value passed or the last calculation interval reached
                Loop Until calcMid_WOR(i) >= Mid_FinalWOR Or i >= NumCalcPeriods

                'Additional points have to be added until the end of the prediction period
                If i < NumCalcPeriods Then
                    For counter = i To NumCalcPeriods
                        calcMid_OilCum(counter) = calcMid_OilCum(i)
                        calcMid_WaterCum(counter) = calcMid_WaterCum(i)
                    Next counter
                End If

            End If

            ' Ultimate recovery comes from the analytic intersection above, not from the
            ' month-by-month run. It therefore does not depend on the dates, the target rate, or
            ' whether the WOR limit is reached within the prediction period.
            txtMid_UltRec.Text = Format(calcMid_FinalWOR_Days, "F4")
            ' Remaining reserves are the ultimate recovery less the last history cumulative in
            ' millions. With the figures above, 2.796 - 2 = 0.796.
            calcMid_RemainingOilReserves = calcMid_FinalWOR_Days - (HistCumOilVolume(NoHistoryPoints) / 1000000)
            txtMid_RemRec.Text = Format(calcMid_RemainingOilReserves, "F4")
            ' The guard keeps a zero or negative STOOIP out of the division. "P2" multiplies by
            ' 100, so 2.796 against a STOOIP of 10 shows as 27.96 %.
            If STOOIP > 0 Then
                txtMid_UltRec.Text = txtMid_UltRec.Text & ", " & Format(calcMid_FinalWOR_Days / STOOIP, "P2")
            End If
        End If

        'Perform calculations for LOW projection
        ReDim calcLow_OilRate(NumCalcPeriods), calcLow_OilCum(NumCalcPeriods), calcLow_WOR(NumCalcPeriods), calcLow_WaterRate(NumCalcPeriods), calcLow_WaterCum(NumCalcPeriods)
        ' Low validation runs only after the Mid trend has been computed and written out. An exit
        ' here leaves the Mid results in their text boxes, while the grid and chart keep their
        ' previous content. The Low steps follow Mid, using LOW_Slope, LOW_Inter and
        ' LOW_Inter_mod.
        Calc_LOW = chkLowPrediction.Checked
        If Calc_LOW Then
            If cboLowInitialValue.SelectedIndex <> -1 Then
                Low_InitValue = cboLowInitialValue.SelectedIndex
            Else              'No Initial Value selected
                sPrompt = "Please select a value for Initial Value Low Trend"
                MsgBox(sPrompt, sTitle, Message)     ' Display message.
                CalcSuccess = False
                ControlSetFocus(cboLowInitialValue)
                Exit Sub
            End If

            If cboLowConvertTime.SelectedIndex <> -1 Then
                Low_cTime = cboLowConvertTime.SelectedIndex
            Else              'No Low Convert Time selected
                sPrompt = "Please select a value for Low " & lblConvertTime.Text
                MsgBox(sPrompt, sTitle, Message)     ' Display message.
                CalcSuccess = False
                ControlSetFocus(cboLowConvertTime)
                Exit Sub
            End If

            If txtLowFinalValue.Text <> "" Then
                Low_FinalWOR = Double.Parse(txtLowFinalValue.Text, style)
            Else              'No Low Final Value provided
                sPrompt = "Please input a value for Low " & lblFinalValue.Text
                MsgBox(sPrompt, sTitle, Message)     ' Display message.
                CalcSuccess = False
                ControlSetFocus(txtLowFinalValue)
                Exit Sub
            End If

            If txtLowPredRate.Text <> "" Then
                Low_Rate = Double.Parse(txtLowPredRate.Text, style)
            Else              'No Low Predicted Rate provided
                sPrompt = "Please input a value for Low " & lblPredRate.Text
                MsgBox(sPrompt, sTitle, Message)     ' Display message.
                CalcSuccess = False
                ControlSetFocus(txtLowPredRate)
                Exit Sub
            End If

            If txtLowGradient.Text = "" Then
                sPrompt = "Please input a value for Low Case " & lblGradient.Text
                MsgBox(sPrompt, sTitle, Message)     ' Display message.
                CalcSuccess = False
                ControlSetFocus(txtLowGradient)
                Exit Sub
            End If
            If txtLowIntercept.Text = "" Then
                sPrompt = "Please input a value for Low Case " & lblIntercept.Text
                MsgBox(sPrompt, sTitle, Message)     ' Display message.
                CalcSuccess = False
                ControlSetFocus(txtLowIntercept)
                Exit Sub
            End If
            LOW_Slope = Double.Parse(txtLowGradient.Text, style)
            LOW_Inter = Double.Parse(txtLowIntercept.Text, style)

            ' Establish the time of intersection of WOR trend with calcLow_FinalWOR value predicted Date
            If Low_InitValue = 0 Then 'Use Trend from History Match and adjust days forward to allow for the final WOR value predicted Date
                calcLow_FinalWOR_Days = (Math.Log10(Low_FinalWOR) - LOW_Inter) / LOW_Slope
            ElseIf Low_InitValue = 1 Then 'Use Trend from History match and setting at the latest WOR value Date
                'modified intercept solely to honour the same Log10(WOR) value at this date
                LOW_Inter_mod = Math.Log10(HistWOR(NoHistoryPoints)) - (LOW_Slope * HistCumOilVolume(NoHistoryPoints) / 1000000)
                calcLow_FinalWOR_Days = (Math.Log10(Low_FinalWOR) - LOW_Inter_mod) / LOW_Slope
            End If

            If Low_cTime = 0 Then 'Horizontal Backtrack
                'Set initial values to last actual history match points
                calcLow_OilRate(0) = HistOilRate(NoHistoryPoints)
                calcLow_OilCum(0) = HistCumOilVolume(NoHistoryPoints)
                calcLow_WaterCum(0) = HistCumWaterVolume(NoHistoryPoints)

                ' Calculate WOR for each calculation date
                i = 0
                Do
                    i = i + 1
                    Select Case Low_InitValue
                        Case 0 'Use Trend from History Match

                            ' Establish bounds for the bisection routine used to determine the oil rate which gives a compliment of water AND oil which adds up to the predicted rate
                            calcLow_Rate_tot = calcLow_OilRate(i - 1) * 10
                            calcLow_Rate_prev = 0.00001
                            calcLow_OilRate(i) = calcLow_OilRate(i - 1)
                            'Iterate through bisection process (Max 100 times)
                            counter = 0
                            Do
                                calcLow_OilCum(i) = calcLow_OilCum(i - 1) + calcLow_OilRate(i) * CalcDays(i)    ' Find the Cumulative Oil amount
                                calcLow_WOR(i) = 10 ^ (calcLow_OilCum(i) / 1000000 * LOW_Slope + LOW_Inter)          ' Find the WOR log amount
                                calcLow_WaterRate(i) = calcLow_WOR(i) * calcLow_OilRate(i)                    ' Find the Water rate from WOR and OilRate
                                calcLow_Rate_diff = calcLow_OilRate(i) - (Low_Rate - calcLow_WaterRate(i))
                                If calcLow_Rate_diff > 0 Then
                                    calcLow_Rate_tot = calcLow_OilRate(i)
                                    calcLow_OilRate(i) = (calcLow_OilRate(i) + calcLow_Rate_prev) / 2
                                Else
                                    calcLow_Rate_prev = calcLow_OilRate(i)
                                    calcLow_OilRate(i) = (calcLow_OilRate(i) + calcLow_Rate_tot) / 2
                                End If
                                counter = counter + 1
                                If counter > 100 Then
                                    Exit Do
                                End If
                            Loop Until Math.Abs(Low_Rate - (calcLow_OilRate(i) + calcLow_WaterRate(i))) <= 0.001

                        Case 1 'Use Trend from last History Match Point

                            ' Establish bounds for the bisection routine used to determine the oil rate which gives a compliment of water AND oil which adds up to the predicted rate
                            calcLow_Rate_tot = calcLow_OilRate(i - 1) * 10
                            calcLow_Rate_prev = 0.00001
                            calcLow_OilRate(i) = calcLow_OilRate(i - 1)
                            'Iterate through bisection process (Max 100 times)
                            counter = 0
                            Do
                                calcLow_OilCum(i) = calcLow_OilCum(i - 1) + calcLow_OilRate(i) * CalcDays(i)    ' Find the Cumulative Oil amount
                                calcLow_WOR(i) = 10 ^ (calcLow_OilCum(i) / 1000000 * LOW_Slope + LOW_Inter_mod)          ' Find the WOR log amount
                                calcLow_WaterRate(i) = calcLow_WOR(i) * calcLow_OilRate(i)                    ' Find the Water rate from WOR and OilRate
                                calcLow_Rate_diff = calcLow_OilRate(i) - (Low_Rate - calcLow_WaterRate(i))
                                If calcLow_Rate_diff > 0 Then
                                    calcLow_Rate_tot = calcLow_OilRate(i)
                                    calcLow_OilRate(i) = (calcLow_OilRate(i) + calcLow_Rate_prev) / 2
                                Else
                                    calcLow_Rate_prev = calcLow_OilRate(i)
                                    calcLow_OilRate(i) = (calcLow_OilRate(i) + calcLow_Rate_tot) / 2
                                End If
                                counter = counter + 1
                                If counter > 100 Then
                                    Exit Do
                                End If
                            Loop Until Math.Abs(Low_Rate - (calcLow_OilRate(i) + calcLow_WaterRate(i))) <= 0.001

                    End Select
                    calcLow_WaterCum(i) = calcLow_WaterCum(i - 1) + calcLow_WaterRate(i) * CalcDays(i)   ' Find the Cumulative Water amount

                    ' Exit loop if final WOR value passed or the last calculation interval reached
                Loop Until calcLow_WOR(i) >= Low_FinalWOR Or i >= NumCalcPeriods

                'Additional points have to be added until the end of the prediction period
                If i < NumCalcPeriods Then
                    For counter = i To NumCalcPeriods
                        calcLow_OilCum(counter) = calcLow_OilCum(i)
                        calcLow_WaterCum(counter) = calcLow_WaterCum(i)
                    Next counter
                End If

            ElseIf Low_cTime = 1 Then 'Rate Change
                'Set initial values to last actual history match points
                calcLow_OilRate(0) = Low_Rate
                calcLow_OilCum(0) = HistCumOilVolume(NoHistoryPoints)
                calcLow_WaterCum(0) = HistCumWaterVolume(NoHistoryPoints)

                ' As for Mid, the total used as the stop test is Low_Rate × (1 + WOR(0)) at the
                ' last history cumulative.
                calcLow_WOR(0) = 10 ^ (calcLow_OilCum(0) / 1000000 * LOW_Slope + LOW_Inter)
                calcLow_WaterRate(0) = calcLow_WOR(0) * calcLow_OilRate(0)
                calcLow_Rate_target = calcLow_OilRate(0) + calcLow_WaterRate(0)


                ' Calculate WOR for each calculation date
                i = 0
                Do
                    i = i + 1
                    Select Case Low_InitValue
                        Case 0 'Use Trend from History Match

                            ' Establish bounds for the bisection routine used to determine the oil rate which gives a compliment of water AND oil which adds up to the predicted rate
                            calcLow_Rate_tot = calcLow_OilRate(i - 1) * 10
                            calcLow_Rate_prev = 0.00001
                            calcLow_OilRate(i) = calcLow_OilRate(i - 1)
                            'Iterate through bisection process (Max 100 times)
                            counter = 0
                            Do
                                calcLow_OilCum(i) = calcLow_OilCum(i - 1) + calcLow_OilRate(i) * CalcDays(i)    ' Find the Cumulative Oil amount
                                calcLow_WOR(i) = 10 ^ (calcLow_OilCum(i) / 1000000 * LOW_Slope + LOW_Inter)          ' Find the WOR log amount
                                calcLow_WaterRate(i) = calcLow_WOR(i) * calcLow_OilRate(i)                    ' Find the Water rate from WOR and OilRate
                                calcLow_Rate_diff = calcLow_OilRate(i) - (Low_Rate - calcLow_WaterRate(i))
                                If calcLow_Rate_diff > 0 Then
                                    calcLow_Rate_tot = calcLow_OilRate(i)
                                    calcLow_OilRate(i) = (calcLow_OilRate(i) + calcLow_Rate_prev) / 2
                                Else
                                    calcLow_Rate_prev = calcLow_OilRate(i)
                                    calcLow_OilRate(i) = (calcLow_OilRate(i) + calcLow_Rate_tot) / 2
                                End If
                                counter = counter + 1
                                If counter > 100 Then
                                    Exit Do
                                End If
                            Loop Until Math.Abs(calcLow_Rate_target - (calcLow_OilRate(i) + calcLow_WaterRate(i))) <= 0.001

                        Case 1 'Use Trend from last History Match Point

                            ' Establish bounds for the bisection routine used to determine the oil rate which gives a compliment of water AND oil which adds up to the predicted rate
                            calcLow_Rate_tot = calcLow_OilRate(i - 1) * 10
                            calcLow_Rate_prev = 0.00001
                            calcLow_OilRate(i) = calcLow_OilRate(i - 1)
                            'Iterate through bisection process (Max 100 times)
                            counter = 0
                            Do
                                calcLow_OilCum(i) = calcLow_OilCum(i - 1) + calcLow_OilRate(i) * CalcDays(i)    ' Find the Cumulative Oil amount
                                calcLow_WOR(i) = 10 ^ (calcLow_OilCum(i) / 1000000 * LOW_Slope + LOW_Inter_mod)          ' Find the WOR log amount
                                calcLow_WaterRate(i) = calcLow_WOR(i) * calcLow_OilRate(i)                    ' Find the Water rate from WOR and OilRate
                                calcLow_Rate_diff = calcLow_OilRate(i) - (Low_Rate - calcLow_WaterRate(i))
                                If calcLow_Rate_diff > 0 Then
                                    calcLow_Rate_tot = calcLow_OilRate(i)
                                    calcLow_OilRate(i) = (calcLow_OilRate(i) + calcLow_Rate_prev) / 2
                                Else
                                    calcLow_Rate_prev = calcLow_OilRate(i)
                                    calcLow_OilRate(i) = (calcLow_OilRate(i) + calcLow_Rate_tot) / 2
                                End If
                                counter = counter + 1
                                If counter > 100 Then
                                    Exit Do
                                End If
                            Loop Until Math.Abs(calcLow_Rate_target - (calcLow_OilRate(i) + calcLow_WaterRate(i))) <= 0.001

                    End Select

                    calcLow_WaterCum(i) = calcLow_WaterCum(i - 1) + calcLow_WaterRate(i) * CalcDays(i)   ' Find the Cumulative Water amount

                    ' Exit loop if final WOR value passed or the last calculation interval reached
                Loop Until calcLow_WOR(i) >= Low_FinalWOR Or i >= NumCalcPeriods

                'Additional points have to be added until the end of the prediction period
                If i < NumCalcPeriods Then
                    For counter = i To NumCalcPeriods
                        calcLow_OilCum(counter) = calcLow_OilCum(i)
                        calcLow_WaterCum(counter) = calcLow_WaterCum(i)
                    Next counter
                End If

            End If

            ' As for Mid, this comes from the analytic intersection, not from the monthly run.
            txtLow_UltRec.Text = Format(calcLow_FinalWOR_Days, "F4")
            calcLow_RemainingOilReserves = calcLow_FinalWOR_Days - (HistCumOilVolume(NoHistoryPoints) / 1000000)
            txtLow_RemRec.Text = Format(calcLow_RemainingOilReserves, "F4")
            If STOOIP > 0 Then
                txtLow_UltRec.Text = txtLow_UltRec.Text & ", " & Format(calcLow_FinalWOR_Days / STOOIP, "P2")
            End If
        End If

        'Perform calculations for HIGH projection
        ReDim calcHigh_OilRate(NumCalcPeriods), calcHigh_OilCum(NumCalcPeriods), calcHigh_WOR(NumCalcPeriods), calcHigh_WaterRate(NumCalcPeriods), calcHigh_WaterCum(NumCalcPeriods)
        ' High validation runs after Mid and Low are already computed and shown; an exit here
        ' leaves those results in place. The High steps follow Mid, using HIGH_Slope, HIGH_Inter
        ' and HIGH_Inter_mod.
        Calc_HIGH = chkHighPrediction.Checked
        If Calc_HIGH Then
            If cboHighInitialValue.SelectedIndex <> -1 Then
                High_InitValue = cboHighInitialValue.SelectedIndex
            Else              'No Initial Value selected
                sPrompt = "Please select a value for Initial Value High Trend"
                MsgBox(sPrompt, sTitle, Message)     ' Display message.
                CalcSuccess = False
                ControlSetFocus(cboHighInitialValue)
                Exit Sub
            End If

            If cboHighConvertTime.SelectedIndex <> -1 Then
                High_cTime = cboHighConvertTime.SelectedIndex
            Else              'No High Convert Time selected
                sPrompt = "Please select a value for High " & lblConvertTime.Text
                MsgBox(sPrompt, sTitle, Message)     ' Display message.
                CalcSuccess = False
                ControlSetFocus(cboHighConvertTime)
                Exit Sub
            End If

            If txtHighFinalValue.Text <> "" Then
                High_FinalWOR = Double.Parse(txtHighFinalValue.Text, style)
            Else              'No High Final Value provided
                sPrompt = "Please input a value for High " & lblFinalValue.Text
                MsgBox(sPrompt, sTitle, Message)     ' Display message.
                CalcSuccess = False
                ControlSetFocus(txtHighFinalValue)
                Exit Sub
            End If

            If txtHighPredRate.Text <> "" Then
                High_Rate = Double.Parse(txtHighPredRate.Text, style)
            Else              'No High Predicted Rate provided
                sPrompt = "Please input a value for High " & lblPredRate.Text
                MsgBox(sPrompt, sTitle, Message)     ' Display message.
                CalcSuccess = False
                ControlSetFocus(txtHighPredRate)
                Exit Sub
            End If

            If txtHighGradient.Text = "" Then
                sPrompt = "Please input a value for High Case " & lblGradient.Text
                MsgBox(sPrompt, sTitle, Message)     ' Display message.
                CalcSuccess = False
                ControlSetFocus(txtHighGradient)
                Exit Sub
            End If
            If txtHighIntercept.Text = "" Then
                sPrompt = "Please input a value for High Case " & lblIntercept.Text
                MsgBox(sPrompt, sTitle, Message)     ' Display message.
                CalcSuccess = False
                ControlSetFocus(txtHighIntercept)
                Exit Sub
            End If
            HIGH_Slope = Double.Parse(txtHighGradient.Text, style)
            HIGH_Inter = Double.Parse(txtHighIntercept.Text, style)

            ' Establish the time of intersection of WOR trend with calcHigh_FinalWOR value predicted Date
            If High_InitValue = 0 Then 'Use Trend from History Match and adjust days forward to allow for the final WOR value predicted Date
                calcHigh_FinalWOR_Days = (Math.Log10(High_FinalWOR) - HIGH_Inter) / HIGH_Slope
            ElseIf High_InitValue = 1 Then 'Use Trend from History match and setting at the latest WOR value Date
                'modified intercept solely to honour the same Log10(WOR) value at this date
                HIGH_Inter_mod = Math.Log10(HistWOR(NoHistoryPoints)) - (HIGH_Slope * HistCumOilVolume(NoHistoryPoints) / 1000000)
                calcHigh_FinalWOR_Days = (Math.Log10(High_FinalWOR) - HIGH_Inter_mod) / HIGH_Slope
            End If
            If High_cTime = 0 Then 'Horizontal Backtrack
                'Set initial values to last actual history match points
                calcHigh_OilRate(0) = HistOilRate(NoHistoryPoints)
                calcHigh_OilCum(0) = HistCumOilVolume(NoHistoryPoints)
                calcHigh_WaterCum(0) = HistCumWaterVolume(NoHistoryPoints)

                ' Calculate WOR for each calculation date
                i = 0
                Do
                    i = i + 1
                    Select Case High_InitValue
                        Case 0 'Use Trend from History Match

                            ' Establish bounds for the bisection routine used to determine the oil rate which gives a compliment of water AND oil which adds up to the predicted rate
                            calcHigh_Rate_tot = calcHigh_OilRate(i - 1) * 10
                            calcHigh_Rate_prev = 0.00001
                            calcHigh_OilRate(i) = calcHigh_OilRate(i - 1)
                            'Iterate through bisection process (Max 100 times)
                            counter = 0
                            Do
                                calcHigh_OilCum(i) = calcHigh_OilCum(i - 1) + calcHigh_OilRate(i) * CalcDays(i)    ' Find the Cumulative Oil amount
                                calcHigh_WOR(i) = 10 ^ (calcHigh_OilCum(i) / 1000000 * HIGH_Slope + HIGH_Inter)          ' Find the WOR log amount
                                calcHigh_WaterRate(i) = calcHigh_WOR(i) * calcHigh_OilRate(i)                    ' Find the Water rate from WOR and OilRate
                                calcHigh_Rate_diff = calcHigh_OilRate(i) - (High_Rate - calcHigh_WaterRate(i))
                                If calcHigh_Rate_diff > 0 Then
                                    calcHigh_Rate_tot = calcHigh_OilRate(i)
                                    calcHigh_OilRate(i) = (calcHigh_OilRate(i) + calcHigh_Rate_prev) / 2
                                Else
                                    calcHigh_Rate_prev = calcHigh_OilRate(i)
                                    calcHigh_OilRate(i) = (calcHigh_OilRate(i) + calcHigh_Rate_tot) / 2
                                End If
                                counter = counter + 1
                                If counter > 100 Then
                                    Exit Do
                                End If
                            Loop Until Math.Abs(High_Rate - (calcHigh_OilRate(i) + calcHigh_WaterRate(i))) <= 0.001

                        Case 1 'Use Trend from last History Match Point

                            ' Establish bounds for the bisection routine used to determine the oil rate which gives a compliment of water AND oil which adds up to the predicted rate
                            calcHigh_Rate_tot = calcHigh_OilRate(i - 1) * 10
                            calcHigh_Rate_prev = 0.00001
                            calcHigh_OilRate(i) = calcHigh_OilRate(i - 1)
                            'Iterate through bisection process (Max 100 times)
                            counter = 0
                            Do
                                calcHigh_OilCum(i) = calcHigh_OilCum(i - 1) + calcHigh_OilRate(i) * CalcDays(i)    ' Find the Cumulative Oil amount
                                calcHigh_WOR(i) = 10 ^ (calcHigh_OilCum(i) / 1000000 * HIGH_Slope + HIGH_Inter_mod)          ' Find the WOR log amount
                                calcHigh_WaterRate(i) = calcHigh_WOR(i) * calcHigh_OilRate(i)                    ' Find the Water rate from WOR and OilRate
                                calcHigh_Rate_diff = calcHigh_OilRate(i) - (High_Rate - calcHigh_WaterRate(i))
                                If calcHigh_Rate_diff > 0 Then
                                    calcHigh_Rate_tot = calcHigh_OilRate(i)
                                    calcHigh_OilRate(i) = (calcHigh_OilRate(i) + calcHigh_Rate_prev) / 2
                                Else
                                    calcHigh_Rate_prev = calcHigh_OilRate(i)
                                    calcHigh_OilRate(i) = (calcHigh_OilRate(i) + calcHigh_Rate_tot) / 2
                                End If
                                counter = counter + 1
                                If counter > 100 Then
                                    Exit Do
                                End If
                            Loop Until Math.Abs(High_Rate - (calcHigh_OilRate(i) + calcHigh_WaterRate(i))) <= 0.001

                    End Select
                    calcHigh_WaterCum(i) = calcHigh_WaterCum(i - 1) + calcHigh_WaterRate(i) * CalcDays(i)   ' Find the Cumulative Water amount

                    ' Exit loop if final WOR value passed or the last calculation interval reached
                Loop Until calcHigh_WOR(i) >= High_FinalWOR Or i >= NumCalcPeriods

                'Additional points have to be added until the end of the prediction period
                If i < NumCalcPeriods Then
                    For counter = i To NumCalcPeriods
                        calcHigh_OilCum(counter) = calcHigh_OilCum(i)
                        calcHigh_WaterCum(counter) = calcHigh_WaterCum(i)
                    Next counter
                End If

            ElseIf High_cTime = 1 Then 'Rate Change
                'Set initial values to last actual history match points
                calcHigh_OilRate(0) = High_Rate
                calcHigh_OilCum(0) = HistCumOilVolume(NoHistoryPoints)
                calcHigh_WaterCum(0) = HistCumWaterVolume(NoHistoryPoints)

                ' As for Mid, the total used as the stop test is High_Rate × (1 + WOR(0)) at the
                ' last history cumulative.
                calcHigh_WOR(0) = 10 ^ (calcHigh_OilCum(0) / 1000000 * HIGH_Slope + HIGH_Inter)
                calcHigh_WaterRate(0) = calcHigh_WOR(0) * calcHigh_OilRate(0)
                calcHigh_Rate_target = calcHigh_OilRate(0) + calcHigh_WaterRate(0)


                ' Calculate WOR for each calculation date
                i = 0
                Do
                    i = i + 1
                    Select Case High_InitValue
                        Case 0 'Use Trend from History Match

                            ' Establish bounds for the bisection routine used to determine the oil rate which gives a compliment of water AND oil which adds up to the predicted rate
                            calcHigh_Rate_tot = calcHigh_OilRate(i - 1) * 10
                            calcHigh_Rate_prev = 0.00001
                            calcHigh_OilRate(i) = calcHigh_OilRate(i - 1)
                            'Iterate through bisection process (Max 100 times)
                            counter = 0
                            Do
                                calcHigh_OilCum(i) = calcHigh_OilCum(i - 1) + calcHigh_OilRate(i) * CalcDays(i)    ' Find the Cumulative Oil amount
                                calcHigh_WOR(i) = 10 ^ (calcHigh_OilCum(i) / 1000000 * HIGH_Slope + HIGH_Inter)          ' Find the WOR log amount
                                calcHigh_WaterRate(i) = calcHigh_WOR(i) * calcHigh_OilRate(i)                    ' Find the Water rate from WOR and OilRate
                                calcHigh_Rate_diff = calcHigh_OilRate(i) - (High_Rate - calcHigh_WaterRate(i))
                                If calcHigh_Rate_diff > 0 Then
                                    calcHigh_Rate_tot = calcHigh_OilRate(i)
                                    calcHigh_OilRate(i) = (calcHigh_OilRate(i) + calcHigh_Rate_prev) / 2
                                Else
                                    calcHigh_Rate_prev = calcHigh_OilRate(i)
                                    calcHigh_OilRate(i) = (calcHigh_OilRate(i) + calcHigh_Rate_tot) / 2
                                End If
                                counter = counter + 1
                                If counter > 100 Then
                                    Exit Do
                                End If
                            Loop Until Math.Abs(calcHigh_Rate_target - (calcHigh_OilRate(i) + calcHigh_WaterRate(i))) <= 0.001

                        Case 1 'Use Trend from last History Match Point

                            ' Establish bounds for the bisection routine used to determine the oil rate which gives a compliment of water AND oil which adds up to the predicted rate
                            calcHigh_Rate_tot = calcHigh_OilRate(i - 1) * 10
                            calcHigh_Rate_prev = 0.00001
                            calcHigh_OilRate(i) = calcHigh_OilRate(i - 1)
                            'Iterate through bisection process (Max 100 times)
                            counter = 0
                            Do
                                calcHigh_OilCum(i) = calcHigh_OilCum(i - 1) + calcHigh_OilRate(i) * CalcDays(i)    ' Find the Cumulative Oil amount
                                calcHigh_WOR(i) = 10 ^ (calcHigh_OilCum(i) / 1000000 * HIGH_Slope + HIGH_Inter_mod)          ' Find the WOR log amount
                                calcHigh_WaterRate(i) = calcHigh_WOR(i) * calcHigh_OilRate(i)                    ' Find the Water rate from WOR and OilRate
                                calcHigh_Rate_diff = calcHigh_OilRate(i) - (High_Rate - calcHigh_WaterRate(i))
                                If calcHigh_Rate_diff > 0 Then
                                    calcHigh_Rate_tot = calcHigh_OilRate(i)
                                    calcHigh_OilRate(i) = (calcHigh_OilRate(i) + calcHigh_Rate_prev) / 2
                                Else
                                    calcHigh_Rate_prev = calcHigh_OilRate(i)
                                    calcHigh_OilRate(i) = (calcHigh_OilRate(i) + calcHigh_Rate_tot) / 2
                                End If
                                counter = counter + 1
                                If counter > 100 Then
                                    Exit Do
                                End If
                            Loop Until Math.Abs(calcHigh_Rate_target - (calcHigh_OilRate(i) + calcHigh_WaterRate(i))) <= 0.001

                    End Select

                    calcHigh_WaterCum(i) = calcHigh_WaterCum(i - 1) + calcHigh_WaterRate(i) * CalcDays(i)   ' Find the Cumulative Water amount

                    ' Exit loop if final WOR value passed or the last calculation interval reached
                Loop Until calcHigh_WOR(i) >= High_FinalWOR Or i >= NumCalcPeriods

                'Additional points have to be added until the end of the prediction period
                If i < NumCalcPeriods Then
                    For counter = i To NumCalcPeriods
                        calcHigh_OilCum(counter) = calcHigh_OilCum(i)
                        calcHigh_WaterCum(counter) = calcHigh_WaterCum(i)
                    Next counter
                End If

            End If

            ' As for Mid, this comes from the analytic intersection, not from the monthly run.
            txtHigh_UltRec.Text = Format(calcHigh_FinalWOR_Days, "F4")
            calcHigh_RemainingOilReserves = calcHigh_FinalWOR_Days - (HistCumOilVolume(NoHistoryPoints) / 1000000)
            txtHigh_RemRec.Text = Format(calcHigh_RemainingOilReserves, "F4")
            If STOOIP > 0 Then
                txtHigh_UltRec.Text = txtHigh_UltRec.Text & ", " & Format(calcHigh_FinalWOR_Days / STOOIP, "P2")
            End If
        End If

        'Get calculations for key parameters and report frequencies
        Calculate_Report_Parameters(ReportFrequency)
        'Create grid of future predictions
        Grid_Prediction(ReportFrequency, ReportPoints)
        'Now redraw the charts
        chartPrediction_AddXY((NoHistoryPoints), NumCalcPeriods)
        ' The export buttons are enabled only when a run reaches this point; a validation exit
        ' leaves them in their earlier state.
        btnPDF.Enabled = True
        btnExcel.Enabled = True

    End Sub

End Class
