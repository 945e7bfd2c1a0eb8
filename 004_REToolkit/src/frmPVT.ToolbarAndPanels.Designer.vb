Partial Class frmPVT
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPVT))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        '
        'mnuSaveChartWater
        '
        Me.mnuSaveChartWater.Name = "mnuSaveChartWater"
        Me.mnuSaveChartWater.Text = "Save Water Chart to File"
        Me.mnuSaveChartWater.Tooltip = "Save Water Chart to File"
        '
        'gridGas
        '
        Me.gridGas.AutoClipboard = True
        Me.gridGas.ColumnInfo = resources.GetString("gridGas.ColumnInfo")
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridGas, Me.ctmnuGas)
        Me.gridGas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridGas.Location = New System.Drawing.Point(1, 1)
        Me.gridGas.Name = "gridGas"
        Me.gridGas.Rows.DefaultSize = 17
        Me.gridGas.Size = New System.Drawing.Size(471, 405)
        Me.gridGas.TabIndex = 0
        Me.gridGas.Visible = False
        Me.gridGas.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'chartGas
        '
        Me.chartGas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea1.Name = "Default"
        Me.chartGas.ChartAreas.Add(ChartArea1)
        Me.ContextMenuBar1.SetContextMenuEx(Me.chartGas, Me.ctmnuGas)
        Legend1.Enabled = False
        Legend1.Name = "Default"
        Me.chartGas.Legends.Add(Legend1)
        Me.chartGas.Location = New System.Drawing.Point(4, 4)
        Me.chartGas.Name = "chartGas"
        Me.chartGas.Size = New System.Drawing.Size(464, 360)
        Me.chartGas.TabIndex = 242
        Me.chartGas.Text = "Chart1"
        '
        'gridWater
        '
        Me.gridWater.AutoClipboard = True
        Me.gridWater.ColumnInfo = "10,0,0,0,0,85,Columns:"
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridWater, Me.ctmnuCopyTableWater)
        Me.gridWater.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridWater.Location = New System.Drawing.Point(1, 1)
        Me.gridWater.Name = "gridWater"
        Me.gridWater.Rows.DefaultSize = 17
        Me.gridWater.Size = New System.Drawing.Size(437, 376)
        Me.gridWater.TabIndex = 2
        Me.gridWater.Visible = False
        Me.gridWater.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'chartWater
        '
        Me.chartWater.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea2.Name = "Default"
        Me.chartWater.ChartAreas.Add(ChartArea2)
        Me.ContextMenuBar1.SetContextMenuEx(Me.chartWater, Me.ctmnuCopyTableWater)
        Legend2.Enabled = False
        Legend2.Name = "Default"
        Me.chartWater.Legends.Add(Legend2)
        Me.chartWater.Location = New System.Drawing.Point(5, 4)
        Me.chartWater.Name = "chartWater"
        Me.chartWater.Size = New System.Drawing.Size(429, 332)
        Me.chartWater.TabIndex = 243
        Me.chartWater.Text = "Chart1"
        '
        'Bar1
        '
        Me.Bar1.AntiAlias = True
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.Bar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Bar1.Images = Me.ImageList2
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnOpen, Me.btnSave, Me.btnNew, Me.btnGas, Me.btnOil, Me.btnWater, Me.mnuScreen, Me.cboAppUnits, Me.btnExit})
        Me.Bar1.Location = New System.Drawing.Point(0, 0)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(774, 28)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.Bar1.TabIndex = 17
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'btnOpen
        '
        Me.btnOpen.ImageIndex = 0
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Tooltip = "Open PVT Calculations"
        '
        'btnSave
        '
        Me.btnSave.ImageIndex = 1
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Tooltip = "Save PVT Calculations"
        '
        'btnNew
        '
        Me.btnNew.ImageIndex = 2
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Tooltip = "New PVT Calculations"
        '
        'btnGas
        '
        Me.btnGas.BeginGroup = True
        Me.btnGas.ImageIndex = 10
        Me.btnGas.Name = "btnGas"
        Me.btnGas.Tooltip = "Gas Calculations"
        '
        'btnOil
        '
        Me.btnOil.ImageIndex = 11
        Me.btnOil.Name = "btnOil"
        Me.btnOil.Tooltip = "Oil Calculations"
        '
        'btnWater
        '
        Me.btnWater.ImageIndex = 12
        Me.btnWater.Name = "btnWater"
        Me.btnWater.Tooltip = "Water Calculations"
        '
        'mnuScreen
        '
        Me.mnuScreen.BeginGroup = True
        Me.mnuScreen.ImageIndex = 3
        Me.mnuScreen.Name = "mnuScreen"
        Me.mnuScreen.Text = "ButtonItem1"
        Me.mnuScreen.Tooltip = "Screen Capture Window to Clipboard"
        '
        'cboAppUnits
        '
        Me.cboAppUnits.ComboWidth = 100
        Me.cboAppUnits.DropDownHeight = 106
        Me.cboAppUnits.ItemHeight = 17
        Me.cboAppUnits.Name = "cboAppUnits"
        '
        'btnExit
        '
        Me.btnExit.ImageIndex = 13
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Tooltip = "Close Form"
        '
        'PanelOil
        '
        Me.PanelOil.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelOil.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelOil.ColorSchemeStyle = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelOil.Controls.Add(Me.TabControl1)
        Me.PanelOil.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelOil.Location = New System.Drawing.Point(0, 30)
        Me.PanelOil.Name = "PanelOil"
        Me.PanelOil.Size = New System.Drawing.Size(774, 470)
        Me.PanelOil.TabIndex = 15
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.BackColor = System.Drawing.Color.Transparent
        Me.TabControl1.CanReorderTabs = True
        Me.TabControl1.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl1.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(244, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(243, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(233, Byte), Integer)), 1.0!)})
        Me.TabControl1.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(255, Byte), Integer)), 1.0!)})
        Me.TabControl1.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(217, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(116, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), 1.0!)})
        Me.TabControl1.Controls.Add(Me.TabPageAdv1)
        Me.TabControl1.Controls.Add(Me.TabPageAdv5)
        Me.TabControl1.Controls.Add(Me.TabPageAdv4)
        Me.TabControl1.Controls.Add(Me.TabPageAdv3)
        Me.TabControl1.Controls.Add(Me.TabPageAdv2)
        Me.TabControl1.Controls.Add(Me.TabControlPanel6)
        Me.TabControl1.Location = New System.Drawing.Point(15, 15)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(749, 413)
        Me.TabControl1.Style = CType(9, DevComponents.DotNetBar.eTabStripStyle)
        Me.TabControl1.TabIndex = 1
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        Me.TabControl1.Tabs.Add(Me.TabItem2)
        Me.TabControl1.Tabs.Add(Me.TabItem3)
        Me.TabControl1.Tabs.Add(Me.TabItem4)
        Me.TabControl1.Tabs.Add(Me.TabItem5)
        Me.TabControl1.Tabs.Add(Me.TabItem6)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabPageAdv1
        '
        Me.TabPageAdv1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabPageAdv1.Controls.Add(Me.gridRsCorrelation)
        Me.TabPageAdv1.Controls.Add(Me.lblAPIGravity2)
        Me.TabPageAdv1.Controls.Add(Me.txtSepT2)
        Me.TabPageAdv1.Controls.Add(Me.txtAPIGravity2)
        Me.TabPageAdv1.Controls.Add(Me.lblSepT2)
        Me.TabPageAdv1.Controls.Add(Me.lblGasGravity2)
        Me.TabPageAdv1.Controls.Add(Me.txtSepP2)
        Me.TabPageAdv1.Controls.Add(Me.txtGasGravity2)
        Me.TabPageAdv1.Controls.Add(Me.lblSepP2)
        Me.TabPageAdv1.Controls.Add(Me.lblAvgGOR)
        Me.TabPageAdv1.Controls.Add(Me.btnCalculateGOR)
        Me.TabPageAdv1.Controls.Add(Me.txtAvgGOR)
        Me.TabPageAdv1.Controls.Add(Me.txtPb2)
        Me.TabPageAdv1.Controls.Add(Me.lblStdGOR)
        Me.TabPageAdv1.Controls.Add(Me.lblPb2)
        Me.TabPageAdv1.Controls.Add(Me.txtStdGOR)
        Me.TabPageAdv1.Controls.Add(Me.txtResT2)
        Me.TabPageAdv1.Controls.Add(Me.lblResT2)
        Me.TabPageAdv1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPageAdv1.Location = New System.Drawing.Point(0, 22)
        Me.TabPageAdv1.Name = "TabPageAdv1"
        Me.TabPageAdv1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPageAdv1.Size = New System.Drawing.Size(749, 391)
        Me.TabPageAdv1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPageAdv1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPageAdv1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.TabPageAdv1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPageAdv1.Style.GradientAngle = 90
        Me.TabPageAdv1.TabIndex = 1
        Me.TabPageAdv1.TabItem = Me.TabItem1
        '
        'gridRsCorrelation
        '
        Me.gridRsCorrelation.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.gridRsCorrelation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridRsCorrelation.AutoClipboard = True
        Me.gridRsCorrelation.ColumnInfo = resources.GetString("gridRsCorrelation.ColumnInfo")
        Me.gridRsCorrelation.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.gridRsCorrelation.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridRsCorrelation.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridRsCorrelation.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridRsCorrelation.Location = New System.Drawing.Point(265, 5)
        Me.gridRsCorrelation.Name = "gridRsCorrelation"
        Me.gridRsCorrelation.Rows.Count = 15
        Me.gridRsCorrelation.Rows.DefaultSize = 17
        Me.gridRsCorrelation.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.gridRsCorrelation.Size = New System.Drawing.Size(476, 283)
        Me.gridRsCorrelation.TabIndex = 288
        Me.gridRsCorrelation.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'lblAPIGravity2
        '
        Me.lblAPIGravity2.BackColor = System.Drawing.Color.Transparent
        Me.lblAPIGravity2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAPIGravity2.Location = New System.Drawing.Point(4, 4)
        Me.lblAPIGravity2.Name = "lblAPIGravity2"
        Me.lblAPIGravity2.PaddingRight = 2
        Me.lblAPIGravity2.Size = New System.Drawing.Size(163, 20)
        Me.lblAPIGravity2.TabIndex = 253
        Me.lblAPIGravity2.Text = "API Gravity"
        Me.lblAPIGravity2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtSepT2
        '
        '
        '
        '
        Me.txtSepT2.Border.Class = "TextBoxBorder"
        Me.txtSepT2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSepT2.Location = New System.Drawing.Point(173, 71)
        Me.txtSepT2.Name = "txtSepT2"
        Me.txtSepT2.Size = New System.Drawing.Size(85, 20)
        Me.txtSepT2.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtSepT2, "Input Separator Temperature")
        '
        'txtAPIGravity2
        '
        '
        '
        '
        Me.txtAPIGravity2.Border.Class = "TextBoxBorder"
        Me.txtAPIGravity2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAPIGravity2.Location = New System.Drawing.Point(173, 4)
        Me.txtAPIGravity2.Name = "txtAPIGravity2"
        Me.txtAPIGravity2.Size = New System.Drawing.Size(85, 20)
        Me.txtAPIGravity2.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txtAPIGravity2, "Input API Gravity")
        '
        'lblSepT2
        '
        Me.lblSepT2.BackColor = System.Drawing.Color.Transparent
        Me.lblSepT2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSepT2.Location = New System.Drawing.Point(4, 71)
        Me.lblSepT2.Name = "lblSepT2"
        Me.lblSepT2.PaddingRight = 2
        Me.lblSepT2.Size = New System.Drawing.Size(163, 20)
        Me.lblSepT2.TabIndex = 262
        Me.lblSepT2.Text = "Separator T [deg F]"
        Me.lblSepT2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblGasGravity2
        '
        Me.lblGasGravity2.BackColor = System.Drawing.Color.Transparent
        Me.lblGasGravity2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasGravity2.Location = New System.Drawing.Point(4, 25)
        Me.lblGasGravity2.Name = "lblGasGravity2"
        Me.lblGasGravity2.PaddingRight = 2
        Me.lblGasGravity2.Size = New System.Drawing.Size(163, 20)
        Me.lblGasGravity2.TabIndex = 254
        Me.lblGasGravity2.Text = "Gas Gravity"
        Me.lblGasGravity2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtSepP2
        '
        '
        '
        '
        Me.txtSepP2.Border.Class = "TextBoxBorder"
        Me.txtSepP2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSepP2.Location = New System.Drawing.Point(173, 50)
        Me.txtSepP2.Name = "txtSepP2"
        Me.txtSepP2.Size = New System.Drawing.Size(85, 20)
        Me.txtSepP2.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.txtSepP2, "Input Separator Pressure")
        '
        'txtGasGravity2
        '
        '
        '
        '
        Me.txtGasGravity2.Border.Class = "TextBoxBorder"
        Me.txtGasGravity2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtGasGravity2.Location = New System.Drawing.Point(173, 25)
        Me.txtGasGravity2.Name = "txtGasGravity2"
        Me.txtGasGravity2.Size = New System.Drawing.Size(85, 20)
        Me.txtGasGravity2.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtGasGravity2, "Input Gas Gravity")
        '
        'lblSepP2
        '
        Me.lblSepP2.BackColor = System.Drawing.Color.Transparent
        Me.lblSepP2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSepP2.Location = New System.Drawing.Point(4, 50)
        Me.lblSepP2.Name = "lblSepP2"
        Me.lblSepP2.PaddingRight = 2
        Me.lblSepP2.Size = New System.Drawing.Size(163, 20)
        Me.lblSepP2.TabIndex = 261
        Me.lblSepP2.Text = "Separator P [psia]"
        Me.lblSepP2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblAvgGOR
        '
        Me.lblAvgGOR.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAvgGOR.BackColor = System.Drawing.Color.Transparent
        Me.lblAvgGOR.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAvgGOR.Location = New System.Drawing.Point(546, 294)
        Me.lblAvgGOR.Name = "lblAvgGOR"
        Me.lblAvgGOR.PaddingRight = 2
        Me.lblAvgGOR.Size = New System.Drawing.Size(105, 20)
        Me.lblAvgGOR.TabIndex = 255
        Me.lblAvgGOR.Text = "Average"
        Me.lblAvgGOR.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnCalculateGOR
        '
        Me.btnCalculateGOR.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculateGOR.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalculateGOR.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.btnCalculateGOR.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCalculateGOR.Location = New System.Drawing.Point(656, 344)
        Me.btnCalculateGOR.Name = "btnCalculateGOR"
        Me.btnCalculateGOR.Size = New System.Drawing.Size(85, 23)
        Me.btnCalculateGOR.TabIndex = 252
        Me.btnCalculateGOR.Text = "Calculate"
        '
        'txtAvgGOR
        '
        Me.txtAvgGOR.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.txtAvgGOR.Border.Class = "TextBoxBorder"
        Me.txtAvgGOR.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAvgGOR.Location = New System.Drawing.Point(656, 294)
        Me.txtAvgGOR.Name = "txtAvgGOR"
        Me.txtAvgGOR.Size = New System.Drawing.Size(85, 20)
        Me.txtAvgGOR.TabIndex = 250
        '
        'txtPb2
        '
        '
        '
        '
        Me.txtPb2.Border.Class = "TextBoxBorder"
        Me.txtPb2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPb2.Location = New System.Drawing.Point(173, 177)
        Me.txtPb2.Name = "txtPb2"
        Me.txtPb2.Size = New System.Drawing.Size(85, 20)
        Me.txtPb2.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.txtPb2, "Input Bubblepoint Pressure")
        '
        'lblStdGOR
        '
        Me.lblStdGOR.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStdGOR.BackColor = System.Drawing.Color.Transparent
        Me.lblStdGOR.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblStdGOR.Location = New System.Drawing.Point(546, 319)
        Me.lblStdGOR.Name = "lblStdGOR"
        Me.lblStdGOR.PaddingRight = 2
        Me.lblStdGOR.Size = New System.Drawing.Size(105, 20)
        Me.lblStdGOR.TabIndex = 256
        Me.lblStdGOR.Text = "Standard Deviation"
        Me.lblStdGOR.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblPb2
        '
        Me.lblPb2.BackColor = System.Drawing.Color.Transparent
        Me.lblPb2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPb2.Location = New System.Drawing.Point(4, 177)
        Me.lblPb2.Name = "lblPb2"
        Me.lblPb2.PaddingRight = 2
        Me.lblPb2.Size = New System.Drawing.Size(163, 20)
        Me.lblPb2.TabIndex = 258
        Me.lblPb2.Text = "Pb [psia]"
        Me.lblPb2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtStdGOR
        '
        Me.txtStdGOR.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.txtStdGOR.Border.Class = "TextBoxBorder"
        Me.txtStdGOR.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtStdGOR.Location = New System.Drawing.Point(656, 319)
        Me.txtStdGOR.Name = "txtStdGOR"
        Me.txtStdGOR.Size = New System.Drawing.Size(85, 20)
        Me.txtStdGOR.TabIndex = 251
        '
        'txtResT2
        '
        '
        '
        '
        Me.txtResT2.Border.Class = "TextBoxBorder"
        Me.txtResT2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtResT2.Location = New System.Drawing.Point(173, 137)
        Me.txtResT2.Name = "txtResT2"
        Me.txtResT2.Size = New System.Drawing.Size(85, 20)
        Me.txtResT2.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txtResT2, "Input Reservoir Temperature")
        '
        'lblResT2
        '
        Me.lblResT2.BackColor = System.Drawing.Color.Transparent
        Me.lblResT2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblResT2.Location = New System.Drawing.Point(4, 137)
        Me.lblResT2.Name = "lblResT2"
        Me.lblResT2.PaddingRight = 2
        Me.lblResT2.Size = New System.Drawing.Size(163, 20)
        Me.lblResT2.TabIndex = 257
        Me.lblResT2.Text = "Reservoir T [deg F]"
        Me.lblResT2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabPageAdv1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "Solution GOR"
        '
        'PanelGas
        '
        Me.PanelGas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelGas.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelGas.ColorSchemeStyle = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelGas.Controls.Add(Me.TabControl6)
        Me.PanelGas.Controls.Add(Me.TabGasInput)
        Me.PanelGas.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelGas.Location = New System.Drawing.Point(0, 30)
        Me.PanelGas.Name = "PanelGas"
        Me.PanelGas.Size = New System.Drawing.Size(773, 470)
        Me.PanelGas.TabIndex = 1
        '
        'TabControl6
        '
        Me.TabControl6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl6.BackColor = System.Drawing.Color.Transparent
        Me.TabControl6.CanReorderTabs = True
        Me.TabControl6.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl6.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(244, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(243, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(233, Byte), Integer)), 1.0!)})
        Me.TabControl6.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(255, Byte), Integer)), 1.0!)})
        Me.TabControl6.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(217, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(116, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), 1.0!)})
        Me.TabControl6.Controls.Add(Me.TabControlPanel16)
        Me.TabControl6.Controls.Add(Me.TabControlPanel17)
        Me.TabControl6.Location = New System.Drawing.Point(287, 3)
        Me.TabControl6.Name = "TabControl6"
        Me.TabControl6.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl6.SelectedTabIndex = 0
        Me.TabControl6.Size = New System.Drawing.Size(475, 453)
        Me.TabControl6.Style = CType(9, DevComponents.DotNetBar.eTabStripStyle)
        Me.TabControl6.TabIndex = 17
        Me.TabControl6.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl6.Tabs.Add(Me.TabItem16)
        Me.TabControl6.Tabs.Add(Me.TabItem17)
        Me.TabControl6.Text = "TabControl6"
        '
        'TabControlPanel16
        '
        Me.TabControlPanel16.Controls.Add(Me.GroupBox2)
        Me.TabControlPanel16.Controls.Add(Me.GroupBox4)
        Me.TabControlPanel16.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel16.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel16.Name = "TabControlPanel16"
        Me.TabControlPanel16.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel16.Size = New System.Drawing.Size(475, 431)
        Me.TabControlPanel16.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel16.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel16.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.TabControlPanel16.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel16.Style.GradientAngle = 90
        Me.TabControlPanel16.TabIndex = 1
        Me.TabControlPanel16.TabItem = Me.TabItem16
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupBox2.Controls.Add(Me.txtgPSteps)
        Me.GroupBox2.Controls.Add(Me.lblgPSteps)
        Me.GroupBox2.Controls.Add(Me.txtgMinPress)
        Me.GroupBox2.Controls.Add(Me.lblgMinPress)
        Me.GroupBox2.Controls.Add(Me.txtTemperature)
        Me.GroupBox2.Controls.Add(Me.lblTemperature)
        Me.GroupBox2.Controls.Add(Me.txtPressure)
        Me.GroupBox2.Controls.Add(Me.lblPressure)
        Me.GroupBox2.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupBox2.Location = New System.Drawing.Point(54, 13)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(359, 130)
        '
        '
        '
        Me.GroupBox2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupBox2.Style.BackColorGradientAngle = 90
        Me.GroupBox2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupBox2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox2.Style.BorderBottomWidth = 1
        Me.GroupBox2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupBox2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox2.Style.BorderLeftWidth = 1
        Me.GroupBox2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox2.Style.BorderRightWidth = 1
        Me.GroupBox2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox2.Style.BorderTopWidth = 1
        Me.GroupBox2.Style.CornerDiameter = 4
        Me.GroupBox2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupBox2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupBox2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupBox2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupBox2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupBox2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.Text = "Input Pressure and Temperature"
        '
        'txtgPSteps
        '
        '
        '
        '
        Me.txtgPSteps.Border.Class = "TextBoxBorder"
        Me.txtgPSteps.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtgPSteps.Location = New System.Drawing.Point(210, 81)
        Me.txtgPSteps.Name = "txtgPSteps"
        Me.txtgPSteps.Size = New System.Drawing.Size(85, 20)
        Me.txtgPSteps.TabIndex = 3
        Me.txtgPSteps.Text = "40"
        '
        'lblgPSteps
        '
        Me.lblgPSteps.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblgPSteps.Location = New System.Drawing.Point(41, 81)
        Me.lblgPSteps.Name = "lblgPSteps"
        Me.lblgPSteps.PaddingRight = 2
        Me.lblgPSteps.Size = New System.Drawing.Size(163, 20)
        Me.lblgPSteps.TabIndex = 332
        Me.lblgPSteps.Text = "Number of Pressure Steps"
        Me.lblgPSteps.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtgMinPress
        '
        '
        '
        '
        Me.txtgMinPress.Border.Class = "TextBoxBorder"
        Me.txtgMinPress.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtgMinPress.Location = New System.Drawing.Point(210, 57)
        Me.txtgMinPress.Name = "txtgMinPress"
        Me.txtgMinPress.Size = New System.Drawing.Size(85, 20)
        Me.txtgMinPress.TabIndex = 2
        Me.txtgMinPress.Text = "14.7"
        '
        'lblgMinPress
        '
        Me.lblgMinPress.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblgMinPress.Location = New System.Drawing.Point(41, 57)
        Me.lblgMinPress.Name = "lblgMinPress"
        Me.lblgMinPress.PaddingRight = 2
        Me.lblgMinPress.Size = New System.Drawing.Size(163, 20)
        Me.lblgMinPress.TabIndex = 331
        Me.lblgMinPress.Text = "Minimum Pressure [psia]"
        Me.lblgMinPress.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtTemperature
        '
        '
        '
        '
        Me.txtTemperature.Border.Class = "TextBoxBorder"
        Me.txtTemperature.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTemperature.Location = New System.Drawing.Point(210, 33)
        Me.txtTemperature.Name = "txtTemperature"
        Me.txtTemperature.Size = New System.Drawing.Size(85, 20)
        Me.txtTemperature.TabIndex = 1
        '
        'lblTemperature
        '
        Me.lblTemperature.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTemperature.Location = New System.Drawing.Point(41, 33)
        Me.lblTemperature.Name = "lblTemperature"
        Me.lblTemperature.PaddingRight = 2
        Me.lblTemperature.Size = New System.Drawing.Size(163, 20)
        Me.lblTemperature.TabIndex = 60
        Me.lblTemperature.Text = "Reservoir Temperature [deg F]"
        Me.lblTemperature.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtPressure
        '
        '
        '
        '
        Me.txtPressure.Border.Class = "TextBoxBorder"
        Me.txtPressure.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPressure.Location = New System.Drawing.Point(210, 8)
        Me.txtPressure.Name = "txtPressure"
        Me.txtPressure.Size = New System.Drawing.Size(85, 20)
        Me.txtPressure.TabIndex = 0
        '
        'lblPressure
        '
        Me.lblPressure.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPressure.Location = New System.Drawing.Point(41, 8)
        Me.lblPressure.Name = "lblPressure"
        Me.lblPressure.PaddingRight = 2
        Me.lblPressure.Size = New System.Drawing.Size(163, 20)
        Me.lblPressure.TabIndex = 58
        Me.lblPressure.Text = "Reservoir Pressure [psia]"
        Me.lblPressure.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupBox4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupBox4.Controls.Add(Me.lblWobbe)
        Me.GroupBox4.Controls.Add(Me.lblWobbe0)
        Me.GroupBox4.Controls.Add(Me.lstHeatValue)
        Me.GroupBox4.Controls.Add(Me.lblGHV)
        Me.GroupBox4.Controls.Add(Me.lblGHV0)
        Me.GroupBox4.Controls.Add(Me.lblGasGradient)
        Me.GroupBox4.Controls.Add(Me.lblGasGradient0)
        Me.GroupBox4.Controls.Add(Me.lblGasCompressibilty)
        Me.GroupBox4.Controls.Add(Me.lblGasCompressibilty0)
        Me.GroupBox4.Controls.Add(Me.lblGasViscosity)
        Me.GroupBox4.Controls.Add(Me.lblGasViscosity0)
        Me.GroupBox4.Controls.Add(Me.lblGasGravity)
        Me.GroupBox4.Controls.Add(Me.lblGasGravity0)
        Me.GroupBox4.Controls.Add(Me.btnCalculateGas)
        Me.GroupBox4.Controls.Add(Me.lblGasFVF)
        Me.GroupBox4.Controls.Add(Me.lblGasFVF0)
        Me.GroupBox4.Controls.Add(Me.lblExpfactor)
        Me.GroupBox4.Controls.Add(Me.lblExpfactor0)
        Me.GroupBox4.Controls.Add(Me.lblZfactor)
        Me.GroupBox4.Controls.Add(Me.lblZfactor0)
        Me.GroupBox4.Controls.Add(Me.lblPsTr)
        Me.GroupBox4.Controls.Add(Me.lblPsTr0)
        Me.GroupBox4.Controls.Add(Me.lblPsPr)
        Me.GroupBox4.Controls.Add(Me.lblPsPr0)
        Me.GroupBox4.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupBox4.Location = New System.Drawing.Point(54, 149)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(359, 270)
        '
        '
        '
        Me.GroupBox4.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupBox4.Style.BackColorGradientAngle = 90
        Me.GroupBox4.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupBox4.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox4.Style.BorderBottomWidth = 1
        Me.GroupBox4.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupBox4.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox4.Style.BorderLeftWidth = 1
        Me.GroupBox4.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox4.Style.BorderRightWidth = 1
        Me.GroupBox4.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox4.Style.BorderTopWidth = 1
        Me.GroupBox4.Style.CornerDiameter = 4
        Me.GroupBox4.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupBox4.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupBox4.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupBox4.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupBox4.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupBox4.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.Text = "Calculations"
        '
        'lblWobbe
        '
        '
        '
        '
        Me.lblWobbe.BackgroundStyle.Class = "TextBoxBorder"
        Me.lblWobbe.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWobbe.Location = New System.Drawing.Point(175, 206)
        Me.lblWobbe.Name = "lblWobbe"
        Me.lblWobbe.Size = New System.Drawing.Size(85, 20)
        Me.lblWobbe.TabIndex = 106
        '
        'lblWobbe0
        '
        Me.lblWobbe0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWobbe0.Location = New System.Drawing.Point(15, 206)
        Me.lblWobbe0.Name = "lblWobbe0"
        Me.lblWobbe0.PaddingRight = 2
        Me.lblWobbe0.Size = New System.Drawing.Size(155, 20)
        Me.lblWobbe0.TabIndex = 107
        Me.lblWobbe0.Text = "Wobbe Index"
        Me.lblWobbe0.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lstHeatValue
        '
        Me.lstHeatValue.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstHeatValue.ItemHeight = 14
        Me.lstHeatValue.Location = New System.Drawing.Point(263, 186)
        Me.lstHeatValue.Name = "lstHeatValue"
        Me.lstHeatValue.Size = New System.Drawing.Size(75, 20)
        Me.lstHeatValue.TabIndex = 105
        '
        'lblGHV
        '
        '
        '
        '
        Me.lblGHV.BackgroundStyle.Class = "TextBoxBorder"
        Me.lblGHV.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGHV.Location = New System.Drawing.Point(175, 186)
        Me.lblGHV.Name = "lblGHV"
        Me.lblGHV.Size = New System.Drawing.Size(85, 20)
        Me.lblGHV.TabIndex = 103
        '
        'lblGHV0
        '
        Me.lblGHV0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square

    End Sub

End Class
