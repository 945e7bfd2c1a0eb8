Partial Class frmCO2Flood
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCO2Flood))
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.Location = New System.Drawing.Point(55, 620)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(141, 25)
        Me.ContextMenuBar1.Stretch = True
        Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.ContextMenuBar1.TabIndex = 176
        Me.ContextMenuBar1.TabStop = False
        Me.ContextMenuBar1.Text = "ContextMenuBar1"
        Me.ctmnuTable.AutoExpandOnClick = True
        Me.ctmnuTable.Name = "ctmnuTable"
        Me.ctmnuTable.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ctmnuCopyProfile, Me.ctmnuCopyChartPrediction, Me.ctmnuSaveChartPrediction, Me.ctmnuCopyEconomics1, Me.ctmnuCopyEconomics2, Me.ctmnuCopyChartEconomics, Me.ctmnuSaveChartEconomics})
        Me.ctmnuTable.Text = "Context Menu"
        '
        'ctmnuCopyProfile
        '
        Me.ctmnuCopyProfile.ImageIndex = 5
        Me.ctmnuCopyProfile.Name = "ctmnuCopyProfile"
        Me.ctmnuCopyProfile.Text = "Copy Profile Results Table"
        Me.ctmnuCopyProfile.Tooltip = "Copy Profile Results Table to Clipboard"
        '
        'ctmnuCopyChartPrediction
        '
        Me.ctmnuCopyChartPrediction.BeginGroup = True
        Me.ctmnuCopyChartPrediction.ImageIndex = 8
        Me.ctmnuCopyChartPrediction.Name = "ctmnuCopyChartPrediction"
        Me.ctmnuCopyChartPrediction.Text = "Copy Profile Results Chart to Clipboard"
        Me.ctmnuCopyChartPrediction.Tooltip = "Copy Chart to Clipboard"
        '
        'ctmnuSaveChartPrediction
        '
        Me.ctmnuSaveChartPrediction.ImageIndex = 2
        Me.ctmnuSaveChartPrediction.Name = "ctmnuSaveChartPrediction"
        Me.ctmnuSaveChartPrediction.Text = "Save Profile Results Chart to File"
        Me.ctmnuSaveChartPrediction.Tooltip = "Save Profile Results Chart to File"
        '
        'ctmnuCopyEconomics1
        '
        Me.ctmnuCopyEconomics1.BeginGroup = True
        Me.ctmnuCopyEconomics1.ImageIndex = 5
        Me.ctmnuCopyEconomics1.Name = "ctmnuCopyEconomics1"
        Me.ctmnuCopyEconomics1.Text = "Copy Economic Results Table"
        Me.ctmnuCopyEconomics1.Tooltip = "Copy Economic Results Table to Clipboard"
        '
        'ctmnuCopyEconomics2
        '
        Me.ctmnuCopyEconomics2.ImageIndex = 5
        Me.ctmnuCopyEconomics2.Name = "ctmnuCopyEconomics2"
        Me.ctmnuCopyEconomics2.Text = "Copy Economic Summary Table"
        Me.ctmnuCopyEconomics2.Tooltip = "Copy Economic Summary Table to Clipboard"
        '
        'ctmnuCopyChartEconomics
        '
        Me.ctmnuCopyChartEconomics.BeginGroup = True
        Me.ctmnuCopyChartEconomics.ImageIndex = 8
        Me.ctmnuCopyChartEconomics.Name = "ctmnuCopyChartEconomics"
        Me.ctmnuCopyChartEconomics.Text = "Copy Economic Results Chart to Clipboard"
        Me.ctmnuCopyChartEconomics.Tooltip = "Copy Chart to Clipboard"
        '
        'ctmnuSaveChartEconomics
        '
        Me.ctmnuSaveChartEconomics.ImageIndex = 2
        Me.ctmnuSaveChartEconomics.Name = "ctmnuSaveChartEconomics"
        Me.ctmnuSaveChartEconomics.Text = "Save Economic Results Chart to File"
        Me.ctmnuSaveChartEconomics.Tooltip = "Save Economic Results Chart to File"
        '
        'ChartPrediction
        '
        Me.ChartPrediction.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        ChartArea2.Name = "Default"
        Me.ChartPrediction.ChartAreas.Add(ChartArea2)
        Me.ContextMenuBar1.SetContextMenuEx(Me.ChartPrediction, Me.ctmnuTable)
        Legend2.Name = "Default"
        Me.ChartPrediction.Legends.Add(Legend2)
        Me.ChartPrediction.Location = New System.Drawing.Point(4, 4)
        Me.ChartPrediction.Name = "ChartPrediction"
        Me.ChartPrediction.Size = New System.Drawing.Size(694, 350)
        Me.ChartPrediction.TabIndex = 174
        Me.ChartPrediction.Text = "Chart1"
        Me.ChartPrediction.Visible = False
        '
        'gridEconomicResults
        '
        Me.gridEconomicResults.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridEconomicResults.AutoClipboard = True
        Me.gridEconomicResults.ClipboardCopyMode = C1.Win.C1FlexGrid.ClipboardCopyModeEnum.DataOnly
        Me.gridEconomicResults.ColumnInfo = "42,1,0,0,0,85,Columns:"
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridEconomicResults, Me.ctmnuTable)
        Me.gridEconomicResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridEconomicResults.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.gridEconomicResults.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridEconomicResults.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridEconomicResults.Location = New System.Drawing.Point(1, 1)
        Me.gridEconomicResults.Name = "gridEconomicResults"
        Me.gridEconomicResults.Rows.Count = 11
        Me.gridEconomicResults.Rows.DefaultSize = 19
        Me.gridEconomicResults.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.gridEconomicResults.Size = New System.Drawing.Size(700, 385)
        Me.gridEconomicResults.StyleInfo = resources.GetString("gridEconomicResults.StyleInfo")
        Me.gridEconomicResults.TabIndex = 16
        Me.gridEconomicResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'chartEconomics
        '
        Me.chartEconomics.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        ChartArea3.Name = "Default"
        Me.chartEconomics.ChartAreas.Add(ChartArea3)
        Me.ContextMenuBar1.SetContextMenuEx(Me.chartEconomics, Me.ctmnuTable)
        Me.chartEconomics.Location = New System.Drawing.Point(4, 5)
        Me.chartEconomics.Name = "chartEconomics"
        Me.chartEconomics.Size = New System.Drawing.Size(694, 350)
        Me.chartEconomics.TabIndex = 177
        Me.chartEconomics.Text = "Chart1"
        Me.chartEconomics.Visible = False
        '
        'gridEconomicSummary
        '
        Me.gridEconomicSummary.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridEconomicSummary.AutoClipboard = True
        Me.gridEconomicSummary.ClipboardCopyMode = C1.Win.C1FlexGrid.ClipboardCopyModeEnum.DataOnly
        Me.gridEconomicSummary.ColumnInfo = "4,1,0,0,0,85,Columns:"
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridEconomicSummary, Me.ctmnuTable)
        Me.gridEconomicSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridEconomicSummary.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.gridEconomicSummary.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridEconomicSummary.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridEconomicSummary.Location = New System.Drawing.Point(1, 1)
        Me.gridEconomicSummary.Name = "gridEconomicSummary"
        Me.gridEconomicSummary.Rows.Count = 44
        Me.gridEconomicSummary.Rows.DefaultSize = 19
        Me.gridEconomicSummary.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.gridEconomicSummary.Size = New System.Drawing.Size(700, 385)
        Me.gridEconomicSummary.StyleInfo = resources.GetString("gridEconomicSummary.StyleInfo")
        Me.gridEconomicSummary.TabIndex = 17
        Me.gridEconomicSummary.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'TabMain
        '
        Me.TabMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabMain.BackColor = System.Drawing.Color.Transparent
        Me.TabMain.CanReorderTabs = True
        '
        '
        '
        Me.TabMain.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabMain.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabMain.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabMain.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabMain.Controls.Add(Me.TabControlPanel3)
        Me.TabMain.Controls.Add(Me.TabPanelReservoirData)
        Me.TabMain.Controls.Add(Me.TabPanelEconomics)
        Me.TabMain.Controls.Add(Me.TabPanelControls)
        Me.TabMain.Location = New System.Drawing.Point(16, 157)
        Me.TabMain.Name = "TabMain"
        Me.TabMain.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabMain.SelectedTabIndex = 0
        Me.TabMain.Size = New System.Drawing.Size(706, 457)
        Me.TabMain.Style = DevComponents.DotNetBar.eTabStripStyle.Office2010
        Me.TabMain.TabIndex = 172
        Me.TabMain.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabMain.Tabs.Add(Me.TabReservoirData)
        Me.TabMain.Tabs.Add(Me.TabControls)
        Me.TabMain.Tabs.Add(Me.TabEconomicSetup)
        Me.TabMain.Tabs.Add(Me.TabItem3)
        '
        'TabPanelEconomics
        '
        Me.TabPanelEconomics.Controls.Add(Me.TabControl1)
        Me.TabPanelEconomics.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPanelEconomics.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPanelEconomics.Location = New System.Drawing.Point(0, 22)
        Me.TabPanelEconomics.Name = "TabPanelEconomics"
        Me.TabPanelEconomics.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPanelEconomics.Size = New System.Drawing.Size(706, 435)
        '
        '
        '
        Me.TabPanelEconomics.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPanelEconomics.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPanelEconomics.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPanelEconomics.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPanelEconomics.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPanelEconomics.Style.GradientAngle = 90
        Me.TabPanelEconomics.TabIndex = 4
        Me.TabPanelEconomics.TabItem = Me.TabEconomicSetup
        '
        'TabControl1
        '
        Me.TabControl1.CanReorderTabs = True
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Controls.Add(Me.TabControlPanel8)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(1, 1)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(704, 433)
        Me.TabControl1.Style = DevComponents.DotNetBar.eTabStripStyle.Office2010
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabItem2)
        Me.TabControl1.Tabs.Add(Me.TabItem8)
        Me.TabControl1.Tabs.Add(Me.TabItem6)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.grpPatterns)
        Me.TabControlPanel1.Controls.Add(Me.grpDebt)
        Me.TabControlPanel1.Controls.Add(Me.cboIDEBT)
        Me.TabControlPanel1.Controls.Add(Me.lblIDEBT)
        Me.TabControlPanel1.Controls.Add(Me.cboIPLIF)
        Me.TabControlPanel1.Controls.Add(Me.lblIPLIF)
        Me.TabControlPanel1.Controls.Add(Me.cboIDISC)
        Me.TabControlPanel1.Controls.Add(Me.txtM)
        Me.TabControlPanel1.Controls.Add(Me.lblM)
        Me.TabControlPanel1.Controls.Add(Me.lblIDISC)
        Me.TabControlPanel1.Controls.Add(Me.lblIYPL)
        Me.TabControlPanel1.Controls.Add(Me.txtIYCS)
        Me.TabControlPanel1.Controls.Add(Me.txtIYPL)
        Me.TabControlPanel1.Controls.Add(Me.lblIYCS)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(704, 411)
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
        Me.TabControlPanel1.TabIndex = 0
        Me.TabControlPanel1.TabItem = Me.TabItem2
        '
        'grpPatterns
        '
        Me.grpPatterns.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.grpPatterns.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpPatterns.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpPatterns.Controls.Add(Me.tblPatternPerYear)
        Me.grpPatterns.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpPatterns.Location = New System.Drawing.Point(351, 120)
        Me.grpPatterns.Name = "grpPatterns"
        Me.grpPatterns.Size = New System.Drawing.Size(344, 275)
        '
        '
        '
        Me.grpPatterns.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpPatterns.Style.BackColorGradientAngle = 90
        Me.grpPatterns.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpPatterns.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpPatterns.Style.BorderBottomWidth = 1
        Me.grpPatterns.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpPatterns.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpPatterns.Style.BorderLeftWidth = 1
        Me.grpPatterns.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpPatterns.Style.BorderRightWidth = 1
        Me.grpPatterns.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpPatterns.Style.BorderTopWidth = 1
        Me.grpPatterns.Style.CornerDiameter = 4
        Me.grpPatterns.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpPatterns.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpPatterns.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.grpPatterns.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpPatterns.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpPatterns.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpPatterns.TabIndex = 7
        Me.grpPatterns.Text = "Number of Patterns per Year"
        '
        'tblPatternPerYear
        '
        Me.tblPatternPerYear.AutoClipboard = True
        Me.tblPatternPerYear.ColumnInfo = "3,1,0,0,0,95,Columns:"
        Me.tblPatternPerYear.Location = New System.Drawing.Point(15, 8)
        Me.tblPatternPerYear.Name = "tblPatternPerYear"
        Me.tblPatternPerYear.Rows.DefaultSize = 19
        Me.tblPatternPerYear.Size = New System.Drawing.Size(309, 235)
        Me.tblPatternPerYear.TabIndex = 0
        '
        'grpDebt
        '
        Me.grpDebt.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.grpDebt.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpDebt.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpDebt.Controls.Add(Me.txtNYPAID)
        Me.grpDebt.Controls.Add(Me.lblNYPAID)
        Me.grpDebt.Controls.Add(Me.txtNYRRPY)
        Me.grpDebt.Controls.Add(Me.lblNYRRPY)
        Me.grpDebt.Controls.Add(Me.txtDBTINT)
        Me.grpDebt.Controls.Add(Me.lblDBTINT)
        Me.grpDebt.Controls.Add(Me.txtPCTDBT)
        Me.grpDebt.Controls.Add(Me.lblPCTDBT)
        Me.grpDebt.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpDebt.Location = New System.Drawing.Point(44, 250)
        Me.grpDebt.Name = "grpDebt"
        Me.grpDebt.Size = New System.Drawing.Size(288, 145)
        '
        '
        '
        Me.grpDebt.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpDebt.Style.BackColorGradientAngle = 90
        Me.grpDebt.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpDebt.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpDebt.Style.BorderBottomWidth = 1
        Me.grpDebt.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpDebt.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpDebt.Style.BorderLeftWidth = 1
        Me.grpDebt.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpDebt.Style.BorderRightWidth = 1
        Me.grpDebt.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpDebt.Style.BorderTopWidth = 1
        Me.grpDebt.Style.CornerDiameter = 4
        Me.grpDebt.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpDebt.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpDebt.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.grpDebt.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpDebt.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpDebt.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpDebt.TabIndex = 8
        Me.grpDebt.Text = "Debt Input"
        Me.grpDebt.Visible = False
        '
        'lblNYPAID
        '
        Me.lblNYPAID.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblNYPAID.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNYPAID.BackgroundStyle.PaddingBottom = 1
        Me.lblNYPAID.BackgroundStyle.PaddingLeft = 1
        Me.lblNYPAID.BackgroundStyle.PaddingRight = 1
        Me.lblNYPAID.BackgroundStyle.PaddingTop = 1
        Me.lblNYPAID.Location = New System.Drawing.Point(6, 87)
        Me.lblNYPAID.Name = "lblNYPAID"
        Me.lblNYPAID.Size = New System.Drawing.Size(167, 20)
        Me.lblNYPAID.TabIndex = 171
        Me.lblNYPAID.Text = "Year of Repayment End"
        Me.lblNYPAID.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblDBTINT
        '
        Me.lblDBTINT.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblDBTINT.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDBTINT.BackgroundStyle.PaddingBottom = 1
        Me.lblDBTINT.BackgroundStyle.PaddingLeft = 1
        Me.lblDBTINT.BackgroundStyle.PaddingRight = 1
        Me.lblDBTINT.BackgroundStyle.PaddingTop = 1
        Me.lblDBTINT.Location = New System.Drawing.Point(6, 35)
        Me.lblDBTINT.Name = "lblDBTINT"
        Me.lblDBTINT.Size = New System.Drawing.Size(167, 20)
        Me.lblDBTINT.TabIndex = 167
        Me.lblDBTINT.Text = "Debt Interest Rate, %"
        Me.lblDBTINT.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblPCTDBT
        '
        Me.lblPCTDBT.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblPCTDBT.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPCTDBT.BackgroundStyle.PaddingBottom = 1
        Me.lblPCTDBT.BackgroundStyle.PaddingLeft = 1
        Me.lblPCTDBT.BackgroundStyle.PaddingRight = 1
        Me.lblPCTDBT.BackgroundStyle.PaddingTop = 1
        Me.lblPCTDBT.Location = New System.Drawing.Point(6, 9)
        Me.lblPCTDBT.Name = "lblPCTDBT"
        Me.lblPCTDBT.Size = New System.Drawing.Size(167, 20)
        Me.lblPCTDBT.TabIndex = 165
        Me.lblPCTDBT.Text = "Percent of Capital Borrowed"
        Me.lblPCTDBT.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblIDEBT
        '
        Me.lblIDEBT.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblIDEBT.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblIDEBT.BackgroundStyle.PaddingBottom = 1
        Me.lblIDEBT.BackgroundStyle.PaddingLeft = 1
        Me.lblIDEBT.BackgroundStyle.PaddingRight = 1
        Me.lblIDEBT.BackgroundStyle.PaddingTop = 1
        Me.lblIDEBT.Location = New System.Drawing.Point(23, 95)
        Me.lblIDEBT.Name = "lblIDEBT"
        Me.lblIDEBT.Size = New System.Drawing.Size(218, 20)
        Me.lblIDEBT.TabIndex = 219
        Me.lblIDEBT.Text = "Debt Calculation Option"
        Me.lblIDEBT.TextAlignment = System.Drawing.StringAlignment.Far
        Me.lblIDEBT.Visible = False
        '
        'lblIPLIF
        '
        Me.lblIPLIF.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblIPLIF.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblIPLIF.BackgroundStyle.PaddingBottom = 1
        Me.lblIPLIF.BackgroundStyle.PaddingLeft = 1
        Me.lblIPLIF.BackgroundStyle.PaddingRight = 1
        Me.lblIPLIF.BackgroundStyle.PaddingTop = 1
        Me.lblIPLIF.Location = New System.Drawing.Point(23, 69)
        Me.lblIPLIF.Name = "lblIPLIF"
        Me.lblIPLIF.Size = New System.Drawing.Size(218, 20)
        Me.lblIPLIF.TabIndex = 217
        Me.lblIPLIF.Text = "Economic Life Option"
        Me.lblIPLIF.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblM
        '
        Me.lblM.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblM.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblM.BackgroundStyle.PaddingBottom = 1
        Me.lblM.BackgroundStyle.PaddingLeft = 1
        Me.lblM.BackgroundStyle.PaddingRight = 1
        Me.lblM.BackgroundStyle.PaddingTop = 1
        Me.lblM.Location = New System.Drawing.Point(23, 14)
        Me.lblM.Name = "lblM"
        Me.lblM.Size = New System.Drawing.Size(218, 20)
        Me.lblM.TabIndex = 163
        Me.lblM.Text = "Number of Project Years"
        Me.lblM.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblIDISC
        '
        Me.lblIDISC.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblIDISC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblIDISC.BackgroundStyle.PaddingBottom = 1
        Me.lblIDISC.BackgroundStyle.PaddingLeft = 1
        Me.lblIDISC.BackgroundStyle.PaddingRight = 1
        Me.lblIDISC.BackgroundStyle.PaddingTop = 1
        Me.lblIDISC.Location = New System.Drawing.Point(23, 41)
        Me.lblIDISC.Name = "lblIDISC"
        Me.lblIDISC.Size = New System.Drawing.Size(218, 20)
        Me.lblIDISC.TabIndex = 174
        Me.lblIDISC.Text = "Discounting Method"
        Me.lblIDISC.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblIYPL
        '
        Me.lblIYPL.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblIYPL.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblIYPL.BackgroundStyle.PaddingBottom = 1
        Me.lblIYPL.BackgroundStyle.PaddingLeft = 1
        Me.lblIYPL.BackgroundStyle.PaddingRight = 1
        Me.lblIYPL.BackgroundStyle.PaddingTop = 1
        Me.lblIYPL.Location = New System.Drawing.Point(23, 120)
        Me.lblIYPL.Name = "lblIYPL"
        Me.lblIYPL.Size = New System.Drawing.Size(218, 20)
        Me.lblIYPL.TabIndex = 176
        Me.lblIYPL.Text = "Year Pipeline Capital Spent"
        Me.lblIYPL.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblIYCS
        '
        Me.lblIYCS.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblIYCS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblIYCS.BackgroundStyle.PaddingBottom = 1
        Me.lblIYCS.BackgroundStyle.PaddingLeft = 1
        Me.lblIYCS.BackgroundStyle.PaddingRight = 1
        Me.lblIYCS.BackgroundStyle.PaddingTop = 1
        Me.lblIYCS.Location = New System.Drawing.Point(23, 146)
        Me.lblIYCS.Name = "lblIYCS"
        Me.lblIYCS.Size = New System.Drawing.Size(218, 20)
        Me.lblIYCS.TabIndex = 178
        Me.lblIYCS.Text = "Year CO2 Recycle Plant Capital Spent"
        Me.lblIYCS.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel1
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "Economic Setup"
        '
        'TabControlPanel8
        '
        Me.TabControlPanel8.Controls.Add(Me.grpRangePriceCosts)
        Me.TabControlPanel8.Controls.Add(Me.txtCPIPL)
        Me.TabControlPanel8.Controls.Add(Me.LabelX30)
        Me.TabControlPanel8.Controls.Add(Me.txtPCAP)
        Me.TabControlPanel8.Controls.Add(Me.LabelX31)
        Me.TabControlPanel8.Controls.Add(Me.txtPFOC)
        Me.TabControlPanel8.Controls.Add(Me.LabelX32)
        Me.TabControlPanel8.Controls.Add(Me.txtPDPM)
        Me.TabControlPanel8.Controls.Add(Me.LabelX33)
        Me.TabControlPanel8.Controls.Add(Me.txtPIPEL)
        Me.TabControlPanel8.Controls.Add(Me.LabelX34)
        Me.TabControlPanel8.Controls.Add(Me.txtCOSTRT)
        Me.TabControlPanel8.Controls.Add(Me.LabelX27)
        Me.TabControlPanel8.Controls.Add(Me.txtWTCOST)
        Me.TabControlPanel8.Controls.Add(Me.LabelX26)
        Me.TabControlPanel8.Controls.Add(Me.txtWOCOST)
        Me.TabControlPanel8.Controls.Add(Me.LabelX25)
        Me.TabControlPanel8.Controls.Add(Me.txtCSCAP)
        Me.TabControlPanel8.Controls.Add(Me.LabelX24)
        Me.TabControlPanel8.Controls.Add(Me.txtCSEP)
        Me.TabControlPanel8.Controls.Add(Me.LabelX23)
        Me.TabControlPanel8.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel8.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel8.Name = "TabControlPanel8"
        Me.TabControlPanel8.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel8.Size = New System.Drawing.Size(704, 411)
        '
        '
        '
        Me.TabControlPanel8.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel8.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel8.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel8.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel8.Style.GradientAngle = 90
        Me.TabControlPanel8.TabIndex = 0
        Me.TabControlPanel8.TabItem = Me.TabItem8
        '
        'grpRangePriceCosts
        '
        Me.grpRangePriceCosts.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.grpRangePriceCosts.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpRangePriceCosts.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpRangePriceCosts.Controls.Add(Me.LabelX36)
        Me.grpRangePriceCosts.Controls.Add(Me.txtCIPH)
        Me.grpRangePriceCosts.Controls.Add(Me.lblPOM)
        Me.grpRangePriceCosts.Controls.Add(Me.txtCIPM)
        Me.grpRangePriceCosts.Controls.Add(Me.txtPOL)
        Me.grpRangePriceCosts.Controls.Add(Me.txtCIPL)
        Me.grpRangePriceCosts.Controls.Add(Me.txtPOM)
        Me.grpRangePriceCosts.Controls.Add(Me.lblCIPM)
        Me.grpRangePriceCosts.Controls.Add(Me.LabelX37)
        Me.grpRangePriceCosts.Controls.Add(Me.txtCTPH)
        Me.grpRangePriceCosts.Controls.Add(Me.txtPOH)
        Me.grpRangePriceCosts.Controls.Add(Me.txtCTPM)
        Me.grpRangePriceCosts.Controls.Add(Me.LabelX38)
        Me.grpRangePriceCosts.Controls.Add(Me.txtCTPL)
        Me.grpRangePriceCosts.Controls.Add(Me.lblPGM)
        Me.grpRangePriceCosts.Controls.Add(Me.lblCTPM)
        Me.grpRangePriceCosts.Controls.Add(Me.txtPGL)
        Me.grpRangePriceCosts.Controls.Add(Me.txtTRPH)
        Me.grpRangePriceCosts.Controls.Add(Me.txtPGM)
        Me.grpRangePriceCosts.Controls.Add(Me.txtTRPM)
        Me.grpRangePriceCosts.Controls.Add(Me.txtPGH)
        Me.grpRangePriceCosts.Controls.Add(Me.txtTRPL)
        Me.grpRangePriceCosts.Controls.Add(Me.lblPIM)
        Me.grpRangePriceCosts.Controls.Add(Me.lblTRPM)
        Me.grpRangePriceCosts.Controls.Add(Me.txtPIL)
        Me.grpRangePriceCosts.Controls.Add(Me.txtOPCH)
        Me.grpRangePriceCosts.Controls.Add(Me.txtPIM)
        Me.grpRangePriceCosts.Controls.Add(Me.txtOPCM)
        Me.grpRangePriceCosts.Controls.Add(Me.txtPIH)
        Me.grpRangePriceCosts.Controls.Add(Me.txtOPCL)
        Me.grpRangePriceCosts.Controls.Add(Me.lblFOCM)
        Me.grpRangePriceCosts.Controls.Add(Me.lblOPCM)
        Me.grpRangePriceCosts.Controls.Add(Me.txtFOCL)
        Me.grpRangePriceCosts.Controls.Add(Me.txtFOCH)
        Me.grpRangePriceCosts.Controls.Add(Me.txtFOCM)
        Me.grpRangePriceCosts.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpRangePriceCosts.Location = New System.Drawing.Point(104, 143)
        Me.grpRangePriceCosts.Name = "grpRangePriceCosts"
        Me.grpRangePriceCosts.Size = New System.Drawing.Size(507, 260)
        '
        '
        '
        Me.grpRangePriceCosts.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpRangePriceCosts.Style.BackColorGradientAngle = 90
        Me.grpRangePriceCosts.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpRangePriceCosts.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpRangePriceCosts.Style.BorderBottomWidth = 1
        Me.grpRangePriceCosts.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpRangePriceCosts.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpRangePriceCosts.Style.BorderLeftWidth = 1
        Me.grpRangePriceCosts.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpRangePriceCosts.Style.BorderRightWidth = 1
        Me.grpRangePriceCosts.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpRangePriceCosts.Style.BorderTopWidth = 1
        Me.grpRangePriceCosts.Style.CornerDiameter = 4
        Me.grpRangePriceCosts.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpRangePriceCosts.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpRangePriceCosts.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.grpRangePriceCosts.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpRangePriceCosts.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpRangePriceCosts.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpRangePriceCosts.TabIndex = 11
        Me.grpRangePriceCosts.Text = "Input Ranges for Price and Cost Data"
        '
        'LabelX36
        '
        Me.LabelX36.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX36.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX36.BackgroundStyle.PaddingBottom = 1
        Me.LabelX36.BackgroundStyle.PaddingLeft = 1
        Me.LabelX36.BackgroundStyle.PaddingRight = 1
        Me.LabelX36.BackgroundStyle.PaddingTop = 1
        Me.LabelX36.Location = New System.Drawing.Point(214, 6)
        Me.LabelX36.Name = "LabelX36"
        Me.LabelX36.Size = New System.Drawing.Size(85, 20)
        Me.LabelX36.TabIndex = 178
        Me.LabelX36.Text = "Low"
        Me.LabelX36.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblPOM
        '
        Me.lblPOM.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblPOM.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPOM.BackgroundStyle.PaddingBottom = 1
        Me.lblPOM.BackgroundStyle.PaddingLeft = 1
        Me.lblPOM.BackgroundStyle.PaddingRight = 1
        Me.lblPOM.BackgroundStyle.PaddingTop = 1
        Me.lblPOM.Location = New System.Drawing.Point(9, 33)
        Me.lblPOM.Name = "lblPOM"
        Me.lblPOM.Size = New System.Drawing.Size(199, 20)
        Me.lblPOM.TabIndex = 177
        Me.lblPOM.Text = "Oil Price Input, $/BBL"
        Me.lblPOM.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblCIPM
        '
        Me.lblCIPM.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblCIPM.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCIPM.BackgroundStyle.PaddingBottom = 1
        Me.lblCIPM.BackgroundStyle.PaddingLeft = 1
        Me.lblCIPM.BackgroundStyle.PaddingRight = 1
        Me.lblCIPM.BackgroundStyle.PaddingTop = 1
        Me.lblCIPM.Location = New System.Drawing.Point(9, 215)
        Me.lblCIPM.Name = "lblCIPM"
        Me.lblCIPM.Size = New System.Drawing.Size(199, 20)
        Me.lblCIPM.TabIndex = 208
        Me.lblCIPM.Text = "Intangible CAPEX per Pattern, M$"
        Me.lblCIPM.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX37
        '
        Me.LabelX37.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX37.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX37.BackgroundStyle.PaddingBottom = 1
        Me.LabelX37.BackgroundStyle.PaddingLeft = 1
        Me.LabelX37.BackgroundStyle.PaddingRight = 1
        Me.LabelX37.BackgroundStyle.PaddingTop = 1
        Me.LabelX37.Location = New System.Drawing.Point(305, 6)
        Me.LabelX37.Name = "LabelX37"
        Me.LabelX37.Size = New System.Drawing.Size(85, 20)
        Me.LabelX37.TabIndex = 180
        Me.LabelX37.Text = "Most Likely"
        Me.LabelX37.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX38
        '
        Me.LabelX38.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX38.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX38.BackgroundStyle.PaddingBottom = 1
        Me.LabelX38.BackgroundStyle.PaddingLeft = 1
        Me.LabelX38.BackgroundStyle.PaddingRight = 1
        Me.LabelX38.BackgroundStyle.PaddingTop = 1
        Me.LabelX38.Location = New System.Drawing.Point(396, 6)
        Me.LabelX38.Name = "LabelX38"
        Me.LabelX38.Size = New System.Drawing.Size(85, 20)
        Me.LabelX38.TabIndex = 182
        Me.LabelX38.Text = "High"
        Me.LabelX38.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblPGM
        '
        Me.lblPGM.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblPGM.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPGM.BackgroundStyle.PaddingBottom = 1
    End Sub

End Class
