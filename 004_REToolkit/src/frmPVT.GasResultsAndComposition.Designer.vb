Partial Class frmPVT
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        'lblGHV0
        Me.lblGHV0.Location = New System.Drawing.Point(15, 186)
        Me.lblGHV0.Name = "lblGHV0"
        Me.lblGHV0.PaddingRight = 2
        Me.lblGHV0.Size = New System.Drawing.Size(155, 20)
        Me.lblGHV0.TabIndex = 104
        Me.lblGHV0.Text = "Calorific Value [BTU/scf]"
        Me.lblGHV0.TextAlignment = System.Drawing.StringAlignment.Far
        'lblGasGradient
        Me.lblGasGradient.BackgroundStyle.Class = "TextBoxBorder"
        Me.lblGasGradient.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasGradient.Location = New System.Drawing.Point(175, 166)
        Me.lblGasGradient.Name = "lblGasGradient"
        Me.lblGasGradient.Size = New System.Drawing.Size(85, 20)
        Me.lblGasGradient.TabIndex = 101
        'lblGasGradient0
        Me.lblGasGradient0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasGradient0.Location = New System.Drawing.Point(15, 166)
        Me.lblGasGradient0.Name = "lblGasGradient0"
        Me.lblGasGradient0.PaddingRight = 2
        Me.lblGasGradient0.Size = New System.Drawing.Size(155, 20)
        Me.lblGasGradient0.TabIndex = 102
        Me.lblGasGradient0.Text = "Gas gradient [psi/ft]"
        Me.lblGasGradient0.TextAlignment = System.Drawing.StringAlignment.Far
        'lblGasCompressibilty
        Me.lblGasCompressibilty.BackgroundStyle.Class = "TextBoxBorder"
        Me.lblGasCompressibilty.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasCompressibilty.Location = New System.Drawing.Point(175, 146)
        Me.lblGasCompressibilty.Name = "lblGasCompressibilty"
        Me.lblGasCompressibilty.Size = New System.Drawing.Size(85, 20)
        Me.lblGasCompressibilty.TabIndex = 99
        'lblGasCompressibilty0
        Me.lblGasCompressibilty0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasCompressibilty0.Location = New System.Drawing.Point(15, 146)
        Me.lblGasCompressibilty0.Name = "lblGasCompressibilty0"
        Me.lblGasCompressibilty0.PaddingRight = 2
        Me.lblGasCompressibilty0.Size = New System.Drawing.Size(155, 20)
        Me.lblGasCompressibilty0.TabIndex = 100
        Me.lblGasCompressibilty0.Text = "Gas Compressibility [1/psi]"
        Me.lblGasCompressibilty0.TextAlignment = System.Drawing.StringAlignment.Far
        'lblGasViscosity
        Me.lblGasViscosity.BackgroundStyle.Class = "TextBoxBorder"
        Me.lblGasViscosity.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasViscosity.Location = New System.Drawing.Point(175, 126)
        Me.lblGasViscosity.Name = "lblGasViscosity"
        Me.lblGasViscosity.Size = New System.Drawing.Size(85, 20)
        Me.lblGasViscosity.TabIndex = 97
        'lblGasViscosity0
        Me.lblGasViscosity0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasViscosity0.Location = New System.Drawing.Point(15, 126)
        Me.lblGasViscosity0.Name = "lblGasViscosity0"
        Me.lblGasViscosity0.PaddingRight = 2
        Me.lblGasViscosity0.Size = New System.Drawing.Size(155, 20)
        Me.lblGasViscosity0.TabIndex = 98
        Me.lblGasViscosity0.Text = "Gas Viscosity [cP]"
        Me.lblGasViscosity0.TextAlignment = System.Drawing.StringAlignment.Far
        'lblGasGravity
        Me.lblGasGravity.BackgroundStyle.Class = "TextBoxBorder"
        Me.lblGasGravity.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasGravity.Location = New System.Drawing.Point(175, 106)
        Me.lblGasGravity.Name = "lblGasGravity"
        Me.lblGasGravity.Size = New System.Drawing.Size(85, 20)
        Me.lblGasGravity.TabIndex = 95
        'lblGasGravity0
        Me.lblGasGravity0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasGravity0.Location = New System.Drawing.Point(15, 106)
        Me.lblGasGravity0.Name = "lblGasGravity0"
        Me.lblGasGravity0.PaddingRight = 2
        Me.lblGasGravity0.Size = New System.Drawing.Size(155, 20)
        Me.lblGasGravity0.TabIndex = 96
        Me.lblGasGravity0.Text = "Gas Gravity"
        Me.lblGasGravity0.TextAlignment = System.Drawing.StringAlignment.Far
        'btnCalculateGas
        Me.btnCalculateGas.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculateGas.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnCalculateGas.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCalculateGas.Location = New System.Drawing.Point(263, 224)
        Me.btnCalculateGas.Name = "btnCalculateGas"
        Me.btnCalculateGas.Size = New System.Drawing.Size(85, 23)
        Me.btnCalculateGas.TabIndex = 0
        Me.btnCalculateGas.Text = "Calculate"
        'lblGasFVF
        Me.lblGasFVF.BackgroundStyle.Class = "TextBoxBorder"
        Me.lblGasFVF.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasFVF.Location = New System.Drawing.Point(175, 86)
        Me.lblGasFVF.Name = "lblGasFVF"
        Me.lblGasFVF.Size = New System.Drawing.Size(85, 20)
        Me.lblGasFVF.TabIndex = 4
        'lblGasFVF0
        Me.lblGasFVF0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasFVF0.Location = New System.Drawing.Point(15, 86)
        Me.lblGasFVF0.Name = "lblGasFVF0"
        Me.lblGasFVF0.PaddingRight = 2
        Me.lblGasFVF0.Size = New System.Drawing.Size(155, 20)
        Me.lblGasFVF0.TabIndex = 94
        Me.lblGasFVF0.Text = "Gas FVF [rcf/scf]"
        Me.lblGasFVF0.TextAlignment = System.Drawing.StringAlignment.Far
        'lblExpfactor
        Me.lblExpfactor.BackgroundStyle.Class = "TextBoxBorder"
        Me.lblExpfactor.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblExpfactor.Location = New System.Drawing.Point(175, 66)
        Me.lblExpfactor.Name = "lblExpfactor"
        Me.lblExpfactor.Size = New System.Drawing.Size(85, 20)
        Me.lblExpfactor.TabIndex = 3
        'lblExpfactor0
        Me.lblExpfactor0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblExpfactor0.Location = New System.Drawing.Point(15, 66)
        Me.lblExpfactor0.Name = "lblExpfactor0"
        Me.lblExpfactor0.PaddingRight = 2
        Me.lblExpfactor0.Size = New System.Drawing.Size(155, 20)
        Me.lblExpfactor0.TabIndex = 92
        Me.lblExpfactor0.Text = "Expansion Factor [scf/rcf]"
        Me.lblExpfactor0.TextAlignment = System.Drawing.StringAlignment.Far
        'lblZfactor
        Me.lblZfactor.BackgroundStyle.Class = "TextBoxBorder"
        Me.lblZfactor.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblZfactor.Location = New System.Drawing.Point(175, 46)
        Me.lblZfactor.Name = "lblZfactor"
        Me.lblZfactor.Size = New System.Drawing.Size(85, 20)
        Me.lblZfactor.TabIndex = 2
        'lblZfactor0
        Me.lblZfactor0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblZfactor0.Location = New System.Drawing.Point(15, 46)
        Me.lblZfactor0.Name = "lblZfactor0"
        Me.lblZfactor0.PaddingRight = 2
        Me.lblZfactor0.Size = New System.Drawing.Size(155, 20)
        Me.lblZfactor0.TabIndex = 90
        Me.lblZfactor0.Text = "Z Factor"
        Me.lblZfactor0.TextAlignment = System.Drawing.StringAlignment.Far
        'lblPsTr
        Me.lblPsTr.BackgroundStyle.Class = "TextBoxBorder"
        Me.lblPsTr.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPsTr.Location = New System.Drawing.Point(175, 26)
        Me.lblPsTr.Name = "lblPsTr"
        Me.lblPsTr.Size = New System.Drawing.Size(85, 20)
        Me.lblPsTr.TabIndex = 1
        'lblPsTr0
        Me.lblPsTr0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPsTr0.Location = New System.Drawing.Point(15, 26)
        Me.lblPsTr0.Name = "lblPsTr0"
        Me.lblPsTr0.PaddingRight = 2
        Me.lblPsTr0.Size = New System.Drawing.Size(155, 20)
        Me.lblPsTr0.TabIndex = 88
        Me.lblPsTr0.Text = "Pseudo Reduced T"
        Me.lblPsTr0.TextAlignment = System.Drawing.StringAlignment.Far
        'lblPsPr
        Me.lblPsPr.BackgroundStyle.Class = "TextBoxBorder"
        Me.lblPsPr.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPsPr.Location = New System.Drawing.Point(175, 6)
        Me.lblPsPr.Name = "lblPsPr"
        Me.lblPsPr.Size = New System.Drawing.Size(85, 20)
        Me.lblPsPr.TabIndex = 0
        'lblPsPr0
        Me.lblPsPr0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPsPr0.Location = New System.Drawing.Point(15, 6)
        Me.lblPsPr0.Name = "lblPsPr0"
        Me.lblPsPr0.PaddingRight = 2
        Me.lblPsPr0.Size = New System.Drawing.Size(155, 20)
        Me.lblPsPr0.TabIndex = 86
        Me.lblPsPr0.Text = "Pseudo Reduced P"
        Me.lblPsPr0.TextAlignment = System.Drawing.StringAlignment.Far
        'TabItem16
        Me.TabItem16.AttachedControl = Me.TabControlPanel16
        Me.TabItem16.Name = "TabItem16"
        Me.TabItem16.Text = "Summary Calculations"
        'TabControlPanel17
        Me.TabControlPanel17.Controls.Add(Me.TabControl7)
        Me.TabControlPanel17.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel17.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel17.Name = "TabControlPanel17"
        Me.TabControlPanel17.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel17.Size = New System.Drawing.Size(475, 431)
        Me.TabControlPanel17.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel17.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel17.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.TabControlPanel17.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel17.Style.GradientAngle = 90
        Me.TabControlPanel17.TabIndex = 2
        Me.TabControlPanel17.TabItem = Me.TabItem17
        'TabControl7
        Me.TabControl7.CanReorderTabs = True
        Me.TabControl7.Controls.Add(Me.TabControlPanel18)
        Me.TabControl7.Controls.Add(Me.TabControlPanel19)
        Me.TabControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl7.Location = New System.Drawing.Point(1, 1)
        Me.TabControl7.Name = "TabControl7"
        Me.TabControl7.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl7.SelectedTabIndex = 1
        Me.TabControl7.Size = New System.Drawing.Size(473, 429)
        Me.TabControl7.Style = DevComponents.DotNetBar.eTabStripStyle.Office2010BackstageBlue
        Me.TabControl7.TabIndex = 0
        Me.TabControl7.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl7.Tabs.Add(Me.TabItem18)
        Me.TabControl7.Tabs.Add(Me.TabItem19)
        Me.TabControl7.Text = "TabControl7"
        'TabControlPanel18
        Me.TabControlPanel18.Controls.Add(Me.gridGas)
        Me.TabControlPanel18.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel18.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel18.Name = "TabControlPanel18"
        Me.TabControlPanel18.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel18.Size = New System.Drawing.Size(473, 407)
        Me.TabControlPanel18.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel18.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel18.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.TabControlPanel18.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel18.Style.GradientAngle = 90
        Me.TabControlPanel18.TabIndex = 1
        Me.TabControlPanel18.TabItem = Me.TabItem18
        'TabItem18
        Me.TabItem18.AttachedControl = Me.TabControlPanel18
        Me.TabItem18.Name = "TabItem18"
        Me.TabItem18.Text = "Table"
        'TabControlPanel19
        Me.TabControlPanel19.Controls.Add(Me.chartGas)
        Me.TabControlPanel19.Controls.Add(Me.cboGasChart)
        Me.TabControlPanel19.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel19.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel19.Name = "TabControlPanel19"
        Me.TabControlPanel19.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel19.Size = New System.Drawing.Size(473, 407)
        Me.TabControlPanel19.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel19.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel19.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.TabControlPanel19.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel19.Style.GradientAngle = 90
        Me.TabControlPanel19.TabIndex = 2
        Me.TabControlPanel19.TabItem = Me.TabItem19
        'cboGasChart
        Me.cboGasChart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboGasChart.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboGasChart.ItemHeight = 14
        Me.cboGasChart.Location = New System.Drawing.Point(284, 370)
        Me.cboGasChart.Name = "cboGasChart"
        Me.cboGasChart.Size = New System.Drawing.Size(185, 20)
        Me.cboGasChart.TabIndex = 238
        'TabItem19
        Me.TabItem19.AttachedControl = Me.TabControlPanel19
        Me.TabItem19.Name = "TabItem19"
        Me.TabItem19.Text = "Chart"
        'TabItem17
        Me.TabItem17.AttachedControl = Me.TabControlPanel17
        Me.TabItem17.Name = "TabItem17"
        Me.TabItem17.Text = "Pressure Calculations"
        'TabGasInput
        Me.TabGasInput.BackColor = System.Drawing.Color.Transparent
        Me.TabGasInput.CanReorderTabs = True
        Me.TabGasInput.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabGasInput.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(244, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(243, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(233, Byte), Integer)), 1.0!)})
        Me.TabGasInput.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(255, Byte), Integer)), 1.0!)})
        Me.TabGasInput.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(217, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(116, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), 1.0!)})
        Me.TabGasInput.Controls.Add(Me.TabControlPanel14)
        Me.TabGasInput.Controls.Add(Me.TabControlPanel15)
        Me.TabGasInput.Location = New System.Drawing.Point(12, 3)
        Me.TabGasInput.Name = "TabGasInput"
        Me.TabGasInput.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabGasInput.SelectedTabIndex = 0
        Me.TabGasInput.Size = New System.Drawing.Size(266, 453)
        Me.TabGasInput.Style = DevComponents.DotNetBar.eTabStripStyle.Office2010BackstageBlue
        Me.TabGasInput.TabIndex = 7
        Me.TabGasInput.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabGasInput.Tabs.Add(Me.TabItem14)
        Me.TabGasInput.Tabs.Add(Me.TabItem15)
        Me.TabGasInput.Text = "TabControl5"
        'TabControlPanel14
        Me.TabControlPanel14.Controls.Add(Me.lblH2Sb)
        Me.TabControlPanel14.Controls.Add(Me.lblC1)
        Me.TabControlPanel14.Controls.Add(Me.Label2)
        Me.TabControlPanel14.Controls.Add(Me.txtN2)
        Me.TabControlPanel14.Controls.Add(Me.lblC02b)
        Me.TabControlPanel14.Controls.Add(Me.lblC02)
        Me.TabControlPanel14.Controls.Add(Me.lblN2)
        Me.TabControlPanel14.Controls.Add(Me.lblN2b)
        Me.TabControlPanel14.Controls.Add(Me.txtCO2)
        Me.TabControlPanel14.Controls.Add(Me.txtC1)
        Me.TabControlPanel14.Controls.Add(Me.txtC7)
        Me.TabControlPanel14.Controls.Add(Me.lblC7b)
        Me.TabControlPanel14.Controls.Add(Me.lblH2S)
        Me.TabControlPanel14.Controls.Add(Me.lblC2)
        Me.TabControlPanel14.Controls.Add(Me.lblC7)
        Me.TabControlPanel14.Controls.Add(Me.lblC6b)
        Me.TabControlPanel14.Controls.Add(Me.txtH2S)
        Me.TabControlPanel14.Controls.Add(Me.txtC2)
        Me.TabControlPanel14.Controls.Add(Me.txtC6)
        Me.TabControlPanel14.Controls.Add(Me.lbliC5b)
        Me.TabControlPanel14.Controls.Add(Me.lblTotalMole0)
        Me.TabControlPanel14.Controls.Add(Me.lblC3)
        Me.TabControlPanel14.Controls.Add(Me.lblC6)
        Me.TabControlPanel14.Controls.Add(Me.lblC5b)
        Me.TabControlPanel14.Controls.Add(Me.txtiC5)
        Me.TabControlPanel14.Controls.Add(Me.txtC3)
        Me.TabControlPanel14.Controls.Add(Me.lblRemainder0)
        Me.TabControlPanel14.Controls.Add(Me.lbliC4b)
        Me.TabControlPanel14.Controls.Add(Me.lbliC5)
        Me.TabControlPanel14.Controls.Add(Me.lblC4)
        Me.TabControlPanel14.Controls.Add(Me.lblTotalMole)
        Me.TabControlPanel14.Controls.Add(Me.lblC4b)
        Me.TabControlPanel14.Controls.Add(Me.txtC5)
        Me.TabControlPanel14.Controls.Add(Me.txtC4)
        Me.TabControlPanel14.Controls.Add(Me.lblRemainder)
        Me.TabControlPanel14.Controls.Add(Me.lblC3b)
        Me.TabControlPanel14.Controls.Add(Me.lblC5)
        Me.TabControlPanel14.Controls.Add(Me.lbliC4)
        Me.TabControlPanel14.Controls.Add(Me.lblC1b)
        Me.TabControlPanel14.Controls.Add(Me.lblC2b)
        Me.TabControlPanel14.Controls.Add(Me.txtiC4)
        Me.TabControlPanel14.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel14.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel14.Name = "TabControlPanel14"
        Me.TabControlPanel14.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel14.Size = New System.Drawing.Size(266, 431)
        Me.TabControlPanel14.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel14.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel14.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.TabControlPanel14.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel14.Style.GradientAngle = 90
        Me.TabControlPanel14.TabIndex = 1
        Me.TabControlPanel14.TabItem = Me.TabItem14
        'lblH2Sb
        Me.lblH2Sb.BackColor = System.Drawing.Color.Transparent
        Me.lblH2Sb.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblH2Sb.Location = New System.Drawing.Point(122, 289)
        Me.lblH2Sb.Name = "lblH2Sb"
        Me.lblH2Sb.PaddingRight = 2
        Me.lblH2Sb.Size = New System.Drawing.Size(40, 20)
        Me.lblH2Sb.TabIndex = 140
        Me.lblH2Sb.Text = "H2S"
        Me.lblH2Sb.TextAlignment = System.Drawing.StringAlignment.Far
        'lblC1
        Me.lblC1.BackColor = System.Drawing.Color.Transparent
        Me.lblC1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC1.Location = New System.Drawing.Point(12, 49)
        Me.lblC1.Name = "lblC1"
        Me.lblC1.PaddingRight = 2
        Me.lblC1.Size = New System.Drawing.Size(105, 20)
        Me.lblC1.TabIndex = 113
        Me.lblC1.Text = "Methane"
        Me.lblC1.TextAlignment = System.Drawing.StringAlignment.Far
        'Label2
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label2.Location = New System.Drawing.Point(167, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 30)
        Me.Label2.TabIndex = 114
        Me.Label2.Text = "Composition (Mole Percent)"
        Me.Label2.TextAlignment = System.Drawing.StringAlignment.Center
        Me.Label2.WordWrap = True
        'txtN2
        Me.txtN2.Border.Class = "TextBoxBorder"
        Me.txtN2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtN2.Location = New System.Drawing.Point(167, 247)
        Me.txtN2.Name = "txtN2"
        Me.txtN2.Size = New System.Drawing.Size(85, 20)
        Me.txtN2.TabIndex = 9
        'lblC02b
        Me.lblC02b.BackColor = System.Drawing.Color.Transparent
        Me.lblC02b.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC02b.Location = New System.Drawing.Point(122, 268)
        Me.lblC02b.Name = "lblC02b"
        Me.lblC02b.PaddingRight = 2
        Me.lblC02b.Size = New System.Drawing.Size(40, 20)
        Me.lblC02b.TabIndex = 139
        Me.lblC02b.Text = "CO2"
        Me.lblC02b.TextAlignment = System.Drawing.StringAlignment.Far
        'lblC02
        Me.lblC02.BackColor = System.Drawing.Color.Transparent
        Me.lblC02.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC02.Location = New System.Drawing.Point(12, 268)
        Me.lblC02.Name = "lblC02"
        Me.lblC02.PaddingRight = 2
        Me.lblC02.Size = New System.Drawing.Size(105, 20)
        Me.lblC02.TabIndex = 124
        Me.lblC02.Text = "Carbon Dioxide"
        Me.lblC02.TextAlignment = System.Drawing.StringAlignment.Far
        'lblN2
        Me.lblN2.BackColor = System.Drawing.Color.Transparent
        Me.lblN2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblN2.Location = New System.Drawing.Point(12, 247)
        Me.lblN2.Name = "lblN2"
        Me.lblN2.PaddingRight = 2
        Me.lblN2.Size = New System.Drawing.Size(105, 20)
        Me.lblN2.TabIndex = 123
        Me.lblN2.Text = "Nitrogen"
        Me.lblN2.TextAlignment = System.Drawing.StringAlignment.Far
        'lblN2b
        Me.lblN2b.BackColor = System.Drawing.Color.Transparent
        Me.lblN2b.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblN2b.Location = New System.Drawing.Point(122, 247)
        Me.lblN2b.Name = "lblN2b"
        Me.lblN2b.PaddingRight = 2
        Me.lblN2b.Size = New System.Drawing.Size(40, 20)
        Me.lblN2b.TabIndex = 138
        Me.lblN2b.Text = "N2"
        Me.lblN2b.TextAlignment = System.Drawing.StringAlignment.Far
        'txtCO2
        Me.txtCO2.Border.Class = "TextBoxBorder"
        Me.txtCO2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCO2.Location = New System.Drawing.Point(167, 268)
        Me.txtCO2.Name = "txtCO2"
        Me.txtCO2.Size = New System.Drawing.Size(85, 20)
        Me.txtCO2.TabIndex = 10
        'txtC1
        Me.txtC1.Border.Class = "TextBoxBorder"
        Me.txtC1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtC1.Location = New System.Drawing.Point(167, 49)
        Me.txtC1.Name = "txtC1"
        Me.txtC1.Size = New System.Drawing.Size(85, 20)
        Me.txtC1.TabIndex = 0
        'txtC7
        Me.txtC7.Border.Class = "TextBoxBorder"
        Me.txtC7.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtC7.Location = New System.Drawing.Point(167, 217)
        Me.txtC7.Name = "txtC7"
        Me.txtC7.Size = New System.Drawing.Size(85, 20)
        Me.txtC7.TabIndex = 8
        'lblC7b
        Me.lblC7b.BackColor = System.Drawing.Color.Transparent
        Me.lblC7b.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC7b.Location = New System.Drawing.Point(122, 217)
        Me.lblC7b.Name = "lblC7b"
        Me.lblC7b.PaddingRight = 2
        Me.lblC7b.Size = New System.Drawing.Size(40, 20)
        Me.lblC7b.TabIndex = 137
        Me.lblC7b.Text = "C7+"
        Me.lblC7b.TextAlignment = System.Drawing.StringAlignment.Far
        'lblH2S
        Me.lblH2S.BackColor = System.Drawing.Color.Transparent
        Me.lblH2S.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblH2S.Location = New System.Drawing.Point(12, 289)
        Me.lblH2S.Name = "lblH2S"
        Me.lblH2S.PaddingRight = 2
        Me.lblH2S.Size = New System.Drawing.Size(105, 20)
        Me.lblH2S.TabIndex = 125
        Me.lblH2S.Text = "Hydrogen Sulphide"
        Me.lblH2S.TextAlignment = System.Drawing.StringAlignment.Far
        'lblC2
        Me.lblC2.BackColor = System.Drawing.Color.Transparent
        Me.lblC2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC2.Location = New System.Drawing.Point(12, 70)
        Me.lblC2.Name = "lblC2"
        Me.lblC2.PaddingRight = 2
        Me.lblC2.Size = New System.Drawing.Size(105, 20)
        Me.lblC2.TabIndex = 115
        Me.lblC2.Text = "Ethane"
        Me.lblC2.TextAlignment = System.Drawing.StringAlignment.Far
        'lblC7
        Me.lblC7.BackColor = System.Drawing.Color.Transparent
        Me.lblC7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC7.Location = New System.Drawing.Point(12, 217)
        Me.lblC7.Name = "lblC7"
        Me.lblC7.PaddingRight = 2
        Me.lblC7.Size = New System.Drawing.Size(105, 20)
        Me.lblC7.TabIndex = 122
        Me.lblC7.Text = "Heptanes +"
        Me.lblC7.TextAlignment = System.Drawing.StringAlignment.Far
        'lblC6b
        Me.lblC6b.BackColor = System.Drawing.Color.Transparent
        Me.lblC6b.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC6b.Location = New System.Drawing.Point(122, 196)
        Me.lblC6b.Name = "lblC6b"
        Me.lblC6b.PaddingRight = 2
        Me.lblC6b.Size = New System.Drawing.Size(40, 20)
        Me.lblC6b.TabIndex = 136
        Me.lblC6b.Text = "C6"
        Me.lblC6b.TextAlignment = System.Drawing.StringAlignment.Far
        'txtH2S
        Me.txtH2S.Border.Class = "TextBoxBorder"
        Me.txtH2S.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtH2S.Location = New System.Drawing.Point(167, 289)
        Me.txtH2S.Name = "txtH2S"
        Me.txtH2S.Size = New System.Drawing.Size(85, 20)
        Me.txtH2S.TabIndex = 11
        'txtC2
        Me.txtC2.Border.Class = "TextBoxBorder"
        Me.txtC2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtC2.Location = New System.Drawing.Point(167, 70)
        Me.txtC2.Name = "txtC2"
        Me.txtC2.Size = New System.Drawing.Size(85, 20)
        Me.txtC2.TabIndex = 1
        'txtC6
        Me.txtC6.Border.Class = "TextBoxBorder"
        Me.txtC6.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtC6.Location = New System.Drawing.Point(167, 196)
        Me.txtC6.Name = "txtC6"
        Me.txtC6.Size = New System.Drawing.Size(85, 20)
        Me.txtC6.TabIndex = 7
        'lbliC5b
        Me.lbliC5b.BackColor = System.Drawing.Color.Transparent
        Me.lbliC5b.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbliC5b.Location = New System.Drawing.Point(122, 175)
        Me.lbliC5b.Name = "lbliC5b"
        Me.lbliC5b.PaddingRight = 2
        Me.lbliC5b.Size = New System.Drawing.Size(40, 20)
        Me.lbliC5b.TabIndex = 135
        Me.lbliC5b.Text = "iC5"
        Me.lbliC5b.TextAlignment = System.Drawing.StringAlignment.Far
        'lblTotalMole0
        Me.lblTotalMole0.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalMole0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTotalMole0.Location = New System.Drawing.Point(12, 339)
        Me.lblTotalMole0.Name = "lblTotalMole0"
        Me.lblTotalMole0.PaddingRight = 2
        Me.lblTotalMole0.Size = New System.Drawing.Size(150, 20)
        Me.lblTotalMole0.TabIndex = 126
        Me.lblTotalMole0.Text = "Total Mole Percent"
        Me.lblTotalMole0.TextAlignment = System.Drawing.StringAlignment.Far
        'lblC3
        Me.lblC3.BackColor = System.Drawing.Color.Transparent
        Me.lblC3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC3.Location = New System.Drawing.Point(12, 91)
        Me.lblC3.Name = "lblC3"
        Me.lblC3.PaddingRight = 2
        Me.lblC3.Size = New System.Drawing.Size(105, 20)
        Me.lblC3.TabIndex = 116
        Me.lblC3.Text = "Propane"
        Me.lblC3.TextAlignment = System.Drawing.StringAlignment.Far
        'lblC6
        Me.lblC6.BackColor = System.Drawing.Color.Transparent
        Me.lblC6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC6.Location = New System.Drawing.Point(12, 196)
        Me.lblC6.Name = "lblC6"
        Me.lblC6.PaddingRight = 2
        Me.lblC6.Size = New System.Drawing.Size(105, 20)
        Me.lblC6.TabIndex = 121
        Me.lblC6.Text = "Hexane"
        Me.lblC6.TextAlignment = System.Drawing.StringAlignment.Far
        'lblC5b
        Me.lblC5b.BackColor = System.Drawing.Color.Transparent
        Me.lblC5b.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC5b.Location = New System.Drawing.Point(122, 154)
        Me.lblC5b.Name = "lblC5b"
        Me.lblC5b.PaddingRight = 2
        Me.lblC5b.Size = New System.Drawing.Size(40, 20)
        Me.lblC5b.TabIndex = 134
        Me.lblC5b.Text = "C5"
        Me.lblC5b.TextAlignment = System.Drawing.StringAlignment.Far
        'txtiC5
        Me.txtiC5.Border.Class = "TextBoxBorder"
        Me.txtiC5.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtiC5.Location = New System.Drawing.Point(167, 175)
        Me.txtiC5.Name = "txtiC5"
        Me.txtiC5.Size = New System.Drawing.Size(85, 20)
        Me.txtiC5.TabIndex = 6
        'txtC3
        Me.txtC3.Border.Class = "TextBoxBorder"
        Me.txtC3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtC3.Location = New System.Drawing.Point(167, 91)
        Me.txtC3.Name = "txtC3"
        Me.txtC3.Size = New System.Drawing.Size(85, 20)
        Me.txtC3.TabIndex = 2
        'lblRemainder0
        Me.lblRemainder0.BackColor = System.Drawing.Color.Transparent
        Me.lblRemainder0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRemainder0.Location = New System.Drawing.Point(12, 361)
        Me.lblRemainder0.Name = "lblRemainder0"
        Me.lblRemainder0.PaddingRight = 2
        Me.lblRemainder0.Size = New System.Drawing.Size(150, 20)
        Me.lblRemainder0.TabIndex = 128
        Me.lblRemainder0.Text = "Remainder"
        Me.lblRemainder0.TextAlignment = System.Drawing.StringAlignment.Far
        'lbliC4b
        Me.lbliC4b.BackColor = System.Drawing.Color.Transparent
        Me.lbliC4b.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbliC4b.Location = New System.Drawing.Point(122, 133)
        Me.lbliC4b.Name = "lbliC4b"
        Me.lbliC4b.PaddingRight = 2
        Me.lbliC4b.Size = New System.Drawing.Size(40, 20)
        Me.lbliC4b.TabIndex = 133
        Me.lbliC4b.Text = "iC4"
        Me.lbliC4b.TextAlignment = System.Drawing.StringAlignment.Far
        'lbliC5
        Me.lbliC5.BackColor = System.Drawing.Color.Transparent
        Me.lbliC5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbliC5.Location = New System.Drawing.Point(12, 175)
        Me.lbliC5.Name = "lbliC5"
        Me.lbliC5.PaddingRight = 2
        Me.lbliC5.Size = New System.Drawing.Size(105, 20)
        Me.lbliC5.TabIndex = 120
        Me.lbliC5.Text = "Iso Pentane"
        Me.lbliC5.TextAlignment = System.Drawing.StringAlignment.Far
        'lblC4
        Me.lblC4.BackColor = System.Drawing.Color.Transparent
        Me.lblC4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC4.Location = New System.Drawing.Point(12, 112)
        Me.lblC4.Name = "lblC4"
        Me.lblC4.PaddingRight = 2
        Me.lblC4.Size = New System.Drawing.Size(105, 20)
        Me.lblC4.TabIndex = 117
        Me.lblC4.Text = "Butane"
        Me.lblC4.TextAlignment = System.Drawing.StringAlignment.Far
        'lblTotalMole
        Me.lblTotalMole.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalMole.BackgroundStyle.Class = "TextBoxBorder"
        Me.lblTotalMole.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTotalMole.Location = New System.Drawing.Point(167, 339)
        Me.lblTotalMole.Name = "lblTotalMole"
        Me.lblTotalMole.Size = New System.Drawing.Size(85, 20)
        Me.lblTotalMole.TabIndex = 111
        'lblC4b
        Me.lblC4b.BackColor = System.Drawing.Color.Transparent
        Me.lblC4b.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC4b.Location = New System.Drawing.Point(122, 112)
        Me.lblC4b.Name = "lblC4b"
        Me.lblC4b.PaddingRight = 2
        Me.lblC4b.Size = New System.Drawing.Size(40, 20)
        Me.lblC4b.TabIndex = 132
        Me.lblC4b.Text = "C4"
        Me.lblC4b.TextAlignment = System.Drawing.StringAlignment.Far
        'txtC5
        Me.txtC5.Border.Class = "TextBoxBorder"
        Me.txtC5.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtC5.Location = New System.Drawing.Point(167, 154)
        Me.txtC5.Name = "txtC5"
        Me.txtC5.Size = New System.Drawing.Size(85, 20)
        Me.txtC5.TabIndex = 5
        'txtC4
        Me.txtC4.Border.Class = "TextBoxBorder"
        Me.txtC4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtC4.Location = New System.Drawing.Point(167, 112)
        Me.txtC4.Name = "txtC4"
        Me.txtC4.Size = New System.Drawing.Size(85, 20)
        Me.txtC4.TabIndex = 3
        'lblRemainder
        Me.lblRemainder.BackColor = System.Drawing.Color.Transparent
    End Sub

End Class
