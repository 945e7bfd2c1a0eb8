' Runs a monthly waterflood forecast limited by facility caps and driven by a water-cut versus
' recovery curve, then rolls the results up to the chosen report frequency. The click handler
' first validates inputs and builds monthly periods from the start and end dates. It then takes
' its starting cumulatives from the history arrays. The lookup curve comes either from the fitted
' polynomial over a fine grid or from the layer arrays, optionally scaled by areal sweep. Each
' month's oil rate is found by bisection until one stream comes within 0.01 of its cap, and the
' form-level period and report arrays are filled before the grid and chart routines are called.
Option Strict Off
Imports System.Math
Imports C1.Win.C1FlexGrid
Imports C1.C1Excel
Imports System.Windows.Forms.DataVisualization.Charting
Imports C1.Win.C1Command
Imports C1.C1Pdf
Imports C1.C1Pdf.Text

Partial Friend Class frmLayeredFracFlow
	Inherits System.Windows.Forms.Form
    Implements DocumentInterface




#Region "Predictions Method"
    ''' <summary>
    ''' Every validation exit happens before the wait cursor is set and before any array is rebuilt,
    ''' so a rejected run leaves the previous forecast arrays untouched, though fields such as
    ''' StartDate may already hold new values.
    ''' </summary>
    Private Sub btnCalcPrediction_Click(sender As System.Object, e As System.EventArgs) Handles btnCalcPrediction.Click
        Dim LastOilRate As Double
        Dim UsedOilRate As Double
        Dim n As Integer
        Dim Swe() As Double
        Dim ha() As Double
        Dim fwea() As Double
        Dim Ifa() As Double
        Dim fwa() As Double
        Dim diffAnhwe() As Double
        Dim diffNdwe() As Double
        Dim Io() As Double
        Dim i As Integer
        Dim j As Integer
        Dim tempHCPV As Double
        Dim tempNp As Double
        Dim tempWp As Double
        Dim tempIp As Double

        Dim msg As String
        Dim title As String = "Please input a value"
        Dim style As Microsoft.VisualBasic.MsgBoxStyle
        style = MsgBoxStyle.Critical


        'Application Units
        If cboAppUnits.SelectedIndex = 0 Then
            ' Index 0 selects oilfield units; any other index, including -1 when nothing is
            ' selected, falls through to metric.
            AppUnits = "Oilfield"
        Else
            AppUnits = "Metric"
        End If
        'STOOIP Input
        If txtPredictionSTOOIP.Text <> "" Then
            ' Parsed with the form's styles and curC arguments; Double.Parse throws on text it
            ' cannot read, since no TryParse is used.
            PredictionSTOOIP = Double.Parse(txtPredictionSTOOIP.Text, styles, curC)
        Else
            msg = "Please input a value for " & lblPredictionSTOOIP.Text
            ' An empty box prompts for a value and writes the reply back into the text box, but
            ' the handler still exits, so the user must click again before the typed value is
            ' used.
            txtPredictionSTOOIP.Text = InputBox(msg, title)
            ControlSetFocus(txtPredictionSTOOIP)
            Exit Sub
        End If
        'Start Date
        If dtSStartDate.Text.Length > 0 Then
            ' StartDate becomes the day after whatever FindEOPM returns for the picked date; the
            ' monthly periods below step from this date.
            StartDate = DateAdd(DateInterval.Day, 1, FindEOPM(dtSStartDate.Value))
        Else
            msg = "Please input a Start Date"
            MsgBox(msg, style, title)
            ControlSetFocus(dtSStartDate)
            Exit Sub
        End If
        'End Date
        If dtSEndDate.Text.Length > 0 Then
            EndDate = FindEOCM(dtSEndDate.Value)
        Else
            msg = "Please input an End Date"
            MsgBox(msg, style, title)
            ControlSetFocus(dtSEndDate)
            Exit Sub
        End If
        'Prediction Frequency
        CalcFrequency = lstFrequency.SelectedIndex + 1
        ' The ordering check runs first. #12:00:00 AM# is the default Date value (midnight, 1
        ' January of year 1), and it marks a date that was never set.
        If StartDate >= EndDate Then
            msg = "Please input an End Date that is later than the Start Date"
            MsgBox(msg, style, title)
            ControlSetFocus(dtSEndDate)
            Exit Sub
        ElseIf StartDate = #12:00:00 AM# Then
            msg = "Please input a valid date value and format for " & lblStartDate.Text
            MsgBox(msg, style, title)
            ControlSetFocus(dtSStartDate)
            Exit Sub
        ElseIf EndDate = #12:00:00 AM# Then
            msg = "Please input a valid date value and format for " & lblEndDate.Text
            MsgBox(msg, style, title)
            ControlSetFocus(dtSEndDate)
            Exit Sub
        ElseIf FacConPoints < 1 Then
            ' At least one facility constraint row is required, because every monthly cap below is
            ' taken from those rows.
            msg = "Please input some Facilities Contraints "
            MsgBox(msg, style, title)
            ControlSetFocus(gridFacCon)
            Exit Sub
        End If

        ' Set only after validation, so the early exits above never leave the wait cursor showing.
        Me.Cursor = Cursors.WaitCursor
        i = 1
        j = 1

        ' Both arrays span 0 to the month difference plus one; index 0 is unused and periods run
        ' from 1. January to December of one year gives a difference of 11, so periods 1 to 12.
        ReDim CalcDates(DateDiff(DateInterval.Month, StartDate, EndDate) + 1)
        ReDim CalcDays(DateDiff(DateInterval.Month, StartDate, EndDate) + 1)

        ' CalcDays counts inclusively from the period's date to FindEOCM of that date, so a
        ' FindEOCM date 30 days later gives 31 days.
        CalcDates(1) = StartDate
        CalcDays(1) = DateDiff(DateInterval.Day, CalcDates(1), FindEOCM(CalcDates(1))) + 1
        Do While CalcDates(i) < DateAdd(DateInterval.Day, 1, FindEOPM(EndDate))
            i = i + 1
            ' Each date is offset from StartDate, not from the previous period, so when DateAdd
            ' clamps a 31st into a shorter month the shortened day does not carry into later
            ' months.
            CalcDates(i) = DateAdd(DateInterval.Month, i - 1, StartDate)
            CalcDays(i) = DateDiff(DateInterval.Day, CalcDates(i), FindEOCM(CalcDates(i))) + 1
        Loop
        ' The period count comes from the array size set above, not from the loop counter i.
        NumCalcPeriods = CalcDays.GetUpperBound(0)

        ' The starting rate and cumulatives come from one history point; with no history every
        ' start value is zero. tempHCPV, the starting liquid cumulative, is cumulative oil plus
        ' cumulative water at that point.
        If NoHistoryPoints > 0 Then
            If chkPredfromHist.Checked Then
                ' The selected list index counts back from the last history point: index 2 with 40
                ' points starts from point 38.
                LastOilRate = HistOilRate(NoHistoryPoints - lstPredictFrom.SelectedIndex)
                tempNp = HistCumOilVolume(NoHistoryPoints - lstPredictFrom.SelectedIndex)
                tempWp = HistCumWaterVolume(NoHistoryPoints - lstPredictFrom.SelectedIndex)
                tempHCPV = HistCumOilVolume(NoHistoryPoints - lstPredictFrom.SelectedIndex) + _
                    HistCumWaterVolume(NoHistoryPoints - lstPredictFrom.SelectedIndex)
                tempIp = HistCumWIVolume(NoHistoryPoints - lstPredictFrom.SelectedIndex)
            Else
                LastOilRate = HistOilRate(NoHistoryPoints)
                tempNp = HistCumOilVolume(NoHistoryPoints)
                tempWp = HistCumWaterVolume(NoHistoryPoints)
                tempHCPV = HistCumOilVolume(NoHistoryPoints) + _
                    HistCumWaterVolume(NoHistoryPoints)
                tempIp = HistCumWIVolume(NoHistoryPoints)
            End If
        Else
            LastOilRate = 0
            tempNp = 0
            tempWp = 0
            tempHCPV = 0
            tempIp = 0
        End If

        'New Poly
        NpdPoints = 1000 + 1
        ' Curve arrays run from 0 to 1001, giving 1001 steps across the range plus a zero entry at
        ' index 0.
        ReDim cPoly_Npd(NpdPoints)
        ReDim cPoly_fws(NpdPoints)
        ReDim cPoly_Npd_Ea(NpdPoints)

        If chkUseWelgePoly.Checked Then   'New Warren
            ' Runs the best-fit handler directly, so LS_Solution and PolyFitType are current
            ' before the curve is built from them; it must come before the PolyFitType test.
            btnBestFit_Click(btnBestFit, New System.EventArgs)

            ' PolyFitType 1 builds the curve from a saturation grid and 2 fits water cut against
            ' recovery directly; any other value leaves cPoly_Npd and cPoly_fws zero-filled from
            ' the ReDim.
            If PolyFitType = 1 Then
                ReDim Swe(NpdPoints)
                ReDim fwea(NpdPoints)
                ReDim diffNdwe(NpdPoints)
                ReDim Ifa(NpdPoints)
                ReDim diffAnhwe(NpdPoints)
                ReDim Io(NpdPoints)
                ReDim ha(NpdPoints)
                ReDim fwa(NpdPoints)

                ' Index 0 is seeded from Sw(0) and fwe(0), so the first difference runs from those
                ' values to the first grid point.
                Swe(0) = Sw(0)
                For n = 1 To NpdPoints
                    ' Equal steps up to 1 - AvgSor: with AvgSwc 0.2 and AvgSor 0.3 each step is
                    ' 0.5 / 1001, about 0.0005, and n = 1001 lands on 0.7.
                    Swe(n) = AvgSwc + (1 - AvgSor - AvgSwc) * n / (NpdPoints)
                Next n
                fwea(0) = fwe(0)
                For n = 1 To NpdPoints
                    ' Fitted fractional flow on normalised saturation S = (Swe - AvgSwc) / (1 -
                    ' AvgSwc - AvgSor): fw = 1 / (1 + a(1 - S)^b / S^c), with a, b and c taken
                    ' from LS_Solution(0), (1) and (2). At the last point S = 1, so when b is
                    ' positive the second term is zero and fw is 1.
                    fwea(n) = (1 + LS_Solution(0) * (1 - (Swe(n) - AvgSwc) / (1 - AvgSwc - AvgSor)) ^ LS_Solution(1) / ((Swe(n) - AvgSwc) / (1 - AvgSwc - AvgSor)) ^ LS_Solution(2)) ^ (-1)
                Next n
                ' Finite differences between neighbouring grid points: the saturation step, the
                ' water-cut step, and the midpoint saturation and water cut at which the slope is
                ' applied.
                For n = 0 To NpdPoints
                    If n = 0 Then
                        diffNdwe(n) = 0
                        Ifa(n) = 0
                        ha(n) = 0
                        fwa(n) = 0
                    Else
                        diffNdwe(n) = Swe(n) - Swe(n - 1)
                        Ifa(n) = fwea(n) - fwea(n - 1)
                        ha(n) = (Swe(n) + Swe(n - 1)) / 2
                        fwa(n) = (fwea(n) + fwea(n - 1)) / 2
                    End If
                Next
                For n = 0 To NpdPoints
                    If n = 0 Then
                        Io(n) = 0
                        cPoly_Npd(n) = 0
                        cPoly_fws(n) = 0
                    Else
                        ' Io is the reciprocal of the slope dfw/dSw over the step.
                        Io(n) = 1 / (Ifa(n) / diffNdwe(n))
                        ' Average saturation behind the front is the midpoint Sw + (1 - fw) /
                        ' slope; subtracting AvgSwc and dividing by 1 - AvgSwc turns it into a
                        ' recovered fraction.
                        cPoly_Npd(n) = (ha(n) - AvgSwc + (1 - fwa(n)) * Io(n)) / (1 - AvgSwc)
                        ' Converts the reservoir water fraction to a surface water cut using Bw
                        ' and Bo. For example, fw 0.5 with Bw 1.0 and Bo 1.2 gives 1 / (1 +
                        ' 0.833), about 0.545.
                        cPoly_fws(n) = 1 / (1 + (Bw / Bo) * (1 / fwa(n) - 1))
                    End If
                Next
            ElseIf PolyFitType = 2 Then

                ' The grid spans Npd(0) to Npd(NoLayers), and the water cut is evaluated directly
                ' from the fit, then clamped to the range 0 to 1.
                For n = 1 To NpdPoints
                    cPoly_Npd(n) = Npd(0) + (Npd(NoLayers) - Npd(0)) * n / (NpdPoints)
                    cPoly_fws(n) = (1 + LS_Solution(0) * (1 - cPoly_Npd(n)) ^ LS_Solution(1) / (cPoly_Npd(n)) ^ LS_Solution(2)) ^ (-1)
                    If cPoly_fws(n) < 0 Then
                        cPoly_fws(n) = 0
                    End If
                    If cPoly_fws(n) > 1 Then cPoly_fws(n) = 1
                Next n

            End If
            If chkPArealSweep.Checked = True Then
                For n = 1 To NpdPoints
                    ' Each recovery point is scaled by what EaCalc returns for that water cut and
                    ' AvgMobility, with the list index passed as index + 1. The lookup then
                    ' compares cumulative recovery with swept recovery, so a given water cut is
                    ' reached at lower recovery.
                    cPoly_Npd_Ea(n) = cPoly_Npd(n) * EaCalc(lstPEaMethod.SelectedIndex + 1, cPoly_fws(n), AvgMobility)
                Next n
            End If

        Else
            If chkPArealSweep.Checked = True Then
                For n = 1 To NoLayers
                    ' Npd_Ea is not resized here, so its upper bound must already be at least
                    ' NoLayers.
                    Npd_Ea(n) = Npd(n) * EaCalc(lstPEaMethod.SelectedIndex + 1, fws(n), AvgMobility)
                Next n
            End If
        End If
        ' Clearing and then using ReDim gives fresh zero-filled arrays, so a shorter run cannot
        ' inherit values from a longer earlier one. Index 0 holds the start state and indices 1 to
        ' NumCalcPeriods hold the monthly results.
        FracOil = Nothing
        fwcut = Nothing
        TopRate = Nothing
        BottomRate = Nothing
        OilRate = Nothing
        OilCum = Nothing
        LiquidRate = Nothing
        WaterRate = Nothing
        WaterInj = Nothing
        WaterCum = Nothing
        LiquidCum = Nothing
        WaterInjCum = Nothing

        ReDim OilRate(NumCalcPeriods + 1)
        ReDim OilCum(NumCalcPeriods + 1)
        ReDim WaterCum(NumCalcPeriods + 1)
        ReDim LiquidCum(NumCalcPeriods + 1)
        ReDim WaterInjCum(NumCalcPeriods + 1)
        ReDim FracOil(NumCalcPeriods + 1)
        ReDim fwcut(NumCalcPeriods + 1)
        ReDim LiquidRate(NumCalcPeriods + 1)
        ReDim WaterRate(NumCalcPeriods + 1)
        ReDim WaterInj(NumCalcPeriods + 1)
        ReDim TopRate(NumCalcPeriods + 1)
        ReDim BottomRate(NumCalcPeriods + 1)
        ReDim PredNpd(NumCalcPeriods + 1)
        ReDim PredWid(NumCalcPeriods + 1)
        ReDim Predfwe(NumCalcPeriods + 1)
        ReDim PredSwe(NumCalcPeriods + 1)

        OilCap = Nothing
        LiquidCap = Nothing
        WaterCap = Nothing
        WaterInjCap = Nothing
        OilCapCum = Nothing
        LiquidCapCum = Nothing
        WaterCapCum = Nothing
        WaterInjCapCum = Nothing

        ReDim OilCap(NumCalcPeriods + 1)
        ReDim LiquidCap(NumCalcPeriods + 1)
        ReDim WaterCap(NumCalcPeriods + 1)
        ReDim WaterInjCap(NumCalcPeriods + 1)
        ReDim OilCapCum(NumCalcPeriods + 1)
        ReDim LiquidCapCum(NumCalcPeriods + 1)
        ReDim WaterCapCum(NumCalcPeriods + 1)
        ReDim WaterInjCapCum(NumCalcPeriods + 1)

        ' Index 0 of each cap array holds the historical rates at the point that lstPredictFrom
        ' selects.
        OilCap(0) = HistOilRate(NoHistoryPoints - lstPredictFrom.SelectedIndex)
        WaterCap(0) = HistWaterRate(NoHistoryPoints - lstPredictFrom.SelectedIndex)
        LiquidCap(0) = HistLiquidRate(NoHistoryPoints - lstPredictFrom.SelectedIndex)
        WaterInjCap(0) = HistWIRate(NoHistoryPoints - lstPredictFrom.SelectedIndex)

        ' Rows are applied in index order, and each one overwrites every period on or after its
        ' date. With rows dated January and July, periods before July take row 1 and the rest take
        ' row 2. Periods before the earliest row keep a cap of zero, and where rows are out of
        ' date order the higher index wins.
        For j = 1 To FacConPoints
            For i = 1 To NumCalcPeriods
                If FacDate(j) <= CalcDates(i) Then
                    OilCap(i) = FacOil(j)
                    WaterCap(i) = FacWater(j)
                    LiquidCap(i) = FacLiquid(j)
                    WaterInjCap(i) = FacWaterInj(j)
                End If
            Next
        Next

        ' Seeds the running cumulatives with the starting history values, so each period adds onto
        ' them.
        OilRate(0) = LastOilRate
        OilCum(0) = tempNp
        WaterCum(0) = tempWp
        LiquidCum(0) = tempHCPV
        WaterInjCum(0) = tempIp
        ProgressBar1.Visible = True
        ProgressBar1.Value = 0


        ' Each month gets its own bisection: the trial rate starts at the oil cap, the upper bound
        ' at the cap and the lower bound at 0.1.
        For n = 1 To NumCalcPeriods
            fwcut(n) = 0
            OilRate(n) = OilCap(n)
            TopRate(n) = OilCap(n)
            BottomRate(n) = 0.1

            j = 0
            ' Updated at the start of each period, so it reads 100 when the last period begins.
            ProgressBar1.Value = CInt((n / NumCalcPeriods) * 100)
            Do
                ' Rebuilt from the previous period on every trial, so rejected trial rates leave
                ' no trace in the cumulatives.
                OilCum(n) = OilCum(n - 1) + OilRate(n) * CalcDays(n)
                ' PredictionSTOOIP is scaled by a million: an entry of 50 with 5,000,000 produced
                ' gives a recovered fraction of 0.1.
                FracOil(n) = (OilCum(n)) / (PredictionSTOOIP * 1000000.0#)
                i = 1

                ' All four lookups follow one pattern. The chosen curve is searched for the
                ' recovered fraction: i at the top index returns the last water cut, i = 0 returns
                ' the first, and anything between interpolates linearly between points i and i +
                ' 1.
                If chkUseWelgePoly.Checked = True Then
                    If chkPArealSweep.Checked Then
                        Call LOCATQ(cPoly_Npd_Ea, NpdPoints, FracOil(n), i)
                        If i = NpdPoints Then
                            fwcut(n) = cPoly_fws(NpdPoints)
                        ElseIf i = 0 Then
                            fwcut(n) = cPoly_fws(1)
                        Else
                            ' Curve points 0.20 and 0.30 with water cuts 0.40 and 0.60, at a
                            ' fraction of 0.25, give 0.40 + 0.5 × 0.20 = 0.50.
                            fwcut(n) = cPoly_fws(i) + ((FracOil(n) - cPoly_Npd_Ea(i)) / (cPoly_Npd_Ea(i + 1) - cPoly_Npd_Ea(i))) * _
                                 (cPoly_fws(i + 1) - cPoly_fws(i))
                        End If
                    ElseIf chkPArealSweep.Checked = False Then
                        Call LOCATQ(cPoly_Npd, NpdPoints, FracOil(n), i)
                        If i = NpdPoints Then
                            fwcut(n) = cPoly_fws(NpdPoints)
                        ElseIf i = 0 Then
                            fwcut(n) = cPoly_fws(1)
                        Else
                            fwcut(n) = cPoly_fws(i) + ((FracOil(n) - cPoly_Npd(i)) / (cPoly_Npd(i + 1) - cPoly_Npd(i))) * _
                                 (cPoly_fws(i + 1) - cPoly_fws(i))
                        End If

                    End If
                ElseIf chkUseWelgePoly.Checked = False Then

                    If chkPArealSweep.Checked Then 'include areal sweep Ea
                        Call LOCATQ(Npd_Ea, NoLayers, FracOil(n), i)
                        If i = NoLayers Then
                            fwcut(n) = fws(NoLayers)
                        ElseIf i = 0 Then
                            fwcut(n) = fws(1)
                        Else
                            fwcut(n) = fws(i) + ((FracOil(n) - Npd_Ea(i)) / (Npd_Ea(i + 1) - Npd_Ea(i))) * _
                                 (fws(i + 1) - fws(i))
                        End If
                    ElseIf chkPArealSweep.Checked = False Then
                        Call LOCATQ(Npd, NoLayers, FracOil(n), i)
                        If i = NoLayers Then
                            fwcut(n) = fws(NoLayers)
                        ElseIf i = 0 Then
                            fwcut(n) = fws(1)
                        Else
                            fwcut(n) = fws(i) + ((FracOil(n) - Npd(i)) / (Npd(i + 1) - Npd(i))) * _
                                 (fws(i + 1) - fws(i))
                        End If
                    End If
                End If

                ' Water follows from the water cut: fw 0.75 gives three times the oil rate.
                WaterRate(n) = OilRate(n) * (fwcut(n) / (1 - fwcut(n)))
                ' Injection equals the reservoir volume withdrawn, oil times Bo plus water times
                ' Bw: oil 1000 with fw 0.5, Bo 1.2 and Bw 1.0 gives 1000 × 2.2 = 2200.
                WaterInj(n) = OilRate(n) * (Bo + Bw * fwcut(n) / (1 - fwcut(n)))
                LiquidRate(n) = OilRate(n) + WaterRate(n)
                WaterCum(n) = WaterCum(n - 1) + WaterRate(n) * CalcDays(n)
                LiquidCum(n) = LiquidCum(n - 1) + LiquidRate(n) * CalcDays(n)
                WaterInjCum(n) = WaterInjCum(n - 1) + WaterInj(n) * CalcDays(n)

                ' Cap cumulatives do not depend on the trial rate, so every trial recomputes the
                ' same values.
                OilCapCum(n) = OilCapCum(n - 1) + OilCap(n) * CalcDays(n)
                LiquidCapCum(n) = LiquidCapCum(n - 1) + LiquidCap(n) * CalcDays(n)
                WaterCapCum(n) = WaterCapCum(n - 1) + WaterCap(n) * CalcDays(n)
                WaterInjCapCum(n) = WaterInjCapCum(n - 1) + WaterInjCap(n) * CalcDays(n)

                ' These saturation and recovery figures are stored for each period but do not feed
                ' the rate search.
                PredNpd(n) = func_Npd(STOOIP, OilCum(n) / 1000000, Bo, Bo, AvgSwc)
                PredWid(n) = func_Wid(STOOIP, WaterInjCum(n) / 1000000, Bo, AvgSwc)
                Predfwe(n) = func_fwe(fwcut(n), Bo, Bw)
                PredSwe(n) = func_Swe(PredNpd(n), PredWid(n), Predfwe(n), AvgSwc)
                UsedOilRate = OilRate(n)

                ' If any stream exceeds its cap, the tried rate becomes the upper bound and the
                ' next try is the midpoint with the lower bound; otherwise it becomes the lower
                ' bound. With an oil cap of 1000 and water over its cap, the second try is (1000 +
                ' 0.1) / 2 = 500.05.
                If (OilRate(n) - OilCap(n)) > 0 Or (WaterRate(n) - WaterCap(n)) > 0 Or (WaterInj(n) - WaterInjCap(n)) > 0 _
                Or (LiquidRate(n) - LiquidCap(n)) > 0 Then
                    TopRate(n) = OilRate(n)
                    OilRate(n) = (OilRate(n) + BottomRate(n)) / 2
                Else
                    ' When the first try at the oil cap breaks no limit, both bounds equal the
                    ' cap, so the next rate is the cap and the exit test ends the search at once.
                    ' A period whose caps are all zero also stops on its first pass with zero
                    ' rates.
                    BottomRate(n) = OilRate(n)
                    OilRate(n) = (OilRate(n) + TopRate(n)) / 2
                End If
                j = j + 1
                ' The rate halving runs after the cumulatives are computed, so on exit OilRate(n)
                ' is set back to the rate that produced OilCum(n), WaterRate(n), WaterInj(n)
                ' and LiquidRate(n).
                If j > 20000 Then
                    ' Stops the search after 20000 tries, so a period where no stream can get
                    ' within 0.01 of its cap still ends.
                    Exit Do
                End If
            Loop Until ((Abs(OilRate(n) - OilCap(n)) < 0.01) Or (Abs(WaterRate(n) - WaterCap(n)) < 0.01) Or _
            (Abs(WaterInj(n) - WaterInjCap(n)) < 0.01) Or (Abs(LiquidRate(n) - LiquidCap(n)) < 0.01))
            OilRate(n) = UsedOilRate

            ' A period whose water cut reaches 0.9999, a water-oil ratio of about 9999, is treated
            ' as shut in: its rates are zeroed and its cumulatives carried over from the previous
            ' period.
            If fwcut(n) >= 0.9999 Then
                OilRate(n) = 0
                WaterRate(n) = 0
                WaterInj(n) = 0
                LiquidRate(n) = 0
                OilCum(n) = OilCum(n - 1)
                WaterCum(n) = WaterCum(n - 1)
                LiquidCum(n) = LiquidCum(n - 1)
                WaterInjCum(n) = WaterInjCum(n - 1)
            End If
        Next

        'Report Frequency
        ReportFrequency = lstFrequency.SelectedIndex

        ' ReportFrequency is the raw list index, one less than CalcFrequency above; index 0 copies
        ' the period arrays one-for-one.
        If ReportFrequency = 0 Then
            ReportPoints = NumCalcPeriods
            ReDim ReportDates(ReportPoints)
            ReDim ReportDays(ReportPoints)
            ReDim ReportOilCum(ReportPoints)
            ReDim ReportWaterCum(ReportPoints)
            ReDim ReportWICum(ReportPoints)
            ReDim ReportOilRate(ReportPoints)
            ReDim ReportWaterRate(ReportPoints)
            ReDim ReportWIRate(ReportPoints)
            ReDim ReportWOR(ReportPoints)
            ReDim Reportfw(ReportPoints)

            ReDim ReportOilCapRate(ReportPoints)
            ReDim ReportWaterCapRate(ReportPoints)
            ReDim ReportLiquidCapRate(ReportPoints)
            ReDim ReportWICapRate(ReportPoints)
            ReDim ReportOilCapCum(ReportPoints)
            ReDim ReportWaterCapCum(ReportPoints)
            ReDim ReportLiquidCapCum(ReportPoints)
            ReDim ReportWICapCum(ReportPoints)


            ' Index 0 holds the starting cumulatives, giving later rate differences a base.
            ReportOilCum(0) = tempNp
            ReportWaterCum(0) = tempWp
            ReportWICum(0) = tempIp
            For j = 1 To ReportPoints
                ReportDates(j) = CalcDates(j)
                ReportDays(j) = CalcDays(j)
                ReportOilCum(j) = OilCum(j)
                ReportWaterCum(j) = WaterCum(j)
                ReportWICum(j) = WaterInjCum(j)
                ReportOilRate(j) = OilRate(j)
                ReportWaterRate(j) = WaterRate(j)
                ReportWIRate(j) = WaterInj(j)
                ' Water 300 with oil 100 gives a ratio of 3 and a water cut of 1 / (1 + 1/3) =
                ' 0.75.
                ReportWOR(j) = ReportWaterRate(j) / ReportOilRate(j)
                Reportfw(j) = 1 / (1 + 1 / ReportWOR(j))

                ReportOilCapCum(j) = OilCapCum(j)
                ReportWaterCapCum(j) = WaterCapCum(j)
                ReportLiquidCapCum(j) = LiquidCapCum(j)
                ReportWICapCum(j) = WaterInjCapCum(j)
                ReportOilCapRate(j) = OilCap(j)
                ReportWaterCapRate(j) = WaterCap(j)
                ReportLiquidCapRate(j) = LiquidCap(j)
                ReportWICapRate(j) = WaterInjCap(j)
            Next
        ElseIf ReportFrequency = 1 Then 'Semi Annual
            ' Whole half-years are counted from the start of the half-year holding StartDate, so a
            ' January start and a December end of the next year give 23 \ 6 + 1 = 4 points.
            ReportPoints = DateDiff(DateInterval.Month, FindSOCSY(StartDate), EndDate) \ 6 + 1
            ' ReportDates has one extra slot so the last bucket also has an end boundary.
            ReDim ReportDates(ReportPoints + 1)
            ReDim ReportDays(ReportPoints)
            ReDim ReportOilCum(ReportPoints)
            ReDim ReportWaterCum(ReportPoints)
            ReDim ReportWICum(ReportPoints)

            ReDim ReportOilRate(ReportPoints)
            ReDim ReportWaterRate(ReportPoints)
            ReDim ReportWIRate(ReportPoints)
            ReDim ReportWOR(ReportPoints)
            ReDim Reportfw(ReportPoints)

            ReDim ReportOilCapRate(ReportPoints)
            ReDim ReportWaterCapRate(ReportPoints)
            ReDim ReportLiquidCapRate(ReportPoints)
            ReDim ReportWICapRate(ReportPoints)
            ReDim ReportOilCapCum(ReportPoints)
            ReDim ReportWaterCapCum(ReportPoints)
            ReDim ReportLiquidCapCum(ReportPoints)
            ReDim ReportWICapCum(ReportPoints)

            ' Buckets start at FindSOCSY of the first period and step two quarters at a time; the
            ' loop fills boundaries 2 through ReportPoints + 1.
            ReportDates(1) = FindSOCSY(CalcDates(1))
            ReportOilCum(0) = tempNp
            ReportWaterCum(0) = tempWp
            ReportWICum(0) = tempIp
            j = 1
            Do
                j = j + 1
                ReportDates(j) = DateAdd(DateInterval.Quarter, 2 * (j - 1), ReportDates(1))
            Loop Until j > ReportPoints
            For j = 1 To ReportPoints
                For i = 1 To NumCalcPeriods
                    ' A month belongs to the bucket whose half-open range holds its date. Its days
                    ' add up, and its cumulatives overwrite earlier ones, so each bucket ends with
                    ' the cumulative of its last month.
                    If CalcDates(i) >= ReportDates(j) And CalcDates(i) < ReportDates(j + 1) Then
                        ReportDays(j) += CalcDays(i)
                        ReportOilCum(j) = OilCum(i)
                        ReportWaterCum(j) = WaterCum(i)
                        ReportWICum(j) = WaterInjCum(i)

                        ReportOilCapCum(j) = OilCapCum(i)
                        ReportWaterCapCum(j) = WaterCapCum(i)
                        ReportLiquidCapCum(j) = LiquidCapCum(i)
                        ReportWICapCum(j) = WaterInjCapCum(i)
                    End If
                Next
                ' These run on every pass of the loop, pinning the last report point to the final
                ' monthly cumulatives, so the last bucket always ends at the forecast's final
                ' totals.
                ReportOilCum(ReportPoints) = OilCum(NumCalcPeriods)
                ReportWaterCum(ReportPoints) = WaterCum(NumCalcPeriods)
                ReportWICum(ReportPoints) = WaterInjCum(NumCalcPeriods)

                ' Average daily rate over the bucket, the cumulative gain divided by bucket days:
                ' 18,100 more oil over 181 days gives 100 per day.
                ReportOilRate(j) = (ReportOilCum(j) - ReportOilCum(j - 1)) / ReportDays(j)
                ReportWaterRate(j) = (ReportWaterCum(j) - ReportWaterCum(j - 1)) / ReportDays(j)
                ReportWIRate(j) = (ReportWICum(j) - ReportWICum(j - 1)) / ReportDays(j)
                ReportWOR(j) = ReportWaterRate(j) / ReportOilRate(j)
                Reportfw(j) = 1 / (1 + 1 / ReportWOR(j))

                ' The cap cumulatives of the last report point are pinned to the final monthly
                ' values in the same way.
                ReportOilCapCum(ReportPoints) = OilCapCum(NumCalcPeriods)
                ReportWaterCapCum(ReportPoints) = WaterCapCum(NumCalcPeriods)
                ReportLiquidCapCum(ReportPoints) = LiquidCapCum(NumCalcPeriods)
                ReportWICapCum(ReportPoints) = WaterInjCapCum(NumCalcPeriods)

                ReportOilCapRate(j) = (ReportOilCapCum(j) - ReportOilCapCum(j - 1)) / ReportDays(j)
                ReportWaterCapRate(j) = (ReportWaterCapCum(j) - ReportWaterCapCum(j - 1)) / ReportDays(j)
                ReportLiquidCapRate(j) = (ReportLiquidCapCum(j) - ReportLiquidCapCum(j - 1)) / ReportDays(j)
                ReportWICapRate(j) = (ReportWICapCum(j) - ReportWICapCum(j - 1)) / ReportDays(j)
            Next

        ElseIf ReportFrequency = 2 Then 'Annual
            ' DateDiff by year counts calendar-year boundaries crossed, so a start and end in
            ' consecutive calendar years give 2 points however few months apart they are.
            ReportPoints = DateDiff(DateInterval.Year, StartDate, EndDate) + 1
            ReDim ReportDates(ReportPoints + 1)
            ReDim ReportDays(ReportPoints)
            ReDim ReportOilCum(ReportPoints)
            ReDim ReportWaterCum(ReportPoints)
            ReDim ReportWICum(ReportPoints)

            ReDim ReportOilRate(ReportPoints)
            ReDim ReportWaterRate(ReportPoints)
            ReDim ReportWIRate(ReportPoints)
            ReDim ReportWOR(ReportPoints)
            ReDim Reportfw(ReportPoints)

            ReDim ReportOilCapRate(ReportPoints)
            ReDim ReportWaterCapRate(ReportPoints)
            ReDim ReportLiquidCapRate(ReportPoints)
            ReDim ReportWICapRate(ReportPoints)
            ReDim ReportOilCapCum(ReportPoints)
            ReDim ReportWaterCapCum(ReportPoints)
            ReDim ReportLiquidCapCum(ReportPoints)
            ReDim ReportWICapCum(ReportPoints)

            ' Buckets start at FindSOCY of the first period and step one year at a time; this
            ' branch does not pin the last point to the final monthly totals.
            ReportDates(1) = FindSOCY(CalcDates(1))
            ReportOilCum(0) = tempNp
            ReportWaterCum(0) = tempWp
            ReportWICum(0) = tempIp
            j = 1
            Do
                j = j + 1
                ReportDates(j) = DateAdd(DateInterval.Year, j - 1, ReportDates(1))
            Loop Until j > ReportPoints
            For j = 1 To ReportPoints
                For i = 1 To NumCalcPeriods
                    ' The same half-open bucketing as the semi-annual case: days add up and the
                    ' last matching month's cumulatives remain.
                    If CalcDates(i) >= ReportDates(j) And CalcDates(i) < ReportDates(j + 1) Then
                        ReportDays(j) += CalcDays(i)
                        ReportOilCum(j) = OilCum(i)
                        ReportWaterCum(j) = WaterCum(i)
                        ReportWICum(j) = WaterInjCum(i)

                        ReportOilCapCum(j) = OilCapCum(i)
                        ReportWaterCapCum(j) = WaterCapCum(i)
                        ReportLiquidCapCum(j) = LiquidCapCum(i)
                        ReportWICapCum(j) = WaterInjCapCum(i)
                    End If
                Next
                ReportOilRate(j) = (ReportOilCum(j) - ReportOilCum(j - 1)) / ReportDays(j)
                ReportWaterRate(j) = (ReportWaterCum(j) - ReportWaterCum(j - 1)) / ReportDays(j)
                ReportWIRate(j) = (ReportWICum(j) - ReportWICum(j - 1)) / ReportDays(j)
                ReportWOR(j) = ReportWaterRate(j) / ReportOilRate(j)
                Reportfw(j) = 1 / (1 + 1 / ReportWOR(j))

                ReportOilCapRate(j) = (ReportOilCapCum(j) - ReportOilCapCum(j - 1)) / ReportDays(j)
                ReportWaterCapRate(j) = (ReportWaterCapCum(j) - ReportWaterCapCum(j - 1)) / ReportDays(j)
                ReportLiquidCapRate(j) = (ReportLiquidCapCum(j) - ReportLiquidCapCum(j - 1)) / ReportDays(j)
                ReportWICapRate(j) = (ReportWICapCum(j) - ReportWICapCum(j - 1)) / ReportDays(j)
            Next
        End If

        ProgressBar1.Visible = False
        ProgressBar1.Value = 0
        ' The grid receives the report frequency and point count, while the second chart uses the
        ' monthly period count and the layer and history counts.
        Grid_WelgePrediction(ReportFrequency, ReportPoints)
        cboPredictionChart.SelectedIndex = 0
        chartPrediction_AddXY("Oil")
        chartPredWelge_AddXY(NoLayers, NoHistoryPoints, NumCalcPeriods, cboPredictionChart2.SelectedIndex)
        ' The export buttons are enabled only after a full run has filled the report arrays.
        btnPDF.Enabled = True
        btnExcel.Enabled = True
        Me.Cursor = Cursors.Default
    End Sub
#End Region


End Class
