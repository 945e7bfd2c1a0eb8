Partial Class frmChemicalFlood
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChemicalFlood))
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend
        '
        'gridEconomicResults
        '
        Me.gridEconomicResults.Size = New System.Drawing.Size(700, 398)
        Me.gridEconomicResults.StyleInfo = resources.GetString("gridEconomicResults.StyleInfo")
        Me.gridEconomicResults.TabIndex = 16
        Me.gridEconomicResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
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
        Me.gridEconomicSummary.Size = New System.Drawing.Size(700, 398)
        Me.gridEconomicSummary.StyleInfo = resources.GetString("gridEconomicSummary.StyleInfo")
        Me.gridEconomicSummary.TabIndex = 17
        Me.gridEconomicSummary.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'chartEconomics
        '
        Me.chartEconomics.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea2.Name = "Default"
        Me.chartEconomics.ChartAreas.Add(ChartArea2)
        Me.ContextMenuBar1.SetContextMenuEx(Me.chartEconomics, Me.ctmnuTable)
        Legend2.Name = "Default"
        Me.chartEconomics.Legends.Add(Legend2)
        Me.chartEconomics.Location = New System.Drawing.Point(4, 5)
        Me.chartEconomics.Name = "chartEconomics"
        Me.chartEconomics.Size = New System.Drawing.Size(694, 363)
        Me.chartEconomics.TabIndex = 177
        Me.chartEconomics.Text = "Chart1"
        Me.chartEconomics.Visible = False
        '
        'btnClose
        '
        Me.btnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnClose.Location = New System.Drawing.Point(620, 634)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 25)
        Me.btnClose.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnClose.TabIndex = 174
        Me.btnClose.Text = "Close"
        '
        'btnCalculate
        '
        Me.btnCalculate.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalculate.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnCalculate.Location = New System.Drawing.Point(508, 634)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(95, 25)
        Me.btnCalculate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCalculate.TabIndex = 173
        Me.btnCalculate.Text = "Calculate"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.BackColor = System.Drawing.Color.Transparent
        Me.TabControl1.CanReorderTabs = True
        Me.TabControl1.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl1.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl1.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabControl1.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl1.Controls.Add(Me.TabControlPanel3)
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Controls.Add(Me.TabPanelReservoirData)
        Me.TabControl1.Controls.Add(Me.TabPanelControls)
        Me.TabControl1.Location = New System.Drawing.Point(13, 153)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(706, 470)
        Me.TabControl1.Style = DevComponents.DotNetBar.eTabStripStyle.Office2010BackstageBlue
        Me.TabControl1.TabIndex = 172
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabReservoirData)
        Me.TabControl1.Tabs.Add(Me.TabControls)
        Me.TabControl1.Tabs.Add(Me.TabEconomicSetup)
        Me.TabControl1.Tabs.Add(Me.TabItem3)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.TabControl3)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(706, 448)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 4
        Me.TabControlPanel1.TabItem = Me.TabEconomicSetup
        '
        'TabControl3
        '
        Me.TabControl3.CanReorderTabs = True
        Me.TabControl3.Controls.Add(Me.TabControlPanel2)
        Me.TabControl3.Controls.Add(Me.TabControlPanel8)
        Me.TabControl3.Controls.Add(Me.TabControlPanel7)
        Me.TabControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl3.Location = New System.Drawing.Point(1, 1)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl3.SelectedTabIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(704, 446)
        Me.TabControl3.Style = DevComponents.DotNetBar.eTabStripStyle.Office2010BackstageBlue
        Me.TabControl3.TabIndex = 2
        Me.TabControl3.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl3.Tabs.Add(Me.TabItem6)
        Me.TabControl3.Tabs.Add(Me.TabItem8)
        Me.TabControl3.Tabs.Add(Me.TabItem7)
        Me.TabControl3.Text = "TabControl3"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.grpPatterns)
        Me.TabControlPanel2.Controls.Add(Me.cboIPLIF)
        Me.TabControlPanel2.Controls.Add(Me.lblIPLIF)
        Me.TabControlPanel2.Controls.Add(Me.cboIDISC)
        Me.TabControlPanel2.Controls.Add(Me.txtM)
        Me.TabControlPanel2.Controls.Add(Me.lblM)
        Me.TabControlPanel2.Controls.Add(Me.lblIDISC)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(704, 424)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 0
        Me.TabControlPanel2.TabItem = Me.TabItem6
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
        Me.grpPatterns.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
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
        'TabItem6
        '
        Me.TabItem6.AttachedControl = Me.TabControlPanel2
        Me.TabItem6.Name = "TabItem6"
        Me.TabItem6.Text = "Economic Setup"
        '
        'TabControlPanel8
        '
        Me.TabControlPanel8.Controls.Add(Me.grpRangePriceCosts)
        Me.TabControlPanel8.Controls.Add(Me.txtCWAT)
        Me.TabControlPanel8.Controls.Add(Me.LabelX30)
        Me.TabControlPanel8.Controls.Add(Me.txtCWCAP)
        Me.TabControlPanel8.Controls.Add(Me.LabelX34)
        Me.TabControlPanel8.Controls.Add(Me.txtCOSTRT)
        Me.TabControlPanel8.Controls.Add(Me.LabelX27)
        Me.TabControlPanel8.Controls.Add(Me.txtWTCOST)
        Me.TabControlPanel8.Controls.Add(Me.LabelX26)
        Me.TabControlPanel8.Controls.Add(Me.txtWOCOST)
        Me.TabControlPanel8.Controls.Add(Me.LabelX25)
        Me.TabControlPanel8.Controls.Add(Me.txtCSCAP)
        Me.TabControlPanel8.Controls.Add(Me.LabelX24)
        Me.TabControlPanel8.Controls.Add(Me.txtCCHM)
        Me.TabControlPanel8.Controls.Add(Me.LabelX23)
        Me.TabControlPanel8.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel8.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel8.Name = "TabControlPanel8"
        Me.TabControlPanel8.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel8.Size = New System.Drawing.Size(704, 424)
        Me.TabControlPanel8.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel8.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel8.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel8.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel8.Style.GradientAngle = 90
        Me.TabControlPanel8.TabIndex = 1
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
        Me.grpRangePriceCosts.Controls.Add(Me.LabelX6)
        Me.grpRangePriceCosts.Controls.Add(Me.txtPPL)
        Me.grpRangePriceCosts.Controls.Add(Me.txtPPM)
        Me.grpRangePriceCosts.Controls.Add(Me.txtPPH)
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
        Me.grpRangePriceCosts.Size = New System.Drawing.Size(507, 270)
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
        Me.grpRangePriceCosts.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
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
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.BackgroundStyle.PaddingBottom = 1
        Me.LabelX6.BackgroundStyle.PaddingLeft = 1
        Me.LabelX6.BackgroundStyle.PaddingRight = 1
        Me.LabelX6.BackgroundStyle.PaddingTop = 1
        Me.LabelX6.Location = New System.Drawing.Point(9, 105)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(199, 20)
        Me.LabelX6.TabIndex = 212
        Me.LabelX6.Text = "Polymer Price Input, $/LB"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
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
        Me.lblCIPM.Location = New System.Drawing.Point(9, 225)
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
        Me.lblPGM.BackgroundStyle.PaddingLeft = 1
        Me.lblPGM.BackgroundStyle.PaddingRight = 1
        Me.lblPGM.BackgroundStyle.PaddingTop = 1
        Me.lblPGM.Location = New System.Drawing.Point(9, 57)
        Me.lblPGM.Name = "lblPGM"
        Me.lblPGM.Size = New System.Drawing.Size(199, 20)
        Me.lblPGM.TabIndex = 184
        Me.lblPGM.Text = "Gas Price Input, $/MCF"
        Me.lblPGM.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblCTPM
        '
        Me.lblCTPM.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblCTPM.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCTPM.BackgroundStyle.PaddingBottom = 1
        Me.lblCTPM.BackgroundStyle.PaddingLeft = 1
        Me.lblCTPM.BackgroundStyle.PaddingRight = 1
        Me.lblCTPM.BackgroundStyle.PaddingTop = 1
        Me.lblCTPM.Location = New System.Drawing.Point(9, 201)
        Me.lblCTPM.Name = "lblCTPM"
        Me.lblCTPM.Size = New System.Drawing.Size(199, 20)
        Me.lblCTPM.TabIndex = 204
        Me.lblCTPM.Text = "Tangible CAPEX per Pattern, M$"
        Me.lblCTPM.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblPIM
        '
        Me.lblPIM.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblPIM.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPIM.BackgroundStyle.PaddingBottom = 1
        Me.lblPIM.BackgroundStyle.PaddingLeft = 1
        Me.lblPIM.BackgroundStyle.PaddingRight = 1
        Me.lblPIM.BackgroundStyle.PaddingTop = 1
        Me.lblPIM.Location = New System.Drawing.Point(9, 81)
        Me.lblPIM.Name = "lblPIM"
        Me.lblPIM.Size = New System.Drawing.Size(199, 20)
        Me.lblPIM.TabIndex = 188
        Me.lblPIM.Text = "Surfactant Price Input, $/BBL"
        Me.lblPIM.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblTRPM
        '
        Me.lblTRPM.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblTRPM.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTRPM.BackgroundStyle.PaddingBottom = 1
        Me.lblTRPM.BackgroundStyle.PaddingLeft = 1
        Me.lblTRPM.BackgroundStyle.PaddingRight = 1
        Me.lblTRPM.BackgroundStyle.PaddingTop = 1
        Me.lblTRPM.Location = New System.Drawing.Point(9, 177)
        Me.lblTRPM.Name = "lblTRPM"
        Me.lblTRPM.Size = New System.Drawing.Size(199, 20)
        Me.lblTRPM.TabIndex = 200
        Me.lblTRPM.Text = "Chemical Handling Cost, $/BBL Polymer"
        Me.lblTRPM.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblFOCM
        '
        Me.lblFOCM.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblFOCM.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFOCM.BackgroundStyle.PaddingBottom = 1
        Me.lblFOCM.BackgroundStyle.PaddingLeft = 1
        Me.lblFOCM.BackgroundStyle.PaddingRight = 1
        Me.lblFOCM.BackgroundStyle.PaddingTop = 1
        Me.lblFOCM.Location = New System.Drawing.Point(9, 129)
        Me.lblFOCM.Name = "lblFOCM"
        Me.lblFOCM.Size = New System.Drawing.Size(199, 20)
        Me.lblFOCM.TabIndex = 192
        Me.lblFOCM.Text = "Annual Fixed OPEX, M$/Year"
        Me.lblFOCM.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblOPCM
        '
        Me.lblOPCM.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblOPCM.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblOPCM.BackgroundStyle.PaddingBottom = 1
        Me.lblOPCM.BackgroundStyle.PaddingLeft = 1
        Me.lblOPCM.BackgroundStyle.PaddingRight = 1
        Me.lblOPCM.BackgroundStyle.PaddingTop = 1
        Me.lblOPCM.Location = New System.Drawing.Point(9, 153)
        Me.lblOPCM.Name = "lblOPCM"
        Me.lblOPCM.Size = New System.Drawing.Size(199, 20)
        Me.lblOPCM.TabIndex = 196
        Me.lblOPCM.Text = "Variable OPEX, $/BBL"
        Me.lblOPCM.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX30
        '
        Me.LabelX30.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX30.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX30.BackgroundStyle.PaddingBottom = 1
        Me.LabelX30.BackgroundStyle.PaddingLeft = 1
        Me.LabelX30.BackgroundStyle.PaddingRight = 1
        Me.LabelX30.BackgroundStyle.PaddingTop = 1
        Me.LabelX30.Location = New System.Drawing.Point(16, 35)
        Me.LabelX30.Name = "LabelX30"
        Me.LabelX30.Size = New System.Drawing.Size(254, 20)
        Me.LabelX30.TabIndex = 185
        Me.LabelX30.Text = "Capital for Water Injection Plant, M$"
        Me.LabelX30.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX34
        '
        Me.LabelX34.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX34.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX34.BackgroundStyle.PaddingBottom = 1
        Me.LabelX34.BackgroundStyle.PaddingLeft = 1
        Me.LabelX34.BackgroundStyle.PaddingRight = 1
        Me.LabelX34.BackgroundStyle.PaddingTop = 1
        Me.LabelX34.Location = New System.Drawing.Point(16, 61)
        Me.LabelX34.Name = "LabelX34"
        Me.LabelX34.Size = New System.Drawing.Size(254, 20)
        Me.LabelX34.TabIndex = 177
        Me.LabelX34.Text = "Capacity of Water Injection Plant, MMBBL/Year"
        Me.LabelX34.TextAlignment = System.Drawing.StringAlignment.Far
        Me.LabelX34.WordWrap = True
        '
        'LabelX27
        '
        Me.LabelX27.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX27.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX27.BackgroundStyle.PaddingBottom = 1
        Me.LabelX27.BackgroundStyle.PaddingLeft = 1
        Me.LabelX27.BackgroundStyle.PaddingRight = 1
        Me.LabelX27.BackgroundStyle.PaddingTop = 1
        Me.LabelX27.Location = New System.Drawing.Point(10, 9)
        Me.LabelX27.Name = "LabelX27"
        Me.LabelX27.Size = New System.Drawing.Size(260, 20)
        Me.LabelX27.TabIndex = 175
        Me.LabelX27.Text = "Project Startup Costs, M$"
        Me.LabelX27.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX26
        '
        Me.LabelX26.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX26.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX26.BackgroundStyle.PaddingBottom = 1
        Me.LabelX26.BackgroundStyle.PaddingLeft = 1
        Me.LabelX26.BackgroundStyle.PaddingRight = 1
        Me.LabelX26.BackgroundStyle.PaddingTop = 1
        Me.LabelX26.Location = New System.Drawing.Point(10, 114)
        Me.LabelX26.Name = "LabelX26"
        Me.LabelX26.Size = New System.Drawing.Size(260, 20)
        Me.LabelX26.TabIndex = 173
        Me.LabelX26.Text = "Produced Water Treating Costs, $/BBL"
        Me.LabelX26.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX25
        '
        Me.LabelX25.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX25.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX25.BackgroundStyle.PaddingBottom = 1
        Me.LabelX25.BackgroundStyle.PaddingLeft = 1
        Me.LabelX25.BackgroundStyle.PaddingRight = 1
        Me.LabelX25.BackgroundStyle.PaddingTop = 1
        Me.LabelX25.Location = New System.Drawing.Point(10, 88)
        Me.LabelX25.Name = "LabelX25"
        Me.LabelX25.Size = New System.Drawing.Size(260, 20)
        Me.LabelX25.TabIndex = 171
        Me.LabelX25.Text = "Annual Well Workover Cost per Pattern, M$"
        Me.LabelX25.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX24
        '
        Me.LabelX24.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX24.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX24.BackgroundStyle.PaddingBottom = 1
        Me.LabelX24.BackgroundStyle.PaddingLeft = 1
        Me.LabelX24.BackgroundStyle.PaddingRight = 1
        Me.LabelX24.BackgroundStyle.PaddingTop = 1
        Me.LabelX24.Location = New System.Drawing.Point(367, 61)
        Me.LabelX24.Name = "LabelX24"
        Me.LabelX24.Size = New System.Drawing.Size(231, 20)
        Me.LabelX24.TabIndex = 169
        Me.LabelX24.Text = "Capacity of Chemical Plant, MMBBL/Year"
        Me.LabelX24.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX23
        '
        Me.LabelX23.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX23.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX23.BackgroundStyle.PaddingBottom = 1
        Me.LabelX23.BackgroundStyle.PaddingLeft = 1
        Me.LabelX23.BackgroundStyle.PaddingRight = 1
        Me.LabelX23.BackgroundStyle.PaddingTop = 1
        Me.LabelX23.Location = New System.Drawing.Point(367, 35)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(231, 20)
        Me.LabelX23.TabIndex = 167
        Me.LabelX23.Text = "Capital for Chemical Handling Plant, M$"
        Me.LabelX23.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabItem8
        '
        Me.TabItem8.AttachedControl = Me.TabControlPanel8
        Me.TabItem8.Name = "TabItem8"
        Me.TabItem8.Text = "Costs and Prices"
        '
        'TabControlPanel7
        '
        Me.TabControlPanel7.Controls.Add(Me.txtWCAP)
        Me.TabControlPanel7.Controls.Add(Me.LabelX29)
        Me.TabControlPanel7.Controls.Add(Me.txtUNCO)
        Me.TabControlPanel7.Controls.Add(Me.LabelX28)
    End Sub

End Class
