' Reads the fluid inputs from the form, converts them to field units when AppUnits is "Metric",
' and validates the required ones. It then computes bubble-point pressure and oil properties at
' reservoir conditions with the correlations picked in the list boxes. Next it fills 40-entry
' property tables for oil, gas and water across a pressure range. Those tables are handed to the
' chart and grid routines. CalcSuccess is reset to True at the start and set to False on any
' validation exit, so it reports whether the last run finished.
Imports System.Drawing.Printing
Imports Excel = C1.C1Excel

Partial Public Class frmQuickVLPIPR
    Inherits System.Windows.Forms.Form

    'For PVT Strings

    'PVT Output Arrays

    'Generic PVT Calculations
    Private Sub btnCalcPVT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalcPVT.Click
        'Error Message Variables
        Dim strMsg As String
        Dim strTitle As String
        Dim strStyle As MsgBoxStyle

        'Set Calc Success flag
        CalcSuccess = True

        'Error Message initializations
        strStyle = MsgBoxStyle.Critical
        strTitle = "Please input a value"

        Dim myNumber As Double

        ' Separator pressure and temperature are optional, and an empty box leaves SepP or SepT at
        ' its earlier value.
        If Not txtSepP.Text = "" Then
            Double.TryParse(txtSepP.Text, AllNumberStyles, curC, myNumber)
            ' 14.503795425705976 is psi per bar, so metric bar input is stored as psi.
            If AppUnits = "Metric" Then SepP = myNumber * 14.503795425705976 Else SepP = myNumber
        End If

        If Not txtSepT.Text = "" Then
            Double.TryParse(txtSepT.Text, AllNumberStyles, curC, myNumber)
            If AppUnits = "Metric" Then SepT = DegCtoDegF(myNumber) Else SepT = myNumber
        End If

        ' Each required input follows the same pattern: blank or unparsable text shows a message,
        ' focuses the box, clears CalcSuccess and exits. The exit happens before the wait cursor
        ' is set.
        If Not txtResP.Text = "" AndAlso Double.TryParse(txtResP.Text, AllNumberStyles, curC, myNumber) Then
            If AppUnits = "Metric" Then ResPi = myNumber * 14.503795425705976 Else ResPi = myNumber
        Else
            strMsg = "Please input a value for Initial Reservoir Pressure"
            MsgBox(strMsg, strStyle, strTitle)
            ControlSetFocus(txtResP)
            CalcSuccess = False
            Exit Sub
        End If

        If Not txtResT.Text = "" AndAlso Double.TryParse(txtResT.Text, AllNumberStyles, curC, myNumber) Then
            If AppUnits = "Metric" Then ResTi = DegCtoDegF(myNumber) Else ResTi = myNumber
        Else
            strMsg = "Please input a value for Reservoir Temperature"
            MsgBox(strMsg, strStyle, strTitle)
            ControlSetFocus(txtResT)
            CalcSuccess = False
            Exit Sub
        End If

        If Not txtAPIGravity.Text = "" AndAlso Double.TryParse(txtAPIGravity.Text, AllNumberStyles, curC, APIGravity) Then
            ' Standard conversion from API gravity to oil specific gravity, e.g. API 35 gives
            ' 141.5 / 166.5 ≈ 0.85.
            OilGravity = 141.5 / (APIGravity + 131.5)
        Else
            strMsg = "Please input a value for Oil API Gravity"
            MsgBox(strMsg, strStyle, strTitle)
            ControlSetFocus(txtAPIGravity)
            CalcSuccess = False
            Exit Sub
        End If

        If Not txtGOR.Text = "" AndAlso Double.TryParse(txtGOR.Text, AllNumberStyles, curC, myNumber) Then
            ' Divides cubic feet per cubic metre by barrels per cubic metre, turning a metric
            ' m3/m3 ratio into scf/bbl.
            If AppUnits = "Metric" Then GOR = myNumber * 35.3146667214886 / 6.2898104115282 Else GOR = myNumber
        Else
            strMsg = "Please input a value for Solution GOR"
            MsgBox(strMsg, strStyle, strTitle)
            ControlSetFocus(txtGOR)
            CalcSuccess = False
            Exit Sub
        End If

        If Not txtGasGravity.Text = "" AndAlso Double.TryParse(txtGasGravity.Text, AllNumberStyles, curC, GasGravity) Then
        Else
            strMsg = "Please input a value for Gas Gravity"
            MsgBox(strMsg, strStyle, strTitle)
            ControlSetFocus(txtGasGravity)
            CalcSuccess = False
            Exit Sub
        End If

        If Not txtSalinity.Text = "" AndAlso Double.TryParse(txtSalinity.Text, AllNumberStyles, curC, Salinity) Then
        Else
            strMsg = "Please input a value for Water Salinity"
            MsgBox(strMsg, strStyle, strTitle)
            ControlSetFocus(txtSalinity)
            CalcSuccess = False
            Exit Sub
        End If

        ' Gas gravity is corrected to separator conditions only when both separator values are
        ' positive. With SepP = 100 the log term is log10(114.7/114.7) = 0, so the gravity is
        ' unchanged.
        If SepP > 0 And SepT > 0 Then
            GasGravity = GasGravity * (1 + 0.00005912 * APIGravity * SepT * Math.Log((SepP + 14.7) / 114.7) / Math.Log(10))
        End If

        Me.Cursor = Cursors.WaitCursor

        ' Val returns 0 for empty or non-numeric text, so the impurity fractions default to zero.
        H2S = Val(txtH2S.Text)
        CO2 = Val(txtCO2.Text)
        N2 = Val(txtN2.Text)

        'Calculate Oil Pb
        PbCorrelation = PbString2(lstPbCorrelation.SelectedIndex + 1)
        ' The correlation arrays are looked up with SelectedIndex + 1, so they are treated as
        ' 1-based.
        Pb_Calculated = PbCalc(APIGravity, GasGravity, ResTi, GOR, PbCorrelation)
        If AppUnits = "Metric" Then lblPbCalc.Text = Format(Pb_Calculated * psitobar, "0.00") Else lblPbCalc.Text = Format(Pb_Calculated, "0.00")

        'Calculate Oil Bob
        BoCorrelation = BoString2(lstBoCorrelation.SelectedIndex + 1)
        ' Bob uses Pb as the pressure. Boi uses the initial reservoir pressure with Pb passed
        ' separately, so the correlation can tell undersaturated from saturated oil.
        Bob_Calculated = BoCalc(APIGravity, GasGravity, Pb_Calculated, ResTi, Pb_Calculated, GOR, BoCorrelation)
        Boi_Calculated = BoCalc(APIGravity, GasGravity, ResPi, ResTi, Pb_Calculated, GOR, BoCorrelation)
        lblBoCalc.Text = "Boi = " & Format(Boi_Calculated, "0.0000")

        'Calculate Oil Co
        CoCorrelation = CoString2(lstCoCorrelation.SelectedIndex + 1)
        Co_Calculated = CoCalc(APIGravity, GasGravity, Pb_Calculated, ResPi, ResTi, GOR, CoCorrelation)
        ' Co is per psi, and multiplying by psi per bar gives the per-bar value for display.
        If AppUnits = "Metric" Then lblCoCalc.Text = Format(Co_Calculated * 14.503795425705976, "0.000E00") Else lblCoCalc.Text = Format(Co_Calculated, "0.000E00")

        'Calculate Oil Uob
        UoCorrelation = UoString2(lstUoCorrelation.SelectedIndex + 1)
        Uo_Calculated = MuoCalc(APIGravity, GasGravity, ResPi, ResTi, Pb_Calculated, GOR, UoCorrelation)
        lblUoCalc.Text = Format(Uo_Calculated, "0.0000")

        'Calculate Brine Density
        WaterGravity = RhowCalc(Salinity, 1) / 62.386

        ' When the reservoir is undersaturated, the table is split into 20 steps from zero to Pb
        ' and 20 from Pb to ResPi. For example, Pb = 2000 and ResPi = 3000 gives 100…2000, then
        ' 2050…3000.
        If ResPi > Pb_Calculated Then
            'Varying Pressures between Pb and 0 ranging 20 values
            For i As Integer = 1 To 20
                cPressure(i) = Pb_Calculated * (i / 20)
                ' Below Pb, the solution GOR at each step comes from the bubble-point correlation.
                ' Each step's pressure is passed as its own bubble point, which treats the oil as
                ' saturated there.
                cGOR(i) = GORCalc(APIGravity, GasGravity, ResTi, cPressure(i), PbCorrelation)
                'Calculate Oil Bo
                cBo(i) = BoCalc(APIGravity, GasGravity, cPressure(i), ResTi, cPressure(i), cGOR(i), BoCorrelation)
                cCo(i) = CoCalc(APIGravity, GasGravity, Pb_Calculated, cPressure(i), ResTi, cGOR(i), CoCorrelation)
                cUo(i) = MuoCalc(APIGravity, GasGravity, cPressure(i), ResTi, cPressure(i), cGOR(i), UoCorrelation)
                ' Gas properties use pseudo-critical values adjusted for N2, H2S and CO2,
                ' evaluated at reservoir temperature and the step pressure.
                cZfactor(i) = Zfactor(PseudoPr(cPressure(i), PseudoPc1(GasGravity, N2, H2S, CO2)), PseudoTr(ResTi, PseudoTc1(GasGravity, N2, H2S, CO2)))
                cBg(i) = Bg(cZfactor(i), cPressure(i), ResTi)
                cCg(i) = GasCompressibility(cZfactor(i), PseudoPc1(GasGravity, N2, H2S, CO2), PseudoPr(cPressure(i), PseudoPc1(GasGravity, N2, H2S, CO2)), PseudoTr(ResTi, PseudoTc1(GasGravity, N2, H2S, CO2)))
                cUg(i) = GasViscosity(GasGravity, cZfactor(i), cPressure(i), ResTi)

                cBw(i) = BwCalc(cPressure(i), ResTi, Salinity)
                cCw(i) = CwCalc(cPressure(i), ResTi, Salinity)
                cUw(i) = MuwCalc(cPressure(i), ResTi, Salinity)
            Next

            For i As Integer = 21 To 40
                cPressure(i) = Pb_Calculated + (ResPi - Pb_Calculated) * (i - 20) / 20
                ' Above Pb, no gas has come out of solution, so GOR stays at the input value and
                ' Pb_Calculated is passed as the bubble point.
                cGOR(i) = GOR
                'Calculate Oil Bo
                cBo(i) = BoCalc(APIGravity, GasGravity, cPressure(i), ResTi, Pb_Calculated, GOR, BoCorrelation)
                cCo(i) = CoCalc(APIGravity, GasGravity, Pb_Calculated, cPressure(i), ResTi, cGOR(i), CoCorrelation)
                cUo(i) = MuoCalc(APIGravity, GasGravity, cPressure(i), ResTi, Pb_Calculated, GOR, UoCorrelation)
                ' There is no free gas above Pb, so the gas columns are filled with NaN rather
                ' than computed values.
                cZfactor(i) = Double.NaN
                cBg(i) = Double.NaN
                cCg(i) = Double.NaN
                cUg(i) = Double.NaN
                cBw(i) = BwCalc(cPressure(i), ResTi, Salinity)
                cCw(i) = CwCalc(cPressure(i), ResTi, Salinity)
                cUw(i) = MuwCalc(cPressure(i), ResTi, Salinity)
            Next
        Else
            ' When ResPi is at or below Pb, all 40 steps run from zero up to Pb only. For example,
            ' Pb = 2000 gives 50, 100, … 2000, and everything is computed as saturated.
            For i As Integer = 1 To 40
                cPressure(i) = Pb_Calculated * (i / 40)
                cGOR(i) = GORCalc(APIGravity, GasGravity, ResTi, cPressure(i), PbCorrelation)
                cBo(i) = BoCalc(APIGravity, GasGravity, cPressure(i), ResTi, cPressure(i), cGOR(i), BoCorrelation)
                cCo(i) = CoCalc(APIGravity, GasGravity, Pb_Calculated, cPressure(i), ResTi, cGOR(i), CoCorrelation)
                cUo(i) = MuoCalc(APIGravity, GasGravity, cPressure(i), ResTi, cPressure(i), cGOR(i), UoCorrelation)
                cZfactor(i) = Zfactor(PseudoPr(cPressure(i), PseudoPc1(GasGravity, N2, H2S, CO2)), PseudoTr(ResTi, PseudoTc1(GasGravity, N2, H2S, CO2)))
                cBg(i) = Bg(cZfactor(i), cPressure(i), ResTi)
                cCg(i) = GasCompressibility(cZfactor(i), PseudoPc1(GasGravity, N2, H2S, CO2), PseudoPr(cPressure(i), PseudoPc1(GasGravity, N2, H2S, CO2)), PseudoTr(ResTi, PseudoTc1(GasGravity, N2, H2S, CO2)))
                cUg(i) = GasViscosity(GasGravity, cZfactor(i), cPressure(i), ResTi)

                cBw(i) = BwCalc(cPressure(i), ResTi, Salinity)
                cCw(i) = CwCalc(cPressure(i), ResTi, Salinity)
                cUw(i) = MuwCalc(cPressure(i), ResTi, Salinity)
            Next
        End If


        ' These are called only after entries 1 through 40 of every property array have been
        ' filled.
        Series_AddXYPVT(cboPVTChart.SelectedIndex)
        Grid_PVTCalc()

        ' The well tab becomes available only after a run that passed validation.
        TabPageWell.Enabled = True

        Me.Cursor = Cursors.Default
    End Sub

End Class
