Partial Friend Class frmLayeredFracFlow

    ''' <summary>
    ''' Loads a worked case of five layers into a new, empty form, in oilfield units with densities
    ''' in g/cm³, as LoadData loads a case file. Calculating the fractional flow and then the Welge
    ''' displacement runs it; no history is needed for those.
    ''' </summary>
    Private Sub btnExample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExample.Click
        FileNew()

        AppUnits = "Oilfield"
        cboAppUnits.SelectedIndex = 0
        LayeredUnits(AppUnits)
        LayerMethod = 0
        cboLayerMethod.SelectedIndex = LayerMethod
        ' The previous index is set first, so the combos convert nothing.
        OilDensUnits = 2
        OLDOilDensity = OilDensUnits
        cboOilDensityRC.SelectedIndex = OilDensUnits
        WatDensUnits = 2
        OLDWatDensity = WatDensUnits
        cboWatDensityRC.SelectedIndex = WatDensUnits

        ' Fluids, reservoir [ft] and injection rate.
        Dim boxes() As TextBox = {txtOilDens, txtWatDens, txtMuo, txtMuw, txtBo, txtBw, txtLength, txtWidth, txtDip, txtQi}
        Dim values() As Double = {0.8, 1.0, 2, 0.5, 1.2, 1, 2000, 1000, 0, 1000}
        For i As Integer = 0 To boxes.Length - 1
            boxes(i).Text = values(i)
        Next

        ' One entry a layer, top to bottom: thickness [ft], porosity, permeability [mD], Swc, Sor
        ' and the end points of kro and krw. The method floods the bottom layer first; here the
        ' permeability falls upward, so each flooded layer adds less water than the last, fw rises
        ' with Sw at a falling rate and the Welge Npd grows layer by layer below 1. The more
        ' porous layers hold more residual oil, so the flooded Sw (weighted by pore volume) stays
        ' below 1 - Sor averaged by thickness, the end of the range that Best Fit scales to.
        Dim h() As Double = {12, 8, 15, 10, 6}
        Dim phi() As Double = {0.15, 0.18, 0.2, 0.22, 0.25}
        Dim k() As Double = {15, 40, 90, 150, 420}
        Dim swci() As Double = {0.3, 0.25, 0.22, 0.2, 0.15}
        Dim sori() As Double = {0.22, 0.24, 0.25, 0.27, 0.3}
        Dim kroi() As Double = {0.8, 0.8, 0.8, 0.8, 0.8}
        Dim krwi() As Double = {0.3, 0.3, 0.3, 0.3, 0.3}
        NoLayers = h.Length
        For i As Integer = 1 To NoLayers
            Thickness(i) = h(i - 1)
            Porosity(i) = phi(i - 1)
            Permeability(i) = k(i - 1)
            Swc(i) = swci(i - 1)
            Sor(i) = sori(i - 1)
            kroep(i) = kroi(i - 1)
            krwep(i) = krwi(i - 1)
        Next
        MoveGrid_Layers()
    End Sub

End Class
