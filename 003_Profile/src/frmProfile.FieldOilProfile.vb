Partial Public Class frmProfile
    Inherits C1.Win.C1Ribbon.C1RibbonForm

#Region "Field Oil Profile and Field Wells"

    ''' <summary>
    ''' Oil counterpart of Field_PrimaryGasProd: build-up from the grid, plateau at the last
    ''' build-up rate, then exponential or hyperbolic decline to the Qa/Qi abandonment ratio, rolled
    ''' into the report periods of the chosen frequency.
    ''' </summary>
    Private Sub Field_PrimaryOilProd(ByVal ProfileFrequency As String)
        Dim TempMonths As Integer
        Dim TempBU As Integer
        Dim msg As String
        Dim i As Integer
        Dim ctr As Integer
        Dim response As Microsoft.VisualBasic.MsgBoxResult = MsgBoxResult.Ok
        Dim msgStyle As MsgBoxStyle = MsgBoxStyle.Critical
        Dim msgTitle As String = "Please input a value"

        ' BU, BUPeriods, Months_BU and Plateau_Rate, all read below, are not assigned anywhere in
        ' this method.
        TabChange_BU()
        ' Sized before the inputs are checked, so a stop at a missing input leaves empty arrays.
        ReDim monthly_OilProd(2400), monthly_CumOilProd(2400), DaysperMonth(2400)
        ' Index 0 is never written and stays zero as the starting cumulative. Indices 1 to 2400
        ' hold one month each, so every month index used below must be at most 2400.
        ReDim monthly_GasProd(2400), monthly_CumGasProd(2400), monthly_DryGasProd(2400), monthly_DryCumGasProd(2400)
        ' The plateau text is not checked for emptiness. An empty or unparsable entry leaves
        ' Plateau_Duration at zero, which gives no plateau months; Field_BackSolve relies on this
        ' when it sets the text to "0".
        Double.TryParse(txtPlateauDuration.Text, AllNumberStyles, curC, Plateau_Duration)
        If ProfileFrequency = "Monthly" Then
            Months_Plateau = Plateau_Duration
        Else
            ' For Semi-Annual and Annual the entry is in years and is turned into months, e.g. 2.5
            ' years becomes 30 months.
            Months_Plateau = RoundUp(Plateau_Duration * 12)
        End If
        ' Only emptiness is checked here, so the user is stopped only when the box is blank.
        If txtDecline.Text <> "" Then
            Double.TryParse(txtDecline.Text, AllNumberStyles, curC, Plateau_Decline)
        Else
            msg = "Please input an initial value for Decline Rate"
            response = MsgBox(msg, msgStyle, msgTitle)
            ControlSetFocus(txtDecline)
            CalcSuccess = False
            Exit Sub
        End If
        If txtAband.Text <> "" Then
            Double.TryParse(txtAband.Text, AllNumberStyles, curC, Plateau_Qa)
        Else
            msg = "Please input an initial value for Abandonment Qa/Qi ratio"
            response = MsgBox(msg, msgStyle, msgTitle)
            ControlSetFocus(txtAband)
            CalcSuccess = False
            Exit Sub
        End If
        Double.TryParse(txtSwing.Text, AllNumberStyles, curC, Swing)
        ' A blank or zero swing entry becomes 1.
        If Swing = 0 Then Swing = 1
        For i = 1 To 2400
            ' Each entry is the day gap between offsets of i - 1 and i months from
            ' FindSOCM(StartDate). For example, if that date is 1 Feb in a non-leap year, entry 1
            ' is 28 and entry 2 is 31. Rates are per day, so every cumulative below adds rate
            ' times these days.
            DaysperMonth(i) = DateDiff(DateInterval.Day, DateAdd(DateInterval.Month, i - 1, FindSOCM(StartDate)), DateAdd(DateInterval.Month, i, FindSOCM(StartDate)))
        Next
        If BUPeriods > 0 Then
            If ProfileFrequency = "Monthly" Then
                ' With Monthly frequency, BU(i) applies to month i. The cumulative at month 1
                ' reads index 0, which is zero.
                For i = 1 To BUPeriods
                    monthly_OilProd(i) = BU(i)
                    monthly_CumOilProd(i) = monthly_CumOilProd(i - 1) + monthly_OilProd(i) * DaysperMonth(i)
                Next
            Else
                ' Each build-up entry fills a whole period. For example, Annual with two entries
                ' puts BU(1) in months 1 to 12 and BU(2) in months 13 to 24.
                Dim periodMonths As Integer = If(ProfileFrequency = "Semi-Annual", 6, 12)
                For ctr = 1 To BUPeriods
                    TempMonths = (ctr - 1) * periodMonths + 1
                    TempBU = ctr * periodMonths
                    For i = TempMonths To TempBU
                        monthly_OilProd(i) = BU(ctr)
                        monthly_CumOilProd(i) = monthly_CumOilProd(i - 1) + monthly_OilProd(i) * DaysperMonth(i)
                    Next
                Next
            End If
        End If

        ' Plateau months start right after Months_BU. A zero Months_Plateau skips the loop, so
        ' decline follows build-up directly.
        For i = Months_BU + 1 To Months_BU + Months_Plateau
            monthly_OilProd(i) = Plateau_Rate
            monthly_CumOilProd(i) = monthly_CumOilProd(i - 1) + monthly_OilProd(i) * DaysperMonth(i)
        Next

        DeclineType = "Exponential"
        ' Index 1 selects hyperbolic decline. An n of zero falls back to exponential, so NPower is
        ' never a divisor below when it is zero.
        If cboDecType.SelectedIndex = 1 Then
            If txtnfactor.Text <> "" Then
                Double.TryParse(txtnfactor.Text, AllNumberStyles, curC, NPower)
            Else
                msg = "Please input a  value for 'n' Factor"
                response = MsgBox(msg, msgStyle, msgTitle)
                ControlSetFocus(txtnfactor)
                ' This exit comes before any decline month or report array is written.
                Exit Sub
            End If
            If NPower <> 0 Then DeclineType = "Hyperbolic"
        End If

        If DeclineType = "Exponential" Then
            ' Time for the rate to fall to Qa/Qi under exponential decline, ln(Qi/Qa)/D. For
            ' example, a ratio of 0.1 and D of 0.2 a year give 2.3026 / 0.2 = 11.51 years, or
            ' 138.2 months before rounding up.
            Years_Decline = (Math.Log(1 / Plateau_Qa) / Plateau_Decline)
        Else
            ' Hyperbolic time to the same ratio is ((Qi/Qa)^n - 1)/(n·D). For example, n 0.5, D
            ' 0.2 and ratio 0.1 give (3.1623 - 1) / 0.1 = 21.62 years.
            Years_Decline = (((1 / Plateau_Qa) ^ NPower - 1) / (NPower * Plateau_Decline))
        End If
        ' The result is both the loop bound and the array index range below, and it is passed
        ' through DeclineMonthsWithin200Years first.
        Months_Decline = DeclineMonthsWithin200Years(RoundUp(Years_Decline * 12))
        For i = Months_BU + Months_Plateau + 1 To Months_BU + Months_Plateau + Months_Decline
            If DeclineType = "Exponential" Then
                ' The rate is taken at mid-month: the k-th decline month uses k - 0.5 months. For
                ' example, with D of 0.12 a year, the first decline month is Plateau_Rate ×
                ' exp(-0.005), or 0.995 of the plateau rate.
                monthly_OilProd(i) = Plateau_Rate * Math.Exp(-(Plateau_Decline / 12) * (i - 0.5 - (Months_BU + Months_Plateau)))
            Else
                ' The same mid-month time is used on the hyperbolic curve, and it starts from the
                ' same Plateau_Rate.
                monthly_OilProd(i) = Plateau_Rate * (1 + NPower * (Plateau_Decline / 12) * (i - 0.5 - (Months_BU + Months_Plateau))) ^ (-1 / NPower)
            End If
            monthly_CumOilProd(i) = monthly_CumOilProd(i - 1) + monthly_OilProd(i) * DaysperMonth(i)
        Next

        TotalMonths = Months_BU + Months_Plateau + Months_Decline
        ' Cumulatives are stored in thousands of the reporting unit, so they are divided by 1000
        ' for display.
        lblBUProduction.Text = Format((monthly_CumOilProd(Months_BU) / 1000), "0.0000")
        ' The yearly plateau volume over the reserve, where 0.365 combines 365 days with the
        ' factor of 1000. For example, 10 a day against a reserve of 50 gives 3.65 / 50 = 7.30%.
        lblOfftakeRate.Text = Format((Plateau_Rate * 0.365) / Reserve, "0.00%")
        ' Month k of the profile lies k - 1 months after the start month, so this is the year of
        ' the last plateau month.
        lblPlatEnd.Text = Format(DateAdd(DateInterval.Month, Months_BU + Months_Plateau - 1, FindSOCM(StartDate)), "yyyy")
        lblPlatEndProd.Text = Format(monthly_CumOilProd(Months_BU + Months_Plateau) / 1000, "0.0000")
        lblPlatEndProdPercent.Text = Format(monthly_CumOilProd(Months_BU + Months_Plateau) / (Reserve * 1000), "0.00%")
        lblDeclineDuration.Text = Format(Months_Decline / 12, "####.00")

        ReDim Months(TotalMonths)
        For i = 1 To TotalMonths
            ' Report periods and the facility cut-off below are located by these month-start
            ' dates.
            Months(i) = DateAdd(DateInterval.Month, i - 1, FindSOCM(StartDate))
        Next

        FieldFacAband = chkFacilitiesAbandonmentF.Checked
        If FieldFacAband = True Then
            FieldFacAbandDate = FindSOCM(dtFacAbandDateF.Value)
            For i = 1 To TotalMonths
                ' The profile ends before the first month on or after the abandonment date. A date
                ' on or before month 1 gives zero months, and a date after the last month leaves
                ' TotalMonths unchanged.
                If Months(i) >= FieldFacAbandDate Then
                    TotalMonths = i - 1
                    ' Only the oil arrays are shortened; Months and DaysperMonth keep their longer
                    ' length.
                    ReDim Preserve monthly_OilProd(TotalMonths)
                    ReDim Preserve monthly_CumOilProd(TotalMonths)
                    Exit For
                End If
            Next
        End If

        lblTotalDuration.Text = Format(TotalMonths / 12, "####.00")
        ' When TotalMonths is zero, these labels read index 0 and show zero.
        lblTotalProduction.Text = Format(monthly_CumOilProd(TotalMonths) / 1000, "0.0000")
        lblAbandonRate.Text = Format(monthly_OilProd(TotalMonths), "0.0000")
        lblPRecovery.Text = Format(monthly_CumOilProd(TotalMonths) / 1000, "0.00")

        If ProfileFrequency = "Monthly" Then
            ReportPoints = TotalMonths
        ElseIf ProfileFrequency = "Semi-Annual" Then
            ' Months between FindSOCSY(StartDate) and the start month are added before dividing by
            ' 6, so a partial first half-year still counts as a period. For example, a 3-month gap
            ' with 20 profile months gives 23 / 6 = 3.83, rounded up to 4 periods.
            ReportPoints = If(TotalMonths = 0, 0, RoundUp((DateDiff(DateInterval.Month, FindSOCSY(StartDate), FindSOCM(StartDate)) + TotalMonths) / 6))
        Else
            ' The same rule applies over 12 months. For example, a 4-month gap with 30 months
            ' gives 34 / 12 = 2.83, which becomes 3 periods.
            ReportPoints = If(TotalMonths = 0, 0, RoundUp((DateDiff(DateInterval.Month, FindSOCY(StartDate), FindSOCM(StartDate)) + TotalMonths) / 12))
        End If
        ReDim rpt_Dates(ReportPoints)
        ReDim rpt_OilProd(ReportPoints)
        ReDim rpt_CumOilProd(ReportPoints)
        ReDim rpt_NpN(ReportPoints)
        ' These gas report arrays are sized and zeroed here; this method writes no gas values into
        ' them.
        ReDim rpt_GasProd(TotalMonths)
        ReDim rpt_CumGasProd(TotalMonths)
        ReDim rpt_DryGasProd(TotalMonths)
        ReDim rpt_DryCumGasProd(TotalMonths)
        If ProfileFrequency = "Monthly" Then
            rpt_Dates(0) = FindSOCM(StartDate)
            ' With Monthly frequency, period ctr is month ctr, so the monthly values are copied
            ' across directly.
            For ctr = 1 To ReportPoints
                rpt_Dates(ctr) = DateAdd(DateInterval.Month, 1, rpt_Dates(ctr - 1))
                rpt_OilProd(ctr) = monthly_OilProd(ctr)
                rpt_CumOilProd(ctr) = monthly_CumOilProd(ctr)
                ' InPlace is scaled by 1000 to match the cumulative's units. For example, a
                ' cumulative of 5000 against InPlace 50 gives 0.1.
                If InPlace > 0 Then rpt_NpN(ctr) = rpt_CumOilProd(ctr) / (InPlace * 1000)
            Next
        Else
            If ProfileFrequency = "Semi-Annual" Then
                rpt_Dates(0) = FindSOCSY(StartDate)
                For ctr = 1 To ReportPoints
                    ' Each boundary lies two quarters after the previous one and is passed through
                    ' FindSOCSY again. Period n therefore runs from rpt_Dates(n - 1) up to
                    ' rpt_Dates(n).
                    rpt_Dates(ctr) = FindSOCSY(DateAdd(DateInterval.Quarter, 2, rpt_Dates(ctr - 1)))
                Next
            Else
                rpt_Dates(0) = FindSOCY(StartDate)
                For ctr = 1 To ReportPoints
                    rpt_Dates(ctr) = FindSOCY(DateAdd(DateInterval.Year, 1, rpt_Dates(ctr - 1)))
                Next
            End If
            For ctr = 1 To ReportPoints
                For i = 1 To TotalMonths
                    If Months(i) >= rpt_Dates(ctr - 1) And Months(i) < rpt_Dates(ctr) Then
                        ' Months are visited in order, so the value that remains is the cumulative
                        ' of the period's last month. A period holding no profile month keeps
                        ' zero.
                        rpt_CumOilProd(ctr) = monthly_CumOilProd(i)
                    End If
                Next
                ' The average daily rate over the whole calendar period, counting days before
                ' production starts. For example, 1825 produced in a 365-day period gives 5.
                rpt_OilProd(ctr) = (rpt_CumOilProd(ctr) - rpt_CumOilProd(ctr - 1)) / DateDiff(DateInterval.Day, rpt_Dates(ctr - 1), rpt_Dates(ctr))
                If InPlace > 0 Then rpt_NpN(ctr) = rpt_CumOilProd(ctr) / (InPlace * 1000)
            Next
        End If
    End Sub

    Private Sub Field_OilWells(ByVal WellQi As Double, ByVal WellQf As Double, ByVal WellQiYrs As Double, ByVal WellDecl As Double, ByVal WellQa As Double)
        ' Field_Wells reads TotalMonths, Months, DaysperMonth, ReportPoints and rpt_Dates, so a
        ' profile run must have set them first.
        Field_Wells(monthly_OilProd, rpt_CumOilProd, WellQi, WellQf, WellDecl, WellQa)
    End Sub

    Private Sub Field_GasWells(ByVal WellQi As Double, ByVal WellQf As Double, ByVal WellQiYrs As Double, ByVal WellDecl As Double, ByVal WellQa As Double)
        ' This is the same path with the gas arrays; rptCum is read only for the reserves-per-well
        ' label.
        Field_Wells(monthly_GasProd, rpt_CumGasProd, WellQi, WellQf, WellDecl, WellQa)
    End Sub

    ''' <summary>
    ''' Number of producers a field profile needs. A well drilled in month s starts at WellQinit(s),
    ''' which runs in a straight line from Qi (first year) to Qf (final year), holds it for
    ''' WellQiMonths, then declines exponentially at WellDecl a year until its rate falls below
    ''' Qa/Qi times its start rate. Each month, new wells are added until the wells on stream can
    ''' deliver the field rate. The wells are then reported by the period they start in.
    ''' </summary>
    Private Sub Field_Wells(ByVal fieldRate() As Double, ByVal rptCum() As Double, ByVal WellQi As Double, ByVal WellQf As Double, ByVal WellDecl As Double, ByVal WellQa As Double)
        Dim s, m, i, n As Integer
        Dim capacity As Double

        For s = 1 To TotalMonths
            If TotalMonths > 1 Then
                ' The start rate is interpolated linearly over start months. For example, Qi 5 and
                ' Qf 3 over 11 months give 4 for month 6. A single month keeps Qi and avoids
                ' dividing by zero.
                WellQinit(s) = WellQi + (WellQf - WellQi) * (s - 1) / (TotalMonths - 1)
            Else
                WellQinit(s) = WellQi
            End If
        Next s

        For m = 1 To TotalMonths
            capacity = 0
            For s = 1 To m - 1
                ' Capacity is the summed rate, in month m, of all wells started in earlier months.
                capacity = capacity + monthly_WellProd(s, m)
            Next s
            ' A zero start rate is skipped because it would be a divisor.
            If fieldRate(m) > capacity And WellQinit(m) > 0 Then
                ' Only the shortfall is drilled. For example, a field rate of 12 against a
                ' capacity of 7, at 2 per well, gives 2.5 before RoundUp.
                monthly_WellNo(m) = RoundUp((fieldRate(m) - capacity) / WellQinit(m))
                For i = m To TotalMonths
                    Dim q As Double = WellQinit(m)
                    ' The rate holds for WellQiMonths months, counting the start month as 0, then
                    ' decays. For example, with WellQiMonths 12, month 18 after the start uses
                    ' exp(-WellDecl/12 × 6).
                    If i - m >= WellQiMonths Then q = WellQinit(m) * Math.Exp(-(WellDecl / 12) * (i - m - WellQiMonths))
                    ' The first month below WellQa times the start rate ends the well's entries;
                    ' later cells for this start month are not written.
                    If q < WellQinit(m) * WellQa Then Exit For
                    monthly_WellProd(m, i) = monthly_WellNo(m) * q
                Next i
            End If
            For s = 1 To m
                ' Index m - 1 is 0 for the first month, so the cumulative starts from the array's
                ' zero column.
                monthly_CumWellProd(s, m) = monthly_CumWellProd(s, m - 1) + monthly_WellProd(s, m) * DaysperMonth(m)
            Next s
        Next m

        ' Report period of each month: period n holds the months from rpt_Dates(n - 1) up to
        ' rpt_Dates(n).
        Dim period(TotalMonths) As Integer
        For m = 1 To TotalMonths
            For n = 1 To ReportPoints
                ' Months that fall in no period keep 0 and are skipped when the report totals are
                ' built.
                If Months(m) >= rpt_Dates(n - 1) And Months(m) < rpt_Dates(n) Then period(m) = n
            Next n
        Next m

        ' The wells grid in GridGraph_Field builds one column per WellMonthCount entry, so it gets
        ' one column per report period.
        WellMonthCount = ReportPoints
        ReDim rpt_WellNo(ReportPoints), rpt_WellNo2(ReportPoints), rpt_WellMonth(ReportPoints), rpt_WellProdSum(ReportPoints)
        ' The first index is the period the wells started in, and the second is the period being
        ' reported.
        ReDim rpt_WellProd(ReportPoints, ReportPoints)
        For n = 1 To ReportPoints
            rpt_WellMonth(n) = rpt_Dates(n - 1)
        Next n
        For m = 1 To TotalMonths
            If period(m) > 0 Then
                rpt_WellNo(period(m)) = rpt_WellNo(period(m)) + monthly_WellNo(m)
                For s = 1 To m
                    If period(s) > 0 Then
                        ' A monthly rate is weighted by its share of the period's days. For
                        ' example, rate 2 in a 31-day month of a 365-day period adds 0.17, so the
                        ' sum over the period is its day-weighted average.
                        rpt_WellProd(period(s), period(m)) = rpt_WellProd(period(s), period(m)) + _
                            monthly_WellProd(s, m) * DaysperMonth(m) / DateDiff(DateInterval.Day, rpt_Dates(period(m) - 1), rpt_Dates(period(m)))
                    End If
                Next s
            End If
        Next m
        For i = 1 To ReportPoints
            rpt_WellNo2(i) = rpt_WellNo(i)
            For n = 1 To ReportPoints
                ' The summed well rate for period i adds every start period's contribution in that
                ' period.
                rpt_WellProdSum(i) = rpt_WellProdSum(i) + rpt_WellProd(n, i)
            Next n
        Next i

        ReDim rpt_SumProdWells(ReportPoints)
        For i = 1 To ReportPoints
            ' This is a running total of producers, so the last element is the total well count.
            rpt_SumProdWells(i) = rpt_SumProdWells(i - 1) + rpt_WellNo(i)
        Next i
        ' With no wells, the division is skipped and the three labels keep their previous text.
        If rpt_SumProdWells(ReportPoints) > 0 Then
            AcreWell = FieldArea / rpt_SumProdWells(ReportPoints)
            lblAcreWell.Text = Format(AcreWell, "0.0")
            lblNoProdWells.Text = Format(rpt_SumProdWells(ReportPoints), "###0")
            lblResPerWell.Text = Format(rptCum(ReportPoints) / rpt_SumProdWells(ReportPoints) / 1000, "0.0000")
        End If
    End Sub

    Private Sub Field_OilBackSolve()
        Field_BackSolve("Oil")
    End Sub

    Private Sub Field_GasBackSolve()
        Field_BackSolve("Gas")
    End Sub

    ''' <summary>
    ''' Sets the plateau duration so that the field profile recovers the reserves: the profile is
    ''' run with no plateau, and the missing volume is produced at the plateau rate. The plateau
    ''' is a whole number of months (Monthly) or years (Semi-Annual, Annual), as the profile reads
    ''' it.
    ''' </summary>
    Private Sub Field_BackSolve(ByVal phase As String)
        Dim cum As Double
        Dim years As Double
        ' The old text is restored whenever the back-solve stops after the plateau has been set to
        ' zero.
        Dim oldPlateau As String = txtPlateauDuration.Text

        If txtRecovery.Text = "" Then
            MsgBox("Please input a value for " & lblRecovery.Text, MsgBoxStyle.Critical, "Please input a value")
            ControlSetFocus(txtRecovery)
            Exit Sub
        End If
        Double.TryParse(txtRecovery.Text, AllNumberStyles, curC, Reserve)
        If ProfileFrequency = Nothing Then ProfileFrequency = My.Settings.ProfileFrequency
        StartDate = dtStart.Value

        ' A zero plateau makes the run below give the build-up and decline volume alone.
        txtPlateauDuration.Text = "0"
        If phase = "Oil" Then
            Field_PrimaryOilProd(ProfileFrequency)
            cum = monthly_CumOilProd(TotalMonths)
        Else
            Field_PrimaryGasProd(ProfileFrequency)
            cum = monthly_CumGasProd(TotalMonths)
        End If

        ' Plateau_Rate is read after the run, and it is the divisor below.
        If Plateau_Rate <= 0 Then
            txtPlateauDuration.Text = oldPlateau
            MsgBox("Please input the build-up rates; the last one sets the plateau rate", MsgBoxStyle.Exclamation, "Cannot Back-solve")
            Exit Sub
        End If
        ' The missing volume is spread over the plateau rate for 365.25 days a year. For example,
        ' a reserve of 50 against a cumulative of 20000 at a rate of 10 gives 30000 / 3652.5 =
        ' 8.21 years.
        years = (Reserve * 1000 - cum) / (Plateau_Rate * 365.25)
        If years < 0 Then
            txtPlateauDuration.Text = oldPlateau
            MsgBox("Build-up and decline alone recover more than the reserves", MsgBoxStyle.Exclamation, "Cannot Back-solve")
            Exit Sub
        End If
        If ProfileFrequency = "Monthly" Then
            ' "0" rounds to the nearest whole number. For example, 8.21 years gives 98.6 months,
            ' which is written as "99", while other frequencies get "8". The arrays still hold the
            ' zero-plateau run, because this method does not run the profile again.
            txtPlateauDuration.Text = Format(years * 12, "0")
        Else
            txtPlateauDuration.Text = Format(years, "0")
        End If
    End Sub

