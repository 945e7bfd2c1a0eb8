Partial Class frmChemicalFlood
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()

        Me.lblKORO.BackgroundStyle.PaddingLeft = 1
        Me.lblKORO.BackgroundStyle.PaddingRight = 1
        Me.lblKORO.BackgroundStyle.PaddingTop = 1
        Me.lblKORO.Location = New System.Drawing.Point(3, 216)
        Me.lblKORO.Name = "lblKORO"
        Me.lblKORO.Size = New System.Drawing.Size(165, 20)
        Me.lblKORO.TabIndex = 180
        Me.lblKORO.Text = "Endpoint kro at Swc"
        Me.lblKORO.TextAlignment = System.Drawing.StringAlignment.Far
        Me.lblVDP.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblVDP.BackgroundStyle.PaddingBottom = 1
        Me.lblVDP.BackgroundStyle.PaddingLeft = 1
        Me.lblVDP.BackgroundStyle.PaddingRight = 1
        Me.lblVDP.BackgroundStyle.PaddingTop = 1
        Me.lblVDP.Location = New System.Drawing.Point(3, 190)
        Me.lblVDP.Name = "lblVDP"
        Me.lblVDP.Size = New System.Drawing.Size(165, 20)
        Me.lblVDP.TabIndex = 178
        Me.lblVDP.Text = "Dykstra-Parsons Coefficient"
        Me.lblVDP.TextAlignment = System.Drawing.StringAlignment.Far
        Me.lblXKVKH.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblXKVKH.BackgroundStyle.PaddingBottom = 1
        Me.lblXKVKH.BackgroundStyle.PaddingLeft = 1
        Me.lblXKVKH.BackgroundStyle.PaddingRight = 1
        Me.lblXKVKH.BackgroundStyle.PaddingTop = 1
        Me.lblXKVKH.Location = New System.Drawing.Point(3, 164)
        Me.lblXKVKH.Name = "lblXKVKH"
        Me.lblXKVKH.Size = New System.Drawing.Size(165, 20)
        Me.lblXKVKH.TabIndex = 176
        Me.lblXKVKH.Text = "kv/kh Ratio"
        Me.lblXKVKH.TextAlignment = System.Drawing.StringAlignment.Far
        Me.lblPAY.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPAY.BackgroundStyle.PaddingBottom = 1
        Me.lblPAY.BackgroundStyle.PaddingLeft = 1
        Me.lblPAY.BackgroundStyle.PaddingRight = 1
        Me.lblPAY.BackgroundStyle.PaddingTop = 1
        Me.lblPAY.Location = New System.Drawing.Point(3, 138)
        Me.lblPAY.Name = "lblPAY"
        Me.lblPAY.Size = New System.Drawing.Size(165, 20)
        Me.lblPAY.TabIndex = 174
        Me.lblPAY.Text = "Net Pay Thickness [ft]"
        Me.lblPAY.TextAlignment = System.Drawing.StringAlignment.Far
        Me.lblPERM.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPERM.BackgroundStyle.PaddingBottom = 1
        Me.lblPERM.BackgroundStyle.PaddingLeft = 1
        Me.lblPERM.BackgroundStyle.PaddingRight = 1
        Me.lblPERM.BackgroundStyle.PaddingTop = 1
        Me.lblPERM.Location = New System.Drawing.Point(3, 112)
        Me.lblPERM.Name = "lblPERM"
        Me.lblPERM.Size = New System.Drawing.Size(165, 20)
        Me.lblPERM.TabIndex = 172
        Me.lblPERM.Text = "Permeability [mD]"
        Me.lblPERM.TextAlignment = System.Drawing.StringAlignment.Far
        Me.lblPHI.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPHI.BackgroundStyle.PaddingBottom = 1
        Me.lblPHI.BackgroundStyle.PaddingLeft = 1
        Me.lblPHI.BackgroundStyle.PaddingRight = 1
        Me.lblPHI.BackgroundStyle.PaddingTop = 1
        Me.lblPHI.Location = New System.Drawing.Point(3, 86)
        Me.lblPHI.Name = "lblPHI"
        Me.lblPHI.Size = New System.Drawing.Size(165, 20)
        Me.lblPHI.TabIndex = 170
        Me.lblPHI.Text = "Porosity [fraction]"
        Me.lblPHI.TextAlignment = System.Drawing.StringAlignment.Far
        Me.lblAPI.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAPI.BackgroundStyle.PaddingBottom = 1
        Me.lblAPI.BackgroundStyle.PaddingLeft = 1
        Me.lblAPI.BackgroundStyle.PaddingRight = 1
        Me.lblAPI.BackgroundStyle.PaddingTop = 1
        Me.lblAPI.Location = New System.Drawing.Point(3, 60)
        Me.lblAPI.Name = "lblAPI"
        Me.lblAPI.Size = New System.Drawing.Size(165, 20)
        Me.lblAPI.TabIndex = 168
        Me.lblAPI.Text = "API Gravity"
        Me.lblAPI.TextAlignment = System.Drawing.StringAlignment.Far
        Me.lblArea.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblArea.BackgroundStyle.PaddingBottom = 1
        Me.lblArea.BackgroundStyle.PaddingLeft = 1
        Me.lblArea.BackgroundStyle.PaddingRight = 1
        Me.lblArea.BackgroundStyle.PaddingTop = 1
        Me.lblArea.Location = New System.Drawing.Point(3, 34)
        Me.lblArea.Name = "lblArea"
        Me.lblArea.Size = New System.Drawing.Size(75, 20)
        Me.lblArea.TabIndex = 165
        Me.lblArea.Text = "Pattern Area"
        Me.lblArea.TextAlignment = System.Drawing.StringAlignment.Far
        Me.lblDEPTH.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDEPTH.BackgroundStyle.PaddingBottom = 1
        Me.lblDEPTH.BackgroundStyle.PaddingLeft = 1
        Me.lblDEPTH.BackgroundStyle.PaddingRight = 1
        Me.lblDEPTH.BackgroundStyle.PaddingTop = 1
        Me.lblDEPTH.Location = New System.Drawing.Point(3, 8)
        Me.lblDEPTH.Name = "lblDEPTH"
        Me.lblDEPTH.Size = New System.Drawing.Size(165, 20)
        Me.lblDEPTH.TabIndex = 163
        Me.lblDEPTH.Text = "Reservoir Depth [ft]"
        Me.lblDEPTH.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabReservoirData
        '
        Me.TabReservoirData.AttachedControl = Me.TabPanelReservoirData
        Me.TabReservoirData.Name = "TabReservoirData"
        Me.TabReservoirData.Text = "Reservoir and Fluid Data"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.TabControl2)
        Me.TabControlPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(706, 448)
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
        Me.TabControl2.Size = New System.Drawing.Size(704, 446)
        Me.TabControl2.Style = DevComponents.DotNetBar.eTabStripStyle.OneNote
        Me.TabControl2.TabIndex = 0
        Me.TabControl2.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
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
        Me.TabControlPanel4.Size = New System.Drawing.Size(704, 424)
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
        Me.txtboxResults.Size = New System.Drawing.Size(702, 422)
        Me.txtboxResults.TabIndex = 2
        Me.txtboxResults.Text = ""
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
        Me.TabControlPanel6.Size = New System.Drawing.Size(704, 424)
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
        Me.TabControl5.Controls.Add(Me.TabControlPanel13)
        Me.TabControl5.Controls.Add(Me.TabControlPanel11)
        Me.TabControl5.Controls.Add(Me.TabControlPanel12)
        Me.TabControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl5.Location = New System.Drawing.Point(1, 1)
        Me.TabControl5.Name = "TabControl5"
        Me.TabControl5.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl5.SelectedTabIndex = 0
        Me.TabControl5.Size = New System.Drawing.Size(702, 422)
        Me.TabControl5.Style = DevComponents.DotNetBar.eTabStripStyle.OneNote
        Me.TabControl5.TabIndex = 19
        Me.TabControl5.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl5.Tabs.Add(Me.TabItem11)
        Me.TabControl5.Tabs.Add(Me.TabItem12)
        Me.TabControl5.Tabs.Add(Me.TabItem13)
        Me.TabControl5.Text = "TabControl5"
        '
        'TabControlPanel11
        '
        Me.TabControlPanel11.Controls.Add(Me.gridEconomicResults)
        Me.TabControlPanel11.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel11.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel11.Name = "TabControlPanel11"
        Me.TabControlPanel11.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel11.Size = New System.Drawing.Size(702, 400)
        Me.TabControlPanel11.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel11.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel11.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel11.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel11.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel11.Style.GradientAngle = 90
        Me.TabControlPanel11.TabIndex = 1
        Me.TabControlPanel11.TabItem = Me.TabItem11
        '
        'TabItem11
        '
        Me.TabItem11.AttachedControl = Me.TabControlPanel11
        Me.TabItem11.Name = "TabItem11"
        Me.TabItem11.Text = "Annual Results"
        '
        'TabControlPanel13
        '
        Me.TabControlPanel13.Controls.Add(Me.chkEconCutoff)
        Me.TabControlPanel13.Controls.Add(Me.LabelX5)
        Me.TabControlPanel13.Controls.Add(Me.chartEconomics)
        Me.TabControlPanel13.Controls.Add(Me.cboEcoChart)
        Me.TabControlPanel13.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel13.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel13.Name = "TabControlPanel13"
        Me.TabControlPanel13.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel13.Size = New System.Drawing.Size(702, 400)
        Me.TabControlPanel13.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel13.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel13.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel13.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel13.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel13.Style.GradientAngle = 90
        Me.TabControlPanel13.TabIndex = 3
        Me.TabControlPanel13.TabItem = Me.TabItem13
        '
        'chkEconCutoff
        '
        Me.chkEconCutoff.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkEconCutoff.BackColor = System.Drawing.Color.Transparent
        Me.chkEconCutoff.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkEconCutoff.Checked = True
        Me.chkEconCutoff.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEconCutoff.CheckValue = "Y"
        Me.chkEconCutoff.Location = New System.Drawing.Point(9, 370)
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
        Me.LabelX5.Location = New System.Drawing.Point(167, 374)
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
        Me.cboEcoChart.Location = New System.Drawing.Point(338, 374)
        Me.cboEcoChart.Name = "cboEcoChart"
        Me.cboEcoChart.Size = New System.Drawing.Size(356, 20)
        Me.cboEcoChart.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboEcoChart.TabIndex = 175
        '
        'TabItem13
        '
        Me.TabItem13.AttachedControl = Me.TabControlPanel13
        Me.TabItem13.Name = "TabItem13"
        Me.TabItem13.Text = "Charts"
        '
        'TabControlPanel12
        '
        Me.TabControlPanel12.Controls.Add(Me.gridEconomicSummary)
        Me.TabControlPanel12.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel12.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel12.Name = "TabControlPanel12"
        Me.TabControlPanel12.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel12.Size = New System.Drawing.Size(702, 400)
        Me.TabControlPanel12.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel12.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel12.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel12.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel12.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel12.Style.GradientAngle = 90
        Me.TabControlPanel12.TabIndex = 2
        Me.TabControlPanel12.TabItem = Me.TabItem12
        '
        'TabItem12
        '
        Me.TabItem12.AttachedControl = Me.TabControlPanel12
        Me.TabItem12.Name = "TabItem12"
        Me.TabItem12.Text = "Summary Results"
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
        Me.TabControlPanel5.Size = New System.Drawing.Size(704, 424)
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
        Me.TabControl4.Controls.Add(Me.TabControlPanel9)
        Me.TabControl4.Controls.Add(Me.TabControlPanel10)
        Me.TabControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl4.Location = New System.Drawing.Point(1, 1)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl4.SelectedTabIndex = 1
        Me.TabControl4.Size = New System.Drawing.Size(702, 422)
        Me.TabControl4.Style = DevComponents.DotNetBar.eTabStripStyle.OneNote
        Me.TabControl4.TabIndex = 17
        Me.TabControl4.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl4.Tabs.Add(Me.TabItem9)
        Me.TabControl4.Tabs.Add(Me.TabItem10)
        Me.TabControl4.Text = "TabControl4"
        '
        'TabControlPanel9
        '
        Me.TabControlPanel9.Controls.Add(Me.gridProfiles)
        Me.TabControlPanel9.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel9.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel9.Name = "TabControlPanel9"
        Me.TabControlPanel9.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel9.Size = New System.Drawing.Size(702, 400)
        Me.TabControlPanel9.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel9.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel9.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel9.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel9.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel9.Style.GradientAngle = 90
        Me.TabControlPanel9.TabIndex = 1
        Me.TabControlPanel9.TabItem = Me.TabItem9
        '
        'TabItem9
        '
        Me.TabItem9.AttachedControl = Me.TabControlPanel9
        Me.TabItem9.Name = "TabItem9"
        Me.TabItem9.Text = "Table Results"
        '
        'TabControlPanel10
        '
        Me.TabControlPanel10.Controls.Add(Me.ChartPrediction)
        Me.TabControlPanel10.Controls.Add(Me.cboPredictionChart)
        Me.TabControlPanel10.Controls.Add(Me.lblSelectChart)
        Me.TabControlPanel10.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel10.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel10.Name = "TabControlPanel10"
        Me.TabControlPanel10.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel10.Size = New System.Drawing.Size(702, 400)
        Me.TabControlPanel10.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel10.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel10.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel10.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel10.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel10.Style.GradientAngle = 90
        Me.TabControlPanel10.TabIndex = 2
        Me.TabControlPanel10.TabItem = Me.TabItem10
        '
        'cboPredictionChart
        '
        Me.cboPredictionChart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboPredictionChart.DisplayMember = "Text"
        Me.cboPredictionChart.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboPredictionChart.FormattingEnabled = True
        Me.cboPredictionChart.ItemHeight = 14
        Me.cboPredictionChart.Location = New System.Drawing.Point(464, 376)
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
        Me.lblSelectChart.Location = New System.Drawing.Point(293, 376)
        Me.lblSelectChart.Name = "lblSelectChart"
        Me.lblSelectChart.Size = New System.Drawing.Size(165, 20)
        Me.lblSelectChart.TabIndex = 172
        Me.lblSelectChart.Text = "Select Chart to Display"
        Me.lblSelectChart.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabItem10
        '
        Me.TabItem10.AttachedControl = Me.TabControlPanel10
        Me.TabItem10.Name = "TabItem10"
        Me.TabItem10.Text = "Charts"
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
        Me.TabPanelControls.Controls.Add(Me.grpOptResData2)
        Me.TabPanelControls.Controls.Add(Me.grpReqResData2)
        Me.TabPanelControls.Controls.Add(Me.grpDates)
        Me.TabPanelControls.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPanelControls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPanelControls.Location = New System.Drawing.Point(0, 22)
        Me.TabPanelControls.Name = "TabPanelControls"
        Me.TabPanelControls.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPanelControls.Size = New System.Drawing.Size(706, 448)
        Me.TabPanelControls.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPanelControls.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPanelControls.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPanelControls.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPanelControls.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPanelControls.Style.GradientAngle = 90
        Me.TabPanelControls.TabIndex = 2
        Me.TabPanelControls.TabItem = Me.TabControls
        '
        'grpOptResData2
        '
        Me.grpOptResData2.BackColor = System.Drawing.Color.Transparent
        Me.grpOptResData2.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpOptResData2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpOptResData2.Controls.Add(Me.txtQSS)
        Me.grpOptResData2.Controls.Add(Me.lblQSS)
        Me.grpOptResData2.Controls.Add(Me.btnResetDefaults)
        Me.grpOptResData2.Controls.Add(Me.btnCalcQwi)
        Me.grpOptResData2.Controls.Add(Me.btnClearAllProd)
        Me.grpOptResData2.Controls.Add(Me.txtEDIN)
        Me.grpOptResData2.Controls.Add(Me.lblEDIN)
        Me.grpOptResData2.Controls.Add(Me.txtCP)
        Me.grpOptResData2.Controls.Add(Me.lblCP)
        Me.grpOptResData2.Controls.Add(Me.txtVPMB)
        Me.grpOptResData2.Controls.Add(Me.lblVPMB)
        Me.grpOptResData2.Controls.Add(Me.txtVPSDS)
        Me.grpOptResData2.Controls.Add(Me.lblVPSDS)
        Me.grpOptResData2.Controls.Add(Me.txtCS)
        Me.grpOptResData2.Controls.Add(Me.lblCS)
        Me.grpOptResData2.Controls.Add(Me.txtRHOS)
        Me.grpOptResData2.Controls.Add(Me.lblRHOS)
        Me.grpOptResData2.Controls.Add(Me.txtRHOR)
        Me.grpOptResData2.Controls.Add(Me.lblRHOR)
        Me.grpOptResData2.Controls.Add(Me.txtWCLAY)
        Me.grpOptResData2.Controls.Add(Me.lblWCLAY)
        Me.grpOptResData2.Controls.Add(Me.txtDSIN)
        Me.grpOptResData2.Controls.Add(Me.lblDSIN)
        Me.grpOptResData2.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpOptResData2.Location = New System.Drawing.Point(291, 75)
        Me.grpOptResData2.Name = "grpOptResData2"
        Me.grpOptResData2.Size = New System.Drawing.Size(405, 343)
        Me.grpOptResData2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpOptResData2.Style.BackColorGradientAngle = 90
        Me.grpOptResData2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpOptResData2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpOptResData2.Style.BorderBottomWidth = 1
        Me.grpOptResData2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpOptResData2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpOptResData2.Style.BorderLeftWidth = 1
        Me.grpOptResData2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpOptResData2.Style.BorderRightWidth = 1
        Me.grpOptResData2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpOptResData2.Style.BorderTopWidth = 1
        Me.grpOptResData2.Style.CornerDiameter = 4
        Me.grpOptResData2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpOptResData2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpOptResData2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpOptResData2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.grpOptResData2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpOptResData2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpOptResData2.TabIndex = 2
        Me.grpOptResData2.Text = "Optional Data"
        '
        'lblQSS
        '
        Me.lblQSS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblQSS.BackgroundStyle.PaddingBottom = 1
        Me.lblQSS.BackgroundStyle.PaddingLeft = 1
        Me.lblQSS.BackgroundStyle.PaddingRight = 1
        Me.lblQSS.BackgroundStyle.PaddingTop = 1
        Me.lblQSS.Location = New System.Drawing.Point(3, 217)
        Me.lblQSS.Name = "lblQSS"
        Me.lblQSS.Size = New System.Drawing.Size(195, 20)
        Me.lblQSS.TabIndex = 212
        Me.lblQSS.Text = "Steady State Pattern Rate [rb/d]"
        Me.lblQSS.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnResetDefaults
        '
        Me.btnResetDefaults.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnResetDefaults.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnResetDefaults.Location = New System.Drawing.Point(192, 285)
        Me.btnResetDefaults.Name = "btnResetDefaults"
        Me.btnResetDefaults.Size = New System.Drawing.Size(95, 25)
        Me.btnResetDefaults.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnResetDefaults.TabIndex = 11
        Me.btnResetDefaults.Text = "Reset Defaults"
        '
        'btnCalcQwi
        '
        Me.btnCalcQwi.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalcQwi.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCalcQwi.Location = New System.Drawing.Point(302, 210)
        Me.btnCalcQwi.Name = "btnCalcQwi"
        Me.btnCalcQwi.Size = New System.Drawing.Size(86, 36)
        Me.btnCalcQwi.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCalcQwi.TabIndex = 10
        Me.btnCalcQwi.Text = "Calculate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Default"
        '
        'btnClearAllProd
        '
        Me.btnClearAllProd.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClearAllProd.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnClearAllProd.Location = New System.Drawing.Point(293, 285)
        Me.btnClearAllProd.Name = "btnClearAllProd"
        Me.btnClearAllProd.Size = New System.Drawing.Size(95, 25)
        Me.btnClearAllProd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnClearAllProd.TabIndex = 12
        Me.btnClearAllProd.Text = "Clear All"
        '
        'lblEDIN
        '
        Me.lblEDIN.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblEDIN.BackgroundStyle.PaddingBottom = 1
        Me.lblEDIN.BackgroundStyle.PaddingLeft = 1
        Me.lblEDIN.BackgroundStyle.PaddingRight = 1
        Me.lblEDIN.BackgroundStyle.PaddingTop = 1
        Me.lblEDIN.Location = New System.Drawing.Point(3, 191)
        Me.lblEDIN.Name = "lblEDIN"
        Me.lblEDIN.Size = New System.Drawing.Size(195, 20)
        Me.lblEDIN.TabIndex = 208
        Me.lblEDIN.Text = "User Displacement Efficiency"
        Me.lblEDIN.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblCP
        '
        Me.lblCP.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCP.BackgroundStyle.PaddingBottom = 1
        Me.lblCP.BackgroundStyle.PaddingLeft = 1
        Me.lblCP.BackgroundStyle.PaddingRight = 1
        Me.lblCP.BackgroundStyle.PaddingTop = 1
        Me.lblCP.Location = New System.Drawing.Point(3, 243)
        Me.lblCP.Name = "lblCP"
        Me.lblCP.Size = New System.Drawing.Size(195, 20)
        Me.lblCP.TabIndex = 206
        Me.lblCP.Text = "Injectivity Coefficient, psi/ft"
        Me.lblCP.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblVPMB
        '
        Me.lblVPMB.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblVPMB.BackgroundStyle.PaddingBottom = 1
        Me.lblVPMB.BackgroundStyle.PaddingLeft = 1
        Me.lblVPMB.BackgroundStyle.PaddingRight = 1
        Me.lblVPMB.BackgroundStyle.PaddingTop = 1
        Me.lblVPMB.Location = New System.Drawing.Point(3, 165)
        Me.lblVPMB.Name = "lblVPMB"
        Me.lblVPMB.Size = New System.Drawing.Size(195, 20)
        Me.lblVPMB.TabIndex = 204
        Me.lblVPMB.Text = "Polymer PV Injected [fraction]"
        Me.lblVPMB.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblVPSDS
        '
        Me.lblVPSDS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblVPSDS.BackgroundStyle.PaddingBottom = 1
        Me.lblVPSDS.BackgroundStyle.PaddingLeft = 1
        Me.lblVPSDS.BackgroundStyle.PaddingRight = 1
        Me.lblVPSDS.BackgroundStyle.PaddingTop = 1
        Me.lblVPSDS.Location = New System.Drawing.Point(3, 139)
        Me.lblVPSDS.Name = "lblVPSDS"
        Me.lblVPSDS.Size = New System.Drawing.Size(195, 20)
        Me.lblVPSDS.TabIndex = 202
        Me.lblVPSDS.Text = "Surfactant Slug Size"
        Me.lblVPSDS.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblCS
        '
        Me.lblCS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCS.BackgroundStyle.PaddingBottom = 1
        Me.lblCS.BackgroundStyle.PaddingLeft = 1
        Me.lblCS.BackgroundStyle.PaddingRight = 1
        Me.lblCS.BackgroundStyle.PaddingTop = 1
        Me.lblCS.Location = New System.Drawing.Point(3, 113)
        Me.lblCS.Name = "lblCS"
        Me.lblCS.Size = New System.Drawing.Size(195, 20)
        Me.lblCS.TabIndex = 200
        Me.lblCS.Text = "Surfactant Concentration [fraction]"
        Me.lblCS.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblRHOS
        '
        Me.lblRHOS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRHOS.BackgroundStyle.PaddingBottom = 1
        Me.lblRHOS.BackgroundStyle.PaddingLeft = 1
        Me.lblRHOS.BackgroundStyle.PaddingRight = 1

    End Sub
End Class
