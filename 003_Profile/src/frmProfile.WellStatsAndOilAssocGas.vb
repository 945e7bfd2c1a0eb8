' Derives field summary statistics and an associated-gas profile from the form's shared monthly
' production arrays. Wells_OilCalcStats or Wells_GasCalcStats reads the monthly rate and
' cumulative arrays and finds the plateau. It then writes duration and well-count labels and fills
' rpt_SumProdWells. Secondary_OilHydroProd turns the oil profile into gas, either from a shaped
' curve between entered initial and final gas-oil ratios or from material-balance tables,
' optionally applies a shrinkage factor, aggregates to report points and refreshes two charts. The
' simple curve path reads primary recovery back from lblPRecovery, so a stats routine must run
' first. Validation failures are reported through CalcSuccess.
Option Explicit On
Imports DevComponents.DotNetBar
Imports C1.Win.C1Command
Imports C1.Win.C1Ribbon
Imports C1.Win.C1FlexGrid
Imports C1.C1Excel
Imports System.Drawing.Imaging
Imports DevComponents.Editors
Imports System.Data.OleDb

Partial Public Class frmProfile
    Inherits C1.Win.C1Ribbon.C1RibbonForm

#Region " Oil Profile Calculations and Charting Procedures "

#Region " Oil Profile Calculations "


    ''' <summary>
    ''' Monthly rates are daily rates, since cumulatives add rate times DaysperMonth, and volumes
    ''' are shown divided by 1000. The plateau rate is the highest monthly rate, and the plateau end
    ''' is the last month that reaches it.
    ''' </summary>
    Private Sub Wells_OilCalcStats()
        Dim i As Integer
        Dim OilRate_PlateauEnd As Double
        Dim CumOilProd_PlateauEnd As Double
        Dim Date_PlateauEnd As Date
        Dim OilRate_TimeEnd As Date

        lblTotalProduction.Text = Format(monthly_CumOilProd(TotalMonths) / 1000, "0.0000")

        'Find Plateau Oil Rate
        For i = 1 To TotalMonths
            ' The running maximum starts at zero, so a profile with no positive rate leaves the
            ' plateau rate at zero.
            If monthly_OilProd(i) > OilRate_PlateauEnd Then OilRate_PlateauEnd = monthly_OilProd(i)
        Next

        ' This pass overwrites on every match, so the last month at the maximum wins. Rates 10,
        ' 12, 12, 8 give a plateau of 12 ending at month 3, taking month 3's cumulative and date.
        For i = 1 To TotalMonths
            If monthly_OilProd(i) = OilRate_PlateauEnd Then
                OilRate_PlateauEnd = monthly_OilProd(i)
                CumOilProd_PlateauEnd = monthly_CumOilProd(i)
                Date_PlateauEnd = Months(i)
            End If
        Next

        OilRate_TimeEnd = Months(TotalMonths)
        ' Daily plateau rate times 365 is a yearly volume, taken as a fraction of ultimate
        ' cumulative. A plateau of 12 with a total of 43800 gives 4380 / 43800 = 10%.
        lblOfftakeRate.Text = Format(OilRate_PlateauEnd * 365 / monthly_CumOilProd(TotalMonths), "Percent")
        lblPlatEndProdPercent.Text = Format(CumOilProd_PlateauEnd / monthly_CumOilProd(TotalMonths), "Percent")
        lblPlatEnd.Text = Format(Date_PlateauEnd, "MMM-yyyy")
        lblPlatEndProd.Text = Format(CumOilProd_PlateauEnd / 1000, "0.0000")
        ' DateDiff counts calendar-month boundaries, and dividing by 12 gives years, so 30 months
        ' shows 2.5.
        lblDeclineDuration.Text = Format(DateDiff(DateInterval.Month, Date_PlateauEnd, OilRate_TimeEnd) / 12, "####.##")
        lblTotalDuration.Text = Format(DateDiff(DateInterval.Month, StartDate, OilRate_TimeEnd) / 12, "####.##")

        ' Secondary_OilHydroProd parses this two-decimal text back as PRecovery, so the rounding
        ' here carries into the gas curve.
        lblPRecovery.Text = Format(monthly_CumOilProd(TotalMonths) / 1000, "0.00")

        'Calculate Number of Wells
        ReDim rpt_SumProdWells(ReportPoints)
        ' ReDim zero-fills the array, so index 0 seeds the running sum and the last element holds
        ' the total well count.
        For i = 1 To ReportPoints
            rpt_SumProdWells(i) = rpt_SumProdWells(i - 1) + rpt_WellNo(i)
        Next i
        ' AcreWell is a shared field: field area divided by the total producing wells at the final
        ' report point.
        AcreWell = FieldArea / rpt_SumProdWells(ReportPoints)
        lblAcreWell.Text = Format(AcreWell, "0.0")
        lblNoProdWells.Text = Format(rpt_SumProdWells(ReportPoints), "###0")
        ' Reserves per well use the report-point cumulative rather than the monthly array.
        lblResPerWell.Text = Format(rpt_CumOilProd(ReportPoints) / rpt_SumProdWells(ReportPoints) / 1000, "0.0000")
    End Sub

    ''' <summary>
    ''' Applies the same plateau, duration and well-count logic to the gas arrays and writes the
    ''' same labels, so whichever routine runs last sets the display, including lblPRecovery.
    ''' </summary>
    Private Sub Wells_GasCalcStats()
        Dim i As Integer
        Dim ProdRate_PlateauEnd As Double
        Dim CumProd_PlateauEnd As Double
        Dim Date_PlateauEnd As Date
        Dim ProdRate_TimeEnd As Date

        lblTotalProduction.Text = Format(monthly_CumGasProd(TotalMonths) / 1000, "0.0000")

        'Find Plateau Rate
        For i = 1 To TotalMonths
            If monthly_GasProd(i) > ProdRate_PlateauEnd Then ProdRate_PlateauEnd = monthly_GasProd(i)
        Next

        For i = 1 To TotalMonths
            If monthly_GasProd(i) = ProdRate_PlateauEnd Then
                ProdRate_PlateauEnd = monthly_GasProd(i)
                CumProd_PlateauEnd = monthly_CumGasProd(i)
                Date_PlateauEnd = Months(i)
            End If
        Next

        ProdRate_TimeEnd = Months(TotalMonths)
        lblOfftakeRate.Text = Format(ProdRate_PlateauEnd * 365 / monthly_CumGasProd(TotalMonths), "Percent")
        lblPlatEndProdPercent.Text = Format(CumProd_PlateauEnd / monthly_CumGasProd(TotalMonths), "Percent")
        lblPlatEnd.Text = Format(Date_PlateauEnd, "MMM-yyyy")
        lblPlatEndProd.Text = Format(CumProd_PlateauEnd / 1000, "0.0000")
        lblDeclineDuration.Text = Format(DateDiff(DateInterval.Month, Date_PlateauEnd, ProdRate_TimeEnd) / 12, "####.##")
        lblTotalDuration.Text = Format(DateDiff(DateInterval.Month, StartDate, ProdRate_TimeEnd) / 12, "####.##")

        lblPRecovery.Text = Format(monthly_CumGasProd(TotalMonths) / 1000, "0.00")

        'Calculate Number of Wells
        ReDim rpt_SumProdWells(ReportPoints)
        For i = 1 To ReportPoints
            rpt_SumProdWells(i) = rpt_SumProdWells(i - 1) + rpt_WellNo(i)
        Next i
        AcreWell = FieldArea / rpt_SumProdWells(ReportPoints)
        lblAcreWell.Text = Format(AcreWell, "0.0")
        lblNoProdWells.Text = Format(rpt_SumProdWells(ReportPoints), "###0")
        lblResPerWell.Text = Format(rpt_CumGasProd(ReportPoints) / rpt_SumProdWells(ReportPoints) / 1000, "0.0000")
    End Sub

    ''' <summary>
    ''' Builds monthly and report-point gas rates, cumulatives and GOR from the oil profile, in
    ''' either Simple curve mode or material-balance mode.
    ''' </summary>
    Private Sub Secondary_OilHydroProd()
        Dim qLOC As Integer
        Dim i As Integer
        Dim MsgTxt As String
        Dim MsgBoxSet As MsgBoxStyle = MsgBoxStyle.Critical
        Dim MsgTitle As String = "Please input a value"

        Dim gp As Integer
        Dim gp_limit As Integer
        Dim io As Integer
        Dim io_limit As Integer
        Dim im As Integer
        Dim im_limit As Integer
        Dim p_check As Integer
        Dim p_limit As Integer

        ' Callers read CalcSuccess, and each early exit below clears it.
        CalcSuccess = True

        Select Case SRecoveryType
            Case "Simple"
                Dim calcA As Double
                Dim calcB As Integer
                Dim calcC As Double
                Dim calcM As Double
                Dim calcRp As Double
                Dim calcRpi As Double
                Dim calcRpf As Double
                Dim totalShrinkageFactor As Double

                'Set Primary Recovery and check values
                Call Double.TryParse(lblPRecovery.Text, AllNumberStyles, curC, PRecovery)
                'Set Secondary Recovery and check values
                If Double.TryParse(txtSRecovery.Text, AllNumberStyles, curC, SRecovery) Then
                Else
                    MsgTxt = "Please input a value for " & lblSRecovery.Text
                    MsgBox(MsgTxt, MsgBoxSet, MsgTitle)
                    ControlSetFocus(txtSRecovery)
                    CalcSuccess = False
                    Exit Sub
                End If

                'Set Initial Gas-Oil Ratio
                If Double.TryParse(txtRsi.Text, AllNumberStyles, curC, Rsi) Then
                Else
                    MsgTxt = "Please input a value for " & lblRsi.Text
                    MsgBox(MsgTxt, MsgBoxSet, MsgTitle)
                    ControlSetFocus(txtRsi)
                    CalcSuccess = False
                    Exit Sub
                End If

                'Set Final Gas-Oil Ratio
                If Double.TryParse(txtRsf.Text, AllNumberStyles, curC, Rsf) Then
                Else
                    MsgTxt = "Please input a value for " & lblRsf.Text
                    MsgBox(MsgTxt, MsgBoxSet, MsgTitle)
                    ControlSetFocus(txtRsf)
                    CalcSuccess = False
                    Exit Sub
                End If

                'Obtain Set Value for Curve
                Curve = udCurve.Value

                'Calculate Reservoir State Equation terms
                calcRp = SRecovery / PRecovery * 1000
                ' calcRp is the average gas-oil ratio over the whole recovery, scaled by 1000 to
                ' match GOR units. calcM and calcRpf express the initial and final GOR as
                ' fractions of it.
                calcM = Rsi / calcRp
                calcRpf = Rsf / calcRp

                'Calculate Curve Shape terms
                calcB = Curve + 1

                monthly_GasProd(0) = 0
                ' Curve 1 holds the GOR at Rsi. Curve values outside 1 to 10 match neither branch
                ' and leave the gas arrays as they were.
                If Curve = 1 Then
                    'Depletion Gas-Oil Ratio is constant for all periods
                    For im = 1 To TotalMonths
                        monthly_GasProd(im) = monthly_OilProd(im) * Rsi / 1000
                        monthly_CumGasProd(im) = monthly_CumGasProd(im - 1) + monthly_GasProd(im) * DaysperMonth(im)
                        monthly_GORProd(im) = monthly_GasProd(im) / monthly_OilProd(im) * 1000
                    Next im
                ElseIf Curve > 1 And Curve <= 10 Then
                    'Calculate Shape Factor Terms
                    calcA = calcM
                    ' Cumulative gas fraction is A·x + C·x^(B-1) + S·x^B. At x = 1 it sums to 1,
                    ' and its slope there simplifies to Rpf, so the final GOR equals Rsf. For
                    ' Curve 2 with M 0.5 and Rpf 2: C = 3 - 1 - 2 = 0, S = 0.5, slope at 1 = 0.5 +
                    ' 1.5 = 2.
                    calcC = calcB - (calcB - 1) * calcM - calcRpf
                    totalShrinkageFactor = 1 - calcC - calcA

                    For im = 1 To TotalMonths
                        ' FracProd is cumulative oil as a fraction of primary recovery and reaches
                        ' about 1 at the last month.
                        FracProd(im) = monthly_CumOilProd(im) / (PRecovery * 1000)
                        FracGas(im) = calcA * FracProd(im) + calcC * (FracProd(im) ^ (calcB - 1)) + totalShrinkageFactor * (FracProd(im) ^ calcB)
                        monthly_CumGasProd(im) = FracGas(im) * SRecovery * 1000
                        ' The rate is the cumulative step divided by days in the month, which
                        ' relies on monthly_CumGasProd(0) holding the starting cumulative.
                        monthly_GasProd(im) = (monthly_CumGasProd(im) - monthly_CumGasProd(im - 1)) / DaysperMonth(im)
                        ' A month with zero oil rate gives a non-finite Double GOR here.
                        monthly_GORProd(im) = monthly_GasProd(im) / monthly_OilProd(im) * 1000
                    Next im
                End If

            Case Else
                ' Every reservoir input must be nonzero and all three correlation names set;
                ' otherwise the user is sent to the depletion GOR button.
                If ResPa <> 0 And ResPi <> 0 And ResTi <> 0 And APIGravity <> 0 And GasGravity <> 0 And GOR <> 0 And _
                Cw <> 0 And Cf <> 0 And krgep <> 0 And Swc <> 0 And Sor <> 0 And Sgc <> 0 And PbCorrelation <> Nothing And _
                BoCorrelation <> Nothing And UoCorrelation <> Nothing Then

                    'Adjust Values to English Units for Calculation
                    If ProfileUnits = "Metric" Then
                        ' Converts metric inputs in place to psi, °F and English GOR units. The
                        ' block after the loop converts them back, so the two blocks must stay in
                        ' step.
                        If ResPi <> 0 Then ResPi = ResPi * 14.503795425705976
                        If ResTi <> 0 Then ResTi = DegCtoDegF(ResTi)
                        If GOR <> 0 Then GOR = GOR * metre3tofeet3 / metre3tobbl
                        If Cw <> 0 Then Cw = Cw / 14.503795425705976
                        If Cf <> 0 Then Cf = Cf / 14.503795425705976
                        If ResPa <> 0 Then ResPa = ResPa * 14.503795425705976
                    End If

                    Pb_Calculated = PbCalc(APIGravity, GasGravity, ResTi, GOR, PbCorrelation)

                    ' Bo is evaluated at the bubble point, with Pb passed as the pressure, and
                    ' again at initial pressure.
                    Bob_Calculated = BoCalc(APIGravity, GasGravity, Pb_Calculated, ResTi, Pb_Calculated, GOR, BoCorrelation)
                    Boi_Calculated = BoCalc(APIGravity, GasGravity, ResPi, ResTi, Pb_Calculated, GOR, BoCorrelation)
                    Uo_Calculated = MuoCalc(APIGravity, GasGravity, ResPi, ResTi, Pb_Calculated, GOR, UoCorrelation)

                    ' NpbRF is the recovered-fraction threshold below which the GOR stays at the
                    ' input GOR.
                    NpbRF = Calc_NpbRF(ResPi, Pb_Calculated, Boi_Calculated, Bob_Calculated)

                    ' NpN_GOR fills the gNpN and gGOR tables read below up to index 50.
                    Call NpN_GOR(Pb_Calculated, GOR, Bob_Calculated)

                    If TotalMonths <> 0 Then

                        ' STOOIP is scaled so the final cumulative maps exactly onto gNpN(50). A
                        ' cumulative of 500 with gNpN(50) = 0.25 gives 2000.
                        STOOIP = monthly_CumOilProd(TotalMonths) / gNpN(50)

                        ReDim fNpN(TotalMonths)

                        For i = 1 To TotalMonths
                            fNpN(i) = monthly_CumOilProd(i) / STOOIP
                            If fNpN(i) <= NpbRF Then
                                If ProfileUnits = "Metric" Then
                                    ' A metric GOR is reported by dividing the English value by
                                    ' 5.614583653707997, the same constant used in the other
                                    ' metric branches.
                                    monthly_GORProd(i) = GOR / 5.614583653707997
                                Else
                                    monthly_GORProd(i) = GOR
                                End If
                            Else
                                If i < TotalMonths Then

                                    ' LOCATQ sets qLOC so the GOR is interpolated linearly between
                                    ' table rows qLOC and qLOC+1. gNpN 0.10 and 0.12 with gGOR 800
                                    ' and 900 give 850 at 0.11.
                                    Call LOCATQ(gNpN, 50, fNpN(i), qLOC)

                                    If ProfileUnits = "Metric" Then
                                        monthly_GORProd(i) = (gGOR(qLOC) + ((fNpN(i) - gNpN(qLOC)) / (gNpN(qLOC + 1) - gNpN(qLOC))) * (gGOR(qLOC + 1) - gGOR(qLOC))) / 5.614583653707997
                                    Else
                                        monthly_GORProd(i) = gGOR(qLOC) + ((fNpN(i) - gNpN(qLOC)) / (gNpN(qLOC + 1) - gNpN(qLOC))) * (gGOR(qLOC + 1) - gGOR(qLOC))
                                    End If
                                Else
                                    ' The last month sits exactly on gNpN(50), so the last table
                                    ' GOR is taken directly instead of interpolating beyond the
                                    ' table.
                                    If ProfileUnits = "Metric" Then
                                        monthly_GORProd(i) = gGOR(50) / 5.614583653707997
                                    Else
                                        monthly_GORProd(i) = gGOR(50)
                                    End If


                                End If
                            End If

                            ' The daily gas rate is oil rate times GOR / 1000, accumulated over
                            ' the days in the month.
                            monthly_GasProd(i) = monthly_OilProd(i) * monthly_GORProd(i) / 1000
                            monthly_CumGasProd(i) = monthly_CumGasProd(i - 1) + monthly_GasProd(i) * DaysperMonth(i)
                        Next i

                        ' Results are written into the Simple-mode boxes, so they show the
                        ' material-balance recovery and end-point GORs.
                        txtSRecovery.Text = Format(monthly_CumGasProd(TotalMonths) / 1000, "0.00")
                        txtRsi.Text = Format(monthly_GORProd(1), "0.00")
                        txtRsf.Text = Format(monthly_GORProd(TotalMonths), "0.00")
                    End If

                    'Adjust Values to Metric Units for Reporting
                    If ProfileUnits = "Metric" Then
                        ' Restores the metric values converted above so the shared fields keep
                        ' their display units.
                        If ResPi <> 0 Then ResPi = ResPi * psitobar
                        If ResTi <> 0 Then ResTi = DegFtoDegC(ResTi)
                        If GOR <> 0 Then GOR = GOR / 5.614583653707997
                        If Cw <> 0 Then Cw = Cw * 14.503795425705976
                        If Cf <> 0 Then Cf = Cf * 14.503795425705976
                        If ResPa <> 0 Then ResPa = ResPa / 14.503795425705976
                    End If

                Else
                    MsgTxt = "Not Enough Input Data to Calculate Material Balance Depletion GOR" & vbCrLf & _
                                    "Please enter data via the Calculate Depletion GOR button or Main Menu Item"
                    MsgTitle = "Please input more data"
                    MsgBox(MsgTxt, MsgBoxSet, MsgTitle)
                    ControlSetFocus(btnDepletionGOR)
                    CalcSuccess = False
                    Exit Sub
                End If
        End Select

        'Include Gas Shrinkage with Surface Condensate 
        CalcGasShrinkage = chkGasShrinkage.Checked
        ' Shrinkage converts wet gas to dry gas for condensate taken out at the surface.
        If CalcGasShrinkage = True Then
            ' Only empty text is rejected here.
            If txtCondAPI.Text <> "" Then
                Call Double.TryParse(txtCondAPI.Text, AllNumberStyles, curC, CondensateAPI)
            Else
                MsgTxt = "Please input a value for " & lblCondAPI.Text
                MsgBox(MsgTxt, MsgBoxSet, MsgTitle)
                ControlSetFocus(txtCondAPI)
                CalcSuccess = False
                Exit Sub
            End If

            If txtCondCGR.Text <> "" Then
                Call Double.TryParse(txtCondCGR.Text, AllNumberStyles, curC, CondensateCGR)
            Else
                MsgTxt = "Please input a value for " & lblCondCGR.Text
                MsgBox(MsgTxt, MsgBoxSet, MsgTitle)
                ControlSetFocus(txtCondCGR)
                CalcSuccess = False
                Exit Sub
            End If

            'Adjust Values to English Units for Calculation
            If ProfileUnits = "Metric" Then
                ' Rescales a metric CGR to the English basis the shrinkage formula expects.
                CondensateCGR = CondensateCGR / 0.15898730400000016 * 0.028316846591999994 * 1000000.0
            End If

            ' API 50 with CGR 10 gives 10 × (44.1 / 181.5) × 0.0030876 ≈ 0.0075, so
            ' ShrinkageFactor ≈ 0.99255.
            ShrinkageFactor = 1 / (1 + CondensateCGR * ((CondensateAPI - 5.9) / (CondensateAPI + 131.5)) * 0.0030876)
            lblGasSF2.Text = Format(ShrinkageFactor, "N6")

            For i = 1 To TotalMonths
                monthly_DryGasProd(i) = monthly_GasProd(i) * ShrinkageFactor
                ' The dry cumulative builds from index 0 in the same way as the wet cumulative.
                monthly_DryCumGasProd(i) = monthly_DryCumGasProd(i - 1) + monthly_DryGasProd(i) * DaysperMonth(i)
            Next i
        Else
            For i = 1 To TotalMonths
                ' Without shrinkage, dry values are a plain copy of the wet arrays.
                monthly_DryGasProd(i) = monthly_GasProd(i)
                monthly_DryCumGasProd(i) = monthly_CumGasProd(i)
            Next i
        End If

        ' ReDim clears the report arrays on every run, so no earlier values survive.
        ReDim rpt_GasProd(ReportPoints)
        ReDim rpt_CumGasProd(ReportPoints)
        ReDim rpt_DryGasProd(TotalMonths)
        ReDim rpt_DryCumGasProd(TotalMonths)

        ' In monthly mode, report point gp is month gp, which needs ReportPoints no greater than
        ' TotalMonths.
        If ProfileFrequency = "Monthly" Then
            For gp = 1 To ReportPoints
                rpt_GasProd(gp) = monthly_GasProd(gp)
                rpt_CumGasProd(gp) = monthly_CumGasProd(gp)
                rpt_DryGasProd(gp) = monthly_DryGasProd(gp)
                rpt_DryCumGasProd(gp) = monthly_DryCumGasProd(gp)
            Next gp
        ElseIf ProfileFrequency = "Semi-Annual" Or ProfileFrequency = "Annual" Then
            For gp = 1 To ReportPoints
                For io = 1 To TotalMonths
                    ' Each interval is half-open from rpt_Dates(gp-1) up to but not including
                    ' rpt_Dates(gp). The last month inside it, in array order, supplies the report
                    ' cumulative.
                    If Months(io) >= rpt_Dates(gp - 1) And Months(io) < rpt_Dates(gp) Then
                        rpt_CumGasProd(gp) = monthly_CumGasProd(io)
                        rpt_DryCumGasProd(gp) = monthly_DryCumGasProd(io)
                    End If
                Next io
                ' The report rate is the cumulative gain over the interval's day count. A gain of
                ' 3650 over 365 days gives 10 per day.
                rpt_GasProd(gp) = (rpt_CumGasProd(gp) - rpt_CumGasProd(gp - 1)) / DateDiff(DateInterval.Day, rpt_Dates(gp - 1), rpt_Dates(gp))
                rpt_DryGasProd(gp) = (rpt_DryCumGasProd(gp) - rpt_DryCumGasProd(gp - 1)) / DateDiff(DateInterval.Day, rpt_Dates(gp - 1), rpt_Dates(gp))
            Next gp
        End If

        ' The charts are redrawn only after all monthly and report arrays are filled.
        Call chartGORNp_AddXY(TotalMonths)
        Call chartGpTime_AddXY(ReportPoints)

    End Sub

#End Region

#End Region

End Class
