Imports System.Math
Imports System.Windows.Forms.DataVisualization.Charting

Partial Friend Class frmPVT
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

#Region "Reading the inputs"

    ''' <summary>
    ''' The value of a required box, or False after the message that asks for it. Units: kind "P"
    ''' (pressure, bar to psi), "T" (temperature, deg C to deg F), "GOR" (sm³/sm³ to scf/stb)
    ''' are converted to field units when the form is metric; anything else is read as it is.
    ''' </summary>
    Private Function ReadInput(ByVal box As Control, ByVal what As String, ByVal kind As String, ByRef value As Double) As Boolean
        ' Only an empty box is rejected. Any other text goes through Val, which reads the leading
        ' number and gives 0 when there is none, so "abc" is accepted as 0. On failure the ByRef
        ' value is left unchanged, and every caller stops at once.
        If box.Text = "" Then
            MsgBox("Please input a value for " & what, MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Please input a value")
            ControlSetFocus(box)
            Return False
        End If
        ' Conversion happens here, so after a successful call a "P", "T" or "GOR" value is always
        ' in field units, whatever units the form shows.
        value = ToFieldUnits(Val(box.Text), kind)
        Return True
    End Function

    ''' <summary>
    ''' Kinds are matched exactly as "P", "T" and "GOR". An empty or unknown kind comes back
    ''' unchanged, and so does any value when AppUnits is not "Metric". Example: a GOR of 100
    ''' sm³/sm³ becomes 100 × 5.614583653707997 = 561.46 scf/stb.
    ''' </summary>
    Private Function ToFieldUnits(ByVal value As Double, ByVal kind As String) As Double
        If AppUnits <> "Metric" Then Return value
        Select Case kind
            Case "P" : Return value * bartopsi
            Case "T" : Return DegCtoDegF(value)
            Case "GOR" : Return value * 5.614583653707997
        End Select
        Return value
    End Function

    ''' <summary>The optional separator pressure and temperature; an empty box gives 0.</summary>
    Private Sub ReadSeparator(ByVal sepPBox As Control, ByVal sepTBox As Control)
        ' An empty box gives 0 with no message, and 0 in either value makes CorrectGasGravity
        ' leave the gravity alone. A metric 0 bar still converts to 0 psi, but 0 °C converts to 32
        ' °F, which counts as given.
        SepP = If(sepPBox.Text = "", 0, ToFieldUnits(Val(sepPBox.Text), "P"))
        SepT = If(sepTBox.Text = "", 0, ToFieldUnits(Val(sepTBox.Text), "T"))
    End Sub

    ''' <summary>
    ''' Gas gravity corrected to a separator at 114.7 psia, as the Pb, GOR and Bo tabs do, when
    ''' both separator values are given.
    ''' </summary>
    Private Sub CorrectGasGravity()
        ' Example: API 40, a separator at 200 psig and 100 °F give 1 + 0.00005912 × 40 × 100 ×
        ' log10(214.7/114.7) = 1 + 0.23648 × 0.2723 ≈ 1.0644, so a gravity of 0.70 becomes about
        ' 0.745. At exactly 100 psig the log is 0 and nothing changes. Each handler re-reads
        ' GasGravityO from its box first, so the factor is applied once per click and is not
        ' compounded.
        If SepP > 0 And SepT > 0 Then GasGravityO = GasGravityO * (1 + 0.00005912 * APIGravity * SepT * Log((SepP + 14.7) / 114.7) / Log(10))
    End Sub

    ''' <summary>Fills a correlation grid's ticked rows and returns the average and variance.</summary>
    Private Sub ShowCorrelationResults(ByVal grid As C1.Win.C1FlexGrid.C1FlexGrid, ByVal calc() As Double, ByVal count As Integer, ByVal factor As Double, ByVal fmt As String, ByRef avg As Double, ByRef var As Double)
        ' The array is sized count + 1 and filled from index 1 with ticked rows only, n counting
        ' them. For example, ticked rows 2 and 5 give values(1) = calc(2), values(2) = calc(5) and
        ' n = 2. Unticked rows keep whatever column 4 already held.
        Dim values(count) As Double
        Dim n As Integer = 0
        For i As Integer = 1 To count
            If grid(i, 0) = True Then
                n += 1
                values(n) = calc(i)
                ' Only the displayed cell is scaled by factor. The values array keeps field units,
                ' so avg and var come back unscaled and callers apply the factor themselves.
                grid(i, 4) = Format(calc(i) * factor, fmt)
            End If
        Next
        grid.AutoSizeCols(5)
        AVEVAR(values, n, avg, var)
    End Sub

#End Region

