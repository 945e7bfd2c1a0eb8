Partial Class frmPolymer
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'lblEconomics
        '
        Me.lblEconomics.BackgroundStyle.PaddingBottom = 1
        Me.lblEconomics.BackgroundStyle.PaddingLeft = 1
        Me.lblEconomics.BackgroundStyle.PaddingRight = 1
        Me.lblEconomics.BackgroundStyle.PaddingTop = 1
        Me.lblEconomics.Location = New System.Drawing.Point(12, 145)
        Me.lblEconomics.Name = "lblEconomics"
        Me.lblEconomics.Size = New System.Drawing.Size(170, 20)
        Me.lblEconomics.TabIndex = 182
        Me.lblEconomics.Text = "Economic Calculations ?"
        Me.lblEconomics.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnClose
        '
        Me.btnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnClose.Location = New System.Drawing.Point(618, 652)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 25)
        Me.btnClose.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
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
        Me.TabControl1.Controls.Add(Me.TabPanelControls)
        Me.TabControl1.Controls.Add(Me.TabPanelReservoirData)
        Me.TabControl1.Controls.Add(Me.TabPanelEconomics)
        Me.TabControl1.Controls.Add(Me.TabControlPanel3)
        Me.TabControl1.Location = New System.Drawing.Point(12, 180)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(706, 462)
        Me.TabControl1.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.TabControl1.TabIndex = 179
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabReservoirData)
        Me.TabControl1.Tabs.Add(Me.TabControls)
        Me.TabControl1.Tabs.Add(Me.TabEconomicSetup)
        Me.TabControl1.Tabs.Add(Me.TabItem3)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabPanelEconomics
        '
        Me.TabPanelEconomics.Controls.Add(Me.TabControl3)
        Me.TabPanelEconomics.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPanelEconomics.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPanelEconomics.Location = New System.Drawing.Point(0, 22)
        Me.TabPanelEconomics.Name = "TabPanelEconomics"
        Me.TabPanelEconomics.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPanelEconomics.Size = New System.Drawing.Size(706, 440)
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
        'TabControl3
        '
        Me.TabControl3.CanReorderTabs = True
        Me.TabControl3.Controls.Add(Me.TabControlPanel1)
        Me.TabControl3.Controls.Add(Me.TabControlPanel2)
        Me.TabControl3.Controls.Add(Me.TabControlPanel8)
        Me.TabControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl3.Location = New System.Drawing.Point(1, 1)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl3.SelectedTabIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(704, 438)
        Me.TabControl3.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.TabControl3.TabIndex = 1
        Me.TabControl3.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl3.Tabs.Add(Me.TabItem2)
        Me.TabControl3.Tabs.Add(Me.TabItem8)
        Me.TabControl3.Tabs.Add(Me.TabItem6)
        Me.TabControl3.Text = "TabControl3"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.grpPatterns)
        Me.TabControlPanel1.Controls.Add(Me.cboIPLIF)
        Me.TabControlPanel1.Controls.Add(Me.lblIPLIF)
        Me.TabControlPanel1.Controls.Add(Me.cboIDISC)
        Me.TabControlPanel1.Controls.Add(Me.txtM)
        Me.TabControlPanel1.Controls.Add(Me.lblM)
        Me.TabControlPanel1.Controls.Add(Me.lblIDISC)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(704, 416)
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
        Me.grpPatterns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grpPatterns.BackColor = System.Drawing.Color.Transparent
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
        Me.grpPatterns.Text = "Number of New Patterns per Year"
        '
        'tblPatternPerYear
        '
        Me.tblPatternPerYear.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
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
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel1
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "Economic Setup"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.txtWCAP)
        Me.TabControlPanel2.Controls.Add(Me.LabelX29)
        Me.TabControlPanel2.Controls.Add(Me.txtUNCO)
        Me.TabControlPanel2.Controls.Add(Me.LabelX28)
        Me.TabControlPanel2.Controls.Add(Me.txtESCWO)
        Me.TabControlPanel2.Controls.Add(Me.LabelX22)
        Me.TabControlPanel2.Controls.Add(Me.txtESCCI)
        Me.TabControlPanel2.Controls.Add(Me.LabelX15)
        Me.TabControlPanel2.Controls.Add(Me.txtESCCT)
        Me.TabControlPanel2.Controls.Add(Me.LabelX16)
        Me.TabControlPanel2.Controls.Add(Me.txtESCTR)
        Me.TabControlPanel2.Controls.Add(Me.LabelX17)
        Me.TabControlPanel2.Controls.Add(Me.txtESCFO)
        Me.TabControlPanel2.Controls.Add(Me.LabelX18)
        Me.TabControlPanel2.Controls.Add(Me.txtESCPI)
        Me.TabControlPanel2.Controls.Add(Me.LabelX19)
        Me.TabControlPanel2.Controls.Add(Me.txtESCPG)
        Me.TabControlPanel2.Controls.Add(Me.LabelX20)
        Me.TabControlPanel2.Controls.Add(Me.txtESCPO)
        Me.TabControlPanel2.Controls.Add(Me.LabelX21)
        Me.TabControlPanel2.Controls.Add(Me.txtDTIM)
        Me.TabControlPanel2.Controls.Add(Me.LabelX13)
        Me.TabControlPanel2.Controls.Add(Me.txtXSTX)
        Me.TabControlPanel2.Controls.Add(Me.LabelX12)
        Me.TabControlPanel2.Controls.Add(Me.txtXFIT)
        Me.TabControlPanel2.Controls.Add(Me.LabelX11)
        Me.TabControlPanel2.Controls.Add(Me.txtXSEV)
        Me.TabControlPanel2.Controls.Add(Me.LabelX4)
        Me.TabControlPanel2.Controls.Add(Me.txtXROY)
        Me.TabControlPanel2.Controls.Add(Me.LabelX3)
        Me.TabControlPanel2.Controls.Add(Me.txtXINF)
        Me.TabControlPanel2.Controls.Add(Me.LabelX2)
        Me.TabControlPanel2.Controls.Add(Me.txtXDR)
        Me.TabControlPanel2.Controls.Add(Me.LabelX1)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(704, 416)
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
        'LabelX29
        '
        Me.LabelX29.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX29.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX29.BackgroundStyle.PaddingBottom = 1
        Me.LabelX29.BackgroundStyle.PaddingLeft = 1
        Me.LabelX29.BackgroundStyle.PaddingRight = 1
        Me.LabelX29.BackgroundStyle.PaddingTop = 1
        Me.LabelX29.Location = New System.Drawing.Point(16, 225)
        Me.LabelX29.Name = "LabelX29"
        Me.LabelX29.Size = New System.Drawing.Size(218, 20)
        Me.LabelX29.TabIndex = 197
        Me.LabelX29.Text = "Months of Working Capital"
        Me.LabelX29.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX28
        '
        Me.LabelX28.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX28.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX28.BackgroundStyle.PaddingBottom = 1
        Me.LabelX28.BackgroundStyle.PaddingLeft = 1
        Me.LabelX28.BackgroundStyle.PaddingRight = 1
        Me.LabelX28.BackgroundStyle.PaddingTop = 1
        Me.LabelX28.Location = New System.Drawing.Point(16, 199)
        Me.LabelX28.Name = "LabelX28"
        Me.LabelX28.Size = New System.Drawing.Size(218, 20)
        Me.LabelX28.TabIndex = 195
        Me.LabelX28.Text = "Oil Rate Uncertainty"
        Me.LabelX28.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX22
        '
        Me.LabelX22.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX22.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX22.BackgroundStyle.PaddingBottom = 1
        Me.LabelX22.BackgroundStyle.PaddingLeft = 1
        Me.LabelX22.BackgroundStyle.PaddingRight = 1
        Me.LabelX22.BackgroundStyle.PaddingTop = 1
        Me.LabelX22.Location = New System.Drawing.Point(357, 198)
        Me.LabelX22.Name = "LabelX22"
        Me.LabelX22.Size = New System.Drawing.Size(218, 20)
        Me.LabelX22.TabIndex = 193
        Me.LabelX22.Text = "Well Workover Cost Escalation, fraction"
        Me.LabelX22.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX15
        '
        Me.LabelX15.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.BackgroundStyle.PaddingBottom = 1
        Me.LabelX15.BackgroundStyle.PaddingLeft = 1
        Me.LabelX15.BackgroundStyle.PaddingRight = 1
        Me.LabelX15.BackgroundStyle.PaddingTop = 1
        Me.LabelX15.Location = New System.Drawing.Point(357, 172)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(218, 20)
        Me.LabelX15.TabIndex = 191
        Me.LabelX15.Text = "Intangible Capital Escalation, fraction"
        Me.LabelX15.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX16
        '
        Me.LabelX16.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX16.BackgroundStyle.PaddingBottom = 1
        Me.LabelX16.BackgroundStyle.PaddingLeft = 1
        Me.LabelX16.BackgroundStyle.PaddingRight = 1
        Me.LabelX16.BackgroundStyle.PaddingTop = 1
        Me.LabelX16.Location = New System.Drawing.Point(357, 146)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(218, 20)
        Me.LabelX16.TabIndex = 189
        Me.LabelX16.Text = "Tangible Capital Escalation, fraction"
        Me.LabelX16.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX17
        '
        Me.LabelX17.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX17.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX17.BackgroundStyle.PaddingBottom = 1
        Me.LabelX17.BackgroundStyle.PaddingLeft = 1
        Me.LabelX17.BackgroundStyle.PaddingRight = 1
        Me.LabelX17.BackgroundStyle.PaddingTop = 1
        Me.LabelX17.Location = New System.Drawing.Point(357, 119)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(218, 20)
        Me.LabelX17.TabIndex = 187
        Me.LabelX17.Text = "Polymer Handling Cost Escalation, fraction"
        Me.LabelX17.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX18
        '
        Me.LabelX18.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX18.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX18.BackgroundStyle.PaddingBottom = 1
        Me.LabelX18.BackgroundStyle.PaddingLeft = 1
        Me.LabelX18.BackgroundStyle.PaddingRight = 1
        Me.LabelX18.BackgroundStyle.PaddingTop = 1
        Me.LabelX18.Location = New System.Drawing.Point(357, 93)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New System.Drawing.Size(218, 20)
        Me.LabelX18.TabIndex = 185
        Me.LabelX18.Text = "Operating Costs Escalation, fraction"
        Me.LabelX18.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX19
        '
        Me.LabelX19.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX19.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX19.BackgroundStyle.PaddingBottom = 1
        Me.LabelX19.BackgroundStyle.PaddingLeft = 1
        Me.LabelX19.BackgroundStyle.PaddingRight = 1
        Me.LabelX19.BackgroundStyle.PaddingTop = 1
        Me.LabelX19.Location = New System.Drawing.Point(357, 67)
        Me.LabelX19.Name = "LabelX19"
        Me.LabelX19.Size = New System.Drawing.Size(218, 20)
        Me.LabelX19.TabIndex = 183
        Me.LabelX19.Text = "Polymer Price Escalation, fraction"
        Me.LabelX19.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX20
        '
        Me.LabelX20.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX20.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX20.BackgroundStyle.PaddingBottom = 1
        Me.LabelX20.BackgroundStyle.PaddingLeft = 1
        Me.LabelX20.BackgroundStyle.PaddingRight = 1
        Me.LabelX20.BackgroundStyle.PaddingTop = 1
        Me.LabelX20.Location = New System.Drawing.Point(357, 40)
        Me.LabelX20.Name = "LabelX20"
        Me.LabelX20.Size = New System.Drawing.Size(218, 20)
        Me.LabelX20.TabIndex = 181
        Me.LabelX20.Text = "Gas Price Escalation, fraction"
        Me.LabelX20.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX21
        '
        Me.LabelX21.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX21.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX21.BackgroundStyle.PaddingBottom = 1
        Me.LabelX21.BackgroundStyle.PaddingLeft = 1
        Me.LabelX21.BackgroundStyle.PaddingRight = 1
        Me.LabelX21.BackgroundStyle.PaddingTop = 1
        Me.LabelX21.Location = New System.Drawing.Point(357, 14)
        Me.LabelX21.Name = "LabelX21"
        Me.LabelX21.Size = New System.Drawing.Size(218, 20)
        Me.LabelX21.TabIndex = 179
        Me.LabelX21.Text = "Oil Price Escalation, fraction"
        Me.LabelX21.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX13
        '
        Me.LabelX13.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.BackgroundStyle.PaddingBottom = 1
        Me.LabelX13.BackgroundStyle.PaddingLeft = 1
        Me.LabelX13.BackgroundStyle.PaddingRight = 1
        Me.LabelX13.BackgroundStyle.PaddingTop = 1
        Me.LabelX13.Location = New System.Drawing.Point(16, 173)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(218, 20)
        Me.LabelX13.TabIndex = 177
        Me.LabelX13.Text = "Years of Investment Depreciation"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX12
        '
        Me.LabelX12.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.BackgroundStyle.PaddingBottom = 1
        Me.LabelX12.BackgroundStyle.PaddingLeft = 1
        Me.LabelX12.BackgroundStyle.PaddingRight = 1
        Me.LabelX12.BackgroundStyle.PaddingTop = 1
        Me.LabelX12.Location = New System.Drawing.Point(16, 147)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(218, 20)
        Me.LabelX12.TabIndex = 175
        Me.LabelX12.Text = "State Income Tax Rate, fraction"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX11
        '
        Me.LabelX11.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.BackgroundStyle.PaddingBottom = 1
        Me.LabelX11.BackgroundStyle.PaddingLeft = 1
        Me.LabelX11.BackgroundStyle.PaddingRight = 1
        Me.LabelX11.BackgroundStyle.PaddingTop = 1
        Me.LabelX11.Location = New System.Drawing.Point(16, 120)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(218, 20)
        Me.LabelX11.TabIndex = 173
        Me.LabelX11.Text = "Federal Income Tax Rate, fraction"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.BackgroundStyle.PaddingBottom = 1
        Me.LabelX4.BackgroundStyle.PaddingLeft = 1
        Me.LabelX4.BackgroundStyle.PaddingRight = 1
        Me.LabelX4.BackgroundStyle.PaddingTop = 1
        Me.LabelX4.Location = New System.Drawing.Point(16, 94)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(218, 20)
        Me.LabelX4.TabIndex = 171
        Me.LabelX4.Text = "Severance Tax Rate, fraction"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.BackgroundStyle.PaddingBottom = 1
        Me.LabelX3.BackgroundStyle.PaddingLeft = 1
        Me.LabelX3.BackgroundStyle.PaddingRight = 1
        Me.LabelX3.BackgroundStyle.PaddingTop = 1
        Me.LabelX3.Location = New System.Drawing.Point(16, 68)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(218, 20)
        Me.LabelX3.TabIndex = 169
        Me.LabelX3.Text = "Royalty Rate, fraction"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.BackgroundStyle.PaddingBottom = 1
        Me.LabelX2.BackgroundStyle.PaddingLeft = 1
        Me.LabelX2.BackgroundStyle.PaddingRight = 1
        Me.LabelX2.BackgroundStyle.PaddingTop = 1
        Me.LabelX2.Location = New System.Drawing.Point(16, 41)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(218, 20)
        Me.LabelX2.TabIndex = 167
        Me.LabelX2.Text = "Inflation Rate, fraction"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.BackgroundStyle.PaddingBottom = 1
        Me.LabelX1.BackgroundStyle.PaddingLeft = 1
        Me.LabelX1.BackgroundStyle.PaddingRight = 1
        Me.LabelX1.BackgroundStyle.PaddingTop = 1
        Me.LabelX1.Location = New System.Drawing.Point(16, 15)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(218, 20)
        Me.LabelX1.TabIndex = 165
        Me.LabelX1.Text = "Monetary Discount Rate, fraction"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabItem6
        '
        Me.TabItem6.AttachedControl = Me.TabControlPanel2
        Me.TabItem6.Name = "TabItem6"
        Me.TabItem6.Text = "Taxes and Escalation"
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
        Me.TabControlPanel8.Size = New System.Drawing.Size(704, 416)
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
        Me.grpRangePriceCosts.Controls.Add(Me.txtPPL)
        Me.grpRangePriceCosts.Controls.Add(Me.txtOPCH)
        Me.grpRangePriceCosts.Controls.Add(Me.txtPPM)
        Me.grpRangePriceCosts.Controls.Add(Me.txtOPCM)
        Me.grpRangePriceCosts.Controls.Add(Me.txtPPH)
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
        '
    End Sub

End Class
