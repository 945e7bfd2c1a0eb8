' Builds an oil production forecast for scheduled groups of wells and then resamples it to the
' reporting frequency. Enabled schedules are first compacted, and a 2400-month grid is laid out
' from the start month. Each schedule's per-well daily rate curve, held in monthly_WWellProd, is
' scaled by its well count and summed into a total rate and cumulative volume. The profile is then
' cut at an abandonment date, at a rate limit, or at the first month with zero oil. The surviving
' months are copied or averaged into the rpt_ arrays before Wells_OilCalcStats runs, and all of
' this state lives in form-level fields shared with that routine.
Partial Public Class frmProfile
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    '----------------------------------------------------------------------------------------------------------------------------------
    '       SUB:    Oil Production Wells
    '----------------------------------------------------------------------------------------------------------------------------------

    Private Sub Wells_PrimaryOilProd()
        Dim i, SchedNo As Integer
        ' ft walks the monthly grid inside the half-year and annual aggregation, while d walks the
        ' report periods there.
        Dim ft As Integer

        '*******************************************************
        '   Perform OilWells calculation
        '*******************************************************
        Call TabChange_Wells1()
        Call TabChange_Wells2()

        '*******************************************************
        '       Keep only the enabled well schedules
        '*******************************************************
        NoSched = 0
        ' Enabled schedules move down to slots 1..NoSched in their original order. Doing this in
        ' place works because NoSched never exceeds i, so a slot is overwritten only after it has
        ' been read. For flags off, on, on, schedule 2 lands in slot 1, schedule 3 in slot 2, and
        ' NoSched is 2.
        For i = 1 To NoWellSched
            If SchedEnable(i) = True Then
                NoSched = NoSched + 1
                calcDate(NoSched) = calcDate(i)
                calcWellName(NoSched) = calcWellName(i)
                calcNoWells(NoSched) = calcNoWells(i)
            End If
        Next

        ' Every later date comparison is against a grid built from this value, so calcDate values
        ' must be in the same FindSOCM form to match it exactly.
        StartDate = FindSOCM(dtStart.Value)

        ' Any other index leaves ProfileFrequency at its previous value; if that matches none of
        ' the three strings, no report arrays are rebuilt below.
        If cboCalcFrequency.SelectedIndex = 0 Then
            ProfileFrequency = "Monthly"
        ElseIf cboCalcFrequency.SelectedIndex = 1 Then
            ProfileFrequency = "Semi-Annual"
        ElseIf cboCalcFrequency.SelectedIndex = 2 Then
            ProfileFrequency = "Annual"
        End If
        '*******************************************************
        '       Create array of monthly dates for calculations
        ' 2400 months = 200 years from start of production
        '*******************************************************
        ReDim Months(2400)
        ' Months(d) is the date of month d, and Months(1) is the start month itself; index 0 is
        ' left unset.
        For d = 1 To 2400
            Months(d) = DateAdd(DateInterval.Month, d - 1, FindSOCM(StartDate))
        Next d

        '*************************************************************************
        '       Initialize monthly arrays
        '*************************************************************************
        ReDim monthly_OilProd(2400), monthly_CumOilProd(2400), DaysperMonth(2400)
        ReDim monthly_GasProd(2400), monthly_CumGasProd(2400), monthly_DryGasProd(2400), monthly_DryCumGasProd(2400)
        ' ReDim without Preserve zeroes every element, which the += sums below rely on, and slot 0
        ' stays zero to supply the d - 1 term when d is 1. The gas arrays are sized and zeroed but
        ' not otherwise written here.
        ReDim monthly_WellNo(2400), monthly_WellNoSum(2400), monthly_SchedProd(NoSched, 2400), monthly_CumSchedProd(NoSched, 2400)

        '*******************************************************
        '       Find Days Per Month
        '*******************************************************
        For d = 1 To 2400
            ' This is the day count from the start of month d to the start of the next month, so a
            ' daily rate times it gives that month's volume. For a January start, DaysperMonth(1)
            ' is 31 and DaysperMonth(2) is 28 or 29.
            DaysperMonth(d) = DateDiff(DateInterval.Day, DateAdd(DateInterval.Month, d - 1, FindSOCM(StartDate)), DateAdd(DateInterval.Month, d, FindSOCM(StartDate)), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        Next d

        '***************************************************
        '       Find Month Offset of Scheduled Wells
        '***************************************************
        Dim fn(NoSched) As Integer
        WellsQiSched = chkWellsQiSchedule.Checked
        ' fn(i) is how many months schedule i begins after the start month; a schedule three
        ' months in gets fn 3. Without the option, fn stays all zero.
        If WellsQiSched = True Then
            For i = 1 To NoSched
                fn(i) = DateDiff(DateInterval.Month, FindSOCM(StartDate), calcDate(i), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
            Next i
        End If

        '***************************************************
        '       Find Number of Wells at Monthly Points
        '***************************************************
        'this section of code assumes wells come on line on the first day of the month
        For i = 1 To NoSched
            For d = 1 To 2400
                ' Wells are added only to the month whose date equals calcDate exactly. WellNoSum
                ' is rebuilt in full on each pass of i, so the last pass leaves the running total
                ' over all schedules. For example, 3 wells at month 1 and 2 at month 4 give WellNo
                ' 3,0,0,2 and WellNoSum 3,3,3,5.
                If calcDate(i) = Months(d) Then monthly_WellNo(d) += calcNoWells(i)
                monthly_WellNoSum(d) = monthly_WellNoSum(d - 1) + monthly_WellNo(d)
            Next d
        Next i

        ' cum production for wells is based on gross production from all scheduled wells
        For i = 1 To NoSched
            ' A schedule is combined with every well entry carrying its name, so two entries with
            ' the same name both add to it.
            For j = 1 To NoWell
                If calcWellName(i) = WellName(j) Then
                    For d = 1 To 2400
                        ' With the option on, the curve is shifted so the schedule's first month
                        ' reads curve month 1. Months(d) >= calcDate(i) means d - 1 >= fn(i), so
                        ' the index d - fn(i) is at least 1; with fn 3, month 4 reads curve month
                        ' 1. With it off, the curve is read at calendar month d, so a later start
                        ' joins the curve part way along.
                        If WellsQiSched = True Then
                            If Months(d) >= calcDate(i) Then
                                monthly_SchedProd(i, d) = calcNoWells(i) * monthly_WWellProd(j, d - fn(i))
                                ' Rates are daily, so the cumulative grows by rate times days in
                                ' the month; before the schedule starts, its columns stay zero.
                                ' For example, 2 wells at 50 per day in a 30-day month give
                                ' SchedProd 100 and add 3,000 to the cumulative.
                                monthly_CumSchedProd(i, d) = monthly_CumSchedProd(i, d - 1) + monthly_SchedProd(i, d) * DaysperMonth(d)
                            End If
                            ' The total rate accumulates across schedules, while the cumulative is
                            ' recomputed from it on each pass, so the final pass leaves the
                            ' cumulative of the full total.
                            monthly_OilProd(d) += monthly_SchedProd(i, d)
                            monthly_CumOilProd(d) = monthly_CumOilProd(d - 1) + monthly_OilProd(d) * DaysperMonth(d)
                        Else
                            If Months(d) >= calcDate(i) Then
                                monthly_SchedProd(i, d) = calcNoWells(i) * monthly_WWellProd(j, d)
                                monthly_CumSchedProd(i, d) = monthly_CumSchedProd(i, d - 1) + monthly_SchedProd(i, d) * DaysperMonth(d)
                            End If
                            monthly_OilProd(d) += monthly_SchedProd(i, d)
                            monthly_CumOilProd(d) = monthly_CumOilProd(d - 1) + monthly_OilProd(d) * DaysperMonth(d)
                        End If
                    Next d
                End If
            Next j
        Next i

        WellsFacAband = chkFacilitiesAbandonment.Checked
        If WellsFacAband = True Then
            WellsFacAbandDate = FindSOCM(dtFacAbandDate.Value)
            ' Empty text leaves WellsFacAbandRate as it was, and text that fails to parse sets it
            ' to 0 through TryParse.
            If txtFacAbandRate.Text <> "" Then Double.TryParse(txtFacAbandRate.Text, AllNumberStyles, curC, WellsFacAbandRate)
            ' TotalMonths = d - 1 keeps only the months before the cut; an abandonment 24 months
            ' after the start is first reached at Months(25), giving 24. ReDim Preserve keeps
            ' values up to the new bound, changing only the last dimension of the 2D arrays, while
            ' DaysperMonth and the gas arrays keep full length. If no month meets the test,
            ' TotalMonths keeps its prior value.
            If WellsFacAbandDate > StartDate And WellsFacAbandRate = 0 Then
                For d = 1 To 2400
                    If Months(d) >= WellsFacAbandDate Then
                        TotalMonths = d - 1
                        ReDim Preserve monthly_OilProd(TotalMonths)
                        ReDim Preserve monthly_CumOilProd(TotalMonths)
                        ReDim Preserve monthly_WellNo(TotalMonths)
                        ReDim Preserve monthly_WellNoSum(TotalMonths)
                        ReDim Preserve monthly_SchedProd(NoSched, TotalMonths)
                        ReDim Preserve monthly_CumSchedProd(NoSched, TotalMonths)
                        Exit For
                    End If
                Next d
            ElseIf WellsFacAbandDate > StartDate And WellsFacAbandRate > 0 Then
                For d = 1 To 2400
                    ' Whichever comes first ends the profile, and that month itself is dropped.
                    ' With a limit of 100 and rates of 150, 120, 100, TotalMonths becomes 2.
                    If Months(d) >= WellsFacAbandDate Or WellsFacAbandRate >= monthly_OilProd(d) Then
                        TotalMonths = d - 1
                        ReDim Preserve monthly_OilProd(TotalMonths)
                        ReDim Preserve monthly_CumOilProd(TotalMonths)
                        ReDim Preserve monthly_WellNo(TotalMonths)
                        ReDim Preserve monthly_WellNoSum(TotalMonths)
                        ReDim Preserve monthly_SchedProd(NoSched, TotalMonths)
                        ReDim Preserve monthly_CumSchedProd(NoSched, TotalMonths)
                        Exit For
                    End If
                Next d
            ElseIf WellsFacAbandRate > 0 Then
                For d = 1 To 2400
                    If WellsFacAbandRate >= monthly_OilProd(d) Then
                        TotalMonths = d - 1
                        ReDim Preserve monthly_OilProd(TotalMonths)
                        ReDim Preserve monthly_CumOilProd(TotalMonths)
                        ReDim Preserve monthly_WellNo(TotalMonths)
                        ReDim Preserve monthly_WellNoSum(TotalMonths)
                        ReDim Preserve monthly_SchedProd(NoSched, TotalMonths)
                        ReDim Preserve monthly_CumSchedProd(NoSched, TotalMonths)
                        Exit For
                    End If
                Next d
            End If
        Else

            '*******************************************************
            '       Establish Report Timeline & Eliminate Zero Oil Production at End of Profile
            '*******************************************************
            'reset TotalMonths to the point that oil production goes to zero
            For d = 1 To 2400
                ' The first month with zero total rate ends the profile, so a schedule starting
                ' after such a gap is dropped; if month 1 is zero, TotalMonths becomes 0.
                If monthly_OilProd(d) = 0 Then
                    TotalMonths = d - 1
                    ReDim Preserve monthly_OilProd(TotalMonths)
                    ReDim Preserve monthly_CumOilProd(TotalMonths)
                    ReDim Preserve monthly_WellNo(TotalMonths)
                    ReDim Preserve monthly_WellNoSum(TotalMonths)
                    ReDim Preserve monthly_SchedProd(NoSched, TotalMonths)
                    ReDim Preserve monthly_CumSchedProd(NoSched, TotalMonths)
                    Exit For
                End If
            Next d
        End If

        '*******************************************************
        '       Establish Report Timeline
        '*******************************************************
        If ProfileFrequency = "Monthly" Then
            ' One point per month, and each rpt_Dates(d) is one month after the previous, so it
            ' marks the end of month d.
            ReportPoints = TotalMonths
            ReDim rpt_Dates(ReportPoints)

            '*******************************************************
            '       Initialize report arrays
            '*******************************************************
            ReDim rpt_OilProd(ReportPoints), rpt_CumOilProd(ReportPoints), rpt_WellNo(ReportPoints), rpt_WellProdSum(ReportPoints), rpt_NpN(ReportPoints)
            ReDim rpt_SchedProd(NoSched, ReportPoints), rpt_CumSchedProd(NoSched, ReportPoints)
            ReDim rpt_WellNo2(ReportPoints)
            ReDim rpt_GasProd(TotalMonths), rpt_CumGasProd(TotalMonths), rpt_DryGasProd(TotalMonths), rpt_DryCumGasProd(TotalMonths)

            '*******************************************************
            '       Skipped Previous Search for Same Day for Monthly Profile
            '*******************************************************
            rpt_Dates(0) = FindSOCM(StartDate)

            For d = 1 To ReportPoints
                rpt_Dates(d) = DateAdd(DateInterval.Month, 1, rpt_Dates(d - 1))
                rpt_OilProd(d) = monthly_OilProd(d)
                rpt_WellProdSum(d) = rpt_OilProd(d)
                rpt_CumOilProd(d) = monthly_CumOilProd(d)
                ' Left at zero when InPlace is not positive, which avoids a division by zero.
                If InPlace > 0 Then rpt_NpN(d) = rpt_CumOilProd(d) / (InPlace * 1000)
                ' This is the wells added in that month, not the running total.
                rpt_WellNo(d) = monthly_WellNo(d)
                For SchedNo = 1 To NoSched
                    rpt_SchedProd(SchedNo, d) = monthly_SchedProd(SchedNo, d)
                    rpt_CumSchedProd(SchedNo, d) = monthly_CumSchedProd(SchedNo, d)
                Next SchedNo
                rpt_WellNo2(d) = rpt_WellNo(d)
            Next d
        Else
            '*******************************************************
            '       Semiannual Reporting
            '*******************************************************
            If ProfileFrequency = "Semi-Annual" Then
                ' A partial half-year still counts as a period, counted from the half-year start.
                ' For example, from a half-year start, 30 months gives 5 points and 31 months gives 6.
                ReportPoints = RoundUp((TotalMonths + DateDiff(DateInterval.Month, FindSOCSY(StartDate), StartDate)) / 6)
                ' The divisor in the averaging below is taken between these dates.
                ReDim rpt_Dates(ReportPoints)
                ReDim rpt_OilProd(ReportPoints), rpt_CumOilProd(ReportPoints), rpt_WellNo(ReportPoints), rpt_WellSumProd2(ReportPoints), rpt_WellProdSum(ReportPoints), rpt_NpN(ReportPoints)
                ReDim rpt_SchedProd(NoSched, ReportPoints), rpt_CumSchedProd(NoSched, ReportPoints)
                ReDim rpt_WellNo2(ReportPoints)
                ReDim rpt_GasProd(TotalMonths), rpt_CumGasProd(TotalMonths), rpt_DryGasProd(TotalMonths), rpt_DryCumGasProd(TotalMonths)
                rpt_Dates(0) = FindSOCSY(StartDate)

                For d = 1 To ReportPoints
                    ' Each boundary is six months after the previous one and passed again through
                    ' FindSOCSY.
                    rpt_Dates(d) = FindSOCSY(DateAdd(DateInterval.Quarter, 2, rpt_Dates(d - 1)))
                Next d

                '*******************************************************
                '       Calculate Cumulative Oil Production
                '*******************************************************
                For d = 1 To ReportPoints
                    ' Later matches overwrite earlier ones, so each period keeps values from its
                    ' last month inside [rpt_Dates(d - 1), rpt_Dates(d)), meaning the cumulative
                    ' at that month's end; slot 0 stays zero.
                    For ft = 1 To TotalMonths
                        If Months(ft) >= rpt_Dates(d - 1) And Months(ft) < rpt_Dates(d) Then
                            rpt_CumOilProd(d) = monthly_CumOilProd(ft)
                            rpt_WellSumProd2(d) = monthly_WellNoSum(ft)
                            For SchedNo = 1 To NoSched
                                rpt_CumSchedProd(SchedNo, d) = monthly_CumSchedProd(SchedNo, ft)
                            Next SchedNo
                        End If
                    Next ft
                    If InPlace > 0 Then rpt_NpN(d) = rpt_CumOilProd(d) / (InPlace * 1000)
                    ' This gives the average daily rate over the period: the cumulative gained
                    ' divided by the calendar days between boundaries, even if production covers
                    ' only part of that span. For example, 18,100 gained over 181 days gives 100.
                    rpt_OilProd(d) = (rpt_CumOilProd(d) - rpt_CumOilProd(d - 1)) / DateDiff(DateInterval.Day, rpt_Dates(d - 1), rpt_Dates(d), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                    ' The difference of the running well totals is the wells added in the period;
                    ' totals of 3 and 5 at consecutive boundaries give 2.
                    rpt_WellNo(d) = rpt_WellSumProd2(d) - rpt_WellSumProd2(d - 1)
                    rpt_WellProdSum(d) = rpt_OilProd(d)
                    For SchedNo = 1 To NoSched
                        rpt_SchedProd(SchedNo, d) = (rpt_CumSchedProd(SchedNo, d) - rpt_CumSchedProd(SchedNo, d - 1)) / DateDiff(DateInterval.Day, rpt_Dates(d - 1), rpt_Dates(d), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                    Next SchedNo
                    rpt_WellNo2(d) = rpt_WellNo(d)
                Next d
                '*******************************************************
                '           Yearly Reporting
                '*******************************************************
            Else

                If ProfileFrequency = "Annual" Then
                    ' A partial year still counts as a period, counted from the year start. For
                    ' example, from a January start, 25 months gives 3 points.
                    ReportPoints = RoundUp((TotalMonths + DateDiff(DateInterval.Month, FindSOCY(StartDate), StartDate)) / 12)
                    ReDim rpt_Dates(ReportPoints)
                    ReDim rpt_OilProd(ReportPoints), rpt_CumOilProd(ReportPoints), rpt_WellNo(ReportPoints), rpt_WellSumProd2(ReportPoints), rpt_WellProdSum(ReportPoints), rpt_NpN(ReportPoints)
                    ReDim rpt_SchedProd(NoSched, ReportPoints), rpt_CumSchedProd(NoSched, ReportPoints)
                    ReDim rpt_WellNo2(ReportPoints)
                    ReDim rpt_GasProd(TotalMonths), rpt_CumGasProd(TotalMonths), rpt_DryGasProd(TotalMonths), rpt_DryCumGasProd(TotalMonths)
                    rpt_Dates(0) = FindSOCY(StartDate)

                    For d = 1 To ReportPoints
                        ' Each boundary is one year after the previous one and passed again
                        ' through FindSOCY.
                        rpt_Dates(d) = FindSOCY(DateAdd(DateInterval.Year, 1, rpt_Dates(d - 1)))
                    Next d

                    '*******************************************************
                    '       Calculate Cumulative Oil Production
                    '*******************************************************
                    For d = 1 To ReportPoints
                        ' As in the half-year case, the last month before each boundary supplies
                        ' that period's cumulative values.
                        For ft = 1 To TotalMonths
                            If Months(ft) >= rpt_Dates(d - 1) And Months(ft) < rpt_Dates(d) Then
                                rpt_CumOilProd(d) = monthly_CumOilProd(ft)
                                rpt_WellSumProd2(d) = monthly_WellNoSum(ft)
                                For SchedNo = 1 To NoSched
                                    rpt_CumSchedProd(SchedNo, d) = monthly_CumSchedProd(SchedNo, ft)
                                Next SchedNo
                            End If
                        Next ft
                        If InPlace > 0 Then rpt_NpN(d) = rpt_CumOilProd(d) / (InPlace * 1000)
                        ' The average daily rate over the whole year span; for example, 36,500
                        ' gained over 365 days gives 100.
                        rpt_OilProd(d) = (rpt_CumOilProd(d) - rpt_CumOilProd(d - 1)) / DateDiff(DateInterval.Day, rpt_Dates(d - 1), rpt_Dates(d), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                        rpt_WellNo(d) = rpt_WellSumProd2(d) - rpt_WellSumProd2(d - 1)
                        rpt_WellProdSum(d) = rpt_OilProd(d)
                        For SchedNo = 1 To NoSched
                            rpt_SchedProd(SchedNo, d) = (rpt_CumSchedProd(SchedNo, d) - rpt_CumSchedProd(SchedNo, d - 1)) / DateDiff(DateInterval.Day, rpt_Dates(d - 1), rpt_Dates(d), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                        Next SchedNo
                        rpt_WellNo2(d) = rpt_WellNo(d)
                    Next d
                End If

            End If
        End If

        ' This runs last, once TotalMonths and the report arrays hold the final profile.
        Call Wells_OilCalcStats()
    End Sub

End Class