#Region "Oil viscosity and compressibility"

    Private Sub btnCalculateUo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCalculateUo.Click
        ' Boxes are read in this order, and the first empty required box stops the calculation.
        ' Any global field read before it has already been overwritten by then.
        If Not ReadInput(txtAPIGravity4, "API Gravity", "", APIGravity) Then Exit Sub
        If Not ReadInput(txtGasGravity4, "Gas Gravity", "", GasGravityO) Then Exit Sub
        ReadSeparator(txtSepP4, txtSepT4)
        If Not ReadInput(txtResP4, "Reservoir Pressure", "P", ResP) Then Exit Sub
        If Not ReadInput(txtResT4, "Reservoir Temperature", "T", ResT) Then Exit Sub
        If Not ReadInput(txtGOR4, "Solution GOR", "GOR", GOR) Then Exit Sub
        ' The bubble point is needed only for an undersaturated oil; 0 means saturated.
        Pb = 0
        ' With AndAlso the bubble-point box is read only when the undersaturated box is ticked, so
        ' an empty Pb box is ignored for a saturated oil.
        If chkUndersaturated2.Checked AndAlso Not ReadInput(txtPb4, "Bubblepoint Pressure", "P", Pb) Then Exit Sub
        ' This must follow the API and separator reads, because the correction uses APIGravity,
        ' SepP and SepT.
        CorrectGasGravity()

        ReDim CalcUo(6)
        For i As Integer = 1 To 6
            ' The correlation name passed is the text before the first comma of each UoString
            ' entry, and CalcUo(i) stays aligned with grid row i.
            CalcUo(i) = MuoCalc(APIGravity, GasGravityO, ResP, ResT, Pb, GOR, UoString(i).Split(","c)(0))
        Next
        ' The grid is prepared before ShowCorrelationResults reads its tick column and writes the
        ' results.
        Init_Correlation(gridUoCorrelation, UoString, 6, False)
        ' Viscosity is in cP in both unit systems.
        ShowCorrelationResults(gridUoCorrelation, CalcUo, 6, 1, "0.00000", Uoavg, Uovar)
        txtAvgUo.Text = Format(Uoavg, "0.00000") & " cP"
        ' Uovar is a variance, so its square root gives the spread in cP.
        txtStdUo.Text = Format(Sqrt(Uovar), "0.00000")
    End Sub

    Private Sub btnCalculateCo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCalculateCo.Click
        If Not ReadInput(txtAPIGravity5, "API Gravity", "", APIGravity) Then Exit Sub
        If Not ReadInput(txtGasGravity5, "Gas Gravity", "", GasGravityO) Then Exit Sub
        ReadSeparator(txtSepP5, txtSepT5)
        If Not ReadInput(txtResP5, "Reservoir Pressure", "P", ResP) Then Exit Sub
        If Not ReadInput(txtResT5, "Reservoir Temperature", "T", ResT) Then Exit Sub
        If Not ReadInput(txtGOR5, "Solution GOR", "GOR", GOR) Then Exit Sub
        CorrectGasGravity()

        ReDim CalcCo(6)
        For i As Integer = 1 To 6
            ' Indexing is the same as on the viscosity tab: entry i of CoString names the
            ' correlation for grid row i.
            CalcCo(i) = CDbl(CoCalc(APIGravity, GasGravityO, ResP, ResT, GOR, CoString(i).Split(","c)(0)))
        Next
        Init_Correlation(gridCoCorrelation, CoString, 6, False)
        ' 1/psi times psi per bar gives 1/bar.
        Dim factor As Double = If(AppUnits = "Metric", bartopsi, 1)
        ' Here the factor is applied to the grid cells only. The next two lines apply it to the
        ' average and spread, which ShowCorrelationResults returns in 1/psi. A standard deviation
        ' scales by the same factor as the values.
        ShowCorrelationResults(gridCoCorrelation, CalcCo, 6, factor, "0.000E00", Coavg, Covar)
        txtAvgCo.Text = Format(Coavg * factor, "0.000E00") & If(AppUnits = "Metric", " 1/bar", " 1/psi")
        txtStdCo.Text = Format(Sqrt(Covar) * factor, "0.000E00")
    End Sub

#End Region

