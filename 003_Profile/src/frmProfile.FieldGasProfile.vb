Imports System.Windows.Forms.DataVisualization.Charting
Imports C1.C1Excel
Partial Public Class frmProfile
    Inherits C1.Win.C1Ribbon.C1RibbonForm


    ''' <summary>
    ''' Builds the monthly gas rate and cumulative arrays in three phases (build-up, plateau, then
    ''' exponential or hyperbolic decline), optionally cuts them at a facilities abandonment date
    ''' and applies a dry-gas shrinkage factor. It then fills the summary labels and resamples the
    ''' monthly series into rpt_ arrays at the chosen frequency. Rates are per day, so each
    ''' cumulative step adds rate times the days in that month. On a missing required input it shows
    ''' a message, focuses the box and exits early.
    ''' </summary>
    Private Sub Field_PrimaryGasProd(ByVal ProfileFrequency As String)
        Dim TempMonths As Integer
        Dim TempBU As Integer
        Dim msg As String
        Dim i As Integer
        Dim ctr As Integer
        Dim response As Microsoft.VisualBasic.MsgBoxResult = MsgBoxResult.Ok
        Dim msgStyle As MsgBoxStyle = MsgBoxStyle.Critical
        Dim msgTitle As String = "Please input a value"

        ' Runs before any input is read. Months_BU, BUPeriods, BU and Plateau_Rate are used below
        ' but are not set in this method.
        TabChange_BU()
        ' TryParse leaves Plateau_Duration at 0 when the text does not parse, which gives a
        ' zero-month plateau.
        Double.TryParse(txtPlateauDuration.Text, AllNumberStyles, curC, Plateau_Duration)
        If Plateau_Duration = 0 Then Plateau_Duration = 0
        If ProfileFrequency = "Monthly" Then
            Months_Plateau = Plateau_Duration
        Else
            ' Non-monthly plateau durations are in years, so 2.5 years becomes 30 months before
            ' RoundUp.
            Months_Plateau = RoundUp(Plateau_Duration * 12)
        End If
        ' Only empty text is rejected. Text that does not parse still passes and gives a rate of
        ' 0.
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
        If Swing = 0 Then Swing = 1
        ' Index 0 is the zero starting point for every cumulative sum. Indices 1 to 2400 cover 200
        ' years of months.
        ReDim monthly_GasProd(2400)
        ReDim monthly_CumGasProd(2400)
        ReDim monthly_DryGasProd(2400)
        ReDim monthly_DryCumGasProd(2400)
        ReDim DaysperMonth(2400)
        ReDim monthly_GasProd(2400)
        ReDim monthly_CumGasProd(2400)
        For i = 1 To 2400
            ' Days from the month i-1 months after FindSOCM(StartDate) to the month i months after
            ' it. This is the actual calendar length of profile month i, for example 31 for a
            ' January.
            DaysperMonth(i) = DateDiff(DateInterval.Day, DateAdd(DateInterval.Month, i - 1, FindSOCM(StartDate)), DateAdd(DateInterval.Month, i, FindSOCM(StartDate)))
        Next
        If BUPeriods = 0 Then
            monthly_GasProd(0) = 0
            monthly_CumGasProd(0) = 0
        Else
            If ProfileFrequency = "Monthly" Then
                For i = 1 To BUPeriods
                    monthly_GasProd(i) = BU(i)
                    monthly_CumGasProd(i) = monthly_CumGasProd(i - 1) + monthly_GasProd(i) * DaysperMonth(i)
                Next
            ElseIf ProfileFrequency = "Semi-Annual" Then
                For ctr = 1 To BUPeriods
                    ' Each semi-annual build-up period spreads its rate over six months. For ctr =
                    ' 2, months 7 to 12 all get BU(2).
                    TempMonths = (ctr - 1) * 6 + 1
                    TempBU = ctr * 6
                    For i = TempMonths To TempBU
                        monthly_GasProd(i) = BU(ctr)
                        monthly_CumGasProd(i) = monthly_CumGasProd(i - 1) + monthly_GasProd(i) * DaysperMonth(i)
                    Next
                Next
            ElseIf ProfileFrequency = "Annual" Then
                For ctr = 1 To BUPeriods
                    ' Each annual period fills twelve months, so ctr = 3 covers months 25 to 36.
                    TempMonths = (ctr - 1) * 12 + 1
                    TempBU = ctr * 12
                    For i = TempMonths To TempBU
                        monthly_GasProd(i) = BU(ctr)
                        monthly_CumGasProd(i) = monthly_CumGasProd(i - 1) + monthly_GasProd(i) * DaysperMonth(i)
                    Next
                Next
            End If
        End If

        ' Plateau months follow the build-up months, starting at Months_BU + 1 and held at a
        ' constant Plateau_Rate. With a 31-day month and a rate of 100, the cumulative rises by
        ' 3100.
        For i = Months_BU + 1 To Months_BU + Months_Plateau
            monthly_GasProd(i) = Plateau_Rate
            monthly_CumGasProd(i) = monthly_CumGasProd(i - 1) + monthly_GasProd(i) * DaysperMonth(i)
        Next

        If cboDecType.SelectedIndex = 0 Then
            DeclineType = "Exponential"
        ElseIf cboDecType.SelectedIndex = 1 Then
            ' Hyperbolic decline needs the n exponent. An n of 0 falls back to exponential because
            ' the hyperbolic formula divides by n.
            If txtnfactor.Text <> "" Then
                Double.TryParse(txtnfactor.Text, AllNumberStyles, curC, NPower)
            Else
                msg = "Please input a  value for 'n' Factor"
                response = MsgBox(msg, msgStyle, msgTitle)
                ControlSetFocus(txtnfactor)
                Exit Sub
            End If
            If NPower = 0 Then
                DeclineType = "Exponential"
            Else
                DeclineType = "Hyperbolic"
            End If
        End If

        ' Any selection other than index 1, or n = 0, takes the exponential branch.
        If cboDecType.SelectedIndex <> 1 OrElse NPower = 0 Then
            ' Time for the rate to fall from Qi to Qa under exponential decline. For Qa/Qi = 0.1
            ' and a decline of 0.2 per year, this is ln(10)/0.2 = 11.5 years, or about 138 months.
            Years_Decline = (Math.Log(1 / Plateau_Qa) / Plateau_Decline)
            Months_Decline = DeclineMonthsWithin200Years(RoundUp(Years_Decline * 12))
            monthly_GasProd(Months_BU + Months_Plateau) = Plateau_Rate
            For i = Months_BU + Months_Plateau + 1 To Months_BU + Months_Plateau + Months_Decline
                ' The rate is evaluated mid-month (i - 0.5 months into the decline), so the first
                ' decline month is Plateau_Rate * exp(-D/12 * 0.5) rather than the full plateau
                ' rate.
                monthly_GasProd(i) = Plateau_Rate * Math.Exp(-(Plateau_Decline / 12) * (i - 0.5 - (Months_BU + Months_Plateau)))
                monthly_CumGasProd(i) = monthly_CumGasProd(i - 1) + monthly_GasProd(i) * DaysperMonth(i)
            Next
        Else
            ' Hyperbolic time to reach Qa is ((Qi/Qa)^n - 1)/(n*D). For n = 0.5, Qa/Qi = 0.25 and
            ' D = 0.2, this gives (2 - 1)/0.1 = 10 years.
            Years_Decline = (((1 / Plateau_Qa) ^ NPower - 1) / (NPower * Plateau_Decline))
            Months_Decline = DeclineMonthsWithin200Years(RoundUp(Years_Decline * 12))
            monthly_GasProd(Months_BU + Months_Plateau) = Plateau_Rate

            For i = Months_BU + Months_Plateau + 1 To Months_BU + Months_Plateau + Months_Decline
                ' This is the Arps hyperbolic rate q = Qi(1 + nDt)^(-1/n), with t in years taken
                ' at mid-month as in the exponential branch.
                monthly_GasProd(i) = Plateau_Rate * (1 + NPower * (Plateau_Decline / 12) * (i - 0.5 - (Months_BU + Months_Plateau))) ^ (-1 / NPower)
                monthly_CumGasProd(i) = monthly_CumGasProd(i - 1) + monthly_GasProd(i) * DaysperMonth(i)
            Next
        End If

        TotalMonths = Months_BU + Months_Plateau + Months_Decline
        lblBUProduction.Text = Format((monthly_CumGasProd(Months_BU) / 1000), "0.0000")
        ' The yearly plateau volume (rate times 365) is divided by Reserve scaled by 1000, which
        ' matches the Reserve * 1000 basis on the percent label below.
        lblOfftakeRate.Text = Format((Plateau_Rate * 0.365) / Reserve, "0.00%")
        ' Offset Months_BU + Months_Plateau - 1 gives the date of the last plateau month, since
        ' month 1 sits at offset 0.
        lblPlatEnd.Text = Format(DateAdd(DateInterval.Month, Months_BU + Months_Plateau - 1, FindSOCM(StartDate)), "yyyy")
        lblPlatEndProd.Text = Format(monthly_CumGasProd(Months_BU + Months_Plateau) / 1000, "0.0000")
        lblPlatEndProdPercent.Text = Format(monthly_CumGasProd(Months_BU + Months_Plateau) / (Reserve * 1000), "0.00%")
        lblDeclineDuration.Text = Format(Months_Decline / 12, "####.00")

        ' Months(i) holds the first date of profile month i. It is used for the abandonment cut
        ' and for bucketing report periods.
        ReDim Months(TotalMonths)

        For i = 1 To TotalMonths
            Months(i) = DateAdd(DateInterval.Month, i - 1, FindSOCM(StartDate))
        Next

        FieldFacAband = chkFacilitiesAbandonmentF.Checked
        If FieldFacAband = True Then
            FieldFacAbandDate = FindSOCM(dtFacAbandDateF.Value)
            For i = 1 To TotalMonths
                ' The profile keeps only the months before the abandonment month. If the first
                ' month is already on or after that date, TotalMonths becomes 0.
                If Months(i) >= FieldFacAbandDate Then
                    TotalMonths = i - 1
                    ' ReDim Preserve shortens the arrays so their upper bound equals the new
                    ' TotalMonths. DaysperMonth and Months keep their full length.
                    ReDim Preserve monthly_GasProd(TotalMonths)
                    ReDim Preserve monthly_CumGasProd(TotalMonths)
                    ReDim Preserve monthly_DryGasProd(TotalMonths)
                    ReDim Preserve monthly_DryCumGasProd(TotalMonths)
                    Exit For
                End If
            Next
        End If

        CalcGasShrinkage = chkGasShrinkage.Checked
        If CalcGasShrinkage = True Then
            If txtCondAPI.Text <> "" Then
                Double.TryParse(txtCondAPI.Text, AllNumberStyles, curC, CondensateAPI)
            Else
                msg = "Please input a value for " & lblCondAPI.Text
                response = MsgBox(msg, msgStyle, msgTitle)
                ControlSetFocus(txtCondAPI)
                CalcSuccess = False
                Exit Sub
            End If

            If txtCondCGR.Text <> "" Then
                Double.TryParse(txtCondCGR.Text, AllNumberStyles, curC, CondensateCGR)
            Else
                msg = "Please input a value for " & lblCondCGR.Text
                response = MsgBox(msg, msgStyle, msgTitle)
                ControlSetFocus(txtCondCGR)
                CalcSuccess = False
                Exit Sub
            End If
            ' The metric condensate-gas ratio is rescaled to the basis that the shrinkage formula
            ' below is written for.
            If ProfileUnits = "Metric" Then CondensateCGR = CondensateCGR / 0.15898730400000016 * 0.028316846591999994 * 1000000.0

            ' Dry gas fraction after liquids drop out. For API 50 and a ratio of 20, the term 20 *
            ' (44.1/181.5) * 0.0030876 is about 0.0150, giving a factor of about 0.9852.
            ShrinkageFactor = 1 / (1 + CondensateCGR * ((CondensateAPI - 5.9) / (CondensateAPI + 131.5)) * 0.0030876)
            lblGasSF2.Text = Format(ShrinkageFactor, "N6")
            For i = 1 To TotalMonths
                monthly_DryGasProd(i) = monthly_GasProd(i) * ShrinkageFactor
                ' Dry cumulative is rebuilt from dry rates times days rather than scaled, though
                ' it equals wet cumulative times the factor.
                monthly_DryCumGasProd(i) = monthly_DryCumGasProd(i - 1) + monthly_DryGasProd(i) * DaysperMonth(i)
            Next
        Else
            ' With shrinkage off, the dry series are exact copies of the wet ones.
            For i = 1 To TotalMonths
                monthly_DryGasProd(i) = monthly_GasProd(i)
                monthly_DryCumGasProd(i) = monthly_CumGasProd(i)
            Next
        End If

        lblTotalDuration.Text = Format(TotalMonths / 12, "####.00")
        ' Totals and the abandonment rate come from the last kept month. When TotalMonths is 0
        ' they read index 0.
        lblTotalProduction.Text = Format(monthly_CumGasProd(TotalMonths) / 1000, "0.0000")
        lblAbandonRate.Text = Format(monthly_GasProd(TotalMonths), "0.0000")
        lblPRecovery.Text = Format(monthly_CumGasProd(TotalMonths) / 1000, "0.00")

        If ProfileFrequency = "Monthly" Then
            ' Monthly reporting is one point per profile month, with rpt_Dates(0) as the start and
            ' each later date one month on.
            ReportPoints = TotalMonths
            ReDim rpt_Dates(ReportPoints)
            ReDim rpt_OilProd(ReportPoints)
            ReDim rpt_CumOilProd(ReportPoints)
            ReDim rpt_NpN(ReportPoints)
            ReDim rpt_GasProd(TotalMonths)
            ReDim rpt_CumGasProd(TotalMonths)
            ReDim rpt_DryGasProd(TotalMonths)
            ReDim rpt_DryCumGasProd(TotalMonths)
            rpt_Dates(0) = FindSOCM(StartDate)
            For ctr = 1 To ReportPoints
                rpt_Dates(ctr) = DateAdd(DateInterval.Month, 1, rpt_Dates(ctr - 1))
                rpt_GasProd(ctr) = monthly_GasProd(ctr)
                rpt_CumGasProd(ctr) = monthly_CumGasProd(ctr)
                rpt_DryGasProd(ctr) = monthly_DryGasProd(ctr)
                rpt_DryCumGasProd(ctr) = monthly_DryCumGasProd(ctr)
                ' The recovery fraction is filled only when InPlace is positive. Otherwise it
                ' stays at 0.
                If InPlace > 0 Then rpt_NpN(ctr) = rpt_CumGasProd(ctr) / (InPlace * 1000)
            Next
        ElseIf ProfileFrequency = "Semi-Annual" Then
            ' The count includes the months from the half-year start to the start month, so
            ' periods line up with half-years. Starting 4 months into a half-year with 100 months
            ' gives 104/6 = 17.33 before RoundUp.
            ReportPoints = If(TotalMonths = 0, 0, RoundUp((DateDiff(DateInterval.Month, FindSOCSY(StartDate), FindSOCM(StartDate)) + TotalMonths) / 6))
            ReDim rpt_Dates(ReportPoints)
            ReDim rpt_OilProd(ReportPoints)
            ReDim rpt_CumOilProd(ReportPoints)
            ReDim rpt_NpN(ReportPoints)
            ReDim rpt_GasProd(TotalMonths)
            ReDim rpt_CumGasProd(TotalMonths)
            ReDim rpt_DryGasProd(TotalMonths)
            ReDim rpt_DryCumGasProd(TotalMonths)
            rpt_Dates(0) = FindSOCSY(StartDate)
            For ctr = 1 To ReportPoints
                ' Each boundary is two quarters after the previous one, snapped back to a
                ' half-year start by FindSOCSY.
                rpt_Dates(ctr) = FindSOCSY(DateAdd(DateInterval.Quarter, 2, rpt_Dates(ctr - 1)))
            Next
            For ctr = 1 To ReportPoints
                For i = 1 To TotalMonths
                    ' Later months overwrite earlier ones, so each period ends up with the
                    ' cumulative of its last month inside [start, next start).
                    If Months(i) >= rpt_Dates(ctr - 1) And Months(i) < rpt_Dates(ctr) Then
                        rpt_CumGasProd(ctr) = monthly_CumGasProd(i)
                        rpt_DryCumGasProd(ctr) = monthly_DryCumGasProd(i)
                    End If
                Next
                ' The period rate is the cumulative gained in the period divided by its calendar
                ' days, which gives an average daily rate.
                rpt_GasProd(ctr) = (rpt_CumGasProd(ctr) - rpt_CumGasProd(ctr - 1)) / DateDiff(DateInterval.Day, rpt_Dates(ctr - 1), rpt_Dates(ctr))
                rpt_DryGasProd(ctr) = (rpt_DryCumGasProd(ctr) - rpt_DryCumGasProd(ctr - 1)) / DateDiff(DateInterval.Day, rpt_Dates(ctr - 1), rpt_Dates(ctr))
                If InPlace > 0 Then rpt_NpN(ctr) = rpt_CumGasProd(ctr) / (InPlace * 1000)
            Next
        ElseIf ProfileFrequency = "Annual" Then
            ' This is the annual version of the count above, measured from the start of the year
            ' and divided by 12.
            ReportPoints = If(TotalMonths = 0, 0, RoundUp((DateDiff(DateInterval.Month, FindSOCY(StartDate), FindSOCM(StartDate)) + TotalMonths) / 12))
            ReDim rpt_Dates(ReportPoints)
            ReDim rpt_OilProd(ReportPoints)
            ReDim rpt_CumOilProd(ReportPoints)
            ReDim rpt_NpN(ReportPoints)
            ReDim rpt_GasProd(TotalMonths)
            ReDim rpt_CumGasProd(TotalMonths)
            ReDim rpt_DryGasProd(TotalMonths)
            ReDim rpt_DryCumGasProd(TotalMonths)
            rpt_Dates(0) = FindSOCY(StartDate)
            For ctr = 1 To ReportPoints
                ' Boundaries step one year at a time from the year start. The cumulative and rate
                ' logic below matches the semi-annual branch.
                rpt_Dates(ctr) = FindSOCY(DateAdd(DateInterval.Year, 1, rpt_Dates(ctr - 1)))
            Next
            For ctr = 1 To ReportPoints
                For i = 1 To TotalMonths
                    If Months(i) >= rpt_Dates(ctr - 1) And Months(i) < rpt_Dates(ctr) Then
                        rpt_CumGasProd(ctr) = monthly_CumGasProd(i)
                        rpt_DryCumGasProd(ctr) = monthly_DryCumGasProd(i)
                    End If
                Next
                rpt_GasProd(ctr) = (rpt_CumGasProd(ctr) - rpt_CumGasProd(ctr - 1)) / DateDiff(DateInterval.Day, rpt_Dates(ctr - 1), rpt_Dates(ctr))
                rpt_DryGasProd(ctr) = (rpt_DryCumGasProd(ctr) - rpt_DryCumGasProd(ctr - 1)) / DateDiff(DateInterval.Day, rpt_Dates(ctr - 1), rpt_Dates(ctr))
                If InPlace > 0 Then rpt_NpN(ctr) = rpt_CumGasProd(ctr) / (InPlace * 1000)
            Next
        End If
    End Sub

    ''' <summary>
    ''' The monthly arrays hold 2400 months (200 years), so a longer decline ends there.
    ''' </summary>
    Private Function DeclineMonthsWithin200Years(ByVal DeclineMonths As Integer) As Integer
        ' Build-up and plateau months count toward the 2400-month cap, so only the decline is
        ' shortened. With 24 build-up and 60 plateau months, a 2400-month decline is cut to 2316.
        If Months_BU + Months_Plateau + DeclineMonths <= 2400 Then Return DeclineMonths
        MsgBox("Field Life greater than 200 years, profile ends at 200 years", MsgBoxStyle.Exclamation, APP_NAME)
        Return 2400 - Months_BU - Months_Plateau
    End Function

End Class
