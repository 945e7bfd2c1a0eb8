Partial Class frmCombustion
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'TabControl1
        '
        Me.TabControl1.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl1.Controls.Add(Me.TabControlPanel3)
        Me.TabControl1.Controls.Add(Me.TabPanelEconomics)
        Me.TabControl1.Controls.Add(Me.TabPanelReservoirData)
        Me.TabControl1.Location = New System.Drawing.Point(13, 154)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(706, 471)
        Me.TabControl1.Style = CType(10, DevComponents.DotNetBar.eTabStripStyle)
        Me.TabControl1.TabIndex = 173
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabReservoirData)
        Me.TabControl1.Tabs.Add(Me.TabEconomicSetup)
        Me.TabControl1.Tabs.Add(Me.TabItem3)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.TabControl2)
        Me.TabControlPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(706, 449)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 3
        Me.TabControlPanel3.TabItem = Me.TabItem3
        '
        'TabControl2
        '
        Me.TabControl2.BackColor = System.Drawing.Color.Transparent
        Me.TabControl2.CanReorderTabs = True
        Me.TabControl2.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl2.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl2.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabControl2.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl2.Controls.Add(Me.TabControlPanel6)
        Me.TabControl2.Controls.Add(Me.TabControlPanel4)
        Me.TabControl2.Controls.Add(Me.TabControlPanel5)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(1, 1)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl2.SelectedTabIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(704, 447)
        Me.TabControl2.Style = CType(10, DevComponents.DotNetBar.eTabStripStyle)
        Me.TabControl2.TabIndex = 0
        Me.TabControl2.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl2.Tabs.Add(Me.TabItem1)
        Me.TabControl2.Tabs.Add(Me.TabItem4)
        Me.TabControl2.Tabs.Add(Me.TabEconomicResults)
        Me.TabControl2.Text = "TabControl2"
        '
        'TabControlPanel6
        '
        Me.TabControlPanel6.Controls.Add(Me.TabControl5)
        Me.TabControlPanel6.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel6.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel6.Size = New System.Drawing.Size(704, 425)
        Me.TabControlPanel6.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel6.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel6.Style.GradientAngle = 90
        Me.TabControlPanel6.TabIndex = 3
        Me.TabControlPanel6.TabItem = Me.TabEconomicResults
        '
        'TabControl5
        '
        Me.TabControl5.CanReorderTabs = True
        Me.TabControl5.Controls.Add(Me.TabControlPanel12)
        Me.TabControl5.Controls.Add(Me.TabControlPanel10)
        Me.TabControl5.Controls.Add(Me.TabControlPanel11)
        Me.TabControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl5.Location = New System.Drawing.Point(1, 1)
        Me.TabControl5.Name = "TabControl5"
        Me.TabControl5.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl5.SelectedTabIndex = 0
        Me.TabControl5.Size = New System.Drawing.Size(702, 423)
        Me.TabControl5.Style = CType(10, DevComponents.DotNetBar.eTabStripStyle)
        Me.TabControl5.TabIndex = 19
        Me.TabControl5.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl5.Tabs.Add(Me.TabItem10)
        Me.TabControl5.Tabs.Add(Me.TabItem11)
        Me.TabControl5.Tabs.Add(Me.TabItem12)
        Me.TabControl5.Text = "TabControl5"
        '
        'TabControlPanel12
        '
        Me.TabControlPanel12.Controls.Add(Me.chkEconCutoff)
        Me.TabControlPanel12.Controls.Add(Me.LabelX5)
        Me.TabControlPanel12.Controls.Add(Me.chartEconomics)
        Me.TabControlPanel12.Controls.Add(Me.cboEcoChart)
        Me.TabControlPanel12.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel12.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel12.Name = "TabControlPanel12"
        Me.TabControlPanel12.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel12.Size = New System.Drawing.Size(702, 401)
        Me.TabControlPanel12.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel12.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel12.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel12.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel12.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel12.Style.GradientAngle = 90
        Me.TabControlPanel12.TabIndex = 3
        Me.TabControlPanel12.TabItem = Me.TabItem12
        '
        'chkEconCutoff
        '
        Me.chkEconCutoff.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkEconCutoff.BackColor = System.Drawing.Color.Transparent
        Me.chkEconCutoff.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkEconCutoff.Checked = True
        Me.chkEconCutoff.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEconCutoff.CheckValue = "Y"
        Me.chkEconCutoff.Location = New System.Drawing.Point(9, 371)
        Me.chkEconCutoff.Name = "chkEconCutoff"
        Me.chkEconCutoff.Size = New System.Drawing.Size(195, 24)
        Me.chkEconCutoff.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chkEconCutoff.TabIndex = 179
        Me.chkEconCutoff.Text = "Clip Charts at Economic Cutoff ?"
        '
        'LabelX5
        '
        Me.LabelX5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(167, 375)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(165, 20)
        Me.LabelX5.TabIndex = 176
        Me.LabelX5.Text = "Select Chart to Display"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cboEcoChart
        '
        Me.cboEcoChart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboEcoChart.DisplayMember = "Text"
        Me.cboEcoChart.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboEcoChart.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEcoChart.FormattingEnabled = True
        Me.cboEcoChart.ItemHeight = 14
        Me.cboEcoChart.Location = New System.Drawing.Point(338, 375)
        Me.cboEcoChart.Name = "cboEcoChart"
        Me.cboEcoChart.Size = New System.Drawing.Size(356, 20)
        Me.cboEcoChart.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cboEcoChart.TabIndex = 175
        '
        'TabItem12
        '
        Me.TabItem12.AttachedControl = Me.TabControlPanel12
        Me.TabItem12.Name = "TabItem12"
        Me.TabItem12.Text = "Charts"
        '
        'TabControlPanel11
        '
        Me.TabControlPanel11.Controls.Add(Me.gridEconomicSummary)
        Me.TabControlPanel11.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel11.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel11.Name = "TabControlPanel11"
        Me.TabControlPanel11.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel11.Size = New System.Drawing.Size(702, 401)
        Me.TabControlPanel11.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel11.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel11.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel11.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel11.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel11.Style.GradientAngle = 90
        Me.TabControlPanel11.TabIndex = 2
        Me.TabControlPanel11.TabItem = Me.TabItem11
        '
        'TabItem11
        '
        Me.TabItem11.AttachedControl = Me.TabControlPanel11
        Me.TabItem11.Name = "TabItem11"
        Me.TabItem11.Text = "Summary Results"
        '
        'TabControlPanel10
        '
        Me.TabControlPanel10.Controls.Add(Me.gridEconomicResults)
        Me.TabControlPanel10.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel10.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel10.Name = "TabControlPanel10"
        Me.TabControlPanel10.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel10.Size = New System.Drawing.Size(702, 401)
        Me.TabControlPanel10.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel10.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel10.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel10.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel10.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel10.Style.GradientAngle = 90
        Me.TabControlPanel10.TabIndex = 1
        Me.TabControlPanel10.TabItem = Me.TabItem10
        '
        'TabItem10
        '
        Me.TabItem10.AttachedControl = Me.TabControlPanel10
        Me.TabItem10.Name = "TabItem10"
        Me.TabItem10.Text = "Annual Results"
        '
        'TabEconomicResults
        '
        Me.TabEconomicResults.AttachedControl = Me.TabControlPanel6
        Me.TabEconomicResults.Name = "TabEconomicResults"
        Me.TabEconomicResults.Text = "Economic Results"
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.Controls.Add(Me.TabControl4)
        Me.TabControlPanel5.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(704, 425)
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabIndex = 2
        Me.TabControlPanel5.TabItem = Me.TabItem4
        '
        'TabControl4
        '
        Me.TabControl4.CanReorderTabs = True
        Me.TabControl4.Controls.Add(Me.TabControlPanel7)
        Me.TabControl4.Controls.Add(Me.TabControlPanel9)
        Me.TabControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl4.Location = New System.Drawing.Point(1, 1)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl4.SelectedTabIndex = 1
        Me.TabControl4.Size = New System.Drawing.Size(702, 423)
        Me.TabControl4.Style = CType(10, DevComponents.DotNetBar.eTabStripStyle)
        Me.TabControl4.TabIndex = 17
        Me.TabControl4.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl4.Tabs.Add(Me.TabItem7)
        Me.TabControl4.Tabs.Add(Me.TabItem9)
        Me.TabControl4.Text = "TabControl4"
        '
        'TabControlPanel7
        '
        Me.TabControlPanel7.Controls.Add(Me.gridProfiles)
        Me.TabControlPanel7.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel7.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel7.Name = "TabControlPanel7"
        Me.TabControlPanel7.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel7.Size = New System.Drawing.Size(702, 401)
        Me.TabControlPanel7.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel7.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel7.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel7.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel7.Style.GradientAngle = 90
        Me.TabControlPanel7.TabIndex = 1
        Me.TabControlPanel7.TabItem = Me.TabItem7
        '
        'TabItem7
        '
        Me.TabItem7.AttachedControl = Me.TabControlPanel7
        Me.TabItem7.Name = "TabItem7"
        Me.TabItem7.Text = "Table Results"
        '
        'TabControlPanel9
        '
        Me.TabControlPanel9.Controls.Add(Me.ChartPrediction)
        Me.TabControlPanel9.Controls.Add(Me.cboPredictionChart)
        Me.TabControlPanel9.Controls.Add(Me.lblSelectChart)
        Me.TabControlPanel9.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel9.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel9.Name = "TabControlPanel9"
        Me.TabControlPanel9.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel9.Size = New System.Drawing.Size(702, 401)
        Me.TabControlPanel9.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel9.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel9.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel9.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel9.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel9.Style.GradientAngle = 90
        Me.TabControlPanel9.TabIndex = 2
        Me.TabControlPanel9.TabItem = Me.TabItem9
        '
        'cboPredictionChart
        '
        Me.cboPredictionChart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboPredictionChart.DisplayMember = "Text"
        Me.cboPredictionChart.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboPredictionChart.FormattingEnabled = True
        Me.cboPredictionChart.ItemHeight = 14
        Me.cboPredictionChart.Location = New System.Drawing.Point(464, 377)
        Me.cboPredictionChart.Name = "cboPredictionChart"
        Me.cboPredictionChart.Size = New System.Drawing.Size(235, 20)
        Me.cboPredictionChart.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cboPredictionChart.TabIndex = 171
        '
        'lblSelectChart
        '
        Me.lblSelectChart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSelectChart.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectChart.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSelectChart.Location = New System.Drawing.Point(293, 377)
        Me.lblSelectChart.Name = "lblSelectChart"
        Me.lblSelectChart.Size = New System.Drawing.Size(165, 20)
        Me.lblSelectChart.TabIndex = 172
        Me.lblSelectChart.Text = "Select Chart to Display"
        Me.lblSelectChart.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabItem9
        '
        Me.TabItem9.AttachedControl = Me.TabControlPanel9
        Me.TabItem9.Name = "TabItem9"
        Me.TabItem9.Text = "Charts"
        '
        'TabItem4
        '
        Me.TabItem4.AttachedControl = Me.TabControlPanel5
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "Profile Results"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.txtboxResults)
        Me.TabControlPanel4.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(704, 425)
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 1
        Me.TabControlPanel4.TabItem = Me.TabItem1
        '
        'txtboxResults
        '
        Me.txtboxResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtboxResults.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtboxResults.Location = New System.Drawing.Point(1, 1)
        Me.txtboxResults.Name = "txtboxResults"
        Me.txtboxResults.Size = New System.Drawing.Size(702, 423)
        Me.txtboxResults.TabIndex = 2
        Me.txtboxResults.Text = ""
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel4
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "Main Results"
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "Results"
        '
        'TabPanelEconomics
        '
        Me.TabPanelEconomics.Controls.Add(Me.TabControl3)
        Me.TabPanelEconomics.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPanelEconomics.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPanelEconomics.Location = New System.Drawing.Point(0, 22)
        Me.TabPanelEconomics.Name = "TabPanelEconomics"
        Me.TabPanelEconomics.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPanelEconomics.Size = New System.Drawing.Size(706, 449)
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
        Me.TabControl3.Controls.Add(Me.TabControlPanel8)
        Me.TabControl3.Controls.Add(Me.TabControlPanel2)
        Me.TabControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl3.Location = New System.Drawing.Point(1, 1)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl3.SelectedTabIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(704, 447)
        Me.TabControl3.Style = CType(10, DevComponents.DotNetBar.eTabStripStyle)
        Me.TabControl3.TabIndex = 2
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
        Me.TabControlPanel1.Size = New System.Drawing.Size(704, 425)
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
        Me.grpPatterns.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpPatterns.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpPatterns.Controls.Add(Me.tblPatternPerYear)
        Me.grpPatterns.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpPatterns.Location = New System.Drawing.Point(351, 120)
        Me.grpPatterns.Name = "grpPatterns"
        Me.grpPatterns.Size = New System.Drawing.Size(344, 275)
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
        Me.grpPatterns.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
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
        'TabControlPanel8
        '
        Me.TabControlPanel8.Controls.Add(Me.txtCOSTTI)
        Me.TabControlPanel8.Controls.Add(Me.LabelX10)
        Me.TabControlPanel8.Controls.Add(Me.txtCOSTML)
        Me.TabControlPanel8.Controls.Add(Me.LabelX8)
        Me.TabControlPanel8.Controls.Add(Me.txtWDCOST)
        Me.TabControlPanel8.Controls.Add(Me.LabelX9)
        Me.TabControlPanel8.Controls.Add(Me.txtWTCOST)
        Me.TabControlPanel8.Controls.Add(Me.LabelX6)
        Me.TabControlPanel8.Controls.Add(Me.txtWOCOST)
        Me.TabControlPanel8.Controls.Add(Me.LabelX7)
        Me.TabControlPanel8.Controls.Add(Me.grpRangePriceCosts)
        Me.TabControlPanel8.Controls.Add(Me.txtCCOST)
        Me.TabControlPanel8.Controls.Add(Me.LabelX30)
        Me.TabControlPanel8.Controls.Add(Me.txtGTRT)
        Me.TabControlPanel8.Controls.Add(Me.LabelX34)
        Me.TabControlPanel8.Controls.Add(Me.txtCOSTRT)
        Me.TabControlPanel8.Controls.Add(Me.LabelX27)
        Me.TabControlPanel8.Controls.Add(Me.txtCTACR)
        Me.TabControlPanel8.Controls.Add(Me.LabelX26)
        Me.TabControlPanel8.Controls.Add(Me.txtWTRT)
        Me.TabControlPanel8.Controls.Add(Me.LabelX25)
        Me.TabControlPanel8.Controls.Add(Me.txtPLANT)
        Me.TabControlPanel8.Controls.Add(Me.LabelX24)
        Me.TabControlPanel8.Controls.Add(Me.txtDCE)
        Me.TabControlPanel8.Controls.Add(Me.LabelX23)
        Me.TabControlPanel8.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel8.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel8.Name = "TabControlPanel8"
        Me.TabControlPanel8.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel8.Size = New System.Drawing.Size(704, 425)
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
        Me.grpRangePriceCosts.Controls.Add(Me.lblCTPM)
        Me.grpRangePriceCosts.Controls.Add(Me.txtEDPH)
        Me.grpRangePriceCosts.Controls.Add(Me.txtEDPM)
        Me.grpRangePriceCosts.Controls.Add(Me.txtEDPL)
        Me.grpRangePriceCosts.Controls.Add(Me.lblTRPM)
        Me.grpRangePriceCosts.Controls.Add(Me.txtOPCH)
        Me.grpRangePriceCosts.Controls.Add(Me.txtOPCM)
        Me.grpRangePriceCosts.Controls.Add(Me.txtOPCL)
        Me.grpRangePriceCosts.Controls.Add(Me.lblFOCM)
        Me.grpRangePriceCosts.Controls.Add(Me.lblOPCM)
        Me.grpRangePriceCosts.Controls.Add(Me.txtFOCL)
        Me.grpRangePriceCosts.Controls.Add(Me.txtFOCH)
        Me.grpRangePriceCosts.Controls.Add(Me.txtFOCM)
        Me.grpRangePriceCosts.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpRangePriceCosts.Location = New System.Drawing.Point(104, 196)
        Me.grpRangePriceCosts.Name = "grpRangePriceCosts"
        Me.grpRangePriceCosts.Size = New System.Drawing.Size(507, 212)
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
        Me.grpRangePriceCosts.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpRangePriceCosts.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpRangePriceCosts.TabIndex = 11
        Me.grpRangePriceCosts.Text = "Input Ranges for Price and Cost Data"
        '
        'LabelX36
        '
        Me.LabelX36.BackColor = System.Drawing.Color.Transparent
        Me.LabelX36.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX36.BackgroundStyle.PaddingBottom = 1
        Me.LabelX36.BackgroundStyle.PaddingLeft = 1
    End Sub
End Class
