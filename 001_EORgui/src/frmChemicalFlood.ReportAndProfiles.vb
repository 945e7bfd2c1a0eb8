' Turns the form's time-based production and injection profiles into tables for the profiles grid.
' Calculate_Report samples the profile arrays at each month end through SDINT and builds monthly
' cumulatives. It then groups those months into monthly, semi-annual or yearly Report arrays,
' which are form fields shared with the grid code. GridFill_gridProfiles writes the raw profile
' arrays straight into the grid. GridFill_gridProfiles2 writes the Report arrays, so
' Calculate_Report must run first with the same frequency. Both fill routines first call
' Init_gridProfiles to rebuild the 13-column header.
Imports System.Math
Imports C1.Win.C1FlexGrid

Partial Friend Class frmChemicalFlood
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' CalcFrequency chooses the grouping: 0 gives monthly, 1 semi-annual and 2 yearly. Any other
    ''' value leaves the Report arrays and ReportPoints as they were. Monthly sampling and
    ''' cumulatives are always rebuilt first, because every grouping reads them.
    ''' </summary>
    Private Sub Calculate_Report(ByVal CalcFrequency As Integer)

        Dim MsgPrompt As MsgBoxStyle
        Dim Msg, Title As String
        Dim IERR As Object
        Dim k As Integer
        Dim m As Integer
        Dim n As Integer

        MsgPrompt = vbCritical : Msg = "Please input a value"

        ' An empty start date shows a critical message box and puts focus back on the picker. The
        ' method then returns before any array is resized.
        If Me.dtSStartDate.Text.Length > 0 Then
            ' StartDate is one day after the date FindEOPM returns for the picked value. Every
            ' monthly date below is offset from it.
            StartDate = DateAdd(DateInterval.Day, 1, FindEOPM(dtSStartDate.Value))
        Else
            Title = "Please input a Start Date"
            MsgBox(Title, MsgPrompt, Msg)
            Call ControlSetFocus(dtSStartDate) : Exit Sub
        End If

        ' Fix drops a trailing part month. For example, a last profile time of 10.4 years gives
        ' 124.8, so 124 periods are calculated.
        NumCalcPeriods = Fix(TimeYRS(NoCalcPoints) * 12) 'number of month periods to be calculated

        'calculate for table, monthly spacing

        Dim iSetEndBoundary As Integer = 1
        Dim CalcSetEndBoundary As Integer = 1
        ' ReDim without Preserve gives fresh zero-filled arrays indexed 0 to NumCalcPeriods. Index
        ' 0 stays zero and is the prior value for the first month's cumulative sum and difference.
        ReDim CalcDates(NumCalcPeriods), CalcDays(NumCalcPeriods)
        ReDim cTimeYRS(NumCalcPeriods), cOilRate(NumCalcPeriods), cGasRate(NumCalcPeriods), cWaterRate(NumCalcPeriods)
        ReDim cCumOil(NumCalcPeriods), cCumGas(NumCalcPeriods), cCumWater(NumCalcPeriods), cCumSurf(NumCalcPeriods), cCumPoly(NumCalcPeriods)
        ReDim cSurfRate(NumCalcPeriods), cPolyRate(NumCalcPeriods)

        'create dates and days
        CalcDates(1) = StartDate
        ' The day count is inclusive: it is the difference to the date FindEOCM returns, plus one.
        ' If FindEOCM returns the 31st for a date on the 1st, the count is 31.
        CalcDays(1) = DateDiff(DateInterval.Day, CalcDates(1), FindEOCM(CalcDates(1))) + 1
        ' Month k is sampled at k/12 profile years, which is the month's end. Month 3, for
        ' example, is sampled at 0.25.
        cTimeYRS(1) = 1 / 12
        Do
            iSetEndBoundary = iSetEndBoundary + 1
            ' Each date is offset from StartDate, not from the previous date. A day that DateAdd
            ' clamps in a short month, such as the 31st becoming February's last day, does not
            ' carry into later months.
            CalcDates(iSetEndBoundary) = DateAdd(DateInterval.Month, iSetEndBoundary - 1, StartDate)
            CalcDays(iSetEndBoundary) = DateDiff(DateInterval.Day, CalcDates(iSetEndBoundary), FindEOCM(CalcDates(iSetEndBoundary))) + 1
            cTimeYRS(iSetEndBoundary) = iSetEndBoundary / 12
        Loop Until iSetEndBoundary >= NumCalcPeriods
        'calculate rates for table

        For k = 1 To NumCalcPeriods
            ' Rates are read off the profiles by interpolation at the month-end time.
            ' CalcSetEndBoundary and IERR are passed ByVal, so they stay 1 and Nothing.
            cOilRate(k) = SDINT(TimeYRS, OilRate, NoCalcPoints, cTimeYRS(k), CalcSetEndBoundary, IERR)
            cGasRate(k) = SDINT(TimeYRS, GasRate, NoCalcPoints, cTimeYRS(k), CalcSetEndBoundary, IERR)
            cWaterRate(k) = SDINT(TimeYRS, WaterRate, NoCalcPoints, cTimeYRS(k), CalcSetEndBoundary, IERR)
            cCumSurf(k) = SDINT(TimeYRS, CumSurf, NoCalcPoints, cTimeYRS(k), CalcSetEndBoundary, IERR)
            cCumPoly(k) = SDINT(TimeYRS, CumPoly, NoCalcPoints, cTimeYRS(k), CalcSetEndBoundary, IERR)
            ' Cumulatives are kept in thousands. For example, 500 bbl/d over 31 days adds
            ' 500*31/1000 = 15.5 to the previous month's total.
            cCumOil(k) = cCumOil(k - 1) + cOilRate(k) * CalcDays(k) / 1000
            cCumGas(k) = cCumGas(k - 1) + cGasRate(k) * CalcDays(k) / 1000
            cCumWater(k) = cCumWater(k - 1) + cWaterRate(k) * CalcDays(k) / 1000
            ' Surfactant and polymer come in as cumulatives, so they are differenced back to daily
            ' rates. A rise from 2.00 to 2.31 over 31 days gives 0.31/31*1000 = 10.
            cSurfRate(k) = (cCumSurf(k) - cCumSurf(k - 1)) / CalcDays(k) * 1000
            cPolyRate(k) = (cCumPoly(k) - cCumPoly(k - 1)) / CalcDays(k) * 1000
        Next k

'create report format arrays
        If CalcFrequency = 0 Then
            ' The monthly report is a one-to-one copy of the month arrays, with the same indices
            ' and no regrouping.
            ReportPoints = NumCalcPeriods
            ReDim ReportDates(ReportPoints), ReportDays(ReportPoints), ReportOilCum(ReportPoints), ReportGasCum(ReportPoints), ReportWaterCum(ReportPoints)
            ReDim ReportOilRate(ReportPoints), ReportGasRate(ReportPoints), ReportWaterRate(ReportPoints), ReportSurfCum(ReportPoints), ReportPolyCum(ReportPoints)
            ReDim ReportSurfRate(ReportPoints), ReportPolyRate(ReportPoints)

            For iSetEndBoundary = 1 To ReportPoints
                ReportDates(iSetEndBoundary) = CalcDates(iSetEndBoundary)
                ReportDays(iSetEndBoundary) = CalcDays(iSetEndBoundary)
                ReportOilCum(iSetEndBoundary) = cCumOil(iSetEndBoundary)
                ReportGasCum(iSetEndBoundary) = cCumGas(iSetEndBoundary)
                ReportWaterCum(iSetEndBoundary) = cCumWater(iSetEndBoundary)
                ReportSurfCum(iSetEndBoundary) = cCumSurf(iSetEndBoundary)
                ReportPolyCum(iSetEndBoundary) = cCumPoly(iSetEndBoundary)
                ReportOilRate(iSetEndBoundary) = cOilRate(iSetEndBoundary)
                ReportGasRate(iSetEndBoundary) = cGasRate(iSetEndBoundary)
                ReportWaterRate(iSetEndBoundary) = cWaterRate(iSetEndBoundary)
                ReportSurfRate(iSetEndBoundary) = cSurfRate(iSetEndBoundary)
                ReportPolyRate(iSetEndBoundary) = cPolyRate(iSetEndBoundary)
            Next
        ElseIf CalcFrequency = 1 Then
            'set up semi-annual report format arrays (dates)
            ReportPoints = NumCalcPeriods / 6
            ' ReportDates gets one extra slot so that ReportDates(m + 1) can close the last
            ' window. For example, 24 months give 4 report points and 5 boundary dates.
            ReDim ReportDates(ReportPoints + 1), ReportDays(ReportPoints), ReportOilCum(ReportPoints), ReportGasCum(ReportPoints), ReportWaterCum(ReportPoints)
            ReDim ReportOilRate(ReportPoints), ReportGasRate(ReportPoints), ReportWaterRate(ReportPoints), ReportSurfCum(ReportPoints), ReportPolyCum(ReportPoints)
            ReDim ReportSurfRate(ReportPoints), ReportPolyRate(ReportPoints)

            ' The first boundary comes from FindSOCSY. Each later boundary lies two quarters (six
            ' months) after the previous one.
            ReportDates(1) = FindSOCSY(CalcDates(1))
            iSetEndBoundary = 1
            ' The Do loop runs at least once and fills indices 2 through ReportPoints + 1,
            ' stopping after the index passes ReportPoints.
            Do
                iSetEndBoundary = iSetEndBoundary + 1
                ReportDates(iSetEndBoundary) = DateAdd(DateInterval.Quarter, 2 * (iSetEndBoundary - 1), ReportDates(1))
            Loop While iSetEndBoundary <= ReportPoints

'cumulatives
            For m = 1 To ReportPoints
                For n = 1 To NumCalcPeriods
                    ' A month belongs to window m when its start date is on or after
                    ' ReportDates(m) and before ReportDates(m + 1). Its days add to the window's
                    ' length. Because n ascends, the window's cumulative ends as that of its last
                    ' month.
                    If CalcDates(n) >= ReportDates(m) And CalcDates(n) < ReportDates(m + 1) Then
                        ReportDays(m) += CalcDays(n)
                        ReportOilCum(m) = cCumOil(n)
                        ReportGasCum(m) = cCumGas(n)
                        ReportWaterCum(m) = cCumWater(n)
                        ReportSurfCum(m) = cCumSurf(n)
                        ReportPolyCum(m) = cCumPoly(n)
                    End If
                Next
                ' These lines rewrite the last report point on every pass of m. The pass for m =
                ' ReportPoints is the only one that reads it, so this replaces whatever the window
                ' scan found for that point.
                ReportOilCum(ReportPoints) = cCumOil(NumCalcPeriods)
                ReportGasCum(ReportPoints) = cCumGas(NumCalcPeriods)
                ReportWaterCum(ReportPoints) = cCumWater(NumCalcPeriods)
                ReportSurfCum(ReportPoints) = cCumSurf(NumCalcPeriods)
                ReportPolyCum(ReportPoints) = cCumPoly(NumCalcPeriods)

                ' The window rate is the change in cumulative divided by the window's days, times
                ' 1000. For example, 15.5 to 108.0 over 181 days gives 92.5/181*1000 ≈ 511.0.
                ' Equal cumulatives give 0 without dividing, and index 0 is zero, so the first
                ' window's rate is measured from zero.
                If ReportOilCum(m) <> ReportOilCum(m - 1) Then
                    ReportOilRate(m) = (ReportOilCum(m) - ReportOilCum(m - 1)) / ReportDays(m) * 1000
                Else
                    ReportOilRate(m) = 0
                End If

                If ReportGasCum(m) <> ReportGasCum(m - 1) Then
                    ReportGasRate(m) = (ReportGasCum(m) - ReportGasCum(m - 1)) / ReportDays(m) * 1000
                Else
                    ReportGasRate(m) = 0
                End If

                If ReportWaterCum(m) <> ReportWaterCum(m - 1) Then
                    ReportWaterRate(m) = (ReportWaterCum(m) - ReportWaterCum(m - 1)) / ReportDays(m) * 1000
                Else
                    ReportWaterRate(m) = 0
                End If

                ' Surfactant and polymer rates are recovered from the grouped cumulatives the same
                ' way, so they are per day over the whole window.
                If ReportSurfCum(m) <> ReportSurfCum(m - 1) Then
                    ReportSurfRate(m) = (ReportSurfCum(m) - ReportSurfCum(m - 1)) / ReportDays(m) * 1000
                Else
                    ReportSurfRate(m) = 0
                End If

                If ReportPolyCum(m) <> ReportPolyCum(m - 1) Then
                    ReportPolyRate(m) = (ReportPolyCum(m) - ReportPolyCum(m - 1)) / ReportDays(m) * 1000
                Else
                    ReportPolyRate(m) = 0
                End If
            Next

        ElseIf CalcFrequency = 2 Then
            'set up yearly report format arrays (dates)
            ReportPoints = NumCalcPeriods / 12
            ReDim ReportDates(ReportPoints + 1), ReportDays(ReportPoints), ReportOilCum(ReportPoints), ReportGasCum(ReportPoints), ReportWaterCum(ReportPoints)
            ReDim ReportOilRate(ReportPoints), ReportGasRate(ReportPoints), ReportWaterRate(ReportPoints), ReportSurfCum(ReportPoints), ReportPolyCum(ReportPoints)
            ReDim ReportSurfRate(ReportPoints), ReportPolyRate(ReportPoints)

            ' Yearly boundaries start at the date FindSOCY returns and step one year each time.
            ' For example, 36 months give 3 report points.
            ReportDates(1) = FindSOCY(CalcDates(1))
            iSetEndBoundary = 1
            Do
                iSetEndBoundary = iSetEndBoundary + 1
                ReportDates(iSetEndBoundary) = DateAdd(DateInterval.Year, iSetEndBoundary - 1, ReportDates(1))
            Loop While iSetEndBoundary <= ReportPoints

            'cumulatives
            For m = 1 To ReportPoints
                For n = 1 To NumCalcPeriods
                    ' The same half-open window test as the semi-annual branch applies, with
                    ' windows one year long.
                    If CalcDates(n) >= ReportDates(m) And CalcDates(n) < ReportDates(m + 1) Then
                        ReportDays(m) += CalcDays(n)
                        ReportOilCum(m) = cCumOil(n)
                        ReportGasCum(m) = cCumGas(n)
                        ReportWaterCum(m) = cCumWater(n)
                        ReportSurfCum(m) = cCumSurf(n)
                        ReportPolyCum(m) = cCumPoly(n)
                    End If
                Next
                ' The last report point always carries the final monthly cumulative.
                ReportOilCum(ReportPoints) = cCumOil(NumCalcPeriods)
                ReportGasCum(ReportPoints) = cCumGas(NumCalcPeriods)
                ReportWaterCum(ReportPoints) = cCumWater(NumCalcPeriods)
                ReportSurfCum(ReportPoints) = cCumSurf(NumCalcPeriods)
                ReportPolyCum(ReportPoints) = cCumPoly(NumCalcPeriods)

                ' For example, oil cumulatives of 120.0 and 300.0 with 365 window days give
                ' 180/365*1000 ≈ 493.2 bbl/d.
                If ReportOilCum(m) <> ReportOilCum(m - 1) Then
                    ReportOilRate(m) = (ReportOilCum(m) - ReportOilCum(m - 1)) / ReportDays(m) * 1000
                Else
                    ReportOilRate(m) = 0
                End If

                If ReportGasCum(m) <> ReportGasCum(m - 1) Then
                    ReportGasRate(m) = (ReportGasCum(m) - ReportGasCum(m - 1)) / ReportDays(m) * 1000
                Else
                    ReportGasRate(m) = 0
                End If

                If ReportWaterCum(m) <> ReportWaterCum(m - 1) Then
                    ReportWaterRate(m) = (ReportWaterCum(m) - ReportWaterCum(m - 1)) / ReportDays(m) * 1000
                Else
                    ReportWaterRate(m) = 0
                End If

                If ReportSurfCum(m) <> ReportSurfCum(m - 1) Then
                    ReportSurfRate(m) = (ReportSurfCum(m) - ReportSurfCum(m - 1)) / ReportDays(m) * 1000
                Else
                    ReportSurfRate(m) = 0
                End If

                If ReportPolyCum(m) <> ReportPolyCum(m - 1) Then
                    ReportPolyRate(m) = (ReportPolyCum(m) - ReportPolyCum(m - 1)) / ReportDays(m) * 1000
                Else
                    ReportPolyRate(m) = 0
                End If
            Next

        End If

    End Sub

    ''' <summary>
    ''' CalcFrequency has no declared type, so it arrives as Object and is compared late-bound. A
    ''' value of 3 labels the first column as time in years, 2 shows the year only, and any other
    ''' value shows month and year.
    ''' </summary>
    Private Sub Init_gridProfiles(ByVal CalcFrequency)
        Dim k As Integer
        With gridProfiles
            ' ClearFlags.All removes content and styling, so every column's caption and format is
            ' set again below.
            .Clear(C1.Win.C1FlexGrid.ClearFlags.All)
            ' The header row is three default rows tall to fit the three-line captions.
            .Rows(0).Height = 3 * .Rows.DefaultSize
            .Cols.Count = 13

            If CalcFrequency = 3 Then
                .Cols(0).Caption = "Time" & vbCrLf & "[Years]"
                .Cols(0).Format = "N2"
            Else
                .Cols(0).Caption = "Date"
                If CalcFrequency = 2 Then
                    .Cols(0).Format = "yyyy"
                Else
                    .Cols(0).Format = "MMM-yyyy"
                End If
            End If

            .Cols(1).Caption = "Oil Rate" & vbCrLf & "[bbl/d]"
            .Cols(2).Caption = "Gas Rate" & vbCrLf & "[Mscf/d]"
            .Cols(3).Caption = "Water Rate" & vbCrLf & "[bbl/d]"
            .Cols(4).Caption = "Cumulative" & vbCrLf & "Oil" & vbCrLf & "[Mbbl]"
            .Cols(5).Caption = "Cumulative" & vbCrLf & "Gas" & vbCrLf & "[MMscf]"
            .Cols(6).Caption = "Cumulative" & vbCrLf & "Water" & vbCrLf & "[Mbbl]"
            .Cols(7).Caption = "WOR"
            .Cols(8).Caption = "Watercut"
            .Cols(9).Caption = "Injected" & vbCrLf & "Surfactant" & vbCrLf & "[bbl/d]"
            .Cols(10).Caption = "Injected" & vbCrLf & "Polymer" & vbCrLf & "[lb/d]"
            .Cols(11).Caption = "Cumulative" & vbCrLf & "Surfactant" & vbCrLf & "[Mbbl]"
            .Cols(12).Caption = "Cumulative" & vbCrLf & "Polymer" & vbCrLf & "[Mlb]"

            For k = 0 To (.Cols.Count - 1)
                .Cols(k).TextAlignFixed = TextAlignEnum.CenterCenter
            Next k

            ' The columns are sized after the captions are set, so the header text is measured.
            .AutoSizeCols(15)
        End With
    End Sub

    ''' <summary>
    ''' Rows come straight from the profile arrays, one per profile point, with no monthly sampling.
    ''' The NoCalcPoints parameter shadows the form field of the same name.
    ''' </summary>
    Private Sub GridFill_gridProfiles(ByVal CalcFrequency, ByVal NoCalcPoints)
        Dim k As Integer

        gridProfiles.Clear(C1.Win.C1FlexGrid.ClearFlags.Content)

        Init_gridProfiles(CalcFrequency)
        ' Row 0 is the header, so the data occupies rows 1 to NoCalcPoints.
        gridProfiles.Rows.Count = NoCalcPoints + 1

        Dim kend As Integer = NoCalcPoints
        For k = 1 To kend
            gridProfiles.Item(k, 0) = TimeYRS(k)
            gridProfiles.Item(k, 1) = Format(OilRate(k), "N1")
            gridProfiles.Item(k, 2) = Format(GasRate(k), "N1")
            gridProfiles.Item(k, 3) = Format(WaterRate(k), "N1")
            gridProfiles.Item(k, 4) = Format(CumOil(k), "N2")
            gridProfiles.Item(k, 5) = Format(CumGas(k), "N2")
            gridProfiles.Item(k, 6) = Format(CumWater(k), "N2")

            ' WOR and watercut are written only when their divisor is positive, otherwise the cell
            ' stays empty. For example, water 300 and oil 100 give WOR 3.00 and watercut 300/400 =
            ' 0.7500.
            If OilRate(k) > 0 Then
                gridProfiles.Item(k, 7) = Format(WaterRate(k) / OilRate(k), "N2")
            End If

            If WaterRate(k) + OilRate(k) > 0 Then
                gridProfiles.Item(k, 8) = Format(WaterRate(k) / (WaterRate(k) + OilRate(k)), "N4")
            End If

            If TimeYRS(k) > 0 Then
                ' The change in cumulative is divided by the step in days and scaled from thousands.
                ' Rows whose time is not positive show 0.
                gridProfiles.Item(k, 9) = Format((CumSurf(k) - CumSurf(k - 1)) / ((TimeYRS(k) - TimeYRS(k - 1)) * 365.25) * 1000, "N1")
            Else : gridProfiles(k, 9) = 0
            End If

            If TimeYRS(k) > 0 Then
                ' For example, CumPoly rising from 1.0 to 1.5 over 0.25 years gives
                ' 0.5/91.3125*1000 ≈ 5.5.
                gridProfiles.Item(k, 10) = Format((CumPoly(k) - CumPoly(k - 1)) / ((TimeYRS(k) - TimeYRS(k - 1)) * 365.25) * 1000, "N1")
            Else : gridProfiles(k, 10) = 0
            End If

            gridProfiles.Item(k, 11) = Format(CumSurf(k), "N2")
            gridProfiles.Item(k, 12) = Format(CumPoly(k), "N2")
        Next k

        gridProfiles.AutoSizeCols(15)

    End Sub

    ''' <summary>
    ''' This reads the Report arrays that Calculate_Report fills, so it needs that call first and
    ''' NoPoints no larger than ReportPoints. Column 0 receives Date values, which display through
    ''' the format Init_gridProfiles set.
    ''' </summary>
    Private Sub GridFill_gridProfiles2(ByVal CalcFrequency, ByVal NoPoints)
        Dim kend, k As Integer

        gridProfiles.Clear(C1.Win.C1FlexGrid.ClearFlags.Content)

        Init_gridProfiles(CalcFrequency)
        gridProfiles.Rows.Count = NoPoints + 1

        kend = NoPoints
        For k = 1 To kend
            gridProfiles.Item(k, 0) = ReportDates(k)
            gridProfiles.Item(k, 1) = Format(ReportOilRate(k), "N1")
            gridProfiles.Item(k, 2) = Format(ReportGasRate(k), "N1")
            gridProfiles.Item(k, 3) = Format(ReportWaterRate(k), "N1")

            gridProfiles.Item(k, 4) = Format(ReportOilCum(k), "N2")
            gridProfiles.Item(k, 5) = Format(ReportGasCum(k), "N2")
            gridProfiles.Item(k, 6) = Format(ReportWaterCum(k), "N2")

            If ReportOilRate(k) > 0 Then
                gridProfiles.Item(k, 7) = Format(ReportWaterRate(k) / ReportOilRate(k), "N2")
            End If

            If ReportWaterRate(k) + ReportOilRate(k) > 0 Then
                gridProfiles.Item(k, 8) = Format(ReportWaterRate(k) / (ReportWaterRate(k) + ReportOilRate(k)), "N4")
            End If

            ' Injection rates here are already daily values from Calculate_Report and are only
            ' formatted, using N2 rather than the N1 of the raw grid.
            gridProfiles.Item(k, 9) = Format(ReportSurfRate(k), "N2")
            gridProfiles.Item(k, 10) = Format(ReportPolyRate(k), "N2")
            gridProfiles.Item(k, 11) = Format(ReportSurfCum(k), "N2")
            gridProfiles.Item(k, 12) = Format(ReportPolyCum(k), "N2")
        Next k

        gridProfiles.AutoSizeCols(15)

    End Sub

    ''' <summary>
    ''' This is linear interpolation of yarg at xval. With xarg 1,2 and yarg 10,20, xval 1.5 gives
    ''' 20 - 10*0.5 = 15. An xval before the first point returns yarg(1). An xval past every point
    ''' returns yarg(n). j and jerr are ByVal, so callers never see them change.
    ''' </summary>
    Function SDINT(ByVal xarg() As Double, ByVal yarg() As Double, ByVal n As Double, ByVal xval As Double, ByVal j As Double, ByVal jerr As Double)
        ' jerr is reset at every call. Its later settings stay local to this function.
        jerr = 0
        ' determine if xarg is increasing or decreasing
        Dim jinc, dydx As Double
        ' The result starts as yarg(n), which is what is returned when no point reaches xval.
        Dim sdint_ As Object = yarg(n)
        jinc = 1
        ' For a decreasing series (or equal end values) every x is multiplied by -1, so the same
        ' tests work. For example, xarg 3,2,1 with yarg 30,20,10 and xval 2.5 stops at j = 2 with
        ' slope 10, giving 20 - 10*(2 - 2.5) = 25.
        If xarg(1) >= xarg(n) Then jinc = -1
        ' search for the first point at or beyond xval
        For j = 1 To n
            ' if xval is found in xarg
            ' then value of function is found in yarg
            If jinc * xarg(j) - jinc * xval < 0 Then
                ' A point still short of xval only flags jerr and moves on, so any lookup past the
                ' first point sets it.
                jerr = 1
            ElseIf jinc * xarg(j) - jinc * xval = 0 Then
                sdint_ = yarg(j)
                Exit For
                ' interpolate for function using point slope formula
            ElseIf jinc * xarg(j) - jinc * xval > 0 Then
                ' if the distance value lies beyond the end point, then return
                ' the yend and an error message

                If j <= 1 Then
                    jerr = 1
                End If
                If j <= 1 Then
                    sdint_ = yarg(j)
                    Exit For
                End If
                ' The slope uses the bracketing pair j - 1 and j. The result is stepped back from
                ' point j by the distance from xval.
                dydx = (yarg(j) - yarg(j - 1)) / (xarg(j) - xarg(j - 1))
                sdint_ = yarg(j) - dydx * (xarg(j) - xval)

                Exit For

            End If
        Next
        ' The function has no As clause, so the result is returned as Object and converted by the
        ' caller's assignment.
        SDINT = sdint_
    End Function


End Class