#Region "Gas"

    ''' <summary>Pseudo-critical pressure and temperature and molecular weight of the composition (mole percent).</summary>
    Private Sub CompositionCriticals(ByRef Ppc As Double, ByRef Tpc As Double, ByRef Mw As Double)
        ' The four arrays must list components in the same order, since index i of y pairs with
        ' index i of pc, tc and wt. iC4 and iC5 take the normal-alkane molecular weights, because
        ' isomers share a formula.
        Dim y() As Double = {COne(1), C2(1), C3(1), C4(1), iC4(1), C5(1), iC5(1), C6(1), C7(1), N2(1), CO2(1), H2S(1)}
        Dim pc() As Double = {C1PC, C2PC, C3PC, NC4PC, IC4PC, NC5PC, IC5PC, C6PC, C7PC, N2PC, C02PC, H2SPC}
        Dim tc() As Double = {C1TC, C2TC, C3TC, NC4TC, IC4TC, NC5TC, IC5TC, C6TC, C7TC, N2TC, C02TC, H2STC}
        Dim wt() As Double = {C1MW, C2MW, C3MW, C4MW, C4MW, C5MW, C5MW, C6MW, C7MW, N2MW, C02MW, H2SMW}
        ' Mole percent is divided by 100, so the sums are weighted by mole fraction. For example,
        ' 90 % C1 and 10 % C2 give Ppc = 0.9 × C1PC + 0.1 × C2PC.
        Ppc = 0 : Tpc = 0 : Mw = 0
        For i As Integer = 0 To y.Length - 1
            Ppc += y(i) / 100 * pc(i)
            Tpc += y(i) / 100 * tc(i)
            Mw += y(i) / 100 * wt(i)
        Next
        ' Sour gas: the same CO2/H2S correction as PseudoPc1 and PseudoTc1.
        If CO2(1) > 0 Or H2S(1) > 0 Then
            ' A is the combined CO2 plus H2S mole fraction, and B is the H2S fraction alone.
            Dim A As Double = (CO2(1) + H2S(1)) / 100, B As Double = H2S(1) / 100
            ' Example: 10 % CO2 plus H2S with 5 % H2S gives A = 0.1 and B = 0.05. Then eps = 120 ×
            ' (0.1259 − 0.0251) + 15 × (0.2236 − 0.0000) ≈ 12.09 + 3.35 = 15.45, in the
            ' temperature unit of Tpc.
            Dim eps As Double = 120 * (A ^ 0.9 - A ^ 1.6) + 15 * (B ^ 0.5 - B ^ 4)
            ' Ppc is adjusted with the uncorrected Tpc, so this line must run before Tpc is
            ' reduced on the next line.
            Ppc = Ppc * (Tpc - eps) / (Tpc + B * (1 - B) * eps)
            Tpc = Tpc - eps
        End If
    End Sub

    ''' <summary>Heating value of the composition in BTU/scf.</summary>
    Private Function CompositionHeatingValue() As Double
        ' Each component's mole percent weights its heating value, and the sum is divided by 100.
        ' This is called only on the composition tab, so on the gravity tab the heating value
        ' stays 0.
        Return (COne(1) * C1HW + C2(1) * C2HW + C3(1) * C3HW + C4(1) * NC4HW + iC4(1) * IC4HW + C5(1) * NC5HW + iC5(1) * IC5HW + C6(1) * C6HW + C7(1) * C7HW + N2(1) * N2HW + CO2(1) * C02HW + H2S(1) * H2SHW) / 100
    End Function

    ''' <summary>
    ''' Gas properties at pressure P (psia) and temperature T (deg F): reduced pressure and
    ''' temperature, Z, Bg (rcf/scf), expansion factor (scf/rcf), viscosity (cP),
    ''' compressibility (1/psi) and gradient (psi/ft).
    ''' </summary>
    Private Function GasAt(ByVal P As Double, ByVal T As Double, ByVal Ppc As Double, ByVal Tpc As Double, ByVal gravity As Double) As Double()
        ' The same Ppc and Tpc are reused for every pressure of the table, so between calls only
        ' P, and with it the reduced pressure, changes.
        Dim Ppr As Double = PseudoPr(P, Ppc)
        Dim Tpr As Double = PseudoTr(T, Tpc)
        Dim Z As Double = Zfactor(Ppr, Tpr)
        ' cg = 1/P - (1/Z) dZ/dP, with dZ/dP taken over a small step in reduced pressure.
        Dim h As Double = 0.001
        ' Example: at Ppr = 2 the samples are 1.999 and 2.001, a span of 0.002. Near zero the
        ' lower sample is clamped to 0.0001 and the divisor uses the actual span, so the
        ' difference becomes one-sided instead of reaching a zero or negative reduced pressure.
        Dim dZ As Double = (Zfactor(Ppr + h, Tpr) - Zfactor(Math.Max(Ppr - h, h / 10), Tpr)) / (Ppr + h - Math.Max(Ppr - h, h / 10))
        ' dZ is per unit of reduced pressure. Dividing by Ppc turns it into a value per psi when
        ' the reduced pressure is P over Ppc.
        Dim cg As Double = 1 / P - dZ / (Z * Ppc)
        ' This is real-gas density in lb/ft³, using a molecular weight of 28.97 × gravity, a gas
        ' constant of 10.732 psia·ft³/(lb-mol·°R) and T + 460 for Rankine. The division by 144
        ' below turns lb/ft³ into psi per foot of gas column.
        Dim density As Double = P * gravity * 28.97 / (Z * 10.732 * (T + 460))
        ' Callers index this array by position: 0 Ppr, 1 Tpr, 2 Z, 3 Bg, 4 expansion, 5 viscosity,
        ' 6 compressibility, 7 gradient.
        Return New Double() {Ppr, Tpr, Z, Bg(Z, P, T), 1 / Bg(Z, P, T), GasViscosity(gravity, Z, P, T), cg, density / 144}
    End Function

    ''' <summary>
    ''' Gas properties from the composition (first input tab) or from the gas gravity with CO2 and
    ''' H2S (second tab), at the reservoir pressure and temperature; then the table and chart from
    ''' the minimum pressure up to the reservoir pressure.
    ''' </summary>
    Private Sub btnCalculateGas_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCalculateGas.Click
        ' These are declared without values, so GHV is 0 on the gravity tab, which later blanks
        ' the heating-value and Wobbe labels.
        Dim Ppc, Tpc, Mw, gravity, GHV As Double
        If TabGasInput.SelectedTab Is TabItem15 Then
            If Not ReadInput(txtGasGravity, "Gas Gravity", "", gravity) Then Exit Sub
            ' This tab's CO2 and H2S boxes overwrite the shared CO2(1) and H2S(1) entries, and an
            ' empty box reads as 0.
            CO2(1) = Val(txtCO2b.Text)
            H2S(1) = Val(txtH2Sb.Text)
            Ppc = PseudoPc1(gravity, H2S(1), CO2(1))
            Tpc = PseudoTc1(gravity, H2S(1), CO2(1))
        Else
            Sum_Mole()
            If SumMole = 0 Then
                MsgBox("No Composition Mole Percent Input !", MsgBoxStyle.Critical, "No Composition Input")
                Exit Sub
            End If
            ' A total within 0.0001 of 100 is accepted as it is. Otherwise the user can rescale
            ' the entries or cancel.
            If Abs(SumMole - 100) > 0.0001 Then
                If MsgBox("The Total Mole Percent does not = 100% " & vbCrLf & "Would you like the remainder to be apportioned to existing Mole Percent Input ? ", MsgBoxStyle.YesNo, "Round Off Total Moles to 100 Percent") <> MsgBoxResult.Yes Then Exit Sub
                ' Each component keeps its share of the entered total.
                Dim scale As Double = 100 / SumMole
                For Each box As Control In New Control() {txtC1, txtC2, txtC3, txtC4, txtiC4, txtC5, txtiC5, txtC6, txtC7, txtN2, txtCO2, txtH2S}
                    ' Example: entries summing to 95 give a scale of 100/95, so an entry of 80
                    ' becomes 84.210526. Empty boxes stay empty.
                    If box.Text <> "" Then box.Text = CStr(Round(Val(box.Text) * scale, 6))
                Next
                ' Sum_Mole is called again so that SumMole reflects the rewritten boxes.
                Sum_Mole()
            End If
            CompositionCriticals(Ppc, Tpc, Mw)
            ' The gravity is taken relative to air, whose molecular weight is 28.97 here.
            gravity = Mw / 28.97
            GHV = CompositionHeatingValue()
        End If
        If Not ReadInput(txtPressure, "Reservoir Pressure", "P", PressurePVT(1)) Then Exit Sub
        If Not ReadInput(txtTemperature, "Reservoir Temperature", "T", TempPVT(1)) Then Exit Sub

        ' All values from here on are in field units. Metric only changes how the results are
        ' shown.
        Dim r() As Double = GasAt(PressurePVT(1), TempPVT(1), Ppc, Tpc, gravity)
        PsPr(1) = r(0) : PsTr(1) = r(1) : Zfact(1) = r(2) : GasBg(1) = r(3) : GasExp(1) = r(4)
        GasVisc(1) = r(5) : GasComp(1) = r(6) : GasGrad(1) = r(7) : GasGrav(1) = gravity
        GasGHV(1) = GHV
        ' Example: 1000 BTU/scf at a gravity of 0.64 gives 1000 / 0.8 = 1250. When GHV is 0, the
        ' Wobbe index is set to 0.
        GasWobbe(1) = If(GHV > 0, GHV / Sqrt(gravity), 0)
        lblPsPr.Text = Format(PsPr(1), "0.000000")
        lblPsTr.Text = Format(PsTr(1), "0.000000")
        lblZfactor.Text = Format(Zfact(1), "0.000000")
        lblExpfactor.Text = Format(GasExp(1), "0.00")
        lblGasFVF.Text = Format(GasBg(1), "0.000000")
        lblGasGravity.Text = Format(GasGrav(1), "0.000000")
        lblGasViscosity.Text = Format(GasVisc(1), "0.000000")
        If AppUnits = "Metric" Then
            lblGasCompressibilty.Text = Format(GasComp(1) * bartopsi, "0.000E00")
            ' A gradient in psi/ft, times bar per psi, divided by metres per foot, gives bar/m.
            lblGasGradient.Text = Format(GasGrad(1) * psitobar / feettometre, "0.000000")
        Else
            lblGasCompressibilty.Text = Format(GasComp(1), "0.000E00")
            lblGasGradient.Text = Format(GasGrad(1), "0.000000")
        End If
        ' The heat values are shown through ShowHeatValue, so changing the unit list later
        ' redisplays the stored numbers without recalculating.
        ShowHeatValue()

        ' The table runs from the minimum pressure to the reservoir pressure.
        Dim steps As Integer
        Dim PMin As Double
        ' PMin is compared with the reservoir pressure after both have been converted to field
        ' units.
        If Not ReadSteps(txtgMinPress, txtgPSteps, PressurePVT(1), PMin, steps) Then Exit Sub
        ReDim cgPressure(steps), cPsPr(steps), cZfactor(steps), cBg(steps), cGasExp(steps), cUg(steps), cCg(steps)
        For i As Integer = 0 To steps
            ' Pressures are spaced linearly over steps + 1 rows, both ends included. For example,
            ' PMin 500, a reservoir pressure of 3000 and 5 steps give 500, 1000, 1500, 2000, 2500
            ' and 3000.
            cgPressure(i) = PMin + (PressurePVT(1) - PMin) * i / steps
            r = GasAt(cgPressure(i), TempPVT(1), Ppc, Tpc, gravity)
            ' These arrays belong to the form, so DrawGasChart can redraw any property from the
            ' last calculation when the chart choice changes.
            cPsPr(i) = r(0) : cZfactor(i) = r(2) : cBg(i) = r(3) : cGasExp(i) = r(4) : cUg(i) = r(5) : cCg(i) = r(6)
        Next
        ' Column arrays follow the caption order. Pressure and compressibility are converted for
        ' display, while the stored arrays stay in field units.
        FillTable(gridGas, New String() {"Pressure", "Pseudo Reduced Pressure", "Z-Factor", "Gas FVF", "Expansion Factor", "Gas Viscosity", "Gas Compressibility"},
                  New Double()() {PressureShown(cgPressure), cPsPr, cZfactor, cBg, cGasExp, cUg, PerPressureShown(cCg)})
        ' Setting the index from -1 to 0 raises SelectedIndexChanged, which draws the chart. When
        ' a choice already exists no event fires, so the chart is drawn directly.
        If cboGasChart.SelectedIndex < 0 Then cboGasChart.SelectedIndex = 0 Else DrawGasChart()
    End Sub

    ''' <summary>The calorific value and Wobbe index in the unit of the list.</summary>
    Private Sub ShowHeatValue()
        ' BTU/scf to MJ/sm³: joules per BTU over cubic metres per cubic foot.
        Dim factor As Double = If(lstHeatValue.SelectedIndex = 1, 1 / BTUpJ / feet3tometre3 / 1000000, 1)
        ' A heating value of 0, as on the gravity tab, shows as a blank label rather than 0.00.
        lblGHV.Text = If(GasGHV(1) > 0, Format(GasGHV(1) * factor, "0.00"), "")
        lblWobbe.Text = If(GasWobbe(1) > 0, Format(GasWobbe(1) * factor, "0.00"), "")
    End Sub

    Private Sub lstHeatValue_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstHeatValue.SelectedIndexChanged
        ShowHeatValue()
    End Sub

    Private Sub cboGasChart_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboGasChart.SelectedIndexChanged
        DrawGasChart()
    End Sub

    Private Sub DrawGasChart()
        ' Nothing is drawn before a calculation has filled cgPressure, or when no chart item is
        ' chosen.
        If cgPressure Is Nothing OrElse cboGasChart.SelectedIndex < 0 Then Exit Sub
        ' The order of this array must match the order of the combo box items, since the selected
        ' index picks the series. The table's reduced-pressure column has no chart entry.
        Dim y()() As Double = {cZfactor, cBg, cGasExp, cUg, PerPressureShown(cCg)}
        DrawChart(chartGas, PressureShown(cgPressure), y(cboGasChart.SelectedIndex), cboGasChart.Text)
    End Sub

#End Region

#Region "Water"

    Private Sub btnCalculateWater_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCalculateWater.Click
        ' Kind "" skips ToFieldUnits, because this tab takes its pressure and temperature units
        ' from its own lists, which the next lines apply, rather than from AppUnits.
        If Not ReadInput(txtPressureW, "Reservoir Pressure", "", ResP) Then Exit Sub
        If Not ReadInput(txtTemperatureW, "Reservoir Temperature", "", ResT) Then Exit Sub
        If Not ReadInput(txtSalinity, "Reservoir Water Salinity", "", Salinity) Then Exit Sub
        ' The correlations take psia and deg F.
        If lstPressureW.SelectedIndex = 1 Then ResP = ResP * bartopsi
        ' Index 1 of each list is treated as bar and °C. Any other index is taken as psia and °F.
        If lstTemperatureW.SelectedIndex = 1 Then ResT = DegCtoDegF(ResT)

        ' All the correlations get the same field-unit values, and salinity is passed as entered.
        Bw = BwCalc(ResP, ResT, Salinity)
        Cw = CwCalc(ResP, ResT, Salinity)
        Uw = MuwCalc(ResP, ResT, Salinity)
        GWR = GWRCalc(ResP, ResT, Salinity)
        ' Here density depends only on salinity, not on pressure or temperature.
        Rhow = RhowCalc(Salinity)
        lblBw.Text = Format(Bw, "0.000000")
        lblUw.Text = Format(Uw, "0.000000")
        If AppUnits = "Metric" Then
            lblCw.Text = Format(Cw * bartopsi, "0.000E00")
            ' This converts scf/stb to sm³/sm³, so 561.46 shows as 100.00.
            lblGWR.Text = Format(GWR / 5.614583653707997, "0.00")
            ' lb/ft³ to kg/m³.
            lblRhow.Text = Format(Rhow * lbstokg / feet3tometre3, "0.00")
        Else
            lblCw.Text = Format(Cw, "0.000E00")
            lblGWR.Text = Format(GWR, "0.00")
            lblRhow.Text = Format(Rhow, "0.00")
        End If

        Dim steps As Integer
        Dim PMin As Double
        ' ResP, already in psia, is the top of the table.
        If Not ReadSteps(txtwMinPress, txtwPSteps, ResP, PMin, steps) Then Exit Sub
        ReDim cwPressure(steps), cRw(steps), cBw(steps), cMuw(steps), cCw(steps)
        For i As Integer = 0 To steps
            ' The spacing is the same as in the gas table. Temperature and salinity stay fixed and
            ' only pressure varies.
            cwPressure(i) = PMin + (ResP - PMin) * i / steps
            cRw(i) = GWRCalc(cwPressure(i), ResT, Salinity)
            cBw(i) = BwCalc(cwPressure(i), ResT, Salinity)
            cMuw(i) = MuwCalc(cwPressure(i), ResT, Salinity)
            cCw(i) = CwCalc(cwPressure(i), ResT, Salinity)
        Next
        FillTable(gridWater, New String() {"Pressure", "Solution Gas Water Ratio", "Water FVF", "Water Viscosity", "Water Compressibility"},
                  New Double()() {PressureShown(cwPressure), RatioShown(cRw), cBw, cMuw, PerPressureShown(cCw)})
        If cboWaterChart.SelectedIndex < 0 Then cboWaterChart.SelectedIndex = 0 Else DrawWaterChart()
    End Sub

    Private Sub cboWaterChart_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboWaterChart.SelectedIndexChanged
        DrawWaterChart()
    End Sub

    Private Sub DrawWaterChart()
        If cwPressure Is Nothing OrElse cboWaterChart.SelectedIndex < 0 Then Exit Sub
        ' The order must match the items of cboWaterChart. GWR and compressibility are converted
        ' to display units each time the chart is drawn.
        Dim y()() As Double = {RatioShown(cRw), cBw, cMuw, PerPressureShown(cCw)}
        DrawChart(chartWater, PressureShown(cwPressure), y(cboWaterChart.SelectedIndex), cboWaterChart.Text)
    End Sub

#End Region

#Region "Oil pressure table"

    ''' <summary>
    ''' Oil properties from the minimum pressure up to the reservoir pressure with the picked
    ''' correlations: bubble point from the GOR, then the solution GOR (the full GOR above the
    ''' bubble point), FVF, viscosity and compressibility at each pressure.
    ''' </summary>
    Private Sub btnOilCalculate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOilCalculate.Click
        ' Every input is re-read from its box on each click, so the gravity correction below
        ' always starts from the entered value.
        If Not ReadInput(txtAPIGravity6, "API Gravity", "", APIGravity) Then Exit Sub
        If Not ReadInput(txtGasGravity6, "Gas Gravity", "", GasGravityO) Then Exit Sub
        ReadSeparator(txtSepP6, txtSepT6)
        If Not ReadInput(txtResT6, "Reservoir Temperature", "T", ResT) Then Exit Sub
        If Not ReadInput(txtGOR6, "Solution GOR", "GOR", GOR) Then Exit Sub
        If Not ReadInput(txtResP6, "Reservoir Pressure", "P", ResP) Then Exit Sub
        CorrectGasGravity()

        Dim steps As Integer
        Dim PMin As Double
        If Not ReadSteps(txtMinPress, txtPSteps, ResP, PMin, steps) Then Exit Sub
        ' The bubble point is computed once, from the full GOR at reservoir temperature with the
        ' correlation chosen in cboPb, and it applies to every row.
        Pb = PbCalc(APIGravity, GasGravityO, ResT, GOR, cboPb.Text)
        ReDim coPressure(steps), cPb(steps), cRs(steps), cBo(steps), cMuo(steps), cCo(steps)
        For i As Integer = 0 To steps
            coPressure(i) = PMin + (ResP - PMin) * i / steps
            cPb(i) = Pb
            ' Below Pb, the solution GOR comes from the cboPb correlation at that row's pressure.
            ' At or above Pb it is the full GOR. Example: with Pb 2000 psia and rows at 1000, 2000
            ' and 3000, the correlation value is used at 1000 and the GOR at 2000 and 3000.
            cRs(i) = If(coPressure(i) < Pb, GORCalc(APIGravity, GasGravityO, ResT, coPressure(i), cboPb.Text), GOR)
            cBo(i) = BoCalc(APIGravity, GasGravityO, coPressure(i), ResT, Pb, cRs(i), cboBo.Text)
            ' Pb is passed only above the bubble point, and 0 marks the row as saturated, the same
            ' convention btnCalculateUo_Click uses. A row at exactly Pb counts as saturated.
            cMuo(i) = MuoCalc(APIGravity, GasGravityO, coPressure(i), ResT, If(coPressure(i) > Pb, Pb, 0), cRs(i), cboMuo.Text)
            ' Compressibility uses the row's Rs, so below Pb it follows the solution GOR.
            cCo(i) = CDbl(CoCalc(APIGravity, GasGravityO, coPressure(i), ResT, cRs(i), cboCo.Text))
        Next
        ' The bubble-point column repeats the single Pb in every row and is converted like the
        ' pressures.
        FillTable(gridOil, New String() {"Pressure", "Bubble Point", "Solution GOR", "Oil FVF", "Oil Viscosity", "Oil Compressibility"},
                  New Double()() {PressureShown(coPressure), PressureShown(cPb), RatioShown(cRs), cBo, cMuo, PerPressureShown(cCo)})
        If cboOilChart.SelectedIndex < 0 Then cboOilChart.SelectedIndex = 0 Else DrawOilChart()
    End Sub

    Private Sub cboOilChart_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboOilChart.SelectedIndexChanged
        DrawOilChart()
    End Sub

    Private Sub DrawOilChart()
        If coPressure Is Nothing OrElse cboOilChart.SelectedIndex < 0 Then Exit Sub
        ' The chart list runs Rs, Bo, viscosity, compressibility. The pressure and bubble-point
        ' columns have no chart entry.
        Dim y()() As Double = {RatioShown(cRs), cBo, cMuo, PerPressureShown(cCo)}
        DrawChart(chartOil, PressureShown(coPressure), y(cboOilChart.SelectedIndex), cboOilChart.Text)
    End Sub

#End Region

#Region "Tables and charts"

    ''' <summary>The minimum pressure (field units) and the number of steps up to the top pressure.</summary>
    Private Function ReadSteps(ByVal minBox As Control, ByVal stepsBox As Control, ByVal PTop As Double, ByRef PMin As Double, ByRef steps As Integer) As Boolean
        Dim value As Double
        If Not ReadInput(minBox, "Minimum Pressure", "P", PMin) Then Return False
        If Not ReadInput(stepsBox, "Number of Pressure Steps", "", value) Then Return False
        ' CInt rounds to the nearest integer, with halves going to the even number, so 2.5 steps
        ' become 2 and 0.4 becomes 0, which the next check rejects.
        steps = CInt(value)
        ' PTop is the caller's top pressure in field units. A PMin equal to PTop is rejected, so
        ' the table always spans a positive range, and steps of at least 1 keep the divisions by
        ' steps valid.
        If steps < 1 Or PMin <= 0 Or PMin >= PTop Then
            MsgBox("The minimum pressure must be above 0 and below the reservoir pressure, with at least one step", MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Please input a value")
            Return False
        End If
        Return True
    End Function

    Private Function Converted(ByVal values() As Double, ByVal factor As Double) As Double()
        ' A new array is returned, so the stored field-unit arrays stay unchanged and later
        ' redraws convert from the originals.
        Return values.Select(Function(v) v * factor).ToArray()
    End Function

    Private Function PressureShown(ByVal values() As Double) As Double()
        ' This converts psia to bar for display.
        Return Converted(values, If(AppUnits = "Metric", psitobar, 1))
    End Function

    Private Function PerPressureShown(ByVal values() As Double) As Double()
        ' A compressibility in 1/psi, times psi per bar, gives 1/bar.
        Return Converted(values, If(AppUnits = "Metric", bartopsi, 1))
    End Function

    Private Function RatioShown(ByVal values() As Double) As Double()
        ' Dividing scf/stb by 5.614583653707997 gives sm³/sm³.
        Return Converted(values, If(AppUnits = "Metric", 1 / 5.614583653707997, 1))
    End Function

    ''' <summary>One row per pressure, one column per property, captions in the fixed row.</summary>
    Private Sub FillTable(ByVal grid As C1.Win.C1FlexGrid.C1FlexGrid, ByVal captions() As String, ByVal columns()() As Double)
        ' The column count comes from the captions, and the row count from the first column plus
        ' the fixed caption row. Callers pass columns built over the same steps, so all columns
        ' have the same length.
        grid.Cols.Count = captions.Length
        grid.Rows.Count = columns(0).Length + 1
        For c As Integer = 0 To captions.Length - 1
            grid.Cols(c).Caption = captions(c)
            For r As Integer = 0 To columns(c).Length - 1
                ' A nonzero magnitude below 0.01 switches to scientific notation: 3.2E-06 shows as
                ' 3.200E-06, while 0 shows as 0.0000 and 0.5 as 0.5000.
                grid(r + 1, c) = If(Abs(columns(c)(r)) < 0.01 And columns(c)(r) <> 0, Format(columns(c)(r), "0.000E00"), Format(columns(c)(r), "0.0000"))
            Next
        Next
        grid.AutoSizeCols(5)
        grid.Visible = True
    End Sub

    Private Sub DrawChart(ByVal chart As Chart, ByVal x() As Double, ByVal y() As Double, ByVal title As String)
        ' Clearing first leaves a single series, so each draw replaces the previous curve.
        chart.Series.Clear()
        Dim s As New Series(title)
        s.ChartType = SeriesChartType.Line
        For i As Integer = 0 To x.Length - 1
            s.Points.AddXY(x(i), y(i))
        Next
        chart.Series.Add(s)
        ' The x values arrive already converted, so the axis label follows AppUnits to match them.
        chart.ChartAreas(0).AxisX.Title = "Pressure [" & If(AppUnits = "Metric", "bar", "psia") & "]"
        chart.ChartAreas(0).AxisY.Title = title
        ' Styling is reapplied on every draw, so changes to the shared chart settings show at the
        ' next calculation or chart choice.
        InitChartSettings(chart)
        chart.Visible = True
    End Sub

    ''' <summary>
    ''' Applies the options of the chart settings grid (SharedModule's fields, which frmMain loads
    ''' at start and AppSettings changes) to a chart, as the sibling tools' InitChartSettings do.
    ''' </summary>
    Private Sub InitChartSettings(ByVal chart As Chart)
        With chart
            .BackColor = ChartBackColor
            .BackSecondaryColor = ChartBackGradientEndColor
            .BackGradientStyle = ChartBackGradientType
            .BorderColor = ChartBorderColor
            .BorderlineDashStyle = ChartBorderStyle
            .BorderWidth = ChartBorderWidth
        End With
        With chart.ChartAreas(0)
            ' When Transparent is set, the plot area ignores the configured plot colours and
            ' gradient.
            If Transparent = True Then
                .BackColor = Color.Transparent
                .BackSecondaryColor = Color.Transparent
                .BackGradientStyle = GradientStyle.None
            Else
                .BackColor = ChartChartBackColor
                .BackSecondaryColor = ChartChartBackGradientEndColor
                .BackGradientStyle = ChartChartBackGradientType
            End If
            .ShadowOffset = ChartShadowOffset
            .AxisX.LineColor = ChartAxisXLineColor
            .AxisX.LineDashStyle = ChartAxisXLineStyle
            .AxisX.LineWidth = ChartAxisXLineWidth
            .AxisX.MajorGrid.LineColor = ChartAxisXMajorGridLineColor
            .AxisX.MajorGrid.LineDashStyle = ChartAxisXMajorGridLineStyle
            .AxisX.MajorGrid.LineWidth = ChartAxisXMajorGridLineWidth
            .AxisY.LineColor = ChartAxisYLineColor
            .AxisY.LineDashStyle = ChartAxisYLineStyle
            .AxisY.LineWidth = ChartAxisYLineWidth
            .AxisY.MajorGrid.LineColor = ChartAxisYMajorGridLineColor
            .AxisY.MajorGrid.LineDashStyle = ChartAxisYMajorGridLineStyle
            .AxisY.MajorGrid.LineWidth = ChartAxisYMajorGridLineWidth
            ' Both axes share the label colour, font and size, and a new Font is created for each
            ' title and label.
            For Each ax As Axis In New Axis() {.AxisX, .AxisY}
                ax.TitleForeColor = ChartAxisLabelColor
                ax.LabelStyle.ForeColor = ChartAxisLabelColor
                ax.TitleFont = New Font(AxisFont, AxisFontSize)
                ax.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
            Next
        End With
    End Sub

    ''' <summary>The table as tab-separated lines, captions first, for the clipboard.</summary>
    Private Function TableText(ByVal grid As C1.Win.C1FlexGrid.C1FlexGrid) As String
        Dim text As New System.Text.StringBuilder
        For r As Integer = 0 To grid.Rows.Count - 1
            Dim cells(grid.Cols.Count - 1) As String
            For c As Integer = 0 To grid.Cols.Count - 1
                ' Row 0 is the fixed row, so captions are used there. An empty cell comes back as
                ' Nothing and becomes "" through the two-argument If.
                cells(c) = If(r = 0, grid.Cols(c).Caption, CStr(If(grid(r, c), "")))
            Next
            ' Each row becomes one tab-separated line, so the text pastes as columns into a
            ' spreadsheet.
            text.AppendLine(String.Join(vbTab, cells))
        Next
        Return text.ToString()
    End Function

    Private Sub mnuCopyTable_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCopyTableGas.Click, mnuCopyTableOil.Click, mnuCopyTableWater.Click
        ' Any sender other than the gas or oil item copies the water table.
        Dim grid As C1.Win.C1FlexGrid.C1FlexGrid = If(sender Is mnuCopyTableGas, gridGas, If(sender Is mnuCopyTableOil, gridOil, gridWater))
        Clipboard.SetText(TableText(grid))
    End Sub

    Private Function ChartOf(ByVal sender As Object) As Chart
        If sender Is mnuCopyChartGas Or sender Is mnuSaveChartGas Then Return chartGas
        If sender Is mnuCopyChartOil Or sender Is mnuSaveChartOil Then Return chartOil
        ' Any other sender falls through to the water chart, which is how both water menu items
        ' reach it.
        Return chartWater
    End Function

    Private Sub mnuCopyChart_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCopyChartGas.Click, mnuCopyChartOil.Click, mnuCopyChartWater.Click
        Using stream As New IO.MemoryStream
            ' The chart is rendered to PNG in memory, then loaded from that stream as a bitmap for
            ' the clipboard.
            ChartOf(sender).SaveImage(stream, ChartImageFormat.Png)
            Clipboard.SetImage(New Bitmap(stream))
        End Using
    End Sub

    Private Sub mnuSaveChart_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuSaveChartGas.Click, mnuSaveChartOil.Click, mnuSaveChartWater.Click
        Using dlg As New SaveFileDialog With {.Filter = "PNG image (*.png)|*.png", .DefaultExt = "png"}
            ' Nothing is written when the dialog is cancelled, and the image is always PNG
            ' whatever extension is typed.
            If dlg.ShowDialog(Me) = DialogResult.OK Then ChartOf(sender).SaveImage(dlg.FileName, ChartImageFormat.Png)
        End Using
    End Sub

#End Region

End Class
