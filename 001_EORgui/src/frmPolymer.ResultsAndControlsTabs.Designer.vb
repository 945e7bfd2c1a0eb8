Partial Class frmPolymer
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponentPart5()
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(706, 440)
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
        Me.TabControl2.Controls.Add(Me.TabControlPanel4)
        Me.TabControl2.Controls.Add(Me.TabControlPanel6)
        Me.TabControl2.Controls.Add(Me.TabControlPanel5)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(1, 1)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl2.SelectedTabIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(704, 438)
        Me.TabControl2.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.TabControl2.TabIndex = 0
        Me.TabControl2.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.SingleLine
        Me.TabControl2.Tabs.Add(Me.TabItem1)
        Me.TabControl2.Tabs.Add(Me.TabItem4)
        Me.TabControl2.Tabs.Add(Me.TabEconomicResults)
        Me.TabControl2.Text = "TabControl2"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.txtboxResults)
        Me.TabControlPanel4.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(704, 416)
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
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel4
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "Main Results"
        '
        'TabControlPanel6
        '
        Me.TabControlPanel6.Controls.Add(Me.TabControl5)
        Me.TabControlPanel6.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel6.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel6.Size = New System.Drawing.Size(704, 416)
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
        Me.TabControl5.Controls.Add(Me.TabControlPanel10)
        Me.TabControl5.Controls.Add(Me.TabControlPanel12)
        Me.TabControl5.Controls.Add(Me.TabControlPanel11)
        Me.TabControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl5.Location = New System.Drawing.Point(1, 1)
        Me.TabControl5.Name = "TabControl5"
        Me.TabControl5.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl5.SelectedTabIndex = 0
        Me.TabControl5.Size = New System.Drawing.Size(702, 414)
        Me.TabControl5.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.TabControl5.TabIndex = 18
        Me.TabControl5.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.SingleLine
        Me.TabControl5.Tabs.Add(Me.TabItem5)
        Me.TabControl5.Tabs.Add(Me.TabItem10)
        Me.TabControl5.Tabs.Add(Me.TabItem11)
        Me.TabControl5.Text = "TabControl5"
        '
        'TabControlPanel10
        '
        Me.TabControlPanel10.Controls.Add(Me.gridEconomicResults)
        Me.TabControlPanel10.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel10.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel10.Name = "TabControlPanel10"
        Me.TabControlPanel10.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel10.Size = New System.Drawing.Size(702, 392)
        Me.TabControlPanel10.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel10.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel10.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel10.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel10.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel10.Style.GradientAngle = 90
        Me.TabControlPanel10.TabIndex = 1
        Me.TabControlPanel10.TabItem = Me.TabItem5
        '
        'TabItem5
        '
        Me.TabItem5.AttachedControl = Me.TabControlPanel10
        Me.TabItem5.Name = "TabItem5"
        Me.TabItem5.Text = "Annual Results"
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
        Me.TabControlPanel12.Size = New System.Drawing.Size(702, 392)
        Me.TabControlPanel12.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel12.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel12.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel12.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel12.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel12.Style.GradientAngle = 90
        Me.TabControlPanel12.TabIndex = 3
        Me.TabControlPanel12.TabItem = Me.TabItem11
        '
        'chkEconCutoff
        '
        Me.chkEconCutoff.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkEconCutoff.BackColor = System.Drawing.Color.Transparent
        Me.chkEconCutoff.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkEconCutoff.Checked = True
        Me.chkEconCutoff.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEconCutoff.CheckValue = "Y"
        Me.chkEconCutoff.Location = New System.Drawing.Point(9, 362)
        Me.chkEconCutoff.Name = "chkEconCutoff"
        Me.chkEconCutoff.Size = New System.Drawing.Size(195, 24)
        Me.chkEconCutoff.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkEconCutoff.TabIndex = 179
        Me.chkEconCutoff.Text = "Clip Charts at Economic Cutoff ?"
        '
        'LabelX5
        '
        Me.LabelX5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(167, 366)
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
        Me.cboEcoChart.Location = New System.Drawing.Point(338, 366)
        Me.cboEcoChart.Name = "cboEcoChart"
        Me.cboEcoChart.Size = New System.Drawing.Size(356, 20)
        Me.cboEcoChart.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboEcoChart.TabIndex = 175
        '
        'TabItem11
        '
        Me.TabItem11.AttachedControl = Me.TabControlPanel12
        Me.TabItem11.Name = "TabItem11"
        Me.TabItem11.Text = "Charts"
        '
        'TabControlPanel11
        '
        Me.TabControlPanel11.Controls.Add(Me.gridEconomicSummary)
        Me.TabControlPanel11.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel11.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel11.Name = "TabControlPanel11"
        Me.TabControlPanel11.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel11.Size = New System.Drawing.Size(702, 392)
        Me.TabControlPanel11.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel11.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel11.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel11.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel11.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel11.Style.GradientAngle = 90
        Me.TabControlPanel11.TabIndex = 2
        Me.TabControlPanel11.TabItem = Me.TabItem10
        '
        'TabItem10
        '
        Me.TabItem10.AttachedControl = Me.TabControlPanel11
        Me.TabItem10.Name = "TabItem10"
        Me.TabItem10.Text = "Summary Results"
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
        Me.TabControlPanel5.Size = New System.Drawing.Size(704, 416)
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
        Me.TabControl4.Size = New System.Drawing.Size(702, 414)
        Me.TabControl4.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.TabControl4.TabIndex = 16
        Me.TabControl4.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.SingleLine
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
        Me.TabControlPanel7.Size = New System.Drawing.Size(702, 392)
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
        Me.TabControlPanel9.Size = New System.Drawing.Size(702, 392)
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
        Me.cboPredictionChart.Location = New System.Drawing.Point(464, 368)
        Me.cboPredictionChart.Name = "cboPredictionChart"
        Me.cboPredictionChart.Size = New System.Drawing.Size(235, 20)
        Me.cboPredictionChart.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboPredictionChart.TabIndex = 171
        '
        'lblSelectChart
        '
        Me.lblSelectChart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSelectChart.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectChart.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSelectChart.Location = New System.Drawing.Point(293, 368)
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
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "Results"
        '
        'TabPanelControls
        '
        Me.TabPanelControls.Controls.Add(Me.gridLayers)
        Me.TabPanelControls.Controls.Add(Me.cboLayers)
        Me.TabPanelControls.Controls.Add(Me.cboLayerCalc)
        Me.TabPanelControls.Controls.Add(Me.lblLayers)
        Me.TabPanelControls.Controls.Add(Me.lblLayerCalc)
        Me.TabPanelControls.Controls.Add(Me.txtVDP)
        Me.TabPanelControls.Controls.Add(Me.lblVDP)
        Me.TabPanelControls.Controls.Add(Me.btnResetDefaults)
        Me.TabPanelControls.Controls.Add(Me.txtXNPL)
        Me.TabPanelControls.Controls.Add(Me.lblXNPL)
        Me.TabPanelControls.Controls.Add(Me.txtXKPL)
        Me.TabPanelControls.Controls.Add(Me.lblXKPL)
        Me.TabPanelControls.Controls.Add(Me.LabelX8)
        Me.TabPanelControls.Controls.Add(Me.txtVIMAX)
        Me.TabPanelControls.Controls.Add(Me.lblVIMAX)
        Me.TabPanelControls.Controls.Add(Me.txtVPMB)
        Me.TabPanelControls.Controls.Add(Me.lblVPMB)
        Me.TabPanelControls.Controls.Add(Me.txtRRF)
        Me.TabPanelControls.Controls.Add(Me.lblRRF)
        Me.TabPanelControls.Controls.Add(Me.txtDSPAF)
        Me.TabPanelControls.Controls.Add(Me.lblDSPAF)
        Me.TabPanelControls.Controls.Add(Me.txtRF)
        Me.TabPanelControls.Controls.Add(Me.lblRF)
        Me.TabPanelControls.Controls.Add(Me.txtVISP)
        Me.TabPanelControls.Controls.Add(Me.lblVISP)
        Me.TabPanelControls.Controls.Add(Me.txtCONCP)
        Me.TabPanelControls.Controls.Add(Me.lblCONCP)
        Me.TabPanelControls.Controls.Add(Me.grpDates)
        Me.TabPanelControls.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPanelControls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPanelControls.Location = New System.Drawing.Point(0, 22)
        Me.TabPanelControls.Name = "TabPanelControls"
        Me.TabPanelControls.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPanelControls.Size = New System.Drawing.Size(706, 440)
        Me.TabPanelControls.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPanelControls.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPanelControls.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPanelControls.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPanelControls.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPanelControls.Style.GradientAngle = 90
        Me.TabPanelControls.TabIndex = 0
        Me.TabPanelControls.TabItem = Me.TabControls
        '
        'lblLayers
        '
        Me.lblLayers.BackColor = System.Drawing.Color.Transparent
        Me.lblLayers.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblLayers.BackgroundStyle.PaddingBottom = 1
        Me.lblLayers.BackgroundStyle.PaddingLeft = 1
        Me.lblLayers.BackgroundStyle.PaddingRight = 1
        Me.lblLayers.BackgroundStyle.PaddingTop = 1
        Me.lblLayers.Location = New System.Drawing.Point(253, 143)
        Me.lblLayers.Name = "lblLayers"
        Me.lblLayers.Size = New System.Drawing.Size(165, 20)
        Me.lblLayers.TabIndex = 187
        Me.lblLayers.Text = "Number of Layers"
        Me.lblLayers.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblLayerCalc
        '
        Me.lblLayerCalc.BackColor = System.Drawing.Color.Transparent
        Me.lblLayerCalc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblLayerCalc.BackgroundStyle.PaddingBottom = 1
        Me.lblLayerCalc.BackgroundStyle.PaddingLeft = 1
        Me.lblLayerCalc.BackgroundStyle.PaddingRight = 1
        Me.lblLayerCalc.BackgroundStyle.PaddingTop = 1
        Me.lblLayerCalc.Location = New System.Drawing.Point(253, 91)
        Me.lblLayerCalc.Name = "lblLayerCalc"
        Me.lblLayerCalc.Size = New System.Drawing.Size(165, 20)
        Me.lblLayerCalc.TabIndex = 186
        Me.lblLayerCalc.Text = "Layer Calculation Options"
        Me.lblLayerCalc.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblVDP
        '
        Me.lblVDP.BackColor = System.Drawing.Color.Transparent
        Me.lblVDP.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblVDP.BackgroundStyle.PaddingBottom = 1
        Me.lblVDP.BackgroundStyle.PaddingLeft = 1
        Me.lblVDP.BackgroundStyle.PaddingRight = 1
        Me.lblVDP.BackgroundStyle.PaddingTop = 1
        Me.lblVDP.Location = New System.Drawing.Point(253, 117)
        Me.lblVDP.Name = "lblVDP"
        Me.lblVDP.Size = New System.Drawing.Size(165, 20)
        Me.lblVDP.TabIndex = 185
        Me.lblVDP.Text = "Dykstra-Parsons Coefficient"
        Me.lblVDP.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnResetDefaults
        '
        Me.btnResetDefaults.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnResetDefaults.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnResetDefaults.Location = New System.Drawing.Point(157, 351)
        Me.btnResetDefaults.Name = "btnResetDefaults"
        Me.btnResetDefaults.Size = New System.Drawing.Size(95, 25)
        Me.btnResetDefaults.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnResetDefaults.TabIndex = 10
        Me.btnResetDefaults.Text = "Reset Defaults"
        '
        'lblXNPL
        '
        Me.lblXNPL.BackColor = System.Drawing.Color.Transparent
        Me.lblXNPL.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblXNPL.BackgroundStyle.PaddingBottom = 1
        Me.lblXNPL.BackgroundStyle.PaddingLeft = 1
        Me.lblXNPL.BackgroundStyle.PaddingRight = 1
        Me.lblXNPL.BackgroundStyle.PaddingTop = 1
        Me.lblXNPL.Location = New System.Drawing.Point(8, 325)
        Me.lblXNPL.Name = "lblXNPL"
        Me.lblXNPL.Size = New System.Drawing.Size(148, 20)
        Me.lblXNPL.TabIndex = 182
        Me.lblXNPL.Text = "Power Law Exponent, N"
        Me.lblXNPL.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblXKPL
        '
        Me.lblXKPL.BackColor = System.Drawing.Color.Transparent
        Me.lblXKPL.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblXKPL.BackgroundStyle.PaddingBottom = 1
        Me.lblXKPL.BackgroundStyle.PaddingLeft = 1
        Me.lblXKPL.BackgroundStyle.PaddingRight = 1
        Me.lblXKPL.BackgroundStyle.PaddingTop = 1
        Me.lblXKPL.Location = New System.Drawing.Point(8, 299)
        Me.lblXKPL.Name = "lblXKPL"
        Me.lblXKPL.Size = New System.Drawing.Size(148, 20)
        Me.lblXKPL.TabIndex = 180
        Me.lblXKPL.Text = "Power Law Coefficient"
        Me.lblXKPL.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.BackgroundStyle.PaddingBottom = 1
        Me.LabelX8.BackgroundStyle.PaddingLeft = 1
        Me.LabelX8.BackgroundStyle.PaddingRight = 1
        Me.LabelX8.BackgroundStyle.PaddingTop = 1
        Me.LabelX8.Location = New System.Drawing.Point(8, 273)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(239, 20)
        Me.LabelX8.TabIndex = 178
        Me.LabelX8.Text = "Polymer Viscosity Power-Law Factors"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblVIMAX
        '
        Me.lblVIMAX.BackColor = System.Drawing.Color.Transparent
        Me.lblVIMAX.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblVIMAX.BackgroundStyle.PaddingBottom = 1
        Me.lblVIMAX.BackgroundStyle.PaddingLeft = 1
        Me.lblVIMAX.BackgroundStyle.PaddingRight = 1
        Me.lblVIMAX.BackgroundStyle.PaddingTop = 1
        Me.lblVIMAX.Location = New System.Drawing.Point(8, 247)
        Me.lblVIMAX.Name = "lblVIMAX"
        Me.lblVIMAX.Size = New System.Drawing.Size(148, 20)
        Me.lblVIMAX.TabIndex = 177
        Me.lblVIMAX.Text = "Max PVs To Be Injected, PV"
        Me.lblVIMAX.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblVPMB
        '
        Me.lblVPMB.BackColor = System.Drawing.Color.Transparent
        Me.lblVPMB.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblVPMB.BackgroundStyle.PaddingBottom = 1
        Me.lblVPMB.BackgroundStyle.PaddingLeft = 1
        Me.lblVPMB.BackgroundStyle.PaddingRight = 1
        Me.lblVPMB.BackgroundStyle.PaddingTop = 1
        Me.lblVPMB.Location = New System.Drawing.Point(8, 221)
        Me.lblVPMB.Name = "lblVPMB"
        Me.lblVPMB.Size = New System.Drawing.Size(148, 20)
        Me.lblVPMB.TabIndex = 175
        Me.lblVPMB.Text = "Polymer Slug Size, PV"
        Me.lblVPMB.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblRRF
        '
        Me.lblRRF.BackColor = System.Drawing.Color.Transparent
        Me.lblRRF.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRRF.BackgroundStyle.PaddingBottom = 1
        Me.lblRRF.BackgroundStyle.PaddingLeft = 1
        Me.lblRRF.BackgroundStyle.PaddingRight = 1
        Me.lblRRF.BackgroundStyle.PaddingTop = 1
        Me.lblRRF.Location = New System.Drawing.Point(8, 195)
        Me.lblRRF.Name = "lblRRF"
        Me.lblRRF.Size = New System.Drawing.Size(148, 20)
        Me.lblRRF.TabIndex = 173
        Me.lblRRF.Text = "Residual Resistance Factor"
        Me.lblRRF.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblDSPAF
        '
        Me.lblDSPAF.BackColor = System.Drawing.Color.Transparent
        Me.lblDSPAF.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDSPAF.BackgroundStyle.PaddingBottom = 1
        Me.lblDSPAF.BackgroundStyle.PaddingLeft = 1
        Me.lblDSPAF.BackgroundStyle.PaddingRight = 1
        Me.lblDSPAF.BackgroundStyle.PaddingTop = 1
        Me.lblDSPAF.Location = New System.Drawing.Point(8, 169)
        Me.lblDSPAF.Name = "lblDSPAF"
        Me.lblDSPAF.Size = New System.Drawing.Size(148, 20)
        Me.lblDSPAF.TabIndex = 171
        Me.lblDSPAF.Text = "Polymer Adsorption, lb/ac-ft"
        Me.lblDSPAF.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblRF
        '
        Me.lblRF.BackColor = System.Drawing.Color.Transparent
        Me.lblRF.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRF.BackgroundStyle.PaddingBottom = 1
        Me.lblRF.BackgroundStyle.PaddingLeft = 1
        Me.lblRF.BackgroundStyle.PaddingRight = 1
        Me.lblRF.BackgroundStyle.PaddingTop = 1
        Me.lblRF.Location = New System.Drawing.Point(8, 143)
        Me.lblRF.Name = "lblRF"
        Me.lblRF.Size = New System.Drawing.Size(148, 20)
        Me.lblRF.TabIndex = 169
        Me.lblRF.Text = "Resistance Factor"
        Me.lblRF.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblVISP
        '
        Me.lblVISP.BackColor = System.Drawing.Color.Transparent
        Me.lblVISP.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblVISP.BackgroundStyle.PaddingBottom = 1
        Me.lblVISP.BackgroundStyle.PaddingLeft = 1
        Me.lblVISP.BackgroundStyle.PaddingRight = 1
        Me.lblVISP.BackgroundStyle.PaddingTop = 1
        Me.lblVISP.Location = New System.Drawing.Point(8, 117)
        Me.lblVISP.Name = "lblVISP"
        Me.lblVISP.Size = New System.Drawing.Size(148, 20)
        Me.lblVISP.TabIndex = 167
        Me.lblVISP.Text = "Polymer Viscosity, cp"
        Me.lblVISP.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblCONCP
        '
        Me.lblCONCP.BackColor = System.Drawing.Color.Transparent
        Me.lblCONCP.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCONCP.BackgroundStyle.PaddingBottom = 1
        Me.lblCONCP.BackgroundStyle.PaddingLeft = 1
        Me.lblCONCP.BackgroundStyle.PaddingRight = 1
        Me.lblCONCP.BackgroundStyle.PaddingTop = 1
        Me.lblCONCP.Location = New System.Drawing.Point(8, 91)
        Me.lblCONCP.Name = "lblCONCP"
        Me.lblCONCP.Size = New System.Drawing.Size(148, 20)
        Me.lblCONCP.TabIndex = 165
        Me.lblCONCP.Text = "Polymer Concentration, ppm"
        Me.lblCONCP.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'grpDates
        '
        Me.grpDates.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpDates.BackColor = System.Drawing.Color.Transparent
        Me.grpDates.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpDates.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpDates.Controls.Add(Me.lstFrequency)
        Me.grpDates.Controls.Add(Me.lblFrequency)
        Me.grpDates.Controls.Add(Me.dtSStartDate)
        Me.grpDates.Controls.Add(Me.lblStartDate)
        Me.grpDates.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpDates.Location = New System.Drawing.Point(10, 9)
        Me.grpDates.Name = "grpDates"
        Me.grpDates.Size = New System.Drawing.Size(686, 60)
        Me.grpDates.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpDates.Style.BackColorGradientAngle = 90
        Me.grpDates.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpDates.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpDates.Style.BorderBottomWidth = 1
        Me.grpDates.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpDates.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
    End Sub

End Class
