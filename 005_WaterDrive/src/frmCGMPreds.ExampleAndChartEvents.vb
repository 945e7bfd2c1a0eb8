' Fills the form with a complete worked example and handles zoom reset and tooltips for five
' charts. The example button writes each scalar input into both its shared field and its control,
' then copies a 100-point saturation table and a 10-layer table from local 0-based arrays into
' shared 1-based arrays before calling the grid fill routines. The tooltip handlers read those
' shared arrays and the report arrays, mapping a series point index n to element n+1, so the
' arrays must already hold whatever the charts plot. Rates and cumulative oil are shown as stored
' when AppUnits is "Oilfield" and are multiplied by one fixed factor otherwise.
Partial Friend Class frmCGMPreds
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface
#Region "GLOBAL VARIABLES"


#End Region

    ''' <summary>
    ''' Sets every example input in order: general data, porous media, schedule, then the two
    ''' tables. Each value is stored in a shared field first and then written to its control, so the
    ''' field and the control agree even if a control's change event fires during the assignment.
    ''' </summary>
    Private Sub btnExample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExample.Click
        'Usual values

        'General Data
        'Application Units
        AppUnits = "Oilfield"
        cboAppUnits.SelectedIndex = 0
        Muo = 1.0
        ' Assigning a Double to Text converts it with the current culture, so 0.5 may show as
        ' "0,5" on a system that uses a comma decimal separator.
        txtUo.Text = Muo
        Muw = 0.5
        txtUw.Text = Muw
        kroep = 1.0
        txtkro.Text = kroep
        krwep = 0.74
        ' The nonzero guard means a zero value leaves the text box with whatever it held before
        ' rather than writing "0".
        If krwep <> 0 Then txtkrw.Text = krwep

        'Porous Media Definition

        ResThickness = 5
        If ResThickness <> 0 Then txtThickness.Text = ResThickness
        Porosity = 0.2
        If Porosity <> 0 Then txtPorosity.Text = Porosity
        Permeability = 31.5
        If Permeability <> 0 Then txtPermeability.Text = Permeability
        PatternArea = 40
        If PatternArea <> 0 Then txtArea.Text = PatternArea
        ' Index 0 is the unit the 40 above is entered in.
        AreaUnits = 0
        ' SelectedIndex must be below the combo's item count, or the assignment throws
        ' ArgumentOutOfRangeException. The same rule holds for cboReport below.
        ' The area above is already in this unit, so the change converts nothing.
        OldcboArea = AreaUnits
        cboArea.SelectedIndex = AreaUnits
        Sor = 0.3
        If Sor <> 0 Then txtSor.Text = Sor
        Swc = 0.1
        If Swc <> 0 Then txtSwc.Text = Swc
        Sgi = 0.15
        txtSg.Text = Sgi
        ' Only the values 1 and anything else are told apart here: 1 selects the first option,
        ' every other value the second.
        RelPermInput = 1
        If RelPermInput = 1 Then
            rdoRelPerm1.Checked = True
        Else
            rdoRelPerm2.Checked = True
        End If
        ' Both exponents are 2; the table values below agree with them, e.g. krwa(1) = 0.74 *
        ' (1/99)^2 = 0.0000755 and kroa(9) = 1.0 * (90/99)^2 = 0.826446.
        CoreyNo = 2
        txtCoreyNo.Text = CoreyNo
        CoreyNw = 2
        txtCoreyNw.Text = CoreyNw
        Bo = 1.2
        If Bo <> 0 Then txtBo.Text = Bo
        Bw = 1
        If Bw <> 0 Then txtBw.Text = Bw
        rwell = 1
        If rwell <> 0 Then txtWellRadius.Text = rwell
        PressDP = 3000
        If PressDP <> 0 Then txtDP.Text = PressDP
        DistInjInj = 660
        If DistInjInj <> 0 Then txtrei.Text = DistInjInj
        DistProdInj = 932
        If DistProdInj <> 0 Then txtDistinjprod.Text = DistProdInj
        ' Zero here makes the guard below false, so txtNpFillup is not written at all.
        NpFillup = 0
        If NpFillup <> 0 Then txtNpFillup.Text = NpFillup

        'Schedule

        StartDate = Date.ParseExact("01/06/2007", "dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        ' In a custom format, "/" stands for the given culture's date separator. The invariant
        ' culture's separator is "/", so both of these literals parse whatever the system's
        ' own date separator is.
        EndDate = Date.ParseExact("31/01/2050", "dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        ' A DateTimePicker throws ArgumentOutOfRangeException for a value outside its MinDate to
        ' MaxDate range, so both dates must lie inside that range.
        dtSStartDate.Value = StartDate
        dtSEndDate.Value = EndDate
        ReportFrequency = 0
        cboReport.SelectedIndex = ReportFrequency

        'Relative Permeabilities Table
        NoPoints = 100

        'Multiple Layers
        NoLayers = 10
        ' NumericUpDown.Value throws ArgumentOutOfRangeException when the value is outside the
        ' control's Minimum and Maximum, so 10 must be allowed by the control.
        udNumLayers.Value = NoLayers

        'Relative Permeabilities Table
        Dim kroa(99) As Double, krwa(99) As Double, Swa(99) As Double
        Dim Thickness(9) As Double, Permeabilitya(9) As Double, Porositya(9) As Double

        'Table Data
        kroa(0) = 1.0#
        kroa(1) = 0.97990001020304
        kroa(2) = 0.960004081216202
        kroa(3) = 0.940312213039485
        kroa(4) = 0.92082440567289
        kroa(5) = 0.901540659116416
        kroa(6) = 0.882460973370064
        kroa(7) = 0.863585348433833
        kroa(8) = 0.844913784307723
        kroa(9) = 0.826446280991735
        kroa(10) = 0.808182838485868
        kroa(11) = 0.790123456790123
        kroa(12) = 0.7722681359045
        kroa(13) = 0.754616875828997
        kroa(14) = 0.737169676563616
        kroa(15) = 0.719926538108356
        kroa(16) = 0.702887460463218
        kroa(17) = 0.686052443628201
        kroa(18) = 0.669421487603306
        kroa(19) = 0.652994592388532
        kroa(20) = 0.636771757983879
        kroa(21) = 0.620752984389348
        kroa(22) = 0.604938271604938
        kroa(23) = 0.58932761963065
        kroa(24) = 0.573921028466483
        kroa(25) = 0.558718498112438
        kroa(26) = 0.543720028568513
        kroa(27) = 0.528925619834711
        kroa(28) = 0.514335271911029
        kroa(29) = 0.499948984797469
        kroa(30) = 0.485766758494031
        kroa(31) = 0.471788593000714
        kroa(32) = 0.458014488317519
        kroa(33) = 0.444444444444444
        kroa(34) = 0.431078461381492
        kroa(35) = 0.41791653912866
        kroa(36) = 0.40495867768595
        kroa(37) = 0.392204877053362
        kroa(38) = 0.379655137230895
        kroa(39) = 0.367309458218549
        kroa(40) = 0.355167840016325
        kroa(41) = 0.343230282624222
        kroa(42) = 0.331496786042241
        kroa(43) = 0.319967350270381
        kroa(44) = 0.308641975308642
        kroa(45) = 0.297520661157025
        kroa(46) = 0.286603407815529
        kroa(47) = 0.275890215284154
        kroa(48) = 0.265381083562902
        kroa(49) = 0.25507601265177
        kroa(50) = 0.24497500255076
        kroa(51) = 0.235078053259871
        kroa(52) = 0.225385164779104
        kroa(53) = 0.215896337108458
        kroa(54) = 0.206611570247934
        kroa(55) = 0.197530864197531
        kroa(56) = 0.188654218957249
        kroa(57) = 0.179981634527089
        kroa(58) = 0.17151311090705
        kroa(59) = 0.163248648097133
        kroa(60) = 0.155188246097337
        kroa(61) = 0.147331904907662
        kroa(62) = 0.139679624528109
        kroa(63) = 0.132231404958678
        kroa(64) = 0.124987246199367
        kroa(65) = 0.117947148250179
        kroa(66) = 0.111111111111111
        kroa(67) = 0.104479134782165
        kroa(68) = 0.0980512192633405
        kroa(69) = 0.0918273645546372
        kroa(70) = 0.0858075706560554
        kroa(71) = 0.0799918375675952
        kroa(72) = 0.0743801652892562
        kroa(73) = 0.0689725538210386
        kroa(74) = 0.0637690031629426
        kroa(75) = 0.0587695133149678
        kroa(76) = 0.0539740842771145
        kroa(77) = 0.0493827160493827
        kroa(78) = 0.0449954086317722
        kroa(79) = 0.0408121620242833
        kroa(80) = 0.0368329762269156
        kroa(81) = 0.0330578512396694
        kroa(82) = 0.0294867870625447
        kroa(83) = 0.0261197836955413
        kroa(84) = 0.0229568411386594
        kroa(85) = 0.0199979593918988
        kroa(86) = 0.0172431384552597
        kroa(87) = 0.014692378328742
        kroa(88) = 0.0123456790123457
        kroa(89) = 0.0102030405060708
        kroa(90) = 0.00826446280991738
        kroa(91) = 0.00652994592388533
        kroa(92) = 0.00499948984797469
        kroa(93) = 0.0036730945821855
        kroa(94) = 0.00255076012651771
        kroa(95) = 0.00163248648097133
        kroa(96) = 0.000918273645546379
        kroa(97) = 0.000408121620242834
        kroa(98) = 0.000102030405060708
        kroa(99) = 8.55968864172105E-33

        krwa(0) = 0.0#
        krwa(1) = 0.0000755024997449239
        krwa(2) = 0.000302009998979696
        krwa(3) = 0.000679522497704316
        krwa(4) = 0.00120803999591878
        krwa(5) = 0.0018875624936231
        krwa(6) = 0.00271808999081726
        krwa(7) = 0.00369962248750127
        krwa(8) = 0.00483215998367513
        krwa(9) = 0.00611570247933884
        krwa(10) = 0.0075502499744924
        krwa(11) = 0.0091358024691358
        krwa(12) = 0.010872359963269
        krwa(13) = 0.0127599224568921
        krwa(14) = 0.0147984899500051
        krwa(15) = 0.0169880624426079
        krwa(16) = 0.0193286399347005
        krwa(17) = 0.021820222426283
        krwa(18) = 0.0244628099173554
        krwa(19) = 0.0272564024079175
        krwa(20) = 0.0302009998979696
        krwa(21) = 0.0332966023875115
        krwa(22) = 0.0365432098765432
        krwa(23) = 0.0399408223650648
        krwa(24) = 0.0434894398530762
        krwa(25) = 0.0471890623405775
        krwa(26) = 0.0510396898275686
        krwa(27) = 0.0550413223140496
        krwa(28) = 0.0591939598000204
        krwa(29) = 0.0634976022854811
        krwa(30) = 0.0679522497704316
        krwa(31) = 0.0725579022548719
        krwa(32) = 0.0773145597388021
        krwa(33) = 0.0822222222222222
        krwa(34) = 0.0872808897051321
        krwa(35) = 0.0924905621875319
        krwa(36) = 0.0978512396694215
        krwa(37) = 0.103362922150801
        krwa(38) = 0.10902560963167
        krwa(39) = 0.114839302112029
        krwa(40) = 0.120803999591878
        krwa(41) = 0.126919702071217
        krwa(42) = 0.133186409550046
        krwa(43) = 0.139604122028364
        krwa(44) = 0.146172839506173
        krwa(45) = 0.152892561983471
        krwa(46) = 0.159763289460259
        krwa(47) = 0.166785021936537
        krwa(48) = 0.173957759412305
        krwa(49) = 0.181281501887562
        krwa(50) = 0.18875624936231
        krwa(51) = 0.196382001836547
        krwa(52) = 0.204158759310274
        krwa(53) = 0.212086521783491
        krwa(54) = 0.220165289256198
        krwa(55) = 0.228395061728395
        krwa(56) = 0.236775839200082
        krwa(57) = 0.245307621671258
        krwa(58) = 0.253990409141924
        krwa(59) = 0.26282420161208
        krwa(60) = 0.271808999081726
        krwa(61) = 0.280944801550862
        krwa(62) = 0.290231609019488
        krwa(63) = 0.299669421487603
        krwa(64) = 0.309258238955209
        krwa(65) = 0.318998061422304
        krwa(66) = 0.328888888888889
        krwa(67) = 0.338930721354964
        krwa(68) = 0.349123558820528
        krwa(69) = 0.359467401285583
        krwa(70) = 0.369962248750128
        krwa(71) = 0.380608101214162
        krwa(72) = 0.391404958677686
        krwa(73) = 0.4023528211407
        krwa(74) = 0.413451688603204
        krwa(75) = 0.424701561065197
        krwa(76) = 0.436102438526681
        krwa(77) = 0.447654320987654
        krwa(78) = 0.459357208448118
        krwa(79) = 0.47121110090807
        krwa(80) = 0.483215998367513
        krwa(81) = 0.495371900826446
        krwa(82) = 0.507678808284869
        krwa(83) = 0.520136720742781
        krwa(84) = 0.532745638200183
        krwa(85) = 0.545505560657076
        krwa(86) = 0.558416488113458
        krwa(87) = 0.571478420569329
        krwa(88) = 0.584691358024691
        krwa(89) = 0.598055300479543
        krwa(90) = 0.611570247933884
        krwa(91) = 0.625236200387715
        krwa(92) = 0.639053157841036
        krwa(93) = 0.653021120293847
        krwa(94) = 0.667140087746148
        krwa(95) = 0.681410060197939
        krwa(96) = 0.695831037649219
        krwa(97) = 0.71040302009999
        krwa(98) = 0.72512600755025
        krwa(99) = 0.74

        ' Saturations run in equal steps of 0.6 / 99 from 0.1, which equals Swc, to 0.7, which
        ' equals 1 - Sor with Sor = 0.3.
        Swa(0) = 0.1
        Swa(1) = 0.106060606060606
        Swa(2) = 0.112121212121212
        Swa(3) = 0.118181818181818
        Swa(4) = 0.124242424242424
        Swa(5) = 0.13030303030303
        Swa(6) = 0.136363636363636
        Swa(7) = 0.142424242424242
        Swa(8) = 0.148484848484848
        Swa(9) = 0.154545454545455
        Swa(10) = 0.160606060606061
        Swa(11) = 0.166666666666667
        Swa(12) = 0.172727272727273
        Swa(13) = 0.178787878787879
        Swa(14) = 0.184848484848485
        Swa(15) = 0.190909090909091
        Swa(16) = 0.196969696969697
        Swa(17) = 0.203030303030303
        Swa(18) = 0.209090909090909
        Swa(19) = 0.215151515151515
        Swa(20) = 0.221212121212121
        Swa(21) = 0.227272727272727
        Swa(22) = 0.233333333333333
        Swa(23) = 0.239393939393939
        Swa(24) = 0.245454545454545
        Swa(25) = 0.251515151515152
        Swa(26) = 0.257575757575758
        Swa(27) = 0.263636363636364
        Swa(28) = 0.26969696969697
        Swa(29) = 0.275757575757576
        Swa(30) = 0.281818181818182
        Swa(31) = 0.287878787878788
        Swa(32) = 0.293939393939394
        Swa(33) = 0.3
        Swa(34) = 0.306060606060606
        Swa(35) = 0.312121212121212
        Swa(36) = 0.318181818181818
        Swa(37) = 0.324242424242424
        Swa(38) = 0.33030303030303
        Swa(39) = 0.336363636363636
        Swa(40) = 0.342424242424242
        Swa(41) = 0.348484848484849
        Swa(42) = 0.354545454545455
        Swa(43) = 0.360606060606061
        Swa(44) = 0.366666666666667
        Swa(45) = 0.372727272727273
        Swa(46) = 0.378787878787879
        Swa(47) = 0.384848484848485
        Swa(48) = 0.390909090909091
        Swa(49) = 0.396969696969697
        Swa(50) = 0.403030303030303
        Swa(51) = 0.409090909090909
        Swa(52) = 0.415151515151515
        Swa(53) = 0.421212121212121
        Swa(54) = 0.427272727272727
        Swa(55) = 0.433333333333333
        Swa(56) = 0.439393939393939
        Swa(57) = 0.445454545454545
        Swa(58) = 0.451515151515152
        Swa(59) = 0.457575757575758
        Swa(60) = 0.463636363636364
        Swa(61) = 0.46969696969697
        Swa(62) = 0.475757575757576
        Swa(63) = 0.481818181818182
        Swa(64) = 0.487878787878788
        Swa(65) = 0.493939393939394
        Swa(66) = 0.5
        Swa(67) = 0.506060606060606
        Swa(68) = 0.512121212121212
        Swa(69) = 0.518181818181818
        Swa(70) = 0.524242424242424
        Swa(71) = 0.53030303030303
        Swa(72) = 0.536363636363636
        Swa(73) = 0.542424242424242
        Swa(74) = 0.548484848484848
        Swa(75) = 0.554545454545455
        Swa(76) = 0.560606060606061
        Swa(77) = 0.566666666666667
        Swa(78) = 0.572727272727273
        Swa(79) = 0.578787878787879
        Swa(80) = 0.584848484848485
        Swa(81) = 0.590909090909091
        Swa(82) = 0.596969696969697
        Swa(83) = 0.603030303030303
        Swa(84) = 0.609090909090909
        Swa(85) = 0.615151515151515
        Swa(86) = 0.621212121212121
        Swa(87) = 0.627272727272727
        Swa(88) = 0.633333333333333
        Swa(89) = 0.639393939393939
        Swa(90) = 0.645454545454545
        Swa(91) = 0.651515151515151
        Swa(92) = 0.657575757575758
        Swa(93) = 0.663636363636364
        Swa(94) = 0.66969696969697
        Swa(95) = 0.675757575757576
        Swa(96) = 0.681818181818182
        Swa(97) = 0.687878787878788
        Swa(98) = 0.693939393939394
        Swa(99) = 0.7

        ' Local element i - 1 goes to shared element i, so the shared arrays are used from index 1
        ' and must hold index NoPoints; e.g. Swa(0) = 0.1 becomes Sw(1).
        For i = 1 To NoPoints
            Sw(i) = Swa(i - 1)
            krw(i) = krwa(i - 1)
            kro(i) = kroa(i - 1)
        Next
        ' Called only after all points are copied, so it reads the complete example table.
        GridFill_RelPerms()

        'Default Values

        'Layers
        Thickness(0) = 5
        Thickness(1) = 5
        Thickness(2) = 5
        Thickness(3) = 5
        Thickness(4) = 5
        Thickness(5) = 5
        Thickness(6) = 5
        Thickness(7) = 5
        Thickness(8) = 5
        Thickness(9) = 5

        Permeabilitya(0) = 31.5
        Permeabilitya(1) = 20.5
        Permeabilitya(2) = 16.0#
        Permeabilitya(3) = 13.1
        Permeabilitya(4) = 10.9
        Permeabilitya(5) = 8.2
        Permeabilitya(6) = 7.7
        Permeabilitya(7) = 6.3
        Permeabilitya(8) = 4.9
        Permeabilitya(9) = 3.2

        Porositya(0) = 0.2
        Porositya(1) = 0.2
        Porositya(2) = 0.2
        Porositya(3) = 0.2
        Porositya(4) = 0.2
        Porositya(5) = 0.2
        Porositya(6) = 0.2
        Porositya(7) = 0.2
        Porositya(8) = 0.2
        Porositya(9) = 0.2

        ' Same 0-based to 1-based shift as the saturation table: Permeabilitya(0) = 31.5 lands in
        ' lPermeability(1).
        For i = 1 To NoLayers
            lThickness(i) = Thickness(i - 1)
            lPermeability(i) = Permeabilitya(i - 1)
            lPorosity(i) = Porositya(i - 1)
        Next

        ' Runs after all three layer arrays are filled, so it reads the complete layer data.
        GridFill_Layers()
    End Sub

    ''' <summary>
    ''' Only the ZoomReset button is acted on; clicks on other scrollbar buttons are left to the
    ''' chart's default handling.
    ''' </summary>
    Private Sub chartBaseWORRecovery_AxisScrollBarClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ScrollBarEventArgs) Handles chartBaseWORRecovery.AxisScrollBarClicked

        'This method is called when the user clicks on an axis scrollbar button.

        ' Check if ZoomReset button was clicked
        If e.ButtonType = System.Windows.Forms.DataVisualization.Charting.ScrollBarButtonType.ZoomReset Then
            ' Reset or disable controls - that depends on Chart ability
            e.IsHandled = True

            ' Set axes' ScaleView to default
            chartBaseWORRecovery.ChartAreas("ChartArea1").AxisX.ScaleView.ZoomReset()
            ' Both axes are reset even though the click came from one axis scrollbar, so a reset
            ' from either axis restores the whole view. The area is looked up by the name
            ' "ChartArea1", so the chart must keep an area of that name.
            chartBaseWORRecovery.ChartAreas("ChartArea1").AxisY.ScaleView.ZoomReset()
        End If
    End Sub

    ''' <summary>
    ''' Same zoom reset handling as chartBaseWORRecovery: setting IsHandled stops the chart's own
    ''' handling, then both axes of "ChartArea1" are reset.
    ''' </summary>
    Private Sub chartBaseProfile_AxisScrollBarClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ScrollBarEventArgs) Handles chartBaseProfile.AxisScrollBarClicked

        'This method is called when the user clicks on an axis scrollbar button.

        ' Check if ZoomReset button was clicked
        If e.ButtonType = System.Windows.Forms.DataVisualization.Charting.ScrollBarButtonType.ZoomReset Then
            ' Reset or disable controls - that depends on Chart ability
            e.IsHandled = True

            ' Set axes' ScaleView to default
            chartBaseProfile.ChartAreas("ChartArea1").AxisX.ScaleView.ZoomReset()
            ' Resetting Y as well keeps the X and Y views in step after a reset from either
            ' scrollbar.
            chartBaseProfile.ChartAreas("ChartArea1").AxisY.ScaleView.ZoomReset()
        End If

    End Sub

    ''' <summary>
    ''' Same zoom reset handling as the other charts, applied to the relative permeability chart.
    ''' </summary>
    Private Sub chartRelPerm_AxisScrollBarClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ScrollBarEventArgs) Handles chartRelPerm.AxisScrollBarClicked

        'This method is called when the user clicks on an axis scrollbar button.

        ' Check if ZoomReset button was clicked
        If e.ButtonType = System.Windows.Forms.DataVisualization.Charting.ScrollBarButtonType.ZoomReset Then
            ' Reset or disable controls - that depends on Chart ability
            e.IsHandled = True

            ' Set axes' ScaleView to default
            chartRelPerm.ChartAreas("ChartArea1").AxisX.ScaleView.ZoomReset()
            chartRelPerm.ChartAreas("ChartArea1").AxisY.ScaleView.ZoomReset()
        End If
    End Sub

    ''' <summary>
    ''' Same zoom reset handling as the other charts, applied to the simple rate profile chart.
    ''' </summary>
    Private Sub chartSimpleProfile_AxisScrollBarClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ScrollBarEventArgs) Handles chartSimpleProfile.AxisScrollBarClicked

        'This method is called when the user clicks on an axis scrollbar button.

        ' Check if ZoomReset button was clicked
        If e.ButtonType = System.Windows.Forms.DataVisualization.Charting.ScrollBarButtonType.ZoomReset Then
            ' Reset or disable controls - that depends on Chart ability
            e.IsHandled = True

            ' Set axes' ScaleView to default
            chartSimpleProfile.ChartAreas("ChartArea1").AxisX.ScaleView.ZoomReset()
            chartSimpleProfile.ChartAreas("ChartArea1").AxisY.ScaleView.ZoomReset()
        End If

    End Sub

    ''' <summary>
    ''' Same zoom reset handling as the other charts, applied to the WOR against recovery chart.
    ''' </summary>
    Private Sub chartWORRecovery_AxisScrollBarClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ScrollBarEventArgs) Handles chartWORRecovery.AxisScrollBarClicked

        'This method is called when the user clicks on an axis scrollbar button.

        ' Check if ZoomReset button was clicked
        If e.ButtonType = System.Windows.Forms.DataVisualization.Charting.ScrollBarButtonType.ZoomReset Then
            ' Reset or disable controls - that depends on Chart ability
            e.IsHandled = True

            ' Set axes' ScaleView to default
            chartWORRecovery.ChartAreas("ChartArea1").AxisX.ScaleView.ZoomReset()
            chartWORRecovery.ChartAreas("ChartArea1").AxisY.ScaleView.ZoomReset()
        End If

    End Sub

    ''' <summary>
    ''' Builds the tooltip from the shared 1-based saturation arrays, not from the plotted point's
    ''' own values, so the plotted series must list points in the same order as Sw, kro, krw and fw.
    ''' </summary>
    Private Sub chartRelPerm_GetToolTipText(ByVal sender As Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ToolTipEventArgs) Handles chartRelPerm.GetToolTipText

        ' Check selected chart element and set tooltip text for it.
        Select Case e.HitTestResult.ChartElementType

            Case System.Windows.Forms.DataVisualization.Charting.ChartElementType.DataPoint
                ' Set tooltip text for single data point.
                Dim i As Integer = 1
                ' Hit-tests again at the mouse position and checks that the element is still a
                ' data point before reading the series and point index.
                Dim result As System.Windows.Forms.DataVisualization.Charting.HitTestResult = chartRelPerm.HitTest(e.X, e.Y)
                If result.ChartElementType = System.Windows.Forms.DataVisualization.Charting.ChartElementType.DataPoint Then
                    ' Points of the "Welge" series get no text, so they do not index the table
                    ' arrays.
                    If result.Series.Name <> "Welge" Then
                        ' PointIndex is 0-based within the series; adding 1 matches the arrays'
                        ' 1-based layout, so the first point shows Sw(1).
                        e.Text = "Sw : " + Format(Sw(result.PointIndex + 1), "0.0000")
                        e.Text &= vbCrLf & "kro : " + Format(kro(result.PointIndex + 1), "0.0000")
                        e.Text &= vbCrLf & "krw : " + Format(krw(result.PointIndex + 1), "0.0000")
                        e.Text &= vbCrLf & "fw : " + Format(fw(result.PointIndex + 1), "0.0000")
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Shows the report date and rates for the hovered point; point n reads element n + 1 of each
    ''' Report array.
    ''' </summary>
    Private Sub chartSimpleProfile_GetToolTipText(ByVal sender As Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ToolTipEventArgs) Handles chartSimpleProfile.GetToolTipText

        ' Check selected chart element and set tooltip text for it.
        Select Case e.HitTestResult.ChartElementType

            Case System.Windows.Forms.DataVisualization.Charting.ChartElementType.DataPoint
                ' Set tooltip text for single data point.
                Dim i As Integer = 1
                Dim result As System.Windows.Forms.DataVisualization.Charting.HitTestResult = chartSimpleProfile.HitTest(e.X, e.Y)
                If result.ChartElementType = System.Windows.Forms.DataVisualization.Charting.ChartElementType.DataPoint Then
                    ' "MMM-yyyy" prints the month's abbreviated name in the current culture
                    ' followed by the four-digit year.
                    e.Text = "Date : " + ReportDates(result.PointIndex + 1).ToString("MMM-yyyy")
                    If AppUnits = "Oilfield" Then
                        e.Text &= vbCrLf & "Oil rate : " + Format(ReportOilRate(result.PointIndex + 1), "0.0")
                        e.Text &= vbCrLf & "Water rate : " + Format(ReportWaterRate(result.PointIndex + 1), "0.0")
                        ' Liquid rate is derived, not stored: oil 120.0 plus water 30.0 shows as
                        ' 150.0.
                        e.Text &= vbCrLf & "Liquid rate : " + Format(ReportOilRate(result.PointIndex + 1) + ReportWaterRate(result.PointIndex + 1), "0.0")
                        e.Text &= vbCrLf & "WI rate : " + Format(ReportWIRate(result.PointIndex + 1), "0.0")
                        ' "0.0" rounds to one decimal place.
                        e.Text &= vbCrLf & "Watercut : " + Format(Reportfw(result.PointIndex + 1), "0.0")
                    Else
                        ' Every rate in this branch, including the liquid sum, is multiplied by
                        ' the same factor, so oil plus water still equals liquid after scaling.
                        e.Text &= vbCrLf & "Oil rate : " + Format(ReportOilRate(result.PointIndex + 1) * 0.15898730400000016, "0.0")
                        e.Text &= vbCrLf & "Water rate : " + Format(ReportWaterRate(result.PointIndex + 1) * 0.15898730400000016, "0.0")
                        e.Text &= vbCrLf & "Liquid rate : " + Format((ReportOilRate(result.PointIndex + 1) + ReportWaterRate(result.PointIndex + 1)) * 0.15898730400000016, "0.0")
                        e.Text &= vbCrLf & "WI rate : " + Format(ReportWIRate(result.PointIndex + 1) * 0.15898730400000016, "0.0")
                        ' Watercut is not scaled in either branch.
                        e.Text &= vbCrLf & "Watercut : " + Format(Reportfw(result.PointIndex + 1), "0.0")
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Shows cumulative oil, recovery and WOR for the hovered point, again reading element
    ''' PointIndex + 1 of the report arrays.
    ''' </summary>
    Private Sub chartWORRecovery_GetToolTipText(ByVal sender As Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ToolTipEventArgs) Handles chartWORRecovery.GetToolTipText

        ' Check selected chart element and set tooltip text for it.
        Select Case e.HitTestResult.ChartElementType

            Case System.Windows.Forms.DataVisualization.Charting.ChartElementType.DataPoint
                ' Set tooltip text for single data point.
                Dim i As Integer = 1
                Dim result As System.Windows.Forms.DataVisualization.Charting.HitTestResult = chartWORRecovery.HitTest(e.X, e.Y)
                If result.ChartElementType = System.Windows.Forms.DataVisualization.Charting.ChartElementType.DataPoint Then
                    If AppUnits = "Oilfield" Then
                        e.Text = "Np : " + Format(ReportOilCum(result.PointIndex + 1), "0.0")
                    Else
                        ' Only Np is scaled by the unit factor; the recovery line below divides
                        ' the unscaled cumulative.
                        e.Text = "Np : " + Format(ReportOilCum(result.PointIndex + 1) * 0.15898730400000016, "0.0")
                    End If
                    ' Recovery is cumulative oil over LayerSTOOIP, e.g. 50000 / 1000000 shows
                    ' "0.050000". Dividing Doubles does not throw, so a zero LayerSTOOIP gives an
                    ' infinite or NaN result rather than an exception.
                    e.Text &= vbCrLf & "Er : " + Format(ReportOilCum(result.PointIndex + 1) / LayerSTOOIP, "0.000000")
                    ' WOR is shown as stored, to four decimal places and without unit scaling.
                    e.Text &= vbCrLf & "WOR : " + Format(ReportWOR(result.PointIndex + 1), "0.0000")
                End If
        End Select
    End Sub
End Class
