' Prepares the water-drive recovery prediction form when it loads. It first matches the saved
' visual style name to a DotNetBar theme and to a FlexGrid style for the seven grids. It then
' applies the saved unit system, colours the result boxes, fills the option lists, builds the
' grids and charts and attaches tooltips to the input labels. For each chart, the shared chart
' settings run before that chart's own setup, so the specific setup is applied over the common
' defaults.
Imports DevComponents.DotNetBar
Imports C1.C1Excel
Imports alglib
Partial Class frmCGMPreds
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' Input-field labels declared in this part of the class with WithEvents; their Text becomes
    ''' the tooltip heading set at the end of the Load handler.
    ''' </summary>
    Public WithEvents lblPermeability As DevComponents.DotNetBar.LabelX
    Public WithEvents lblPorosity As DevComponents.DotNetBar.LabelX
    Public WithEvents lblNpFillup As DevComponents.DotNetBar.LabelX
    Public WithEvents lblSg As DevComponents.DotNetBar.LabelX
    Public WithEvents lblSwc As DevComponents.DotNetBar.LabelX
    Public WithEvents lblSor As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' Holds the hover tooltips that the Load handler attaches to each input label.
    ''' </summary>
    Private WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip

    ''' <summary>
    ''' Runs once when the form loads, before the user can enter data. Its steps are ordered so that
    ''' state such as NoLayers and the unit system is set before the grid and chart setup calls that
    ''' follow.
    ''' </summary>
    Private Sub frmCGMPreds_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The style name is compared as an exact string. If it matches none of the seven names,
        ' neither StyleManager nor any grid style is set, and the controls keep their designer
        ' defaults.
        If myVisualStyle = "Office2007Blue" Then
            StyleManager.Style = eStyle.Office2007Blue
            gridBreakthrough.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
            gridCombinedLayerResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
            gridCombinedResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
            gridInterference.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
            gridLayerInput.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
            gridPostBreakthrough.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
            gridRelPerms.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        ElseIf myVisualStyle = "Office2007Silver" Then
            StyleManager.Style = eStyle.Office2007Silver
            gridBreakthrough.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
            gridCombinedLayerResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
            gridCombinedResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
            gridInterference.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
            gridLayerInput.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
            gridPostBreakthrough.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
            gridRelPerms.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
        ElseIf myVisualStyle = "Office2007Black" Then
            StyleManager.Style = eStyle.Office2007Black
            gridBreakthrough.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Black
            gridCombinedLayerResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Black
            gridCombinedResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Black
            gridInterference.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Black
            gridLayerInput.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Black
            gridPostBreakthrough.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Black
            gridRelPerms.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Black
        ElseIf myVisualStyle = "Office2010Blue" Then
            StyleManager.Style = eStyle.Office2010Blue
            gridBreakthrough.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            gridCombinedLayerResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            gridCombinedResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            gridInterference.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            gridLayerInput.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            gridPostBreakthrough.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            gridRelPerms.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        ElseIf myVisualStyle = "Office2010Silver" Then
            StyleManager.Style = eStyle.Office2010Silver
            gridBreakthrough.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
            gridCombinedLayerResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
            gridCombinedResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
            gridInterference.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
            gridLayerInput.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
            gridPostBreakthrough.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
            gridRelPerms.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
        ElseIf myVisualStyle = "Office2010Black" Then
            StyleManager.Style = eStyle.Office2010Black
            gridBreakthrough.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Black
            gridCombinedLayerResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Black
            gridCombinedResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Black
            gridInterference.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Black
            gridLayerInput.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Black
            gridPostBreakthrough.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Black
            gridRelPerms.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Black
        ElseIf myVisualStyle = "Windows7" Then
            ' "Windows7" uses the Windows7Blue form theme, but the grids have no matching style
            ' here, so they are set to Office2010Blue.
            StyleManager.Style = eStyle.Windows7Blue
            gridBreakthrough.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            gridCombinedLayerResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            gridCombinedResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            gridInterference.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            gridLayerInput.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            gridPostBreakthrough.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            gridRelPerms.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        End If
        ' Only "Metric" (index 1) and "Oilfield" (index 0) change the combo, so the combo's item
        ' order must stay Oilfield then Metric. Any other saved value leaves the combo selection
        ' untouched.
        AppUnits = My.Settings.AppUnits
        If AppUnits = "Metric" Then
            cboAppUnits.SelectedIndex = 1
        ElseIf AppUnits = "Oilfield" Then
            cboAppUnits.SelectedIndex = 0
        End If
        ' Called with the saved string even when it matched neither branch above, so CGMUnits must
        ' cope with whatever the setting holds.
        CGMUnits(AppUnits)

        ' A new recent-files list is created on each load and tied to btnRecentFile, so the menu
        ' is ready before any file is opened.
        m_MruList = New MruList("WaterDrive Craig–Geffen–Morse Recovery Performance Method", btnRecentFile, 10)
        ' The colour is read from settings only once, here. Each result box below receives that
        ' value, so a changed setting shows only after the form loads again.
        SetResultColor = My.Settings.ResultBoxColor
        txtMobility.BackColor = SetResultColor
        txtBTSwbarMobility.BackColor = SetResultColor
        txtSwbar.BackColor = SetResultColor
        txtConductRatio.BackColor = SetResultColor
        txtTimeInterference.BackColor = SetResultColor
        txtQwiInter.BackColor = SetResultColor
        txtTimeFillup.BackColor = SetResultColor
        txtQwiFillup.BackColor = SetResultColor
        txtEaBT.BackColor = SetResultColor
        txtTimeBreakthrough.BackColor = SetResultColor
        txtQwiBreakthrough.BackColor = SetResultColor
        txtQoiBreakthrough.BackColor = SetResultColor
        txtNpBreakthrough.BackColor = SetResultColor
        txtLayerSTOOIP.BackColor = SetResultColor
        txtWif.BackColor = SetResultColor
        txtEafu.BackColor = SetResultColor
        txtQwi_fu.BackColor = SetResultColor
        txtWiBreakthrough.BackColor = SetResultColor
        Setup_ChartSeriesOptions()

        ' The item order fixes the indexes 0 = Acres, 1 = ft², 2 = m². OldcboArea copies the
        ' starting index, 0, so it already holds a previous selection before the user changes the
        ' combo.
        cboArea.Items.Add("Acres")
        cboArea.Items.Add("ft²")
        cboArea.Items.Add("m²")
        cboArea.SelectedIndex = 0
        OldcboArea = cboArea.SelectedIndex

        ' The index order is Monthly = 0, Semi-Annually = 1 and Annually = 2, and Monthly is the
        ' default.
        With cboReport
            .Items.Add("Monthly")
            .Items.Add("Semi-Annually")
            .Items.Add("Annually")
            .SelectedIndex = 0
        End With

        ' Sets which prediction series the chart shows. The index runs from 0 (Oil Production) to
        ' 4 (Watercut), so adding items in the middle would shift any code that reads the index.
        With cboPredictionChart
            .Items.Add("Oil Production")
            .Items.Add("Water Production")
            .Items.Add("Liquids Production")
            .Items.Add("Water Injection")
            .Items.Add("Watercut")
            .SelectedIndex = 0
        End With

        ' Copied from the spinner before the grid and chart setup below, so any of that setup
        ' which reads NoLayers sees the spinner's current value rather than an earlier one.
        NoLayers = udNumLayers.Value

        ' The relative-permeability grid is set up first, ahead of the result grids and all chart
        ' setup.
        Init_RelPerms()
        Init_gridInterference()
        Init_gridBreakthrough()
        Init_gridPostBreakthrough()
        Init_gridCombinedResults()
        Init_gridCombinedLayerResults(67)

        ' Common chart settings go onto each chart before its Init_chart call below, so the
        ' chart-specific setup can override them. Reversing the two groups would let the common
        ' settings overwrite the specific ones.
        InitChartSettings(chartRelPerm)
        InitChartSettings(chartSimpleProfile)
        InitChartSettings(chartWORRecovery)
        InitChartSettings(chartBaseWORRecovery)
        InitChartSettings(chartBaseProfile)

        Init_chartRelPerm()
        Init_chartWORRecovery()
        Init_chartSimpleProfile()
        Init_chartBaseWORRecovery()
        Init_chartBaseProfile()

        ' The layer input grid is built after all charts have been set up, and last among the
        ' grids.
        Init_gridLayerInput()
        ' The YAxisType field and both linear toggle buttons are set together, so the stored axis
        ' type and the two button states agree when the form first appears.
        YAxisType = "Linear"
        btnYAxisLinear.Checked = True
        btnYAxisLinearC.Checked = True
        ' Each tooltip heading copies the label's Text as it is at this moment. Later changes to a
        ' label's text do not update its tooltip heading. The body text states what the user
        ' should enter.
        With SuperTooltip1
            .SetSuperTooltip(lblUo, New SuperTooltipInfo(lblUo.Text, "", "Input Oil Viscosity", Nothing, Nothing, eTooltipColor.Gray))
            .SetSuperTooltip(lblUw, New SuperTooltipInfo(lblUw.Text, "", "Input Water Viscosity", Nothing, Nothing, eTooltipColor.Gray))
            .SetSuperTooltip(lblBo, New SuperTooltipInfo(lblBo.Text, "", "Input Current Oil Formation Volume Factor", Nothing, Nothing, eTooltipColor.Gray))
            .SetSuperTooltip(lblBw, New SuperTooltipInfo(lblBw.Text, "", "Input Water Formation Volume Factor", Nothing, Nothing, eTooltipColor.Gray))
            .SetSuperTooltip(lblkro, New SuperTooltipInfo(lblkro.Text, "", "Input Endpoint Oil Relative Permeability", Nothing, Nothing, eTooltipColor.Gray))
            .SetSuperTooltip(lblkrw, New SuperTooltipInfo(lblkrw.Text, "", "Input Endpoint Water Relative Permeability", Nothing, Nothing, eTooltipColor.Gray))
            .SetSuperTooltip(lblSwc, New SuperTooltipInfo(lblSwc.Text, "", "Input Connate [Initial] Water Saturation", Nothing, Nothing, eTooltipColor.Gray))
            .SetSuperTooltip(lblSor, New SuperTooltipInfo(lblSor.Text, "", "Input Residual Oil Saturation", Nothing, Nothing, eTooltipColor.Gray))
            .SetSuperTooltip(lblSg, New SuperTooltipInfo(lblSg.Text, "", "Input Initial Gas Saturation", Nothing, Nothing, eTooltipColor.Gray))
            .SetSuperTooltip(lblPorosity, New SuperTooltipInfo(lblPorosity.Text, "", "Input Base Layer Average Reservoir Porosity", Nothing, Nothing, eTooltipColor.Gray))
            .SetSuperTooltip(lblPermeability, New SuperTooltipInfo(lblPermeability.Text, "", "Input Base Layer Average Reservoir Permeability", Nothing, Nothing, eTooltipColor.Gray))
            .SetSuperTooltip(lblThickness, New SuperTooltipInfo(lblThickness.Text, "", "Input Base Layer Net Reservoir Thickness", Nothing, Nothing, eTooltipColor.Gray))
            .SetSuperTooltip(lblDP, New SuperTooltipInfo(lblDP.Text, "", "Input Pressure Difference between injector and producer", Nothing, Nothing, eTooltipColor.Gray))
            .SetSuperTooltip(lblrei, New SuperTooltipInfo(lblrei.Text, "", "Input Half Distance between injectors", Nothing, Nothing, eTooltipColor.Gray))
            .SetSuperTooltip(lblDistinjprod, New SuperTooltipInfo(lblDistinjprod.Text, "", "Distance between injector and producer", Nothing, Nothing, eTooltipColor.Gray))
            .SetSuperTooltip(lblWellRadius, New SuperTooltipInfo(lblWellRadius.Text, "", "Input Injector wellbore radius", Nothing, Nothing, eTooltipColor.Gray))
            ' The tooltip text tells the user this value may be left at 0 when it is small or
            ' unknown.
            .SetSuperTooltip(lblNpFillup, New SuperTooltipInfo(lblNpFillup.Text, "", "Cumulative oil production from start of flood to fillup [can be left as 0 if small or unknown]", Nothing, Nothing, eTooltipColor.Gray))
            .SetSuperTooltip(lblQwiBreakthrough, New SuperTooltipInfo(lblQwiBreakthrough.Text, "", "Water injection rate at Water Breakthrough", Nothing, Nothing, eTooltipColor.Gray))
            .SetSuperTooltip(lblQoiBreakthrough, New SuperTooltipInfo(lblQoiBreakthrough.Text, "", "Oil rate at Water Breakthrough", Nothing, Nothing, eTooltipColor.Gray))
            .SetSuperTooltip(lblNpBreakthrough, New SuperTooltipInfo(lblNpBreakthrough.Text, "", "Cumulative oil production at Water Breakthrough", Nothing, Nothing, eTooltipColor.Gray))
        End With

        ' Puts the pointer back to the normal arrow once loading is complete.
        Me.Cursor = Cursors.Default
    End Sub

End Class
