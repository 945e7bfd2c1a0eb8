' Loads a fixed waterflood example into the module-level input variables and mirrors each value
' into its control, then fills 100 saturation and relative-permeability points and refreshes the
' grid through GridFill_RelPerms. Two combo-box handlers redraw the simple or extended profile
' chart with one chosen series, and only once ReportPoints is positive. Five scroll-bar handlers
' clear the zoom on both axes of "ChartArea1" in their chart. The example handler sets variables
' and controls together, so both stay in step with each other without any later read-back.
Partial Friend Class frmDPRecPreds
    Inherits System.Windows.Forms.Form

    ' Module Level Variables for Input to Decline Type Curve Program



    Private Sub btnExample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExample.Click
        'This Subroutine assigns variables to the values used in a published example


        '1 point injection example in publication

        Dim i As Integer, Sw2() As Double, kro2() As Double, krw2() As Double
        ' The unit system is set both in the variable and in the combo box, so later code that
        ' reads either one sees the same choice.
        AppUnits = "Oilfield"
        cboAppUnits.SelectedIndex = 0

        ' Each input below follows the same pattern: the variable is assigned, then copied into
        ' its text box only when nonzero. A zero would leave the box's old text in place, but
        ' every example value here is nonzero, so every box is overwritten.
        Muo = 9.23 'Units in Pa.s
        If Muo <> 0 Then txtUo.Text = CStr(Muo)

        Muw = 0.346
        If Muw <> 0 Then txtUw.Text = CStr(Muw)

        kroep = 0.8 'no units
        If kroep <> 0 Then txtkro.Text = CStr(kroep)

        krwep = 0.3 'no units
        If krwep <> 0 Then txtkrw.Text = CStr(krwep)

        ' The hard-coded value is the ratio (krwep/Muw)/(kroep/Muo) = 0.3×9.23/(0.346×0.8) =
        ' 2.769/0.2768 ≈ 10.003613, so changing any of those four inputs here does not update it.
        Mobility = 10.003613
        If Mobility <> 0 Then txtMobility.Text = CStr(Mobility)

        Dykstra = 0.15 'no units
        If Dykstra <> 0 Then txtDykstra.Text = CStr(Dykstra)

        Porosity = 0.35 'no units
        If Porosity <> 0 Then txtPorosity.Text = CStr(Porosity)

        Sor = 0.2
        If Sor <> 0 Then txtSor.Text = CStr(Sor)

        Swc = 0.2 'no units
        If Swc <> 0 Then txtSwc.Text = CStr(Swc)

        ' Sg is written without the nonzero guard because its value is zero, and the guard would
        ' otherwise leave the box unchanged.
        Sg = 0 'no units
        txtSg.Text = CStr(Sg)

        ' With RelPermInput fixed at 1 the first radio button is always checked here; the Else
        ' branch only matters if this value is edited.
        RelPermInput = 1
        If RelPermInput = 1 Then
            Me.rdoRelPerm1.Checked = True
        Else
            Me.rdoRelPerm2.Checked = True
        End If
        ' Both Corey exponents are 2, matching the tabulated curves below, so the grid points and
        ' the exponent boxes describe the same curves.
        CoreyNo = 2
        txtCoreyNo.Text = CStr(CoreyNo)
        CoreyNw = 2
        txtCoreyNw.Text = CStr(CoreyNw)

        Bo = 1.35 'Units in rm3/sm3
        If Bo <> 0 Then txtBo.Text = CStr(Bo)

        Bw = 1.01 'Units in rm3/sm3
        If Bw <> 0 Then txtBw.Text = CStr(Bw)

        STOOIP = 12 'Units in m3
        If STOOIP <> 0 Then txtSTOOIP.Text = CStr(STOOIP)

        Qi = 5 'Units in rm3
        If Bw <> 0 Then txtQi.Text = CStr(Qi)

        ' Method is one-based while the list box index is zero-based, so Method 1 selects the
        ' first entry and a Method of 0 leaves the selection alone.
        Method = 1
        If Method <> 0 Then
            lstMethod.SelectedIndex = Method - 1
        End If

        ' In a custom format "/" stands for the given culture's date separator, so these
        ' literals are parsed with the invariant culture, whose separator is "/". The day comes before the month.
        StartDate = DateTime.ParseExact("01/06/2007", "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
        EndDate = DateTime.ParseExact("31/01/2050", "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)

        ' The parsed dates are pushed into the pickers so the on-screen schedule matches the
        ' variables.
        dtSStartDate.Value = StartDate
        dtSEndDate.Value = EndDate

        ' The frequency code is used directly as the combo index, so code 0 must correspond to the
        ' first item, here daily reporting.
        ReportFrequency = 0 'Daily
        cboReport.SelectedIndex = ReportFrequency

        ' NoPoints must not exceed the 100 entries in each literal array below, or the copy loop
        ' reads past index 99 of Sw2, krw2 or kro2.
        NoPoints = 100

        ' Sw2 runs from Swc = 0.2 up to 1 − Sor = 0.8 in 99 equal steps of 0.6/99 ≈ 0.0060606,
        ' giving 100 points.
        Sw2 = {0.2, 0.206060606060606, 0.212121212121212, 0.218181818181818, 0.224242424242424, 0.23030303030303, 0.236363636363636, 0.242424242424242, 0.248484848484849, 0.254545454545455, _
               0.260606060606061, 0.266666666666667, 0.272727272727273, 0.278787878787879, 0.284848484848485, 0.290909090909091, 0.296969696969697, 0.303030303030303, 0.309090909090909, 0.315151515151515, _
               0.321212121212121, 0.327272727272727, 0.333333333333333, 0.339393939393939, 0.345454545454545, 0.351515151515152, 0.357575757575758, 0.363636363636364, 0.36969696969697, 0.375757575757576, _
               0.381818181818182, 0.387878787878788, 0.393939393939394, 0.4, 0.406060606060606, 0.412121212121212, 0.418181818181818, 0.424242424242424, 0.43030303030303, 0.436363636363636, _
               0.442424242424243, 0.448484848484849, 0.454545454545455, 0.460606060606061, 0.466666666666667, 0.472727272727273, 0.478787878787879, 0.484848484848485, 0.490909090909091, 0.496969696969697, _
               0.503030303030303, 0.509090909090909, 0.515151515151515, 0.521212121212121, 0.527272727272727, 0.533333333333333, 0.53939393939394, 0.545454545454546, 0.551515151515152, 0.557575757575758, _
               0.563636363636364, 0.56969696969697, 0.575757575757576, 0.581818181818182, 0.587878787878788, 0.593939393939394, 0.6, 0.606060606060606, 0.612121212121212, 0.618181818181818, _
               0.624242424242424, 0.63030303030303, 0.636363636363636, 0.642424242424243, 0.648484848484849, 0.654545454545455, 0.660606060606061, 0.666666666666667, 0.672727272727273, 0.678787878787879, _
               0.684848484848485, 0.690909090909091, 0.696969696969697, 0.703030303030303, 0.709090909090909, 0.715151515151515, 0.721212121212121, 0.727272727272727, 0.733333333333333, 0.739393939393939, _
               0.745454545454546, 0.751515151515152, 0.757575757575758, 0.763636363636364, 0.76969696969697, 0.775757575757576, 0.781818181818182, 0.787878787878788, 0.793939393939394, 0.8}
        ' krw2 follows krwep×((Sw − Swc)/(1 − Swc − Sor))^2; for example at Sw = 0.4 this gives
        ' 0.3×(0.2/0.6)^2 = 0.0333, the 34th entry.
        krw2 = {0, 3.06091215182125E-05, 0.00012243648607285, 0.000275482093663912, 0.000489745944291398, 0.00076522803795531, 0.00110192837465565, 0.00149984695439241, 0.0019589837771656, 0.00247933884297521, _
                0.00306091215182124, 0.00370370370370371, 0.00440771349862259, 0.0051729415365779, 0.00599938781756964, 0.0068870523415978, 0.00783593510866238, 0.00884603611876339, 0.00991735537190082, 0.0110498928680747, _
                0.012243648607285, 0.0134986225895317, 0.0148148148148148, 0.0161922252831344, 0.0176308539944904, 0.0191307009488828, 0.0206917661463116, 0.0223140495867769, 0.0239975512702785, 0.0257422711968167, _
                0.0275482093663912, 0.0294153657790021, 0.0313437404346495, 0.0333333333333333, 0.0353841444750536, 0.0374961738598102, 0.0396694214876033, 0.0419038873584328, 0.0441995714722988, 0.0465564738292011, _
                0.0489745944291399, 0.0514539332721151, 0.0539944903581267, 0.0565962656871748, 0.0592592592592593, 0.0619834710743802, 0.0647689011325375, 0.0676155494337312, 0.0705234159779614, 0.073492500765228, _
                0.0765228037955311, 0.0796143250688705, 0.0827670645852463, 0.0859810223446587, 0.0892561983471074, 0.0925925925925926, 0.0959902050811142, 0.0994490358126722, 0.102969084787267, 0.106550352004897, _
                0.110192837465565, 0.113896541169268, 0.117661463116009, 0.121487603305785, 0.125374961738598, 0.129323538414447, 0.133333333333333, 0.137404346495256, 0.141536577900214, 0.145730027548209, _
                0.149984695439241, 0.154300581573309, 0.158677685950413, 0.163116008570554, 0.167615549433731, 0.172176308539945, 0.176798285889195, 0.181481481481481, 0.186225895316804, 0.191031527395164, _
                0.19589837771656, 0.200826446280992, 0.20581573308846, 0.210866238138965, 0.215977961432507, 0.221150902969085, 0.226385062748699, 0.23168044077135, 0.237037037037037, 0.242454851545761, _
                0.247933884297521, 0.253474135292317, 0.25907560453015, 0.264738292011019, 0.270462197734925, 0.276247321701867, 0.282093663911846, 0.288001224364861, 0.293970003060912, 0.3}
        ' kro2 follows kroep×((1 − Sw − Sor)/(1 − Swc − Sor))^2; at Sw = 0.4 this gives
        ' 0.8×(0.4/0.6)^2 ≈ 0.3556, and at Sw = 0.8 it falls to essentially zero.
        kro2 = {0.8, 0.783920008162432, 0.768003264972962, 0.752249770431588, 0.736659524538312, 0.721232527293133, 0.705968778696051, 0.690868278747066, 0.675931027446179, 0.661157024793388, _
                0.646546270788695, 0.632098765432098, 0.6178145087236, 0.603693500663198, 0.589735741250893, 0.575941230486685, 0.562309968370574, 0.548841954902561, 0.535537190082644, 0.522395673910825, _
                0.509417406387103, 0.496602387511478, 0.48395061728395, 0.47146209570452, 0.459136822773186, 0.44697479848995, 0.434976022854811, 0.423140495867769, 0.411468217528823, 0.399959187837976, _
                0.388613406795225, 0.377430874400571, 0.366411590654015, 0.355555555555555, 0.344862769105193, 0.334333231302928, 0.32396694214876, 0.313763901642689, 0.303724109784716, 0.293847566574839, _
                0.28413427201306, 0.274584226099378, 0.265197428833792, 0.255973880216304, 0.246913580246913, 0.23801652892562, 0.229282726252423, 0.220712172227324, 0.212304866850321, 0.204060810121416, _
                0.195980002040608, 0.188062442607897, 0.180308131823283, 0.172717069686767, 0.165289256198347, 0.158024691358025, 0.150923375165799, 0.143985307621671, 0.13721048872564, 0.130598918477706, _
                0.12415059687787, 0.11786552392613, 0.111743699622487, 0.105785123966942, 0.0999897969594939, 0.0943577186001427, 0.0888888888888888, 0.0835833078257319, 0.0784409754106723, 0.0734618916437097, _
                0.0686460565248444, 0.063993470054076, 0.0595041322314049, 0.0551780430568308, 0.051015202530354, 0.0470156106519743, 0.0431792674216916, 0.0395061728395061, 0.0359963269054177, 0.0326497296194265, _
                0.0294663809815324, 0.0264462809917355, 0.0235894296500357, 0.020895826956433, 0.0183654729109274, 0.015998367513519, 0.0137945107642077, 0.0117539026629936, 0.00987654320987652, 0.00816243240485662, _
                0.00661157024793385, 0.00522395673910821, 0.00399959187837976, 0.00293847566574839, 0.00204060810121415, 0.00130598918477705, 0.000734618916437085, 0.000326497296194255, 8.1624324048566E-05, 6.84775091337684E-33}

        ' The target arrays are filled from index 1 while the literals start at 0, so element i
        ' takes literal i − 1 and index 0 of Sw, krw and kro is not touched; each target needs an
        ' upper bound of at least NoPoints.
        For i = 1 To NoPoints
            Sw(i) = Sw2(i - 1)
            krw(i) = krw2(i - 1)
            kro(i) = kro2(i - 1)
        Next

        ' The grid is refreshed only after all three arrays are loaded, so it shows the new
        ' example points rather than a mix of old and new values.
        GridFill_RelPerms()

    End Sub

    '****************Chart Subs****************
    Private Sub cboSimplePredictionChart_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSimplePredictionChart.SelectedIndexChanged
        ' ReportPoints of zero means there is no predicted profile yet, so changing the selection
        ' draws nothing. Indices 0 to 4 map to the five series names; any other index, such as −1
        ' when the selection is cleared, also draws nothing.
        If ReportPoints > 0 Then
            If cboSimplePredictionChart.SelectedIndex = 0 Then
                'Oil Rate
                chartSimpleProfile_AddXY("Oil", ReportPoints)
            ElseIf cboSimplePredictionChart.SelectedIndex = 1 Then
                'Water Rate
                chartSimpleProfile_AddXY("Water", ReportPoints)
            ElseIf cboSimplePredictionChart.SelectedIndex = 2 Then
                'Liquid Rate

                chartSimpleProfile_AddXY("Liquid", ReportPoints)
            ElseIf cboSimplePredictionChart.SelectedIndex = 3 Then
                'WaterInjection Rate

                chartSimpleProfile_AddXY("WaterInjection", ReportPoints)
            ElseIf cboSimplePredictionChart.SelectedIndex = 4 Then
                'WaterCut
                chartSimpleProfile_AddXY("Watercut", ReportPoints)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Same mapping as the simple chart, but it draws into the extended profile chart; the two
    ''' combos are independent, so each chart keeps its own series choice.
    ''' </summary>
    Private Sub cboExtendedPredictionChart_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboExtendedPredictionChart.SelectedIndexChanged
        If ReportPoints > 0 Then
            If cboExtendedPredictionChart.SelectedIndex = 0 Then
                'Oil Rate
                chartExtendedProfile_AddXY("Oil", ReportPoints)
            ElseIf cboExtendedPredictionChart.SelectedIndex = 1 Then
                'Water Rate
                chartExtendedProfile_AddXY("Water", ReportPoints)
            ElseIf cboExtendedPredictionChart.SelectedIndex = 2 Then
                'Liquid Rate

                chartExtendedProfile_AddXY("Liquid", ReportPoints)
            ElseIf cboExtendedPredictionChart.SelectedIndex = 3 Then
                'WaterInjection Rate

                chartExtendedProfile_AddXY("WaterInjection", ReportPoints)
            ElseIf cboExtendedPredictionChart.SelectedIndex = 4 Then
                'WaterCut
                chartExtendedProfile_AddXY("Watercut", ReportPoints)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Only the zoom-reset button is intercepted; other scroll-bar buttons keep the chart's default
    ''' behaviour.
    ''' </summary>
    Private Sub chartEWORRecovery_AxisScrollBarClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ScrollBarEventArgs) Handles chartEWORRecovery.AxisScrollBarClicked
        ' To reset the zoom level of the ChartArea1
        If e.ButtonType = DataVisualization.Charting.ScrollBarButtonType.ZoomReset Then
            ' Marking the event handled stops the chart's own processing of this click, so the
            ' explicit resets below are what take effect.
            e.IsHandled = True
            ' Both axes are reset together, so a zoom that changed X and Y is fully cleared by one
            ' click.
            chartEWORRecovery.ChartAreas("ChartArea1").AxisX.ScaleView.ZoomReset()
            chartEWORRecovery.ChartAreas("ChartArea1").AxisY.ScaleView.ZoomReset()
        End If
    End Sub

    ''' <summary>
    ''' Same zoom-reset handling as the recovery chart above, applied to the extended profile chart.
    ''' </summary>
    Private Sub chartExtendedProfile_AxisScrollBarClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ScrollBarEventArgs) Handles chartExtendedProfile.AxisScrollBarClicked
        ' To reset the zoom level of the ChartArea1
        If e.ButtonType = DataVisualization.Charting.ScrollBarButtonType.ZoomReset Then
            e.IsHandled = True
            chartExtendedProfile.ChartAreas("ChartArea1").AxisX.ScaleView.ZoomReset()
            chartExtendedProfile.ChartAreas("ChartArea1").AxisY.ScaleView.ZoomReset()
        End If
    End Sub

    ''' <summary>
    ''' Same zoom-reset handling for the relative-permeability chart; it relies on that chart having
    ''' an area named "ChartArea1".
    ''' </summary>
    Private Sub chartRelPerm_AxisScrollBarClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ScrollBarEventArgs) Handles chartRelPerm.AxisScrollBarClicked
        ' To reset the zoom level of the ChartArea1
        If e.ButtonType = DataVisualization.Charting.ScrollBarButtonType.ZoomReset Then
            e.IsHandled = True
            chartRelPerm.ChartAreas("ChartArea1").AxisX.ScaleView.ZoomReset()
            chartRelPerm.ChartAreas("ChartArea1").AxisY.ScaleView.ZoomReset()
        End If
    End Sub

    ''' <summary>
    ''' Same zoom-reset handling for the simple profile chart, which is the chart redrawn by its
    ''' combo handler.
    ''' </summary>
    Private Sub chartSimpleProfile_AxisScrollBarClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ScrollBarEventArgs) Handles chartSimpleProfile.AxisScrollBarClicked
        ' To reset the zoom level of the ChartArea1
        If e.ButtonType = DataVisualization.Charting.ScrollBarButtonType.ZoomReset Then
            e.IsHandled = True
            chartSimpleProfile.ChartAreas("ChartArea1").AxisX.ScaleView.ZoomReset()
            chartSimpleProfile.ChartAreas("ChartArea1").AxisY.ScaleView.ZoomReset()
        End If
    End Sub


    ''' <summary>
    ''' Same zoom-reset handling for the remaining recovery chart; the handler name differs from the
    ''' others, but it is wired through its Handles clause, so the name does not affect dispatch.
    ''' </summary>
    Private Sub chartSWORRecovery_AxisScrollBarClicked1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ScrollBarEventArgs) Handles chartSWORRecovery.AxisScrollBarClicked
        ' To reset the zoom level of the ChartArea1
        If e.ButtonType = DataVisualization.Charting.ScrollBarButtonType.ZoomReset Then
            e.IsHandled = True
            chartSWORRecovery.ChartAreas("ChartArea1").AxisX.ScaleView.ZoomReset()
            chartSWORRecovery.ChartAreas("ChartArea1").AxisY.ScaleView.ZoomReset()
        End If
    End Sub

End Class
