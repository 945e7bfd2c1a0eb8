Imports C1.Win.C1FlexGrid
Imports Profile.Shared_Variables

Partial Public Class frmQuickVLPIPR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This walks one segment from inlet pressure Pin to the pressure at its other end and returns
    ''' the result through Pfl.
    ''' </summary>
    Private Sub Pcalc_CullenderSmith(ByVal GasGrav, ByVal qg, ByVal CGR, ByVal CondAPI, ByVal AvgTHT, ByVal MDSeg, ByVal TVDSeg, ByVal ID, ByVal Pin, ByRef Pfl)

        'Based on B. Cullender and R. Smith, "Practical Solution of Gas-Flow Equations for Wells and Pipelines 
        'with Large Temperature Gradients," Trans., AIME, Volume 207, 1956, pp. 281-287.

        'GasGrav - Gas Grav (air=1)
        'qg - Gas Flow Rate (mscfd)
        'CGR - Condensate Gas Ratio (stb/mmscf)
        'CondAPI - Condensate API density (API)
        'AvgTHT - Average segment Temp (deg F)
        'MDSeg - MD diff for each segment (m)
        'TVDSeg - TVD diff for each segment (m)
        'ID - Pipe ID for each segment (ft)
        'Pin - Guessed Pin (psia)
        'Pfl - Pressure calculated (psia)

        Dim C0, C1, C2, C3, C4, C5, C6, C7, C9, C10, C11, C12, C13, C14, C15, C16 As Double
        Dim i As Integer
        Dim Tpr, Ppr, Zavg, Tavg, Tpc, Ppc, Pavg As Object
        Dim UgasAvg, GasDens, OilSpG, WaterGrav, GLR, qo As Double
        Dim Pcalc, Pprev, Reno, Tr, Rhor, Term1, Term2, Term3, Term4 As Double
        Dim A1, A2, A3, A5, A8, roughness, Earg, eStarg, PTerm1, PTerm2 As Double
        Dim CompLineDens_kgm3, Tstd, Pstd As Double

        'Correct gas flow rate
        If qg = 0 Then qg = 0.000000000001

        'Calculate Condensate Yield (GLR)
        If CGR <> 0 Then
            GLR = (1 / CGR) * 1000000.0      'bbl/mmscf
        Else
            ' A GLR of zero is raised to 1e12 next, so dry gas makes the condensate terms
            ' negligible instead of dividing by zero. For example, CGR = 50 stb/mmscf gives GLR =
            ' 20000.
            GLR = 0
        End If

        'Correct GLR
        If GLR = 0 Then GLR = 1000000000000.0

        'Correct CondAPI
        If CondAPI = 0 Then CondAPI = 40

        'Unit conversion factors
        Tstd = 520 'deg R
        Pstd = 14.7 'psia
        ' API 40 gives OilSpG = 141.5 / 171.5 ≈ 0.825.
        OilSpG = 141.5 / (CondAPI + 131.5)      'For dead oil
        ' Condensate molecular weight from its API gravity: API 40 gives 6084 / 34.1 ≈ 178.4.
        WaterGrav = 6084 / (CondAPI - 5.9)

        'Calculate Density of Condensate, kg/m3
        CompLineDens_kgm3 = 350.5 * OilSpG / WaterGrav * (10.73 * Tstd / Pstd)

        'Calculate average specific density of condensate/water mixture
        GasDens = ((GLR * GasGrav) + (4584 * OilSpG)) / (GLR + (132800 * OilSpG / WaterGrav))

        'Calculate Liquid rate for gas well
        qo = qg * (1 + CompLineDens_kgm3 / GLR)

        'Average temperature, starting pressure and pseudo-critical properties
        Tavg = AvgTHT + 460
        ' The first average pressure is the inlet plus 1000 psi. It only seeds the first Z-factor
        ' evaluation, and each pass replaces it with the mean of the inlet and computed pressures.
        Pavg = Pin + 1000
        ' These are pseudo-critical properties from gas gravity. For example, GasGrav 0.65 gives
        ' Ppc ≈ 667.7 psia and Tpc ≈ 371.3 deg R.
        Ppc = 706 - (51.7 * GasGrav) - (11.1 * GasGrav ^ 2)
        Tpc = 187 + (330 * GasGrav) - (71.5 * GasGrav ^ 2)

        'Calculating parameters based on Pr and Tr
        C0 = -2.4621182
        C1 = 2.97054714
        C9 = -0.286264054
        C10 = 8.05420522 / 1000.0
        C2 = 2.80860949
        C11 = -3.49803305
        C12 = 0.36037302
        C13 = -0.0104432413
        C3 = -0.793385684
        C14 = 1.39643306
        C4 = -0.149144925
        C5 = 4.41015512 / 1000.0
        C15 = 8.39387178 / 100.0
        C16 = -18.6408846 / 100.0
        C6 = 2.03367881 / 100.0
        C7 = -0.000609579236

        i = 1
        ' At most 20 passes are made. If the tolerance below is never met, Pfl is not assigned and
        ' keeps whatever value the caller passed in.
        Do While i <= 20

            'Calculate Zavg, Equation 2, Cullender and Smith
            Tpr = Tavg / Tpc
            Ppr = Pavg / Ppc
            ' Z is re-evaluated each pass because Pavg, and therefore Ppr, changes between passes.
            Zavg = Zfactor(Ppr, Tpr)

            'Calculate gas viscosity
            UgasAvg = ((((0.00001709 - (0.000002062 * GasGrav)) * AvgTHT) + 0.008188) - (0.00615 * (Math.Log(GasGrav) / 2.3026)))

            'Calculate Reduced Density
            A1 = UgasAvg
            Tr = Tpr
            Term1 = C0 + (C1 * Ppr) + (C9 * (Ppr ^ 2)) + (C10 * (Ppr ^ 3))
            Term2 = Tr * (C2 + (C11 * Ppr) + (C12 * (Ppr ^ 2)) + (C13 * (Ppr ^ 3)))
            Term3 = (Tr ^ 2) * (C3 + (C14 * Ppr) + (C4 * (Ppr ^ 2)) + (C5 * (Ppr ^ 3)))
            Term4 = (Tr ^ 3) * (C15 + (C16 * Ppr) + (C6 * (Ppr ^ 2)) + (C7 * (Ppr ^ 3)))
            Rhor = Term1 + Term2 + Term3 + Term4
            ' The cubic in Ppr and Tr is the natural log of Tr times the viscosity ratio. Dividing
            ' by Tr and scaling by the low-pressure viscosity A1 gives the viscosity used in the
            ' Reynolds number.
            A5 = Math.Exp(Rhor) / Tr * A1

            'Calculate Reynolds number
            Reno = 20129 * GasDens * qo / (ID * A5)

            'Calculate 4CLf in Cullender and Smith Eq [19]
            roughness = 0.0004
            A3 = roughness / ID + 21.25 / (Reno ^ 0.9)
            ' Dividing by 2.3026 (ln 10) turns the natural log into log10.
            A8 = Math.Log(A3) / 2.3026
            ' This is the Jain explicit friction factor, 1/sqrt(f) = 1.14 - 2 log10(e/D +
            ' 21.25/Re^0.9). Roughness must be in the same length unit as ID.
            A2 = (1 / (1.14 - 2 * A8)) ^ 2

            'Calculate and e^S
            Earg = 0.0375 * GasDens * TVDSeg / (Tavg * Zavg)

            'Calculate average pressure
            'Calculate Ps at bottom of core segment
            eStarg = 0.0375 * GasDens * MDSeg / (Tavg * Zavg)

            ' Elevation enters through TVDSeg in PTerm1, and friction through MDSeg in PTerm2. A
            ' segment with equal MD and TVD is vertical.
            PTerm1 = (Pin ^ 2) * Math.Exp(Earg)
            PTerm2 = 667 * A2 * (qo ^ 2) * (Tavg ^ 2) * (Zavg ^ 2) * (Math.Exp(eStarg) - 1) / (ID ^ 5)
            Pcalc = Math.Sqrt(PTerm1 + PTerm2)
            ' The mean of the inlet and computed pressures becomes the pressure at which Z is
            ' evaluated on the next pass. The walk ends once that mean stops changing.
            Pprev = Pavg
            Pavg = (Pcalc + Pin) / 2

            'Correcting for error ensure unit consistency
            If Math.Abs(Pavg - Pprev) < 0.001 Then
                Pfl = Pcalc
                Exit Do
            End If
            i += 1

        Loop

    End Sub

    Private Sub btnExit_Click(sender As System.Object, e As System.EventArgs) Handles btnExit.Click

        Me.Close()

    End Sub

    Private Sub btnMDIncrement_Click(sender As System.Object, e As System.EventArgs) Handles btnMDIncrement.Click

        ' The prompt default is reloaded from the setting on each click. A non-numeric, cancelled
        ' or non-positive entry leaves the setting unchanged.
        MDIncrement = My.Settings.MDIncrement

        Dim s As String = InputBox("Please input a Maximum Incremental Measured Depth value required for VLP Calculation", "Input Maximum Incremental Measured Depth", MDIncrement)
        If Val(s) > 0 Then
            'Save input to Settings
            MDIncrement = Val(s)
            My.Settings.MDIncrement = MDIncrement
        End If
    End Sub

    Private Sub cboUnits_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboUnits.SelectedIndexChanged
        Dim x, j, c, d As Integer

        ' Conversion runs only when the selection differs from AppUnits. Re-selecting the current
        ' system does not convert the values a second time.
        If cboUnits.SelectedIndex = 0 And AppUnits = "Metric" Then
            'Change to Oilfield Units
            AppUnits = "Oilfield"

            lblResP.Text = "Reservoir P [psi]"
            lblSepP.Text = "Separator P [psi]"
            ' There are 14.5038 psi per bar, so 100 bar becomes about 1450.4 psi.
            txtResP.Text = Val(txtResP.Text) * 14.503795425705976
            txtSepP.Text = Val(txtSepP.Text) * 14.503795425705976
            lblResT.Text = "Reservoir T [deg F]"
            lblSepT.Text = "Separator T [deg F]"
            txtResT.Text = DegCtoDegF(Val(txtResT.Text))
            txtSepT.Text = DegCtoDegF(Val(txtSepT.Text))
            lblGOR.Text = "GOR at Pb [scf/stb]"
            ' One sm³/sm³ equals 35.3147 / 6.2898 ≈ 5.6146 scf/stb, since a cubic metre is 35.3147
            ' ft³ and 6.2898 bbl.
            txtGOR.Text = Val(txtGOR.Text) * 35.3146667214886 / 6.2898104115282
            lblWHP.Text = "Wellhead pressure [psi]"
            txtWHP.Text = Val(txtWHP.Text) * 14.503795425705976
            lblProdGOR.Text = "Producing GOR [scf/stb]"
            txtProdGOR.Text = Val(txtProdGOR.Text) * 35.3146667214886 / 6.2898104115282
            lblGeoGrad.Text = "Geothermal gradient [deg F/100ft]"
            txtGeoGrad.Text = Val(txtGeoGrad.Text) / 3.280839895013123 * 1.8

            lblMinRate.Text = "Minimum Liquid Rate [stb/d]"
            txtMinRate.Text = Val(txtMinRate.Text) * 6.2898104115282
            lblMaxRate.Text = "Maximum Liquid Rate [stb/d]"
            txtMaxRate.Text = Val(txtMaxRate.Text) * 6.2898104115282
            lbliBHP.Text = "Flowing BHP [psi]"
            txtiBHP.Text = Val(txtiBHP.Text) * 14.503795425705976
            lbliRATE.Text = "Liquid Rate [bbl/d]"
            txtiRate.Text = Val(txtiRate.Text) * 6.2898104115282

            lblConstPI.Text = "PI [bbl/d/psi], J "
            ' Rate and pressure factors combine here. For example, 1 sm³/d/bar becomes 6.2898 /
            ' 14.5038 ≈ 0.4337 bbl/d/psi.
            txtConstPI.Text = Val(txtConstPI.Text) * 6.2898104115282 / 14.503795425705976
            lblVQmax.Text = "Qmax [bbl/d]"
            ' Rounding to 6 decimals means repeated unit switching can shift the value slightly.
            txtVQmax.Text = Math.Round(Val(txtVQmax.Text) * 6.2898104115282, 6)
            lblIPRPres.Text = "Reservoir pressure [psi]"
            txtIPRPres.Text = Val(txtIPRPres.Text) * 14.503795425705976

            ' Row 0 is skipped. Columns 0 and 1 change by the metre-to-foot factor, and column 2
            ' by 2.54, the centimetres per inch.
            If NoNodePoints > 0 Then
                For x = 1 To NoNodePoints Step 1
                    gridWellInput(x, 0) = gridWellInput(x, 0) * 3.280839895013123
                    gridWellInput(x, 1) = gridWellInput(x, 1) * 3.280839895013123
                    gridWellInput(x, 2) = gridWellInput(x, 2) / inchtocm
                Next
            End If

            If RateBHP_Points > 0 Then
                For j = 1 To RateBHP_Points Step 1
                    ' Column 0 holds rates (m³ to bbl) and column 1 holds pressures (bar to psi).
                    ' Both are rounded to 6 decimals.
                    gridRateBHP(j, 0) = Math.Round(gridRateBHP(j, 0) * metre3tobbl, 6)
                    gridRateBHP(j, 1) = Math.Round(gridRateBHP(j, 1) * 14.503795425705976, 6)
                Next
            End If

        ElseIf cboUnits.SelectedIndex = 1 And AppUnits = "Oilfield" Then
            'Change to Metric Units
            AppUnits = "Metric"

            lblResP.Text = "Reservoir P [bar]"
            lblSepP.Text = "Separator P [bar]"
            txtResP.Text = Val(txtResP.Text) / 14.503795425705976
            txtSepP.Text = Val(txtSepP.Text) / 14.503795425705976
            lblResT.Text = "Reservoir T [deg C]"
            lblSepT.Text = "Separator T [deg C]"
            txtResT.Text = DegFtoDegC(Val(txtResT.Text))
            txtSepT.Text = DegFtoDegC(Val(txtSepT.Text))
            lblGOR.Text = "GOR at Pb [sm³/sm³]"
            txtGOR.Text = Val(txtGOR.Text) / 35.3146667214886 * 6.2898104115282
            lblWHP.Text = "Wellhead pressure [bar]"
            txtWHP.Text = Val(txtWHP.Text) / 14.503795425705976
            lblProdGOR.Text = "Producing GOR [sm³/sm³]"
            txtProdGOR.Text = Val(txtProdGOR.Text) / 35.3146667214886 * 6.2898104115282
            lblGeoGrad.Text = "Geothermal gradient [deg C/100m]"
            txtGeoGrad.Text = Val(txtGeoGrad.Text) * 3.280839895013123 / 1.8


            lblMinRate.Text = "Minimum Liquid Rate [sm³/d]"
            txtMinRate.Text = Val(txtMinRate.Text) / 6.2898104115282
            lblMaxRate.Text = "Maximum Liquid Rate [sm³/d]"
            txtMaxRate.Text = Val(txtMaxRate.Text) / 6.2898104115282
            lbliBHP.Text = "Flowing BHP [bar]"
            txtiBHP.Text = Val(txtiBHP.Text) / 14.503795425705976
            lbliRATE.Text = "Liquid Rate [sm³/d]"
            txtiRate.Text = Val(txtiRate.Text) / 6.2898104115282

            lblConstPI.Text = "PI [sm³/d/bar], J "
            txtConstPI.Text = Val(txtConstPI.Text) / 6.2898104115282 * 14.503795425705976
            lblVQmax.Text = "Qmax [sm³/d]"
            txtVQmax.Text = Math.Round(Val(txtVQmax.Text) / 6.2898104115282, 6)
            lblIPRPres.Text = "Reservoir pressure [bar]"
            txtIPRPres.Text = Val(txtIPRPres.Text) / 14.503795425705976


            If NoNodePoints > 0 Then
                For c = 1 To NoNodePoints Step 1
                    gridWellInput(c, 0) = gridWellInput(c, 0) / 3.280839895013123
                    gridWellInput(c, 1) = gridWellInput(c, 1) / 3.280839895013123
                    gridWellInput(c, 2) = gridWellInput(c, 2) * inchtocm
                Next
            End If

            If RateBHP_Points > 0 Then
                For d = 1 To RateBHP_Points Step 1
                    gridRateBHP(d, 0) = Math.Round(gridRateBHP(d, 0) / metre3tobbl, 6)
                    gridRateBHP(d, 1) = Math.Round(gridRateBHP(d, 1) / 14.503795425705976, 6)
                Next
            End If
        End If

        ' These grid refreshes run after every selection change, including those that skipped
        ' conversion.
        TabChange_VLP()
        MoveGrid_VLP()
        TabChange_RateBHP()
        MoveGrid_RateBHP()

    End Sub

    Private Sub btnScreen_Click(sender As System.Object, e As System.EventArgs) Handles btnScreen.Click
        ' Only the form's client area is captured.
        Dim myImage As Bitmap = captureForm(Me, area.clientRectangle)
        ' SetImage keeps the image on the clipboard after the application exits.
        Clipboard.SetImage(myImage)
        MessageBox.Show("Active Screen Successfully Captured to Clipboard", APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

End Class
