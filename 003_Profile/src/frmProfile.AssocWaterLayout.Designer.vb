Partial Class frmProfile
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim ChartArea17 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend17 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea19 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend19 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea20 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend20 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.rdoGasProd1.Size = New System.Drawing.Size(338, 21)
        Me.rdoGasProd1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rdoGasProd1.TabIndex = 0
        Me.rdoGasProd1.Text = "Use Simple Method"
        Me.tabAssocHyd.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabAssocHyd.BackColor = System.Drawing.Color.Transparent
        Me.tabAssocHyd.CanReorderTabs = True
        Me.tabAssocHyd.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.tabAssocHyd.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.tabAssocHyd.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.tabAssocHyd.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.tabAssocHyd.Controls.Add(Me.TabControlPanel8)
        Me.tabAssocHyd.Controls.Add(Me.TabControlPanel9)
        Me.tabAssocHyd.Location = New System.Drawing.Point(481, 2)
        Me.tabAssocHyd.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tabAssocHyd.Name = "tabAssocHyd"
        Me.tabAssocHyd.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tabAssocHyd.SelectedTabIndex = 1
        Me.tabAssocHyd.Size = New System.Drawing.Size(437, 440)
        Me.tabAssocHyd.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.tabAssocHyd.TabIndex = 3
        Me.tabAssocHyd.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.tabAssocHyd.Tabs.Add(Me.tabGORTime)
        Me.tabAssocHyd.Tabs.Add(Me.tabGasProdTime)
        Me.tabAssocHyd.Text = "TabControl4"
        '
        'TabControlPanel8
        '
        Me.TabControlPanel8.Controls.Add(Me.chartGORNp)
        Me.TabControlPanel8.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel8.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControlPanel8.Name = "TabControlPanel8"
        Me.TabControlPanel8.Padding = New System.Windows.Forms.Padding(2)
        Me.TabControlPanel8.Size = New System.Drawing.Size(437, 418)
        Me.TabControlPanel8.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel8.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel8.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel8.Style.GradientAngle = 90
        Me.TabControlPanel8.TabIndex = 1
        Me.TabControlPanel8.TabItem = Me.tabGORTime
        '
        'chartGORNp
        '
        ChartArea17.Name = "ChartArea1"
        Me.chartGORNp.ChartAreas.Add(ChartArea17)
        Me.ContextMenuChart.SetContextMenuEx(Me.chartGORNp, Me.btnCopySaveCharts)
        Me.chartGORNp.Dock = System.Windows.Forms.DockStyle.Fill
        Legend17.Enabled = False
        Legend17.Name = "Legend1"
        Me.chartGORNp.Legends.Add(Legend17)
        Me.chartGORNp.Location = New System.Drawing.Point(2, 2)
        Me.chartGORNp.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chartGORNp.Name = "chartGORNp"
        Me.chartGORNp.Size = New System.Drawing.Size(433, 414)
        Me.chartGORNp.TabIndex = 2
        Me.chartGORNp.Text = "Chart1"
        Me.chartGORNp.Visible = False
        '
        'tabGORTime
        '
        Me.tabGORTime.AttachedControl = Me.TabControlPanel8
        Me.tabGORTime.Name = "tabGORTime"
        Me.tabGORTime.Text = "GOR v's Time"
        '
        'TabControlPanel9
        '
        Me.TabControlPanel9.Controls.Add(Me.chartGpTime)
        Me.TabControlPanel9.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel9.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel9.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControlPanel9.Name = "TabControlPanel9"
        Me.TabControlPanel9.Padding = New System.Windows.Forms.Padding(2)
        Me.TabControlPanel9.Size = New System.Drawing.Size(437, 418)
        Me.TabControlPanel9.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel9.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel9.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel9.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel9.Style.GradientAngle = 90
        Me.TabControlPanel9.TabIndex = 2
        Me.TabControlPanel9.TabItem = Me.tabGasProdTime
        '
        'chartGpTime
        '
        ChartArea19.Name = "ChartArea1"
        Me.chartGpTime.ChartAreas.Add(ChartArea19)
        Me.ContextMenuChart.SetContextMenuEx(Me.chartGpTime, Me.btnCopySaveCharts)
        Me.chartGpTime.Dock = System.Windows.Forms.DockStyle.Fill
        Legend19.Enabled = False
        Legend19.Name = "Legend1"
        Me.chartGpTime.Legends.Add(Legend19)
        Me.chartGpTime.Location = New System.Drawing.Point(2, 2)
        Me.chartGpTime.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chartGpTime.Name = "chartGpTime"
        Me.chartGpTime.Size = New System.Drawing.Size(433, 414)
        Me.chartGpTime.TabIndex = 3
        Me.chartGpTime.Text = "Chart1"
        Me.chartGpTime.Visible = False
        '
        'tabGasProdTime
        '
        Me.tabGasProdTime.AttachedControl = Me.TabControlPanel9
        Me.tabGasProdTime.Name = "tabGasProdTime"
        Me.tabGasProdTime.Text = "Gas Production v's Time"
        '
        'chkAssocProduction
        '
        Me.chkAssocProduction.BackColor = System.Drawing.Color.Transparent
        Me.chkAssocProduction.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkAssocProduction.Checked = True
        Me.chkAssocProduction.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAssocProduction.CheckValue = "Y"
        Me.chkAssocProduction.Location = New System.Drawing.Point(25, 10)
        Me.chkAssocProduction.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkAssocProduction.Name = "chkAssocProduction"
        Me.chkAssocProduction.Size = New System.Drawing.Size(289, 21)
        Me.chkAssocProduction.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkAssocProduction.TabIndex = 0
        Me.chkAssocProduction.Text = "Calculate Associated Hydrocarbon Production ?"
        '
        'TabAssocProd1
        '
        Me.TabAssocProd1.AttachedControl = Me.TabControlPanel1
        Me.TabAssocProd1.Name = "TabAssocProd1"
        Me.TabAssocProd1.Text = "Associated Gas Production"
        '
        'TabControlPanel7
        '
        Me.TabControlPanel7.Controls.Add(Me.chartNpfw)
        Me.TabControlPanel7.Controls.Add(Me.grpAssocWatProd)
        Me.TabControlPanel7.Controls.Add(Me.chkAssocWaterProd)
        Me.TabControlPanel7.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel7.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControlPanel7.Name = "TabControlPanel7"
        Me.TabControlPanel7.Padding = New System.Windows.Forms.Padding(2)
        Me.TabControlPanel7.Size = New System.Drawing.Size(924, 443)
        Me.TabControlPanel7.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel7.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel7.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel7.Style.GradientAngle = 90
        Me.TabControlPanel7.TabIndex = 2
        Me.TabControlPanel7.TabItem = Me.TabItem8
        '
        'chartNpfw
        '
        Me.chartNpfw.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea20.Name = "ChartArea1"
        Me.chartNpfw.ChartAreas.Add(ChartArea20)
        Me.ContextMenuChart.SetContextMenuEx(Me.chartNpfw, Me.btnCopySaveCharts)
        Legend20.Name = "Legend1"
        Me.chartNpfw.Legends.Add(Legend20)
        Me.chartNpfw.Location = New System.Drawing.Point(430, 8)
        Me.chartNpfw.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chartNpfw.Name = "chartNpfw"
        Series4.ChartArea = "ChartArea1"
        Series4.Legend = "Legend1"
        Series4.Name = "Seriesfw"
        Me.chartNpfw.Series.Add(Series4)
        Me.chartNpfw.Size = New System.Drawing.Size(488, 421)
        Me.chartNpfw.TabIndex = 2
        Me.chartNpfw.Text = "Chart1"
        Me.chartNpfw.Visible = False
        '
        'grpAssocWatProd
        '
        Me.grpAssocWatProd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grpAssocWatProd.BackColor = System.Drawing.Color.Transparent
        Me.grpAssocWatProd.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpAssocWatProd.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpAssocWatProd.Controls.Add(Me.txtCoreyNw)
        Me.grpAssocWatProd.Controls.Add(Me.lblCoreyNw)
        Me.grpAssocWatProd.Controls.Add(Me.txtCoreyNo)
        Me.grpAssocWatProd.Controls.Add(Me.lblCoreyNo)
        Me.grpAssocWatProd.Controls.Add(Me.udLate)
        Me.grpAssocWatProd.Controls.Add(Me.udEarly)
        Me.grpAssocWatProd.Controls.Add(Me.cboFwNp)
        Me.grpAssocWatProd.Controls.Add(Me.lblFwNp)
        Me.grpAssocWatProd.Controls.Add(Me.txtAbandfw)
        Me.grpAssocWatProd.Controls.Add(Me.lblAbandfw)
        Me.grpAssocWatProd.Controls.Add(Me.txtRF)
        Me.grpAssocWatProd.Controls.Add(Me.lblRF)
        Me.grpAssocWatProd.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpAssocWatProd.DrawTitleBox = False
        Me.grpAssocWatProd.Location = New System.Drawing.Point(10, 40)
        Me.grpAssocWatProd.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpAssocWatProd.Name = "grpAssocWatProd"
        Me.grpAssocWatProd.Size = New System.Drawing.Size(402, 391)
        Me.grpAssocWatProd.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpAssocWatProd.Style.BackColorGradientAngle = 90
        Me.grpAssocWatProd.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpAssocWatProd.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpAssocWatProd.Style.BorderBottomWidth = 1
        Me.grpAssocWatProd.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpAssocWatProd.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpAssocWatProd.Style.BorderLeftWidth = 1
        Me.grpAssocWatProd.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpAssocWatProd.Style.BorderRightWidth = 1
        Me.grpAssocWatProd.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpAssocWatProd.Style.BorderTopWidth = 1
        Me.grpAssocWatProd.Style.CornerDiameter = 4
        Me.grpAssocWatProd.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpAssocWatProd.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpAssocWatProd.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpAssocWatProd.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.grpAssocWatProd.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpAssocWatProd.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpAssocWatProd.TabIndex = 1
        Me.grpAssocWatProd.Text = "Input Water Production Assumptions"
        '
        'txtCoreyNw
        '
        Me.txtCoreyNw.Border.Class = "TextBoxBorder"
        Me.txtCoreyNw.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCoreyNw, True)
        Me.txtCoreyNw.Location = New System.Drawing.Point(232, 144)
        Me.txtCoreyNw.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtCoreyNw.Name = "txtCoreyNw"
        Me.txtCoreyNw.Size = New System.Drawing.Size(142, 20)
        Me.txtCoreyNw.TabIndex = 182
        '
        'lblCoreyNw
        '
        Me.lblCoreyNw.BackColor = System.Drawing.Color.Transparent
        Me.lblCoreyNw.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCoreyNw.Location = New System.Drawing.Point(17, 142)
        Me.lblCoreyNw.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblCoreyNw.Name = "lblCoreyNw"
        Me.lblCoreyNw.Size = New System.Drawing.Size(200, 20)
        Me.lblCoreyNw.TabIndex = 184
        Me.lblCoreyNw.Text = "Corey Water Exponent"
        Me.lblCoreyNw.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtCoreyNo
        '
        Me.txtCoreyNo.Border.Class = "TextBoxBorder"
        Me.txtCoreyNo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCoreyNo, True)
        Me.txtCoreyNo.Location = New System.Drawing.Point(232, 114)
        Me.txtCoreyNo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtCoreyNo.Name = "txtCoreyNo"
        Me.txtCoreyNo.Size = New System.Drawing.Size(142, 20)
        Me.txtCoreyNo.TabIndex = 181
        '
        'lblCoreyNo
        '
        Me.lblCoreyNo.BackColor = System.Drawing.Color.Transparent
        Me.lblCoreyNo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCoreyNo.Location = New System.Drawing.Point(17, 112)
        Me.lblCoreyNo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblCoreyNo.Name = "lblCoreyNo"
        Me.lblCoreyNo.Size = New System.Drawing.Size(200, 20)
        Me.lblCoreyNo.TabIndex = 183
        Me.lblCoreyNo.Text = "Corey Oil Exponent"
        Me.lblCoreyNo.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'udLate
        '
        Me.udLate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.udLate.LabelWidth = 110
        Me.udLate.Location = New System.Drawing.Point(17, 216)
        Me.udLate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.udLate.Maximum = 41
        Me.udLate.Minimum = 1
        Me.udLate.Name = "udLate"
        Me.udLate.Size = New System.Drawing.Size(358, 28)
        Me.udLate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.udLate.TabIndex = 180
        Me.udLate.Text = "Late Curvature (No)"
        Me.udLate.Value = 21
        '
        'udEarly
        '
        Me.udEarly.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.udEarly.LabelWidth = 110
        Me.udEarly.Location = New System.Drawing.Point(17, 178)
        Me.udEarly.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.udEarly.Maximum = 41
        Me.udEarly.Minimum = 1
        Me.udEarly.Name = "udEarly"
        Me.udEarly.Size = New System.Drawing.Size(358, 28)
        Me.udEarly.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.udEarly.TabIndex = 179
        Me.udEarly.Text = "Early Curvature (Nw)"
        Me.udEarly.Value = 21
        '
        'cboFwNp
        '
        Me.cboFwNp.DisplayMember = "Text"
        Me.cboFwNp.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboFwNp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFwNp.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboFwNp, True)
        Me.cboFwNp.ItemHeight = 14
        Me.cboFwNp.Location = New System.Drawing.Point(234, 17)
        Me.cboFwNp.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboFwNp.Name = "cboFwNp"
        Me.cboFwNp.Size = New System.Drawing.Size(140, 20)
        Me.cboFwNp.TabIndex = 2
        '
        'lblFwNp
        '
        Me.lblFwNp.BackColor = System.Drawing.Color.Transparent
        Me.lblFwNp.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFwNp.Location = New System.Drawing.Point(19, 17)
        Me.lblFwNp.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFwNp.Name = "lblFwNp"
        Me.lblFwNp.Size = New System.Drawing.Size(200, 20)
        Me.lblFwNp.TabIndex = 178
        Me.lblFwNp.Text = "Predefined Watercut v's Np/N"
        Me.lblFwNp.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblAbandfw
        '
        Me.lblAbandfw.BackColor = System.Drawing.Color.Transparent
        Me.lblAbandfw.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAbandfw.Location = New System.Drawing.Point(17, 81)
        Me.lblAbandfw.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblAbandfw.Name = "lblAbandfw"
        Me.lblAbandfw.Size = New System.Drawing.Size(200, 20)
        Me.lblAbandfw.TabIndex = 11
        Me.lblAbandfw.Text = "Abandonment Watercut [%]"
        Me.lblAbandfw.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblRF
        '
        Me.lblRF.BackColor = System.Drawing.Color.Transparent
        Me.lblRF.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRF.Location = New System.Drawing.Point(17, 51)
        Me.lblRF.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblRF.Name = "lblRF"
        Me.lblRF.Size = New System.Drawing.Size(200, 20)
        Me.lblRF.TabIndex = 9
        Me.lblRF.Text = "Final Recovery Factor [%]"
        Me.lblRF.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'chkAssocWaterProd
        '
        Me.chkAssocWaterProd.BackColor = System.Drawing.Color.Transparent
        Me.chkAssocWaterProd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkAssocWaterProd.Checked = True
        Me.chkAssocWaterProd.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAssocWaterProd.CheckValue = "Y"
        Me.chkAssocWaterProd.Location = New System.Drawing.Point(25, 10)
        Me.chkAssocWaterProd.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkAssocWaterProd.Name = "chkAssocWaterProd"
        Me.chkAssocWaterProd.Size = New System.Drawing.Size(414, 21)
        Me.chkAssocWaterProd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkAssocWaterProd.TabIndex = 0
        Me.chkAssocWaterProd.Text = "Calculate Associated Water Production ?"
        '
        'TabItem8
        '
        Me.TabItem8.AttachedControl = Me.TabControlPanel7
        Me.TabItem8.Name = "TabItem8"
        Me.TabItem8.Text = "Associated Water Production"
        '
        'TabPageAssoc
        '
        Me.TabPageAssoc.AttachedControl = Me.TabControlPanel3
        Me.TabPageAssoc.Name = "TabPageAssoc"
        Me.TabPageAssoc.Text = "Associated Production"
        '
        'TabPanelField
        '
        Me.TabPanelField.Controls.Add(Me.chkFacilitiesAbandonmentF)
        Me.TabPanelField.Controls.Add(Me.lblFacAbandDateF)
        Me.TabPanelField.Controls.Add(Me.dtFacAbandDateF)
        Me.TabPanelField.Controls.Add(Me.tabWellDetails)
        Me.TabPanelField.Controls.Add(Me.chkAssocWells)
        Me.TabPanelField.Controls.Add(Me.grpBuildup)
        Me.TabPanelField.Controls.Add(Me.btnFieldBackSolve)
        Me.TabPanelField.Controls.Add(Me.txtAband)
        Me.TabPanelField.Controls.Add(Me.lblAband)
        Me.TabPanelField.Controls.Add(Me.txtnfactor)
        Me.TabPanelField.Controls.Add(Me.cboDecType)
        Me.TabPanelField.Controls.Add(Me.lblDecType)
        Me.TabPanelField.Controls.Add(Me.lblnfactor)
        Me.TabPanelField.Controls.Add(Me.txtDecline)
        Me.TabPanelField.Controls.Add(Me.lblDecline)
        Me.TabPanelField.Controls.Add(Me.lblSwing)
        Me.TabPanelField.Controls.Add(Me.txtSwing)
        Me.TabPanelField.Controls.Add(Me.txtPlateauDuration)
        Me.TabPanelField.Controls.Add(Me.lblPlateauDuration)
        Me.TabPanelField.Controls.Add(Me.txtRecovery)
        Me.TabPanelField.Controls.Add(Me.lblRecovery)
        Me.TabPanelField.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPanelField.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPanelField.Location = New System.Drawing.Point(0, 22)
        Me.TabPanelField.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPanelField.Name = "TabPanelField"
        Me.TabPanelField.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPanelField.Size = New System.Drawing.Size(928, 469)
        Me.TabPanelField.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPanelField.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPanelField.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPanelField.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPanelField.Style.GradientAngle = 90
        Me.TabPanelField.TabIndex = 0
        Me.TabPanelField.TabItem = Me.TabField
        '
        'chkFacilitiesAbandonmentF
        '
        Me.chkFacilitiesAbandonmentF.BackColor = System.Drawing.Color.Transparent
        Me.chkFacilitiesAbandonmentF.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkFacilitiesAbandonmentF.Location = New System.Drawing.Point(383, 136)
        Me.chkFacilitiesAbandonmentF.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkFacilitiesAbandonmentF.Name = "chkFacilitiesAbandonmentF"
        Me.chkFacilitiesAbandonmentF.Size = New System.Drawing.Size(188, 21)
        Me.chkFacilitiesAbandonmentF.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkFacilitiesAbandonmentF.TabIndex = 35
        Me.chkFacilitiesAbandonmentF.Text = "Enable Facilities Abandonment ?"
        '
        'lblFacAbandDateF
        '
        Me.lblFacAbandDateF.BackColor = System.Drawing.Color.Transparent
        Me.lblFacAbandDateF.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFacAbandDateF.Enabled = False
        Me.lblFacAbandDateF.Location = New System.Drawing.Point(561, 136)
        Me.lblFacAbandDateF.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFacAbandDateF.Name = "lblFacAbandDateF"
        Me.lblFacAbandDateF.Size = New System.Drawing.Size(155, 20)
        Me.lblFacAbandDateF.TabIndex = 34
        Me.lblFacAbandDateF.Text = "Facilities Abandonment Date "
        Me.lblFacAbandDateF.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'dtFacAbandDateF
        '
        Me.dtFacAbandDateF.CustomFormat = "MMM-yyyy"
        Me.dtFacAbandDateF.Enabled = False
        Me.dtFacAbandDateF.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Highlighter1.SetHighlightOnFocus(Me.dtFacAbandDateF, True)
        Me.dtFacAbandDateF.Location = New System.Drawing.Point(725, 136)
        Me.dtFacAbandDateF.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dtFacAbandDateF.Name = "dtFacAbandDateF"
        Me.dtFacAbandDateF.Size = New System.Drawing.Size(140, 20)
        Me.dtFacAbandDateF.TabIndex = 33
        '
        'tabWellDetails
        '
        Me.tabWellDetails.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabWellDetails.BackColor = System.Drawing.Color.Transparent
        Me.tabWellDetails.CanReorderTabs = True
        Me.tabWellDetails.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.tabWellDetails.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.tabWellDetails.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.tabWellDetails.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.tabWellDetails.Controls.Add(Me.TabControlPanel13)
        Me.tabWellDetails.Controls.Add(Me.TabControlPanel14)
        Me.tabWellDetails.Location = New System.Drawing.Point(369, 202)
        Me.tabWellDetails.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tabWellDetails.Name = "tabWellDetails"
        Me.tabWellDetails.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tabWellDetails.SelectedTabIndex = 0
        Me.tabWellDetails.Size = New System.Drawing.Size(521, 258)
        Me.tabWellDetails.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.tabWellDetails.TabIndex = 32
        Me.tabWellDetails.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.tabWellDetails.Tabs.Add(Me.TabItem1)
        Me.tabWellDetails.Tabs.Add(Me.TabItem5)
        Me.tabWellDetails.Text = "TabControl1"
        '
        'TabControlPanel13
        '
        Me.TabControlPanel13.Controls.Add(Me.grpWellDetails)
        Me.TabControlPanel13.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel13.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel13.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControlPanel13.Name = "TabControlPanel13"
        Me.TabControlPanel13.Padding = New System.Windows.Forms.Padding(2)
        Me.TabControlPanel13.Size = New System.Drawing.Size(521, 236)
        Me.TabControlPanel13.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel13.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel13.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel13.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel13.Style.GradientAngle = 90
        Me.TabControlPanel13.TabIndex = 1
        Me.TabControlPanel13.TabItem = Me.TabItem1
        '
        'grpWellDetails
        '
        Me.grpWellDetails.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpWellDetails.BackColor = System.Drawing.Color.Transparent
        Me.grpWellDetails.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpWellDetails.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpWellDetails.Controls.Add(Me.lblFWQa)
        Me.grpWellDetails.Controls.Add(Me.txtFWQa)
        Me.grpWellDetails.Controls.Add(Me.lblFWDecline)
        Me.grpWellDetails.Controls.Add(Me.txtFWDecline)
        Me.grpWellDetails.Controls.Add(Me.lblFWYears)
        Me.grpWellDetails.Controls.Add(Me.txtFWYears)
        Me.grpWellDetails.Controls.Add(Me.lblFWellQi)
        Me.grpWellDetails.Controls.Add(Me.txtFWellQf)
        Me.grpWellDetails.Controls.Add(Me.txtFWellQi)
        Me.grpWellDetails.Controls.Add(Me.lblFinalYear)
        Me.grpWellDetails.Controls.Add(Me.lblFirstYear)
        Me.grpWellDetails.Controls.Add(Me.chkWellDecline)
        Me.grpWellDetails.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpWellDetails.DrawTitleBox = False
        Me.grpWellDetails.Location = New System.Drawing.Point(15, 4)
        Me.grpWellDetails.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpWellDetails.Name = "grpWellDetails"
        Me.grpWellDetails.Size = New System.Drawing.Size(487, 225)
        Me.grpWellDetails.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpWellDetails.Style.BackColorGradientAngle = 90
        Me.grpWellDetails.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpWellDetails.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpWellDetails.Style.BorderBottomWidth = 1
        Me.grpWellDetails.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpWellDetails.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpWellDetails.Style.BorderLeftWidth = 1
        Me.grpWellDetails.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpWellDetails.Style.BorderRightWidth = 1
        Me.grpWellDetails.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpWellDetails.Style.BorderTopWidth = 1
        Me.grpWellDetails.Style.CornerDiameter = 4
        Me.grpWellDetails.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpWellDetails.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpWellDetails.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpWellDetails.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.grpWellDetails.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpWellDetails.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpWellDetails.TabIndex = 10
        Me.grpWellDetails.Text = "Well Details"
        '
        'lblFWQa
        '
        Me.lblFWQa.BackColor = System.Drawing.Color.Transparent
        Me.lblFWQa.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFWQa.Location = New System.Drawing.Point(10, 126)
        Me.lblFWQa.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFWQa.Name = "lblFWQa"
        Me.lblFWQa.Size = New System.Drawing.Size(156, 20)
        Me.lblFWQa.TabIndex = 39
        Me.lblFWQa.Text = "Abandonment, Qa/Qi"
        Me.lblFWQa.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblFWDecline
        '
        Me.lblFWDecline.BackColor = System.Drawing.Color.Transparent
        Me.lblFWDecline.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFWDecline.Location = New System.Drawing.Point(10, 96)
        Me.lblFWDecline.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFWDecline.Name = "lblFWDecline"
        Me.lblFWDecline.Size = New System.Drawing.Size(156, 20)
        Me.lblFWDecline.TabIndex = 37
        Me.lblFWDecline.Text = "Decline Rate [fraction]"
        Me.lblFWDecline.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblFWYears
        '
        Me.lblFWYears.BackColor = System.Drawing.Color.Transparent
        Me.lblFWYears.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFWYears.Location = New System.Drawing.Point(10, 66)
        Me.lblFWYears.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFWYears.Name = "lblFWYears"
        Me.lblFWYears.Size = New System.Drawing.Size(156, 20)
        Me.lblFWYears.TabIndex = 35
        Me.lblFWYears.Text = "Years at Qi for well"
        Me.lblFWYears.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblFWellQi
        '
        Me.lblFWellQi.BackColor = System.Drawing.Color.Transparent
        Me.lblFWellQi.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFWellQi.Location = New System.Drawing.Point(10, 36)
        Me.lblFWellQi.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFWellQi.Name = "lblFWellQi"
        Me.lblFWellQi.Size = New System.Drawing.Size(156, 20)
        Me.lblFWellQi.TabIndex = 33
        Me.lblFWellQi.Text = "Well Qi [Mstb/d]"
        Me.lblFWellQi.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblFinalYear
        '
        Me.lblFinalYear.BackColor = System.Drawing.Color.Transparent
        Me.lblFinalYear.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFinalYear.Location = New System.Drawing.Point(326, 2)
        Me.lblFinalYear.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFinalYear.Name = "lblFinalYear"
        Me.lblFinalYear.Size = New System.Drawing.Size(142, 35)
        Me.lblFinalYear.TabIndex = 26
        Me.lblFinalYear.Text = "Final Year"
        Me.lblFinalYear.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblFirstYear
        '
        Me.lblFirstYear.BackColor = System.Drawing.Color.Transparent
        Me.lblFirstYear.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFirstYear.Location = New System.Drawing.Point(174, 2)
        Me.lblFirstYear.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFirstYear.Name = "lblFirstYear"
        Me.lblFirstYear.Size = New System.Drawing.Size(142, 35)
        Me.lblFirstYear.TabIndex = 25
    End Sub

End Class
