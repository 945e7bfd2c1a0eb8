Partial Friend Class frmWConing

    ''' <summary>
    ''' Calculate: the critical rates of the five correlations (qocritical, methods 1 to 5) and,
    ''' for production above the critical rate, the Sobocinski–Cornelius and Bournazel–Jeanson
    ''' breakthrough times with the Kuo–DesBrisay watercut after breakthrough, in the results grid
    ''' and on the chart.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' Remains False if a parse error ends the handler early.
        CalcSuccess = False
        Try
            PerfThick = Double.Parse(txtPerf.Text, styles, curC)
            OilZoneThick = Double.Parse(txtOilZone.Text, styles, curC)
            WellRadius = Double.Parse(txtWellRadius.Text, styles, curC)
            DrainRadius = Double.Parse(txtDrainageRadius.Text, styles, curC)
            RadialPerm = Double.Parse(txtRadPerm.Text, styles, curC)
            VerticalPerm = Double.Parse(txtVertPerm.Text, styles, curC)
            EPkro = Double.Parse(txtEPkro.Text, styles, curC)
            ' Converts each density to g/cm3 from its own unit combo before any correlation uses
            ' it.
            OilDens = DensityGcc(Double.Parse(txtOilDens.Text, styles, curC), cboOilDensityRC.SelectedIndex)
            WatDens = DensityGcc(Double.Parse(txtWatDens.Text, styles, curC), cboWatDensityRC.SelectedIndex)
            OilFVF = Double.Parse(txtOilBo.Text, styles, curC)
            OilVisc = Double.Parse(txtOilUo.Text, styles, curC)
        Catch ex As FormatException
            MessageBox.Show("Please input a value in every box", APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        ' Only indices 1 to 5 are filled, matching the method numbers; index 0 is unused.
        ReDim qocrit(5)
        For Method As Integer = 1 To 5
            qocrit(Method) = qocritical(OilDens, WatDens, OilFVF, OilVisc, RadialPerm, VerticalPerm, EPkro, PerfThick, OilZoneThick, WellRadius, DrainRadius, Method)
        Next
        txtCritRate1.Text = Format(qocrit(1), "N1")
        txtCritRate2.Text = Format(qocrit(2), "N1")
        txtCritRate3.Text = Format(qocrit(3), "N1")
        txtCritRate4.Text = Format(qocrit(4), "N1")
        txtCritRate5.Text = Format(qocrit(5), "N1")

        ' Only this option reads the extra inputs and computes breakthrough and watercut;
        ' otherwise only the five critical rates are shown.
        If optCalculate1.Checked Then
            Try
                TotThick = Double.Parse(txtThickness.Text, styles, curC)
                Poro = Double.Parse(txtPoro.Text, styles, curC)
                EPkrw = Double.Parse(txtEPkrw.Text, styles, curC)
                WatFVF = Double.Parse(txtWatBw.Text, styles, curC)
                WatVisc = Double.Parse(txtWatUw.Text, styles, curC)
                OilRate = Double.Parse(txtOilFlowRate.Text, styles, curC)
            Catch ex As FormatException
                MessageBox.Show("Please input a value in every box", APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End Try
            ' The correlations are in oilfield units: ft, bbl/d, g/cm3.
            Dim LengthFactor As Double = If(AppUnits = "Oilfield", 1.0, 1 / feettometre)
            ' There are 0.158987304 m3 per bbl, so dividing a metric rate by it gives bbl/d.
            Dim RateFactor As Double = If(AppUnits = "Oilfield", 1.0, 1 / 0.158987304)
            Dim h As Double = OilZoneThick * LengthFactor
            Dim hp As Double = PerfThick * LengthFactor
            ' Thickness of the water zone below the oil, clamped at 0 when the total is not more
            ' than the oil zone.
            Dim Hw As Double = Math.Max(0, (TotThick - OilZoneThick) * LengthFactor)
            Dim dRho As Double = WatDens - OilDens
            ' End-point mobility ratio; it sets the mobility term in both breakthrough times and
            ' the watercut limit.
            Dim M As Double = (EPkrw / WatVisc) / (EPkro / OilVisc)
            ' Dimensionless cone height; breakthrough never comes at Z = 3.5 (SC) or 3 / 0.7 (BJ),
            ' so those Z give each correlation's critical rate.
            Dim ZQ As Double = 0.00307 * dRho * RadialPerm * h * (h - hp) / (OilVisc * OilFVF)
            ' With the example case (dRho 0.25, k 500, h 98.43, hp 19.69, Uo 2, Bo 1.25), ZQ ≈
            ' 1190 and a rate of 628.98 gives Z ≈ 1.89.
            Dim Z As Double = ZQ / (OilRate * RateFactor)
            ' Because Z = ZQ / rate, the rate that gives Z = 3.5 is ZQ / 3.5, about 340 bbl/d in
            ' the example.
            qocritSC = ZQ / 3.5 / RateFactor
            qocritBJ = ZQ / (3 / 0.7) / RateFactor
            txtCritRateSC.Text = Format(qocritSC, "N1")
            txtCritRateBJ.Text = Format(qocritBJ, "N1")
            ' Since 3 / 0.7 ≈ 4.29, any Z of 3.5 or more stops here, which keeps both denominators
            ' below (7 − 2Z and 3 − 0.7Z) positive.
            If Z >= 3.5 OrElse Z >= 3 / 0.7 Then
                MessageBox.Show("The oil rate is at or below the critical rate: the water cone is stable and does not break through", APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtBreakthroughSC.Text = "" : txtBreakthroughBJ.Text = ""
                txtBreakthroughSC1.Text = "" : txtBreakthroughBJ1.Text = ""
                CalcSuccess = True
                Exit Sub
            End If
            ' The example's Z ≈ 1.89 gives tD ≈ 2.72 here and ≈ 1.13 for Bournazel–Jeanson.
            Dim tDSC As Double = (Z / 4) * (16 + 7 * Z - 3 * Z ^ 2) / (7 - 2 * Z)
            Dim tDBJ As Double = Z / (3 - 0.7 * Z)
            ' The two correlations differ in the exponent on M (0.5 here, 0.6 below); the results
            ' go into the grid as days.
            Dim tBTSC As Double = 20325 * OilVisc * Poro * h * tDSC / (dRho * VerticalPerm * (1 + M ^ 0.5))
            Dim tBTBJ As Double = 20325 * OilVisc * Poro * h * tDBJ / (dRho * VerticalPerm * (1 + M ^ 0.6))
            txtBreakthroughSC.Text = Format(tBTSC, "N1")
            txtBreakthroughBJ.Text = Format(tBTBJ, "N1")
            txtBreakthroughSC1.Text = txtBreakthroughSC.Text
            txtBreakthroughBJ1.Text = txtBreakthroughBJ.Text

            ' Kuo–DesBrisay: watercut limit M Hw / (M Hw + h); fw / limit = 0.94 log(t/tBT) + 0.29
            ' from t/tBT = 0.5 to 5.7, and 1 beyond.
            Dim fwLimit As Double = If(Hw > 0, M * Hw / (M * Hw + h), 1.0)
            ' Forty steps of 0.15 cover t/tBT from 0.15 to 6.0; the arrays need index 40.
            For i As Integer = 1 To 40
                timeRatio(i) = 0.15 * i
                Dim ratio As Double
                If timeRatio(i) < 0.5 Then
                    ratio = 0
                ElseIf timeRatio(i) > 5.7 Then
                    ratio = 1
                Else
                    ' For example, t/tBT = 1.5 gives 0.94 × 0.176 + 0.29 ≈ 0.455; the clamp
                    ' absorbs the slight overshoot at 5.7 (≈ 1.0005).
                    ratio = Math.Max(0, Math.Min(1, 0.94 * Math.Log10(timeRatio(i)) + 0.29))
                End If
                fwcalc(i) = ratio * fwLimit
                timeSOBO(i) = timeRatio(i) * tBTSC
                timeBOR(i) = timeRatio(i) * tBTBJ
            Next
            ' Both calls read the arrays just filled, so they must come after the loop.
            GridFill()
            chartMain_AddXY()
        End If
        CalcSuccess = True
    End Sub

    ' Density in g/cm3 from the units of the density combo: lb/ft3, kg/m3, g/cm3, lbm/in3, psi/ft.
    Private Function DensityGcc(ByVal value As Double, ByVal unitIndex As Integer) As Double
        ' Index 2 (g/cm3) falls to Case Else unchanged; for example, 48.7 lb/ft3 / 62.428 ≈ 0.78
        ' g/cm3.
        Select Case unitIndex
            Case 0 : Return value / 62.428
            Case 1 : Return value / 1000
            Case 3 : Return value / 0.036127292
            Case 4 : Return value / 0.433527504
            Case Else : Return value
        End Select
    End Function

End Class