#End Region

#Region "Gas Shrinkage and Decimals"

    Private Sub chkGasShrinkage_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkGasShrinkage.CheckedChanged
        ' The condensate inputs and the shrinkage factor apply only while the box is checked.
        CalcGasShrinkage = chkGasShrinkage.Checked
        lblCondAPI.Enabled = CalcGasShrinkage
        txtCondAPI.Enabled = CalcGasShrinkage
        lblCondCGR.Enabled = CalcGasShrinkage
        txtCondCGR.Enabled = CalcGasShrinkage
        lblGasSF.Enabled = CalcGasShrinkage
        lblGasSF2.Enabled = CalcGasShrinkage
    End Sub

    Private Sub nbxDecimals_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nbxDecimals.ValueChanged
        ' The grids format their numbers with DecimalPlaces, so a profile on show is filled again.
        DecimalPlaces = CInt(nbxDecimals.Value)
        ' The choice is saved in the settings as well as held in DecimalPlaces.
        My.Settings.DecimalPlaces = DecimalPlaces
        ' A positive ReportPoints shows that a profile has been calculated, so the grids have rpt_
        ' data to show again.
        If ReportPoints > 0 Then
            If ProfileType = "Field" Then
                GridGraph_Field()
            ElseIf ProfileType = "Well" Then
                GridGraph_Wells()
            End If
        End If
    End Sub

#End Region

End Class
