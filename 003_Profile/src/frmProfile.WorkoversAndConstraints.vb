' Workover counts per month for producing, water-injection and gas-injection wells are built from
' the monthly new-well counts, totalled cumulatively and then copied or bucketed into the report
' arrays (monthly, semi-annual or annual). The facility check then finds each month's capacity
' limits from the facility points and flags any month whose rate exceeds limit times the downtime
' factor, colouring six status labels. Both routines read shared form-level arrays, so
' totalmonths, the monthly well and rate arrays, Months, rpt_Dates and ReportPoints must be filled
' before they run.
Imports System.Windows.Forms.DataVisualization
Imports System.Math
Partial Public Class frmProfile
    Inherits C1.Win.C1Ribbon.C1RibbonForm

#Region "ForecastParameters"

    Private Sub WorkOvers()
        'Obtain Frequency of workover forecast, in years
        Double.TryParse(txtPWorkoverFreq.Text, PWellWOFrequency)
        ' TryParse leaves the frequency at zero when the text is not a number, and a zero
        ' frequency turns off workovers for that well type below.
        Double.TryParse(txtWIWorkoverFreq.Text, WIWellWOFrequency)
        Double.TryParse(txtGIWorkoverFreq.Text, GIWellWOFrequency)

        'Converts years in months
        PWellWOFrequency = RoundUp(PWellWOFrequency * 12)
        WIWellWOFrequency = RoundUp(WIWellWOFrequency * 12)
        GIWellWOFrequency = RoundUp(GIWellWOFrequency * 12)

        ' Each array gets one interval of extra slots because the loops below write at x plus the
        ' interval, and x can reach totalmonths.
        ReDim monthly_PWO(totalmonths + PWellWOFrequency)
        ReDim monthly_WIWO(totalmonths + WIWellWOFrequency)
        ReDim monthly_GIWO(totalmonths + GIWellWOFrequency)
        ReDim monthly_PWOSum(totalmonths + PWellWOFrequency)
        ReDim monthly_WIWOSum(totalmonths + WIWellWOFrequency)
        ReDim monthly_GIWOSum(totalmonths + GIWellWOFrequency)
        'Assumes that all producing, injecting and water injecting wells undergo workovers
        'starting the month a new (existing) well begins producing


        'Checks if new wells are being drilled and add number of WO's for producing wells
        For period = 1 To totalmonths
            ' Wells starting in a month add one workover each per interval, beginning one interval
            ' after they start. For example, 3 wells in month 2 with a 12-month interval add 3 at
            ' months 14, 26, 38 and so on. A zero interval skips the type, which also avoids a For
            ' loop with Step 0.
            If monthly_Wellno(period) <> 0 And PWellWOFrequency <> 0 Then
                For x = period To totalmonths Step PWellWOFrequency
                    monthly_PWO(x + PWellWOFrequency) = monthly_PWO(x + PWellWOFrequency) + monthly_Wellno(period)
                Next
            End If

            If monthly_WellWINo(period) <> 0 And WIWellWOFrequency <> 0 Then
                For x = period To totalmonths Step WIWellWOFrequency
                    monthly_WIWO(x + WIWellWOFrequency) = monthly_WIWO(x + WIWellWOFrequency) + monthly_WellWINo(period)
                Next
            End If

            If monthly_WellGINo(period) <> 0 And GIWellWOFrequency <> 0 Then
                For x = period To totalmonths Step GIWellWOFrequency
                    monthly_GIWO(x + GIWellWOFrequency) = monthly_GIWO(x + GIWellWOFrequency) + monthly_WellGINo(period)
                Next
            End If

        Next



        ' Running totals start from index 0, which stays zero. Slots past totalmonths are never
        ' summed or reported.
        For x = 1 To TotalMonths
            monthly_PWOSum(x) = monthly_PWOSum(x - 1) + monthly_PWO(x)
            monthly_WIWOSum(x) = monthly_WIWOSum(x - 1) + monthly_WIWO(x)
            monthly_GIWOSum(x) = monthly_GIWOSum(x - 1) + monthly_GIWO(x)
        Next x

        ' Any other ProfileFrequency value leaves the rpt arrays unchanged.
        If ProfileFrequency = "Monthly" Then

            ReDim rpt_PWO(totalmonths)
            ReDim rpt_WIWO(totalmonths)
            ReDim rpt_GIWO(totalmonths)
            ReDim rpt_PWOSum(totalmonths)
            ReDim rpt_WIWOSum(totalmonths)
            ReDim rpt_GIWOSum(totalmonths)

            For period = 1 To TotalMonths
                rpt_PWO(period) = monthly_PWO(period)
                rpt_WIWO(period) = monthly_WIWO(period)
                rpt_GIWO(period) = monthly_GIWO(period)
                rpt_PWOSum(period) = monthly_PWOSum(period)
                rpt_WIWOSum(period) = monthly_WIWOSum(period)
                rpt_GIWOSum(period) = monthly_GIWOSum(period)
            Next period
        ElseIf ProfileFrequency = "Semi-Annual" Or ProfileFrequency = "Annual" Then

            ReDim rpt_PWO(ReportPoints)
            ReDim rpt_WIWO(ReportPoints)
            ReDim rpt_GIWO(ReportPoints)
            ReDim rpt_PWOSum(ReportPoints)
            ReDim rpt_WIWOSum(ReportPoints)
            ReDim rpt_GIWOSum(ReportPoints)

            For y = 1 To ReportPoints
                For x = 1 To totalmonths
                    ' Each month from rpt_Dates(y-1) up to, but not including, rpt_Dates(y)
                    ' overwrites the point's cumulative value, so the last matching month sets it.
                    ' The per-period count is that cumulative value minus the previous point's.
                    If Months(x) >= rpt_Dates(y - 1) And Months(x) < rpt_Dates(y) Then
                        rpt_PWOSum(y) = monthly_PWOSum(x)
                        rpt_WIWOSum(y) = monthly_WIWOSum(x)
                        rpt_GIWOSum(y) = monthly_GIWOSum(x)

                        rpt_PWO(y) = rpt_PWOSum(y) - rpt_PWOSum(y - 1)
                        rpt_WIWO(y) = rpt_WIWOSum(y) - rpt_WIWOSum(y - 1)
                        rpt_GIWO(y) = rpt_GIWOSum(y) - rpt_GIWOSum(y - 1)
                    End If

                Next x
            Next y
        End If

    End Sub

    ''' <summary>
    ''' Limits from the facility table are spread over the forecast months and compared with the
    ''' monthly production and injection rates.
    ''' </summary>
    Private Sub Facility_Constraint_Check()

        ' Only indices 1 to totalmonths are filled or read.
        ReDim DowntimeCon(totalmonths + 2)
        ReDim OilSepCon(totalmonths + 2)
        ReDim TotLiqCon(totalmonths + 2)
        ReDim WatProdCon(totalmonths + 2)
        ReDim WatInjCon(totalmonths + 2)
        ReDim GasInjCon(totalmonths + 2)
        ReDim GasCompCon(totalmonths + 2)
        ' Facility points are applied in list order, and each point whose year is at or before the
        ' month's calendar year overwrites that month. The last such point therefore sets the
        ' month's limits. A downtime of 95 becomes a factor of 0.95, and a zero downtime means a
        ' factor of 1.
        For x = 1 To NoFacPoints
            For y = 1 To totalmonths
                If facYear(x) <= Year(DateAdd(DateInterval.Month, y - 1, StartDate)) Then
                    If facDowntime(x) <> 0 Then
                        DowntimeCon(y) = facDowntime(x) / 100

                    Else : DowntimeCon(y) = 1

                    End If
                    OilSepCon(y) = facOilSep(x)
                    TotLiqCon(y) = facTotLiq(x)
                    WatProdCon(y) = facWatProd(x)
                    WatInjCon(y) = facWatInj(x)
                    GasInjCon(y) = facGasInj(x)
                    GasCompCon(y) = facGasComp(x)
                End If
            Next y
        Next x

        Dim OSCheck As Integer
        Dim TLCheck As Integer
        Dim WPCheck As Integer
        Dim WICheck As Integer
        Dim GICheck As Integer
        Dim GPCheck As Integer

        ' A zero limit means no constraint, so that month is skipped. A flag is set once any
        ' single month exceeds limit times downtime. For example, a liquid limit of 10000 with a
        ' 0.9 factor is breached above 9000.
        For x = 1 To totalmonths
            If monthly_TotalLiqProd(x) > TotLiqCon(x) * DowntimeCon(x) And TotLiqCon(x) <> 0 Then : TLCheck = 1
            End If
            If monthly_WaterProd(x) > WatProdCon(x) * DowntimeCon(x) And WatProdCon(x) <> 0 Then : WPCheck = 1
            End If
            If monthly_WIRate(x) > WatInjCon(x) * DowntimeCon(x) And WatInjCon(x) <> 0 Then : WICheck = 1
            End If
            If monthly_GIRate(x) > GasInjCon(x) * DowntimeCon(x) And GasInjCon(x) <> 0 Then : GICheck = 1
            End If
            If monthly_OilProd(x) > OilSepCon(x) * DowntimeCon(x) And OilSepCon(x) <> 0 Then : OSCheck = 1
            End If
            ' Gas compression is checked against produced gas plus gas-lift gas.
            If monthly_GasProd(x) + monthly_GasLift(x) > GasCompCon(x) * DowntimeCon(x) And GasCompCon(x) <> 0 Then : GPCheck = 1
            End If
        Next x

        ' A breach turns the label red. Lime is shown only when the final month has a nonzero
        ' limit, so with no limit the label keeps its current colour.
        If OSCheck = 1 Then
            lblFacConChk1.BackColor = Color.Red
        ElseIf OilSepCon(totalmonths) <> 0 Then
            lblFacConChk1.BackColor = Color.Lime
        End If
        If TLCheck = 1 Then
            lblFacConChk2.BackColor = Color.Red
        ElseIf TotLiqCon(totalmonths) <> 0 Then
            lblFacConChk2.BackColor = Color.Lime
        End If
        If WPCheck = 1 Then
            lblFacConChk3.BackColor = Color.Red
        ElseIf WatProdCon(totalmonths) <> 0 Then
            lblFacConChk3.BackColor = Color.Lime
        End If
        If WICheck = 1 Then
            lblFacConChk4.BackColor = Color.Red
        ElseIf WatInjCon(totalmonths) <> 0 Then
            lblFacConChk4.BackColor = Color.Lime
        End If
        If GICheck = 1 Then
            lblFacConChk5.BackColor = Color.Red
        ElseIf GasInjCon(totalmonths) <> 0 Then
            lblFacConChk5.BackColor = Color.Lime
        End If
        If GPCheck = 1 Then
            lblFacConChk6.BackColor = Color.Red
        ElseIf GasCompCon(totalmonths) <> 0 Then
            lblFacConChk6.BackColor = Color.Lime
        End If

    End Sub

#End Region
 
End Class
