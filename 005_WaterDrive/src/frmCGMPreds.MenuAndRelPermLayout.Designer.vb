Partial Class frmCGMPreds
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCGMPreds))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        '
        'barChartCRates
        '
        Me.barChartCRates.TabIndex = 9
        Me.barChartCRates.TabStop = False
        Me.barChartCRates.Text = "Bar2"
        '
        'cboPredictionChart
        '
        Me.cboPredictionChart.ComboWidth = 235
        Me.cboPredictionChart.DropDownHeight = 106
        Me.cboPredictionChart.ItemHeight = 17
        Me.cboPredictionChart.Name = "cboPredictionChart"
        Me.cboPredictionChart.Tooltip = "Select Chart to Display"
        '
        'btnMarkerSizeCRates
        '
        Me.btnMarkerSizeCRates.Icon = CType(resources.GetObject("btnMarkerSizeCRates.Icon"), System.Drawing.Icon)
        Me.btnMarkerSizeCRates.Name = "btnMarkerSizeCRates"
        Me.btnMarkerSizeCRates.Text = "ButtonItem1"
        Me.btnMarkerSizeCRates.Tooltip = "Change Marker Size"
        '
        'btnCopyChartCRates
        '
        Me.btnCopyChartCRates.BeginGroup = True
        Me.btnCopyChartCRates.ImageIndex = 5
        Me.btnCopyChartCRates.Name = "btnCopyChartCRates"
        Me.btnCopyChartCRates.Text = "ButtonItem9"
        Me.btnCopyChartCRates.Tooltip = "Copy Chart to Clipboard"
        '
        'btnSaveChartCRates
        '
        Me.btnSaveChartCRates.ImageIndex = 2
        Me.btnSaveChartCRates.Name = "btnSaveChartCRates"
        Me.btnSaveChartCRates.Text = "ButtonItem10"
        Me.btnSaveChartCRates.Tooltip = "Save Chart to File"
        '
        'TabItem8
        '
        Me.TabItem8.AttachedControl = Me.TabControlPanel9
        Me.TabItem8.Name = "TabItem8"
        Me.TabItem8.Text = "Chart Rates v's Time"
        '
        'TabControlPanel11
        '
        Me.TabControlPanel11.Controls.Add(Me.chartWORRecovery)
        Me.TabControlPanel11.Controls.Add(Me.barChartCWOR)
        Me.TabControlPanel11.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel11.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel11.Name = "TabControlPanel11"
        Me.TabControlPanel11.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel11.Size = New System.Drawing.Size(755, 426)
        '
        '
        '
        Me.TabControlPanel11.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel11.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel11.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel11.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel11.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel11.Style.GradientAngle = 90
        Me.TabControlPanel11.TabIndex = 3
        Me.TabControlPanel11.TabItem = Me.TabItem11
        '
        'chartWORRecovery
        '
        Me.chartWORRecovery.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        ChartArea1.Name = "ChartArea1"
        Me.chartWORRecovery.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.chartWORRecovery.Legends.Add(Legend1)
        Me.chartWORRecovery.Location = New System.Drawing.Point(3, 32)
        Me.chartWORRecovery.Name = "chartWORRecovery"
        Me.chartWORRecovery.Size = New System.Drawing.Size(748, 390)
        Me.chartWORRecovery.TabIndex = 10
        Me.chartWORRecovery.Text = "Chart1"
        '
        'barChartCWOR
        '
        Me.barChartCWOR.Dock = System.Windows.Forms.DockStyle.Top
        Me.barChartCWOR.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.barChartCWOR.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.barChartCWOR.Images = Me.ImageList2
        Me.barChartCWOR.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnMarkerSizeCWOR, Me.btnCopyChartCWOR, Me.btnSaveChartCWOR, Me.btnWORAxisC})
        Me.barChartCWOR.Location = New System.Drawing.Point(1, 1)
        Me.barChartCWOR.Name = "barChartCWOR"
        Me.barChartCWOR.Size = New System.Drawing.Size(753, 25)
        Me.barChartCWOR.Stretch = True
        Me.barChartCWOR.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.barChartCWOR.TabIndex = 9
        Me.barChartCWOR.TabStop = False
        Me.barChartCWOR.Text = "Bar3"
        '
        'btnMarkerSizeCWOR
        '
        Me.btnMarkerSizeCWOR.Icon = CType(resources.GetObject("btnMarkerSizeCWOR.Icon"), System.Drawing.Icon)
        Me.btnMarkerSizeCWOR.Name = "btnMarkerSizeCWOR"
        Me.btnMarkerSizeCWOR.Text = "ButtonItem1"
        Me.btnMarkerSizeCWOR.Tooltip = "Change Marker Size"
        '
        'btnCopyChartCWOR
        '
        Me.btnCopyChartCWOR.BeginGroup = True
        Me.btnCopyChartCWOR.ImageIndex = 5
        Me.btnCopyChartCWOR.Name = "btnCopyChartCWOR"
        Me.btnCopyChartCWOR.Text = "ButtonItem9"
        Me.btnCopyChartCWOR.Tooltip = "Copy Chart to Clipboard"
        '
        'btnSaveChartCWOR
        '
        Me.btnSaveChartCWOR.ImageIndex = 2
        Me.btnSaveChartCWOR.Name = "btnSaveChartCWOR"
        Me.btnSaveChartCWOR.Text = "ButtonItem10"
        Me.btnSaveChartCWOR.Tooltip = "Save Chart to File"
        '
        'btnWORAxisC
        '
        Me.btnWORAxisC.BeginGroup = True
        Me.btnWORAxisC.Name = "btnWORAxisC"
        Me.btnWORAxisC.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnYAxisLinearC, Me.btnYAxisLogC})
        Me.btnWORAxisC.Text = "Set WOR Chart Y Axis Type"
        '
        'btnYAxisLinearC
        '
        Me.btnYAxisLinearC.Name = "btnYAxisLinearC"
        Me.btnYAxisLinearC.Text = "Linear Y Axis"
        '
        'btnYAxisLogC
        '
        Me.btnYAxisLogC.Name = "btnYAxisLogC"
        Me.btnYAxisLogC.Text = "Logarithmic Y Axis"
        '
        'TabItem11
        '
        Me.TabItem11.AttachedControl = Me.TabControlPanel11
        Me.TabItem11.Name = "TabItem11"
        Me.TabItem11.Text = "Chart WOR v's Recovery Factor"
        '
        'lblLayerSTOOIP
        '
        Me.lblLayerSTOOIP.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblLayerSTOOIP.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblLayerSTOOIP.Location = New System.Drawing.Point(5, 9)
        Me.lblLayerSTOOIP.Name = "lblLayerSTOOIP"
        Me.lblLayerSTOOIP.PaddingRight = 2
        Me.lblLayerSTOOIP.Size = New System.Drawing.Size(220, 20)
        Me.lblLayerSTOOIP.TabIndex = 69
        Me.lblLayerSTOOIP.Text = "STOOIP [ mmstb ]"
        Me.lblLayerSTOOIP.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtLayerSTOOIP
        '
        '
        '
        '
        Me.txtLayerSTOOIP.Border.Class = "TextBoxBorder"
        Me.txtLayerSTOOIP.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtLayerSTOOIP, True)
        Me.txtLayerSTOOIP.Location = New System.Drawing.Point(230, 9)
        Me.txtLayerSTOOIP.Name = "txtLayerSTOOIP"
        Me.txtLayerSTOOIP.Size = New System.Drawing.Size(120, 20)
        Me.txtLayerSTOOIP.TabIndex = 68
        '
        'TabItem10
        '
        Me.TabItem10.AttachedControl = Me.TabControlPanel10
        Me.TabItem10.Name = "TabItem10"
        Me.TabItem10.Text = "Composite Layers Results"
        '
        'txtCoreyNw
        '
        Me.txtCoreyNw.AcceptsReturn = True
        Me.txtCoreyNw.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtCoreyNw.Border.Class = "TextBoxBorder"
        Me.txtCoreyNw.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCoreyNw.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCoreyNw.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCoreyNw, True)
        Me.txtCoreyNw.Location = New System.Drawing.Point(270, 43)
        Me.txtCoreyNw.MaxLength = 0
        Me.txtCoreyNw.Name = "txtCoreyNw"
        Me.txtCoreyNw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCoreyNw.Size = New System.Drawing.Size(80, 20)
        Me.txtCoreyNw.TabIndex = 216
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.ContextMenuBar1)
        Me.PanelEx1.Controls.Add(Me.mnuBar)
        Me.PanelEx1.Controls.Add(Me.TabControl1)
        Me.PanelEx1.Controls.Add(Me.btnClose)
        Me.PanelEx1.Controls.Add(Me.btnCalculate)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(792, 616)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.FormBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 1
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.ContextMenuBar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuBar1.Images = Me.ImageList2
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ctmnuTable})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(22, 578)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(144, 25)
        Me.ContextMenuBar1.Stretch = True
        Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ContextMenuBar1.TabIndex = 4
        Me.ContextMenuBar1.TabStop = False
        Me.ContextMenuBar1.Text = "ContextMenuBar1"
        '
        'ctmnuTable
        '
        Me.ctmnuTable.AutoExpandOnClick = True
        Me.ctmnuTable.Name = "ctmnuTable"
        Me.ctmnuTable.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnCopyStartTable, Me.btnCopyFillupTable, Me.btnCopyPostBreakTable, Me.btnCopyBaseCombinedTable, Me.btnCopyCombinedTable})
        Me.ctmnuTable.Text = "Table Context Menu"
        '
        'btnCopyStartTable
        '
        Me.btnCopyStartTable.ImageIndex = 5
        Me.btnCopyStartTable.Name = "btnCopyStartTable"
        Me.btnCopyStartTable.Text = "Copy Start to Interference Table"
        Me.btnCopyStartTable.Tooltip = "Copy Start to Interference Table to Clipboard"
        '
        'btnCopyFillupTable
        '
        Me.btnCopyFillupTable.ImageIndex = 5
        Me.btnCopyFillupTable.Name = "btnCopyFillupTable"
        Me.btnCopyFillupTable.Text = "Copy Fillup to Water Breakthrough Table"
        Me.btnCopyFillupTable.Tooltip = "Copy Fillup to Water Breakthrough Table to Clipboard"
        '
        'btnCopyPostBreakTable
        '
        Me.btnCopyPostBreakTable.ImageIndex = 5
        Me.btnCopyPostBreakTable.Name = "btnCopyPostBreakTable"
        Me.btnCopyPostBreakTable.Text = "Copy Post Water BreakthroughTable"
        Me.btnCopyPostBreakTable.Tooltip = "Copy Post Water Breakthrough Table to Clipboard"
        '
        'btnCopyBaseCombinedTable
        '
        Me.btnCopyBaseCombinedTable.ImageIndex = 5
        Me.btnCopyBaseCombinedTable.Name = "btnCopyBaseCombinedTable"
        Me.btnCopyBaseCombinedTable.Text = "Copy Base Layer Combined Results Table"
        Me.btnCopyBaseCombinedTable.Tooltip = "Copy Base Layer Combined Results Table to Clipboard"
        '
        'btnCopyCombinedTable
        '
        Me.btnCopyCombinedTable.BeginGroup = True
        Me.btnCopyCombinedTable.ImageIndex = 5
        Me.btnCopyCombinedTable.Name = "btnCopyCombinedTable"
        Me.btnCopyCombinedTable.Text = "Copy Composite Layers Results Table"
        Me.btnCopyCombinedTable.Tooltip = "Copy Composite Layers Results Table to Clipboard"
        '
        'mnuBar
        '
        Me.mnuBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.mnuBar.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.mnuBar.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.mnuBar.Images = Me.ImageList2
        Me.mnuBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnRecentFile, Me.btnOpen, Me.btnSave, Me.btnNew, Me.btnExample, Me.btnScreen, Me.btnPDF, Me.btnExcel, Me.cboAppUnits, Me.btnExit})
        Me.mnuBar.Location = New System.Drawing.Point(0, 0)
        Me.mnuBar.Name = "mnuBar"
        Me.mnuBar.Size = New System.Drawing.Size(792, 28)
        Me.mnuBar.Stretch = True
        Me.mnuBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.mnuBar.TabIndex = 3
        Me.mnuBar.TabStop = False
        Me.mnuBar.Text = "Bar1"
        '
        'btnRecentFile
        '
        Me.btnRecentFile.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnRecentFile.ImageIndex = 0
        Me.btnRecentFile.Name = "btnRecentFile"
        Me.btnRecentFile.Text = "Recent Files"
        Me.btnRecentFile.Tooltip = "Open Recently Used Files"
        '
        'btnOpen
        '
        Me.btnOpen.BeginGroup = True
        Me.btnOpen.ImageIndex = 1
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Text = "Open"
        Me.btnOpen.Tooltip = "Open File"
        '
        'btnSave
        '
        Me.btnSave.ImageIndex = 2
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Text = "ButtonItem2"
        Me.btnSave.Tooltip = "Save File As..."
        '
        'btnNew
        '
        Me.btnNew.ImageIndex = 3
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Text = "ButtonItem3"
        Me.btnNew.Tooltip = "Create New Case"
        '
        'btnExample
        '
        Me.btnExample.ImageIndex = 9
        Me.btnExample.Name = "btnExample"
        Me.btnExample.Text = "Example"
        Me.btnExample.Tooltip = "Load Example Dataset"
        '
        'btnScreen
        '
        Me.btnScreen.BeginGroup = True
        Me.btnScreen.ImageIndex = 4
        Me.btnScreen.Name = "btnScreen"
        Me.btnScreen.Text = "ButtonItem4"
        Me.btnScreen.Tooltip = "Screen capture active Window to Clipboard"
        '
        'btnPDF
        '
        Me.btnPDF.Enabled = False
        Me.btnPDF.ImageIndex = 11
        Me.btnPDF.Name = "btnPDF"
        Me.btnPDF.Text = "ButtonItem5"
        Me.btnPDF.Tooltip = "Create Adobe PDF Report"
        '
        'btnExcel
        '
        Me.btnExcel.Enabled = False
        Me.btnExcel.ImageIndex = 10
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Text = "ButtonItem6"
        Me.btnExcel.Tooltip = "Create Microsoft Excel Report"
        '
        'cboAppUnits
        '
        Me.cboAppUnits.ComboWidth = 120
        Me.cboAppUnits.DropDownHeight = 106
        Me.cboAppUnits.ItemHeight = 17
        Me.cboAppUnits.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2})
        Me.cboAppUnits.Name = "cboAppUnits"
        Me.ComboItem1.Text = "Oilfield Units"
        Me.ComboItem2.Text = "Metric Units"
        '
        'btnExit
        '
        Me.btnExit.BeginGroup = True
        Me.btnExit.ImageIndex = 13
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Text = "ButtonItem7"
        Me.btnExit.Tooltip = "Exit Application"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl1.BackColor = System.Drawing.Color.Transparent
        Me.TabControl1.CanReorderTabs = True
        '
        '
        '
        Me.TabControl1.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl1.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl1.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabControl1.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Location = New System.Drawing.Point(16, 34)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(759, 536)
        Me.TabControl1.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        Me.TabControl1.Tabs.Add(Me.TabItem2)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.TabControl4)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(759, 514)
        '
        '
        '
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabItem2
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "Calculation Results"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.TabControl2)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(759, 514)
        '
        '
        '
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'TabControl2
        '
        Me.TabControl2.BackColor = System.Drawing.Color.Transparent
        Me.TabControl2.CanReorderTabs = True
        '
        '
        '
        Me.TabControl2.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl2.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl2.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabControl2.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl2.Controls.Add(Me.TabControlPanel3)
        Me.TabControl2.Controls.Add(Me.TabControlPanel4)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(1, 1)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl2.SelectedTabIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(757, 512)
        Me.TabControl2.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.TabControl2.TabIndex = 1
        Me.TabControl2.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl2.Tabs.Add(Me.TabItem3)
        Me.TabControl2.Tabs.Add(Me.TabItem4)
        Me.TabControl2.Text = "TabControl2"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.TabControl3)
        Me.TabControlPanel3.Controls.Add(Me.grpBaseLayer)
        Me.TabControlPanel3.Controls.Add(Me.lblkro)
        Me.TabControlPanel3.Controls.Add(Me.cboArea)
        Me.TabControlPanel3.Controls.Add(Me.txtDP)
        Me.TabControlPanel3.Controls.Add(Me.lblDP)
        Me.TabControlPanel3.Controls.Add(Me.txtNpFillup)
        Me.TabControlPanel3.Controls.Add(Me.lblDistinjprod)
        Me.TabControlPanel3.Controls.Add(Me.lblNpFillup)
        Me.TabControlPanel3.Controls.Add(Me.lblSg)
        Me.TabControlPanel3.Controls.Add(Me.txtkrw)
        Me.TabControlPanel3.Controls.Add(Me.txtSg)
        Me.TabControlPanel3.Controls.Add(Me.lblkrw)
        Me.TabControlPanel3.Controls.Add(Me.lblSwc)
        Me.TabControlPanel3.Controls.Add(Me.txtkro)
        Me.TabControlPanel3.Controls.Add(Me.txtSwc)
        Me.TabControlPanel3.Controls.Add(Me.lblSor)
        Me.TabControlPanel3.Controls.Add(Me.txtUw)
        Me.TabControlPanel3.Controls.Add(Me.txtSor)
        Me.TabControlPanel3.Controls.Add(Me.lblUw)
        Me.TabControlPanel3.Controls.Add(Me.txtrei)
        Me.TabControlPanel3.Controls.Add(Me.txtUo)
        Me.TabControlPanel3.Controls.Add(Me.lblrei)
        Me.TabControlPanel3.Controls.Add(Me.lblUo)
        Me.TabControlPanel3.Controls.Add(Me.txtDistinjprod)
        Me.TabControlPanel3.Controls.Add(Me.txtWellRadius)
        Me.TabControlPanel3.Controls.Add(Me.lblBo)
        Me.TabControlPanel3.Controls.Add(Me.lblWellRadius)
        Me.TabControlPanel3.Controls.Add(Me.txtBo)
        Me.TabControlPanel3.Controls.Add(Me.txtArea)
        Me.TabControlPanel3.Controls.Add(Me.lblBw)
        Me.TabControlPanel3.Controls.Add(Me.lblArea)
        Me.TabControlPanel3.Controls.Add(Me.txtBw)
        Me.TabControlPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(757, 490)
        '
        '
        '
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 1
        Me.TabControlPanel3.TabItem = Me.TabItem3
        '
        'TabControl3
        '
        Me.TabControl3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl3.BackColor = System.Drawing.Color.Transparent
        Me.TabControl3.CanReorderTabs = True
        '
        '
        '
        Me.TabControl3.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl3.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl3.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabControl3.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl3.Controls.Add(Me.TabControlPanel5)
        Me.TabControl3.Controls.Add(Me.TabControlPanel6)
        Me.TabControl3.Location = New System.Drawing.Point(332, 124)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl3.SelectedTabIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(403, 340)
        Me.TabControl3.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.TabControl3.TabIndex = 233
        Me.TabControl3.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl3.Tabs.Add(Me.TabItem5)
        Me.TabControl3.Tabs.Add(Me.TabItem6)
        Me.TabControl3.Text = "TabControl3"
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.Controls.Add(Me.TabControl8)
        Me.TabControlPanel5.Controls.Add(Me.rdoRelPerm2)
        Me.TabControlPanel5.Controls.Add(Me.rdoRelPerm1)
        Me.TabControlPanel5.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(403, 318)
        '
        '
        '
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabIndex = 1
        Me.TabControlPanel5.TabItem = Me.TabItem5
        '
        'TabControl8
        '
        Me.TabControl8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl8.CanReorderTabs = True
        '
        '
        '
        Me.TabControl8.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl8.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl8.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabControl8.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl8.Controls.Add(Me.TabControlPanel20)
        Me.TabControl8.Controls.Add(Me.TabControlPanel21)
        Me.TabControl8.Location = New System.Drawing.Point(1, 30)
        Me.TabControl8.Name = "TabControl8"
        Me.TabControl8.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl8.SelectedTabIndex = 0
        Me.TabControl8.Size = New System.Drawing.Size(401, 287)
        Me.TabControl8.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.TabControl8.TabIndex = 2
        Me.TabControl8.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl8.Tabs.Add(Me.TabRelPermCorey)
        Me.TabControl8.Tabs.Add(Me.TabRelPermTable)
        Me.TabControl8.Text = "TabControl8"
        '
        'TabControlPanel20
        '
        Me.TabControlPanel20.Controls.Add(Me.lblCoreyNo)
        Me.TabControlPanel20.Controls.Add(Me.lblCoreyNw)
        Me.TabControlPanel20.Controls.Add(Me.txtCoreyNo)
        Me.TabControlPanel20.Controls.Add(Me.txtCoreyNw)
        Me.TabControlPanel20.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel20.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel20.Name = "TabControlPanel20"
        Me.TabControlPanel20.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel20.Size = New System.Drawing.Size(401, 265)
        '
        '
        '
        Me.TabControlPanel20.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel20.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel20.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel20.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel20.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel20.Style.GradientAngle = 90
        Me.TabControlPanel20.TabIndex = 1
        Me.TabControlPanel20.TabItem = Me.TabRelPermCorey
        '
        'lblCoreyNo
        '
        Me.lblCoreyNo.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblCoreyNo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCoreyNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCoreyNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCoreyNo.Location = New System.Drawing.Point(93, 18)
        Me.lblCoreyNo.Name = "lblCoreyNo"
        Me.lblCoreyNo.PaddingRight = 2
        Me.lblCoreyNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCoreyNo.Size = New System.Drawing.Size(172, 20)
        Me.lblCoreyNo.TabIndex = 213
        Me.lblCoreyNo.Text = "Corey Oil Exponent, No"
        Me.lblCoreyNo.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblCoreyNw
        '
        Me.lblCoreyNw.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblCoreyNw.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCoreyNw.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCoreyNw.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCoreyNw.Location = New System.Drawing.Point(93, 43)
        Me.lblCoreyNw.Name = "lblCoreyNw"
        Me.lblCoreyNw.PaddingRight = 2
        Me.lblCoreyNw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCoreyNw.Size = New System.Drawing.Size(172, 20)
        Me.lblCoreyNw.TabIndex = 215
        Me.lblCoreyNw.Text = "Corey Water Exponent, Nw"
        Me.lblCoreyNw.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtCoreyNo
        '
        Me.txtCoreyNo.AcceptsReturn = True
        Me.txtCoreyNo.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtCoreyNo.Border.Class = "TextBoxBorder"
        Me.txtCoreyNo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCoreyNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCoreyNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCoreyNo, True)
        Me.txtCoreyNo.Location = New System.Drawing.Point(270, 18)
        Me.txtCoreyNo.MaxLength = 0
        Me.txtCoreyNo.Name = "txtCoreyNo"
        Me.txtCoreyNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCoreyNo.Size = New System.Drawing.Size(80, 20)
        Me.txtCoreyNo.TabIndex = 214
        '
        'TabRelPermCorey
        '
        Me.TabRelPermCorey.AttachedControl = Me.TabControlPanel20
        Me.TabRelPermCorey.Name = "TabRelPermCorey"
        Me.TabRelPermCorey.Text = "Input Corey Coefficients"
        '
        'TabControlPanel21
        '
        Me.TabControlPanel21.Controls.Add(Me.gridRelPerms)
        Me.TabControlPanel21.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel21.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel21.Name = "TabControlPanel21"
        Me.TabControlPanel21.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel21.Size = New System.Drawing.Size(401, 265)
        '
        '
        '
        Me.TabControlPanel21.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel21.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel21.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel21.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel21.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel21.Style.GradientAngle = 90
        Me.TabControlPanel21.TabIndex = 2
        Me.TabControlPanel21.TabItem = Me.TabRelPermTable
        '
        'gridRelPerms
        '
        Me.gridRelPerms.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridRelPerms.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridRelPerms.AutoClipboard = True
        Me.gridRelPerms.ColumnInfo = "3,0,0,0,0,85,Columns:"
        Me.gridRelPerms.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridRelPerms.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.gridRelPerms.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridRelPerms.Location = New System.Drawing.Point(1, 1)
        Me.gridRelPerms.Name = "gridRelPerms"
        Me.gridRelPerms.Rows.Count = 1001
        Me.gridRelPerms.Rows.DefaultSize = 17
        Me.gridRelPerms.Size = New System.Drawing.Size(399, 263)
        Me.gridRelPerms.TabIndex = 0
        Me.gridRelPerms.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'TabRelPermTable
        '
        Me.TabRelPermTable.AttachedControl = Me.TabControlPanel21
        Me.TabRelPermTable.Name = "TabRelPermTable"
        Me.TabRelPermTable.Text = "Input Table Values"
        '
        'rdoRelPerm2
        '
        Me.rdoRelPerm2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.rdoRelPerm2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rdoRelPerm2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdoRelPerm2.Location = New System.Drawing.Point(212, 4)
        Me.rdoRelPerm2.Name = "rdoRelPerm2"
        Me.rdoRelPerm2.Size = New System.Drawing.Size(154, 19)
        Me.rdoRelPerm2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.rdoRelPerm2.TabIndex = 1
        Me.rdoRelPerm2.Text = "Input Table Values"
        '
        'rdoRelPerm1
        '
        Me.rdoRelPerm1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.rdoRelPerm1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rdoRelPerm1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdoRelPerm1.Checked = True
        Me.rdoRelPerm1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rdoRelPerm1.CheckValue = "Y"
        Me.rdoRelPerm1.Location = New System.Drawing.Point(42, 4)
        Me.rdoRelPerm1.Name = "rdoRelPerm1"
        Me.rdoRelPerm1.Size = New System.Drawing.Size(154, 19)
        Me.rdoRelPerm1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.rdoRelPerm1.TabIndex = 0
        Me.rdoRelPerm1.Text = "Input Corey Coefficients"
        '
        'TabItem5
        '
        Me.TabItem5.AttachedControl = Me.TabControlPanel5
        Me.TabItem5.Name = "TabItem5"
        Me.TabItem5.Text = "Input Relative Permeability"
        '
        'TabControlPanel6
        '
        Me.TabControlPanel6.Controls.Add(Me.chartRelPerm)
        Me.TabControlPanel6.DisabledBackColor = System.Drawing.Color.Empty
    End Sub
End Class
