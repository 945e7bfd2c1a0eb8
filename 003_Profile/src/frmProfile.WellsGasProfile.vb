' Builds a gas production profile from the enabled well schedules on the form. Each schedule is
' matched to a per-well monthly rate curve by name, multiplied by its well count and summed month
' by month over a fixed 2400-month horizon. The horizon is then cut at an abandonment date, an
' abandonment rate or the first zero-rate month, and an optional condensate shrinkage factor turns
' wet gas into dry gas. The monthly series are then regrouped into monthly, semi-annual or annual
' report arrays. All inputs and outputs are form-level fields shared with the other partial files
' of frmProfile, and Wells_GasCalcStats runs last on the finished report arrays.
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1Ribbon
Imports alglibnet2

Partial Public Class frmProfile
    Inherits C1RibbonForm

#Region "Wells Profile Calculations"

    ''' <summary>
    ''' Rates are handled as per-day values throughout, so every cumulative is a running sum of rate
    ''' times the days in that month, with index 0 of each array left at zero as the starting point.
    ''' </summary>
    Private Sub Wells_PrimaryGasProd()

        ' These two loads run before anything else because the code below reads the schedule and
        ' well arrays they precede.
        TabChange_Wells1() 'Load Primary Phase data
        TabChange_Wells2() 'Load Oil EUR and Rate Constraints

        ' Compacts the enabled schedules to the front of the calc arrays in place. The write index
        ' NoSched never passes the read index wg, so no unread entry is overwritten. Disabled rows
        ' past NoSched are simply ignored from here on.
        NoSched = 0
        For wg As Integer = 1 To NoWellSched
            'Check for schedule enable
            If SchedEnable(wg) = True Then
                NoSched = NoSched + 1
                calcDate(NoSched) = calcDate(wg)
                calcWellName(NoSched) = calcWellName(wg)
                calcNoWells(NoSched) = calcNoWells(wg)
            End If
        Next

        ' The start date is normalised with FindSOCM so that the month grid, and the equality test
        ' against calcDate further down, line up on the same boundaries.
        StartDate = FindSOCM(dtStart.Value)

        ' Any other combo index leaves ProfileFrequency as it was, and then none of the report
        ' branches below runs.
        If cboCalcFrequency.SelectedIndex = 0 Then
            ProfileFrequency = "Monthly"
        ElseIf cboCalcFrequency.SelectedIndex = 1 Then
            ProfileFrequency = "Semi-Annual"
        ElseIf cboCalcFrequency.SelectedIndex = 2 Then
            ProfileFrequency = "Annual"
        End If

        ' Months(i) is the boundary i-1 months after the start, so Months(1) is the start month
        ' itself.
        ReDim Months(2400)
        For i As Integer = 1 To 2400
            Months(i) = DateAdd(DateInterval.Month, i - 1, FindSOCM(StartDate))
        Next i

        ReDim monthly_OilProd(2400), monthly_CumOilProd(2400), DaysperMonth(2400)
        ReDim monthly_GasProd(2400), monthly_CumGasProd(2400), monthly_DryGasProd(2400), _
            monthly_DryCumGasProd(2400), monthly_WellNo(2400), monthly_WellNoSum(2400)
        ReDim monthly_SchedProd(NoSched, 2400), monthly_CumSchedProd(NoSched, 2400)

        ' Day counts come from the gap between consecutive month boundaries, which gives 28 to 31
        ' days and handles leap years.
        For i As Integer = 1 To 2400
            DaysperMonth(i) = DateDiff(DateInterval.Day, DateAdd(DateInterval.Month, i - 1, FindSOCM(StartDate)), _
                                 DateAdd(DateInterval.Month, i, FindSOCM(StartDate)))
        Next i

        Dim months2() As Integer
        ReDim months2(NoSched)

        ' In Qi-schedule mode, months2 holds each schedule's offset in whole months from the
        ' start. It is used to shift the per-well curve so that each schedule begins at the
        ' curve's first month.
        WellsQiSched = chkWellsQiSchedule.Checked
        If WellsQiSched = True Then
            For i As Integer = 1 To NoSched
                months2(i) = CInt(DateDiff(DateInterval.Month, FindSOCM(StartDate), calcDate(i)))
            Next i
        End If

        ' Adds each schedule's well count in the month that exactly equals its date. WellNoSum is
        ' rebuilt as a running total on every pass, and the final pass leaves the full cumulative
        ' count.
        For d As Integer = 1 To NoSched
            For i As Integer = 1 To 2400
                If calcDate(d) = Months(i) Then
                    monthly_WellNo(i) += calcNoWells(d)
                End If
                monthly_WellNoSum(i) = monthly_WellNoSum(i - 1) + monthly_WellNo(i)
            Next i
        Next d

        ' A schedule contributes only when its well name matches an entry in WellName, and only
        ' from its own start month onward. Before that month its row stays zero.
        For d As Integer = 1 To NoSched
            For z As Integer = 1 To NoWell
                If calcWellName(d) = WellName(z) Then
                    For i As Integer = 1 To 2400
                        If WellsQiSched = True Then
                            If Months(i) >= calcDate(d) Then
                                ' Example: a schedule dated three months after the start has
                                ' months2 = 3, so at i = 4 it reads curve month 1. The shifted
                                ' index is therefore at least 1 whenever the date test passes.
                                monthly_SchedProd(d, i) = calcNoWells(d) * monthly_WWellProd(z, i - months2(d))
                                monthly_CumSchedProd(d, i) = monthly_CumSchedProd(d, i - 1) + monthly_SchedProd(d, i) * DaysperMonth(i)
                            End If
                            ' Total gas accumulates across schedules. CumGasProd is recomputed
                            ' over the whole horizon on each pass, so it ends consistent with the
                            ' final totals.
                            monthly_GasProd(i) += monthly_SchedProd(d, i)
                            monthly_CumGasProd(i) = monthly_CumGasProd(i - 1) + monthly_GasProd(i) * DaysperMonth(i)
                        Else
                            If Months(i) >= calcDate(d) Then
                                ' Without the Qi schedule, a late schedule reads the curve at the
                                ' calendar month index. It joins the curve part-way along rather
                                ' than at its first month.
                                monthly_SchedProd(d, i) = calcNoWells(d) * monthly_WWellProd(z, i)
                                monthly_CumSchedProd(d, i) = monthly_CumSchedProd(d, i - 1) + monthly_SchedProd(d, i) * DaysperMonth(i)
                            End If
                            monthly_GasProd(i) += monthly_SchedProd(d, i)
                            monthly_CumGasProd(i) = monthly_CumGasProd(i - 1) + monthly_GasProd(i) * DaysperMonth(i)
                        End If
                    Next i
                End If
            Next z
        Next d

        ' TotalMonths stays 2400 and the arrays keep full length when no cut-off month is found
        ' below.
        TotalMonths = 2400
        WellsFacAband = chkFacilitiesAbandonment.Checked
        If WellsFacAband = True Then
            WellsFacAbandDate = FindSOCM(dtFacAbandDate.Value)
            ' When the rate box is empty, WellsFacAbandRate keeps whatever value it already held.
            If txtFacAbandRate.Text <> "" Then
                Double.TryParse(txtFacAbandRate.Text, AllNumberStyles, curC, WellsFacAbandRate)
            End If

            ' Date only: the profile ends on the month before the abandonment date. Example: with
            ' a January start and an April abandonment date, Months(4) is April, so TotalMonths =
            ' 3.
            If WellsFacAbandDate > StartDate And WellsFacAbandRate = 0 Then
                For i As Integer = 1 To 2400
                    If Months(i) >= WellsFacAbandDate Then
                        TotalMonths = i - 1
                        ' ReDim Preserve may only change the last dimension of a multi-dimensional
                        ' array. That is why the schedule arrays are sized (NoSched, months) with
                        ' the month index last.
                        ReDim Preserve monthly_GasProd(TotalMonths), monthly_CumGasProd(TotalMonths), monthly_WellNo(TotalMonths), monthly_WellNoSum(TotalMonths), monthly_DryGasProd(TotalMonths), monthly_DryCumGasProd(TotalMonths)
                        ReDim Preserve monthly_SchedProd(NoSched, TotalMonths), monthly_CumSchedProd(NoSched, TotalMonths)
                        Exit For
                    End If
                Next i
            ElseIf WellsFacAbandDate > StartDate And WellsFacAbandRate > 0 Then
                ' Date and rate: the profile ends at whichever comes first, the abandonment date
                ' or the first month whose total rate is at or below the abandonment rate.
                For i As Integer = 1 To 2400
                    If Months(i) >= WellsFacAbandDate Or WellsFacAbandRate >= monthly_GasProd(i) Then
                        TotalMonths = i - 1
                        ReDim Preserve monthly_GasProd(TotalMonths), monthly_CumGasProd(TotalMonths), monthly_WellNo(TotalMonths), monthly_WellNoSum(TotalMonths), monthly_DryGasProd(TotalMonths), monthly_DryCumGasProd(TotalMonths)
                        ReDim Preserve monthly_SchedProd(NoSched, TotalMonths), monthly_CumSchedProd(NoSched, TotalMonths)
                        Exit For
                    End If
                Next i
            ElseIf WellsFacAbandRate > 0 Then
                ' Rate only: an abandonment date at or before the start is ignored, and only the
                ' rate threshold ends the profile.
                For i As Integer = 1 To 2400
                    If WellsFacAbandRate >= monthly_GasProd(i) Then
                        TotalMonths = i - 1
                        ReDim Preserve monthly_GasProd(TotalMonths), monthly_CumGasProd(TotalMonths), monthly_WellNo(TotalMonths), monthly_WellNoSum(TotalMonths), monthly_DryGasProd(TotalMonths), monthly_DryCumGasProd(TotalMonths)
                        ReDim Preserve monthly_SchedProd(NoSched, TotalMonths), monthly_CumSchedProd(NoSched, TotalMonths)
                        Exit For
                    End If
                Next i
            End If
        Else
            ' With no abandonment settings, the profile ends at the first month of zero total
            ' rate. A gap of zero rate before a later schedule starts therefore ends the profile
            ' at that gap.
            For i As Integer = 1 To 2400
                If monthly_GasProd(i) = 0 Then
                    TotalMonths = i - 1
                    ReDim Preserve monthly_GasProd(TotalMonths), monthly_CumGasProd(TotalMonths), monthly_WellNo(TotalMonths), monthly_WellNoSum(TotalMonths), monthly_DryGasProd(TotalMonths), monthly_DryCumGasProd(TotalMonths)
                    ReDim Preserve monthly_SchedProd(NoSched, TotalMonths), monthly_CumSchedProd(NoSched, TotalMonths)
                    Exit For
                End If
            Next i
        End If

        Dim er As MsgBoxStyle = MsgBoxStyle.Critical
        Dim co As String = "Please input a value"
        Dim str As String

        ' A missing API or CGR stops the calculation with CalcSuccess = False before any report
        ' array is touched. The monthly arrays are left already truncated.
        CalcGasShrinkage = chkGasShrinkage.Checked
        If CalcGasShrinkage = True Then
            If txtCondAPI.Text <> "" Then
                Double.TryParse(txtCondAPI.Text, AllNumberStyles, curC, CondensateAPI)
            Else
                str = "Please input a value for " & lblCondAPI.Text
                MsgBox(str, er, co)
                ControlSetFocus(txtCondAPI)
                CalcSuccess = False
                Exit Sub
            End If

            If txtCondCGR.Text <> "" Then
                Double.TryParse(txtCondCGR.Text, AllNumberStyles, curC, CondensateCGR)
            Else
                str = "Please input a value for " & lblCondCGR.Text
                MsgBox(str, er, co)
                ControlSetFocus(txtCondCGR)
                CalcSuccess = False
                Exit Sub
            End If

            ' The two divisors are the cubic-metre sizes of a barrel and of a cubic foot. They
            ' bring a metric condensate-gas ratio onto the field-unit basis the shrinkage formula
            ' uses.
            If ProfileUnits = "Metric" Then
                CondensateCGR = CondensateCGR / 0.15898730400000016 * 0.028316846591999994 * 1000000
            End If

            ' Worked example: with CGR = 50 and API = 50, the bracket is 44.1 / 181.5 = 0.24298.
            ' That gives 50 × 0.24298 × 0.0030876 = 0.03751, so ShrinkageFactor = 1 / 1.03751 ≈
            ' 0.96385.
            ShrinkageFactor = 1 / (1 + CondensateCGR * ((CondensateAPI - 5.9) / (CondensateAPI + 131.5)) * 0.0030876)

            lblGasSF2.Text = Format(ShrinkageFactor, "N6")

            ' The dry cumulative is rebuilt from the shrunk rates rather than by scaling the wet
            ' cumulative. Both give the same result because the factor is constant.
            For i As Integer = 1 To TotalMonths
                monthly_DryGasProd(i) = monthly_GasProd(i) * ShrinkageFactor
                monthly_DryCumGasProd(i) = monthly_DryCumGasProd(i - 1) + monthly_DryGasProd(i) * DaysperMonth(i)
            Next
        Else
            ' Without shrinkage, dry gas is a straight copy of wet gas, so both sets of report
            ' arrays match.
            For i As Integer = 1 To TotalMonths
                monthly_DryGasProd(i) = monthly_GasProd(i)
                monthly_DryCumGasProd(i) = monthly_CumGasProd(i)
            Next i
        End If

        ' The oil arrays are cleared to zero by ReDim, and this routine writes nothing into them.
        If ProfileFrequency = "Monthly" Then
            ReportPoints = TotalMonths
            ReDim rpt_Dates(ReportPoints), rpt_OilProd(ReportPoints), rpt_CumOilProd(ReportPoints), rpt_WellNo(ReportPoints), _
                  rpt_WellSumProd2(ReportPoints), rpt_WellProdSum(ReportPoints), rpt_NpN(ReportPoints)
            ReDim rpt_SchedProd(NoSched, ReportPoints), rpt_CumSchedProd(NoSched, ReportPoints)

            ReDim rpt_WellNo2(ReportPoints)
            ReDim rpt_GasProd(TotalMonths), rpt_CumGasProd(TotalMonths), rpt_DryGasProd(TotalMonths), rpt_DryCumGasProd(TotalMonths)

            ' Each report date is the start of the month after the one reported, so rpt_Dates(i)
            ' closes month i.
            rpt_Dates(0) = FindSOCM(StartDate)
            For i As Integer = 1 To ReportPoints
                rpt_Dates(i) = DateAdd(DateInterval.Month, 1, rpt_Dates(i - 1))
                rpt_GasProd(i) = monthly_GasProd(i)
                rpt_WellProdSum(i) = rpt_GasProd(i)
                rpt_CumGasProd(i) = monthly_CumGasProd(i)
                rpt_DryGasProd(i) = monthly_DryGasProd(i)
                rpt_DryCumGasProd(i) = monthly_DryCumGasProd(i)

                ' When InPlace is zero or negative, the recovery fraction is skipped and stays
                ' zero.
                If InPlace > 0 Then
                    rpt_NpN(i) = rpt_CumGasProd(i) / (InPlace * 1000)
                End If

                rpt_WellNo(i) = monthly_WellNo(i)

                For d As Integer = 1 To NoSched
                    rpt_SchedProd(d, i) = monthly_SchedProd(d, i)
                    rpt_CumSchedProd(d, i) = monthly_CumSchedProd(d, i)
                Next d
                rpt_WellNo2(i) = rpt_WellNo(i)
            Next i
        ElseIf ProfileFrequency = "Semi-Annual" Then
            ' The months between the period start and StartDate are added before dividing, so a
            ' partial first period still counts. Example: StartDate 2 months into a period with
            ' TotalMonths = 11 gives 13 / 6 = 2.17, which RoundUp lifts to 3 points.
            ReportPoints = If(TotalMonths > 0, RoundUp((TotalMonths + DateDiff(DateInterval.Month, FindSOCSY(StartDate), StartDate)) / 6), 0)
            ReDim rpt_Dates(ReportPoints), rpt_OilProd(ReportPoints), rpt_CumOilProd(ReportPoints), rpt_WellNo(ReportPoints), rpt_WellSumProd2(ReportPoints), _
                  rpt_WellProdSum(ReportPoints), rpt_NpN(ReportPoints)
            ReDim rpt_SchedProd(NoSched, ReportPoints), rpt_CumSchedProd(NoSched, ReportPoints)

            ReDim rpt_WellNo2(ReportPoints)
            ReDim rpt_GasProd(TotalMonths), rpt_CumGasProd(TotalMonths), rpt_DryGasProd(TotalMonths), rpt_DryCumGasProd(TotalMonths)

            ' The period boundaries step two quarters at a time, re-normalised by FindSOCSY on
            ' each step.
            rpt_Dates(0) = FindSOCSY(StartDate)
            For i As Integer = 1 To ReportPoints
                rpt_Dates(i) = FindSOCSY(DateAdd(DateInterval.Quarter, 2, rpt_Dates(i - 1)))
            Next i

            ' For each period, the last production month inside [rpt_Dates(i-1), rpt_Dates(i))
            ' overwrites the earlier ones. The period therefore takes the cumulatives at its final
            ' month.
            For i As Integer = 1 To ReportPoints
                For z As Integer = 1 To TotalMonths
                    If Months(z) >= rpt_Dates(i - 1) And Months(z) < rpt_Dates(i) Then
                        rpt_CumGasProd(i) = monthly_CumGasProd(z)
                        rpt_DryCumGasProd(i) = monthly_DryCumGasProd(z)
                        rpt_WellSumProd2(i) = monthly_WellNoSum(z)
                        For d As Integer = 1 To NoSched
                            rpt_CumSchedProd(d, i) = monthly_CumSchedProd(d, z)
                        Next d
                    End If
                Next z

                If InPlace > 0 Then
                    rpt_NpN(i) = rpt_CumGasProd(i) / (InPlace * 1000)
                End If

                ' The period rate is the change in cumulative divided by the days in the whole
                ' period. A partial period is therefore averaged over its full length.
                rpt_GasProd(i) = (rpt_CumGasProd(i) - rpt_CumGasProd(i - 1)) / _
                                    DateDiff(DateInterval.Day, rpt_Dates(i - 1), rpt_Dates(i))
                rpt_DryGasProd(i) = (rpt_DryCumGasProd(i) - rpt_DryCumGasProd(i - 1)) / _
                                    DateDiff(DateInterval.Day, rpt_Dates(i - 1), rpt_Dates(i))

                ' The wells added in a period are the difference of the running well totals at the
                ' ends of the two periods.
                rpt_WellNo(i) = CInt(rpt_WellSumProd2(i) - rpt_WellSumProd2(i - 1))
                rpt_WellProdSum(i) = rpt_GasProd(i)
                For d As Integer = 1 To NoSched
                    rpt_SchedProd(d, i) = (rpt_CumSchedProd(d, i) - rpt_CumSchedProd(d, i - 1)) / _
                                    DateDiff(DateInterval.Day, rpt_Dates(i - 1), rpt_Dates(i))
                Next d
                rpt_WellNo2(i) = rpt_WellNo(i)
            Next i
        ElseIf ProfileFrequency = "Annual" Then
            ' Same sizing as the semi-annual case, but with 12-month periods measured from the
            ' FindSOCY boundary.
            ReportPoints = If(TotalMonths > 0, RoundUp((TotalMonths + DateDiff(DateInterval.Month, FindSOCY(StartDate), StartDate)) / 12), 0)
            ReDim rpt_Dates(ReportPoints), rpt_OilProd(ReportPoints), rpt_CumOilProd(ReportPoints), rpt_WellNo(ReportPoints), rpt_WellSumProd2(ReportPoints), _
                    rpt_WellProdSum(ReportPoints), rpt_NpN(ReportPoints)
            ReDim rpt_SchedProd(NoSched, ReportPoints), rpt_CumSchedProd(NoSched, ReportPoints)

            ReDim rpt_WellNo2(ReportPoints)
            ReDim rpt_GasProd(TotalMonths), rpt_CumGasProd(TotalMonths), rpt_DryGasProd(TotalMonths), rpt_DryCumGasProd(TotalMonths)

            ' Year boundaries step one year at a time, re-normalised by FindSOCY on each step.
            rpt_Dates(0) = FindSOCY(StartDate)
            For i As Integer = 1 To ReportPoints
                rpt_Dates(i) = FindSOCY(DateAdd(DateInterval.Year, 1, rpt_Dates(i - 1)))
            Next i

            For i As Integer = 1 To ReportPoints
                For z As Integer = 1 To TotalMonths
                    If Months(z) >= rpt_Dates(i - 1) And Months(z) < rpt_Dates(i) Then
                        rpt_CumGasProd(i) = monthly_CumGasProd(z)
                        rpt_DryCumGasProd(i) = monthly_DryCumGasProd(z)
                        rpt_WellSumProd2(i) = monthly_WellNoSum(z)
                        For d As Integer = 1 To NoSched
                            rpt_CumSchedProd(d, i) = monthly_CumSchedProd(d, z)
                        Next d
                    End If
                Next z

                If InPlace > 0 Then
                    rpt_NpN(i) = rpt_CumGasProd(i) / (InPlace * 1000)
                End If

                ' Example: 100 per day flowing only July to December (184 days) gives a cumulative
                ' of 18400. Over a 365-day year window, that reports 18400 / 365 ≈ 50.4 per day.
                rpt_GasProd(i) = (rpt_CumGasProd(i) - rpt_CumGasProd(i - 1)) / _
                                    DateDiff(DateInterval.Day, rpt_Dates(i - 1), rpt_Dates(i))
                rpt_DryGasProd(i) = (rpt_DryCumGasProd(i) - rpt_DryCumGasProd(i - 1)) / _
                                    DateDiff(DateInterval.Day, rpt_Dates(i - 1), rpt_Dates(i))

                rpt_WellNo(i) = CInt(rpt_WellSumProd2(i) - rpt_WellSumProd2(i - 1))
                rpt_WellProdSum(i) = rpt_GasProd(i)
                For d As Integer = 1 To NoSched
                    rpt_SchedProd(d, i) = (rpt_CumSchedProd(d, i) - rpt_CumSchedProd(d, i - 1)) / _
                                    DateDiff(DateInterval.Day, rpt_Dates(i - 1), rpt_Dates(i))
                Next d
                rpt_WellNo2(i) = rpt_WellNo(i)
            Next i
        End If

        ' Runs only after every report array for the chosen frequency has been filled.
        Wells_GasCalcStats()

    End Sub

#End Region

End Class
