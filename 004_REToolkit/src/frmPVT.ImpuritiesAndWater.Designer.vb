Partial Class frmPVT
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        ' lblRemainder
        '
        Me.lblRemainder.BackgroundStyle.Class = "TextBoxBorder"
        Me.lblRemainder.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRemainder.Location = New System.Drawing.Point(167, 361)
        Me.lblRemainder.Name = "lblRemainder"
        Me.lblRemainder.Size = New System.Drawing.Size(85, 20)
        Me.lblRemainder.TabIndex = 112
        '
        ' lblC3b
        '
        Me.lblC3b.BackColor = System.Drawing.Color.Transparent
        Me.lblC3b.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC3b.Location = New System.Drawing.Point(122, 91)
        Me.lblC3b.Name = "lblC3b"
        Me.lblC3b.PaddingRight = 2
        Me.lblC3b.Size = New System.Drawing.Size(40, 20)
        Me.lblC3b.TabIndex = 131
        Me.lblC3b.Text = "C3"
        Me.lblC3b.TextAlignment = System.Drawing.StringAlignment.Far
        '
        ' lblC5
        '
        Me.lblC5.BackColor = System.Drawing.Color.Transparent
        Me.lblC5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC5.Location = New System.Drawing.Point(12, 154)
        Me.lblC5.Name = "lblC5"
        Me.lblC5.PaddingRight = 2
        Me.lblC5.Size = New System.Drawing.Size(105, 20)
        Me.lblC5.TabIndex = 119
        Me.lblC5.Text = "Pentane"
        Me.lblC5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        ' lbliC4
        '
        Me.lbliC4.BackColor = System.Drawing.Color.Transparent
        Me.lbliC4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbliC4.Location = New System.Drawing.Point(12, 133)
        Me.lbliC4.Name = "lbliC4"
        Me.lbliC4.PaddingRight = 2
        Me.lbliC4.Size = New System.Drawing.Size(105, 20)
        Me.lbliC4.TabIndex = 118
        Me.lbliC4.Text = "Iso Butane"
        Me.lbliC4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        ' lblC1b
        '
        Me.lblC1b.BackColor = System.Drawing.Color.Transparent
        Me.lblC1b.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC1b.Location = New System.Drawing.Point(122, 49)
        Me.lblC1b.Name = "lblC1b"
        Me.lblC1b.PaddingRight = 2
        Me.lblC1b.Size = New System.Drawing.Size(40, 20)
        Me.lblC1b.TabIndex = 129
        Me.lblC1b.Text = "C1"
        Me.lblC1b.TextAlignment = System.Drawing.StringAlignment.Far
        '
        ' lblC2b
        ' 
        Me.lblC2b.BackColor = System.Drawing.Color.Transparent
        Me.lblC2b.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC2b.Location = New System.Drawing.Point(122, 70)
        Me.lblC2b.Name = "lblC2b"
        Me.lblC2b.PaddingRight = 2
        Me.lblC2b.Size = New System.Drawing.Size(40, 20)
        Me.lblC2b.TabIndex = 130
        Me.lblC2b.Text = "C2"
        Me.lblC2b.TextAlignment = System.Drawing.StringAlignment.Far
        '
        ' txtiC4
        '
        Me.txtiC4.Border.Class = "TextBoxBorder"
        Me.txtiC4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtiC4.Location = New System.Drawing.Point(167, 133)
        Me.txtiC4.Name = "txtiC4"
        Me.txtiC4.Size = New System.Drawing.Size(85, 20)
        Me.txtiC4.TabIndex = 4
        '
        ' TabItem14
        '
        Me.TabItem14.AttachedControl = Me.TabControlPanel14
        Me.TabItem14.Name = "TabItem14"
        Me.TabItem14.Text = "From Composition"
        '
        ' TabControlPanel15
        '
        Me.TabControlPanel15.Controls.Add(Me.lblH2S2b)
        Me.TabControlPanel15.Controls.Add(Me.lblGasGravityG)
        Me.TabControlPanel15.Controls.Add(Me.txtGasGravity)
        Me.TabControlPanel15.Controls.Add(Me.txtCO2b)
        Me.TabControlPanel15.Controls.Add(Me.lblC022b)
        Me.TabControlPanel15.Controls.Add(Me.lblC022)
        Me.TabControlPanel15.Controls.Add(Me.lblH2S2)
        Me.TabControlPanel15.Controls.Add(Me.txtH2Sb)
        Me.TabControlPanel15.Controls.Add(Me.Label48)
        Me.TabControlPanel15.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel15.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel15.Name = "TabControlPanel15"
        Me.TabControlPanel15.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel15.Size = New System.Drawing.Size(266, 431)
        Me.TabControlPanel15.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel15.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel15.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.TabControlPanel15.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel15.Style.GradientAngle = 90
        Me.TabControlPanel15.TabIndex = 2
        Me.TabControlPanel15.TabItem = Me.TabItem15
        '
        ' lblH2S2b
        '
        Me.lblH2S2b.BackColor = System.Drawing.Color.Transparent
        Me.lblH2S2b.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblH2S2b.Location = New System.Drawing.Point(123, 108)
        Me.lblH2S2b.Name = "lblH2S2b"
        Me.lblH2S2b.PaddingRight = 2
        Me.lblH2S2b.Size = New System.Drawing.Size(40, 20)
        Me.lblH2S2b.TabIndex = 147
        Me.lblH2S2b.Text = "H2S"
        Me.lblH2S2b.TextAlignment = System.Drawing.StringAlignment.Far
        '
        ' lblGasGravityG
        '
        Me.lblGasGravityG.BackColor = System.Drawing.Color.Transparent
        Me.lblGasGravityG.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasGravityG.Location = New System.Drawing.Point(13, 17)
        Me.lblGasGravityG.Name = "lblGasGravityG"
        Me.lblGasGravityG.PaddingRight = 2
        Me.lblGasGravityG.Size = New System.Drawing.Size(105, 20)
        Me.lblGasGravityG.TabIndex = 60
        Me.lblGasGravityG.Text = "Gas Gravity"
        Me.lblGasGravityG.TextAlignment = System.Drawing.StringAlignment.Far
        '
        ' txtGasGravity
        '
        Me.txtGasGravity.Border.Class = "TextBoxBorder"
        Me.txtGasGravity.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtGasGravity.Location = New System.Drawing.Point(128, 17)
        Me.txtGasGravity.Name = "txtGasGravity"
        Me.txtGasGravity.Size = New System.Drawing.Size(85, 20)
        Me.txtGasGravity.TabIndex = 0
        '
        ' txtCO2b
        '
        Me.txtCO2b.Border.Class = "TextBoxBorder"
        Me.txtCO2b.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCO2b.Location = New System.Drawing.Point(168, 87)
        Me.txtCO2b.Name = "txtCO2b"
        Me.txtCO2b.Size = New System.Drawing.Size(85, 20)
        Me.txtCO2b.TabIndex = 1
        '
        ' lblC022b
        '
        Me.lblC022b.BackColor = System.Drawing.Color.Transparent
        Me.lblC022b.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC022b.Location = New System.Drawing.Point(123, 87)
        Me.lblC022b.Name = "lblC022b"
        Me.lblC022b.PaddingRight = 2
        Me.lblC022b.Size = New System.Drawing.Size(40, 20)
        Me.lblC022b.TabIndex = 146
        Me.lblC022b.Text = "CO2"
        Me.lblC022b.TextAlignment = System.Drawing.StringAlignment.Far
        '
        ' lblC022
        '
        Me.lblC022.BackColor = System.Drawing.Color.Transparent
        Me.lblC022.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC022.Location = New System.Drawing.Point(13, 87)
        Me.lblC022.Name = "lblC022"
        Me.lblC022.PaddingRight = 2
        Me.lblC022.Size = New System.Drawing.Size(105, 20)
        Me.lblC022.TabIndex = 144
        Me.lblC022.Text = "Carbon Dioxide"
        Me.lblC022.TextAlignment = System.Drawing.StringAlignment.Far
        '
        ' lblH2S2
        '
        Me.lblH2S2.BackColor = System.Drawing.Color.Transparent
        Me.lblH2S2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblH2S2.Location = New System.Drawing.Point(13, 108)
        Me.lblH2S2.Name = "lblH2S2"
        Me.lblH2S2.PaddingRight = 2
        Me.lblH2S2.Size = New System.Drawing.Size(105, 20)
        Me.lblH2S2.TabIndex = 145
        Me.lblH2S2.Text = "Hydrogen Sulphide"
        Me.lblH2S2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        ' txtH2Sb
        '
        Me.txtH2Sb.Border.Class = "TextBoxBorder"
        Me.txtH2Sb.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtH2Sb.Location = New System.Drawing.Point(168, 108)
        Me.txtH2Sb.Name = "txtH2Sb"
        Me.txtH2Sb.Size = New System.Drawing.Size(85, 20)
        Me.txtH2Sb.TabIndex = 2
        '
        ' Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label48.Location = New System.Drawing.Point(168, 52)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(85, 30)
        Me.Label48.TabIndex = 143
        Me.Label48.Text = "Composition (Mole Percent)"
        Me.Label48.TextAlignment = System.Drawing.StringAlignment.Center
        Me.Label48.WordWrap = True
        '
        ' TabItem15
        '
        Me.TabItem15.AttachedControl = Me.TabControlPanel15
        Me.TabItem15.Name = "TabItem15"
        Me.TabItem15.Text = "From Gas Gravity"
        '
        ' PanelWater
        '
        Me.PanelWater.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelWater.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelWater.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelWater.Controls.Add(Me.TabControl3)
        Me.PanelWater.Controls.Add(Me.GroupBox14)
        Me.PanelWater.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelWater.Location = New System.Drawing.Point(0, 30)
        Me.PanelWater.Name = "PanelWater"
        Me.PanelWater.Size = New System.Drawing.Size(773, 470)
        Me.PanelWater.TabIndex = 16
        '
        ' TabControl3
        '
        Me.TabControl3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl3.BackColor = System.Drawing.Color.Transparent
        Me.TabControl3.CanReorderTabs = True
        '
        ' TabControl3.ColorScheme
        '
        Me.TabControl3.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl3.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(244, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(243, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(233, Byte), Integer)), 1.0!)})
        Me.TabControl3.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(255, Byte), Integer)), 1.0!)})
        Me.TabControl3.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(217, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(116, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), 1.0!)})
        Me.TabControl3.Controls.Add(Me.TabPageAdv7)
        Me.TabControl3.Controls.Add(Me.TabControlPanel11)
        Me.TabControl3.Location = New System.Drawing.Point(321, 15)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl3.SelectedTabIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(441, 424)
        Me.TabControl3.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.TabControl3.TabIndex = 9
        Me.TabControl3.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl3.Tabs.Add(Me.TabItem10)
        Me.TabControl3.Tabs.Add(Me.TabItem11)
        Me.TabControl3.Text = "TabControl3"
        '
        ' TabPageAdv7
        '
        Me.TabPageAdv7.Controls.Add(Me.GroupBox15)
        Me.TabPageAdv7.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPageAdv7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPageAdv7.Location = New System.Drawing.Point(0, 22)
        Me.TabPageAdv7.Name = "TabPageAdv7"
        Me.TabPageAdv7.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPageAdv7.Size = New System.Drawing.Size(441, 402)
        Me.TabPageAdv7.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPageAdv7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPageAdv7.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.TabPageAdv7.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPageAdv7.Style.GradientAngle = 90
        Me.TabPageAdv7.TabIndex = 1
        Me.TabPageAdv7.TabItem = Me.TabItem10
        '
        ' GroupBox15
        '
        Me.GroupBox15.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox15.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupBox15.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupBox15.Controls.Add(Me.btnCalculateWater)
        Me.GroupBox15.Controls.Add(Me.lblRhow)
        Me.GroupBox15.Controls.Add(Me.lblRhow0)
        Me.GroupBox15.Controls.Add(Me.lblGWR)
        Me.GroupBox15.Controls.Add(Me.lblGWR0)
        Me.GroupBox15.Controls.Add(Me.lblCw)
        Me.GroupBox15.Controls.Add(Me.lblCw0)
        Me.GroupBox15.Controls.Add(Me.lblUw)
        Me.GroupBox15.Controls.Add(Me.lblUw0)
        Me.GroupBox15.Controls.Add(Me.lblBw)
        Me.GroupBox15.Controls.Add(Me.lblBw0)
        Me.GroupBox15.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupBox15.Location = New System.Drawing.Point(22, 15)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(300, 195)
        Me.GroupBox15.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupBox15.Style.BackColorGradientAngle = 90
        Me.GroupBox15.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupBox15.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox15.Style.BorderBottomWidth = 1
        Me.GroupBox15.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupBox15.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox15.Style.BorderLeftWidth = 1
        Me.GroupBox15.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox15.Style.BorderRightWidth = 1
        Me.GroupBox15.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox15.Style.BorderTopWidth = 1
        Me.GroupBox15.Style.CornerDiameter = 4
        Me.GroupBox15.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupBox15.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupBox15.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupBox15.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupBox15.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupBox15.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupBox15.TabIndex = 7
        Me.GroupBox15.Text = "Calculations"
        '
        ' btnCalculateWater
        '
        Me.btnCalculateWater.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculateWater.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCalculateWater.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCalculateWater.Location = New System.Drawing.Point(202, 140)
        Me.btnCalculateWater.Name = "btnCalculateWater"
        Me.btnCalculateWater.Size = New System.Drawing.Size(85, 23)
        Me.btnCalculateWater.TabIndex = 5
        Me.btnCalculateWater.Text = "Calculate"
        '
        ' lblRhow
        '
        Me.lblRhow.BackColor = System.Drawing.Color.Transparent
        Me.lblRhow.BackgroundStyle.Class = "TextBoxBorder"
        Me.lblRhow.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRhow.Location = New System.Drawing.Point(202, 110)
        Me.lblRhow.Name = "lblRhow"
        Me.lblRhow.Size = New System.Drawing.Size(85, 20)
        Me.lblRhow.TabIndex = 4
        '
        ' lblRhow0
        '
        Me.lblRhow0.BackColor = System.Drawing.Color.Transparent
        Me.lblRhow0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRhow0.Location = New System.Drawing.Point(7, 110)
        Me.lblRhow0.Name = "lblRhow0"
        Me.lblRhow0.PaddingRight = 2
        Me.lblRhow0.Size = New System.Drawing.Size(190, 20)
        Me.lblRhow0.TabIndex = 94
        Me.lblRhow0.Text = "Water Density [lbs/ft³]"
        Me.lblRhow0.TextAlignment = System.Drawing.StringAlignment.Far
        '
        ' lblGWR
        '
        Me.lblGWR.BackColor = System.Drawing.Color.Transparent
        Me.lblGWR.BackgroundStyle.Class = "TextBoxBorder"
        Me.lblGWR.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGWR.Location = New System.Drawing.Point(202, 85)
        Me.lblGWR.Name = "lblGWR"
        Me.lblGWR.Size = New System.Drawing.Size(85, 20)
        Me.lblGWR.TabIndex = 3
        '
        ' lblGWR0
        '
        Me.lblGWR0.BackColor = System.Drawing.Color.Transparent
        Me.lblGWR0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGWR0.Location = New System.Drawing.Point(7, 85)
        Me.lblGWR0.Name = "lblGWR0"
        Me.lblGWR0.PaddingRight = 2
        Me.lblGWR0.Size = New System.Drawing.Size(190, 20)
        Me.lblGWR0.TabIndex = 92
        Me.lblGWR0.Text = "Solution Gas Water Ratio [scf/stb]"
        Me.lblGWR0.TextAlignment = System.Drawing.StringAlignment.Far
        '
        ' lblCw
        '
        Me.lblCw.BackColor = System.Drawing.Color.Transparent
        Me.lblCw.BackgroundStyle.Class = "TextBoxBorder"
        Me.lblCw.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCw.Location = New System.Drawing.Point(202, 60)
        Me.lblCw.Name = "lblCw"
        Me.lblCw.Size = New System.Drawing.Size(85, 20)
        Me.lblCw.TabIndex = 2
        '
        ' lblCw0
        '
        Me.lblCw0.BackColor = System.Drawing.Color.Transparent
        Me.lblCw0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCw0.Location = New System.Drawing.Point(7, 60)
        Me.lblCw0.Name = "lblCw0"
        Me.lblCw0.PaddingRight = 2
        Me.lblCw0.Size = New System.Drawing.Size(190, 20)
        Me.lblCw0.TabIndex = 90
        Me.lblCw0.Text = "Compressibility [1/psi]"
        Me.lblCw0.TextAlignment = System.Drawing.StringAlignment.Far
        '
        ' lblUw
        '
        Me.lblUw.BackColor = System.Drawing.Color.Transparent
        Me.lblUw.BackgroundStyle.Class = "TextBoxBorder"
        Me.lblUw.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblUw.Location = New System.Drawing.Point(202, 35)
        Me.lblUw.Name = "lblUw"
        Me.lblUw.Size = New System.Drawing.Size(85, 20)
        Me.lblUw.TabIndex = 1
        '
        ' lblUw0
        '
        Me.lblUw0.BackColor = System.Drawing.Color.Transparent
        Me.lblUw0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblUw0.Location = New System.Drawing.Point(7, 35)
        Me.lblUw0.Name = "lblUw0"
        Me.lblUw0.PaddingRight = 2
        Me.lblUw0.Size = New System.Drawing.Size(190, 20)
        Me.lblUw0.TabIndex = 88
        Me.lblUw0.Text = "Viscosity [cP]"
        Me.lblUw0.TextAlignment = System.Drawing.StringAlignment.Far
        '
        ' lblBw
        '
        Me.lblBw.BackColor = System.Drawing.Color.Transparent
        Me.lblBw.BackgroundStyle.Class = "TextBoxBorder"
        Me.lblBw.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBw.Location = New System.Drawing.Point(202, 10)
        Me.lblBw.Name = "lblBw"
        Me.lblBw.Size = New System.Drawing.Size(85, 20)
        Me.lblBw.TabIndex = 0
        '
        ' lblBw0
        '
        Me.lblBw0.BackColor = System.Drawing.Color.Transparent
        Me.lblBw0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBw0.Location = New System.Drawing.Point(7, 10)
        Me.lblBw0.Name = "lblBw0"
        Me.lblBw0.PaddingRight = 2
        Me.lblBw0.Size = New System.Drawing.Size(190, 20)
        Me.lblBw0.TabIndex = 86
        Me.lblBw0.Text = "Formation Volume Factor [rb/stb]"
        Me.lblBw0.TextAlignment = System.Drawing.StringAlignment.Far
        '
        ' TabItem10
        '
        Me.TabItem10.AttachedControl = Me.TabPageAdv7
        Me.TabItem10.Name = "TabItem10"
        Me.TabItem10.Text = "Summary Calculations"
        '
        ' TabControlPanel11
        '
        Me.TabControlPanel11.Controls.Add(Me.TabControl4)
        Me.TabControlPanel11.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel11.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel11.Name = "TabControlPanel11"
        Me.TabControlPanel11.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel11.Size = New System.Drawing.Size(441, 402)
        Me.TabControlPanel11.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel11.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel11.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.TabControlPanel11.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel11.Style.GradientAngle = 90
        Me.TabControlPanel11.TabIndex = 2
        Me.TabControlPanel11.TabItem = Me.TabItem11
        '
        ' TabControl4
        '
        Me.TabControl4.CanReorderTabs = True
        Me.TabControl4.Controls.Add(Me.TabControlPanel12)
        Me.TabControl4.Controls.Add(Me.TabControlPanel13)
        Me.TabControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl4.Location = New System.Drawing.Point(1, 1)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl4.SelectedTabIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(439, 400)
        Me.TabControl4.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.TabControl4.TabIndex = 0
        Me.TabControl4.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl4.Tabs.Add(Me.TabItem12)
        Me.TabControl4.Tabs.Add(Me.TabItem13)
        Me.TabControl4.Text = "TabControl4"
        '
        ' TabControlPanel12
        '
        Me.TabControlPanel12.Controls.Add(Me.gridWater)
        Me.TabControlPanel12.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel12.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel12.Name = "TabControlPanel12"
        Me.TabControlPanel12.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel12.Size = New System.Drawing.Size(439, 378)
        Me.TabControlPanel12.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel12.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel12.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.TabControlPanel12.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel12.Style.GradientAngle = 90
        Me.TabControlPanel12.TabIndex = 1
        Me.TabControlPanel12.TabItem = Me.TabItem12
        '
        ' TabItem12
        '
        Me.TabItem12.AttachedControl = Me.TabControlPanel12
        Me.TabItem12.Name = "TabItem12"
        Me.TabItem12.Text = "Table"
        '
        ' TabControlPanel13
        '
        Me.TabControlPanel13.Controls.Add(Me.chartWater)
        Me.TabControlPanel13.Controls.Add(Me.cboWaterChart)
        Me.TabControlPanel13.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel13.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel13.Name = "TabControlPanel13"
        Me.TabControlPanel13.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel13.Size = New System.Drawing.Size(439, 378)
        Me.TabControlPanel13.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel13.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel13.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.TabControlPanel13.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel13.Style.GradientAngle = 90
        Me.TabControlPanel13.TabIndex = 2
        Me.TabControlPanel13.TabItem = Me.TabItem13
        '
        ' cboWaterChart
        '
        Me.cboWaterChart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboWaterChart.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboWaterChart.ItemHeight = 14
        Me.cboWaterChart.Location = New System.Drawing.Point(249, 343)
        Me.cboWaterChart.Name = "cboWaterChart"
        Me.cboWaterChart.Size = New System.Drawing.Size(185, 20)
        Me.cboWaterChart.TabIndex = 240
        '
        ' TabItem13
        '
        Me.TabItem13.AttachedControl = Me.TabControlPanel13
        Me.TabItem13.Name = "TabItem13"
        Me.TabItem13.Text = "Chart"
        '
        ' TabItem11
        '
        Me.TabItem11.AttachedControl = Me.TabControlPanel11
        Me.TabItem11.Name = "TabItem11"
        Me.TabItem11.Text = "Pressure Calculations"
        '
        ' GroupBox14
        '
        Me.GroupBox14.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupBox14.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupBox14.Controls.Add(Me.txtwPSteps)
        Me.GroupBox14.Controls.Add(Me.lblwPSteps)
        Me.GroupBox14.Controls.Add(Me.txtwMinPress)
        Me.GroupBox14.Controls.Add(Me.lblwMinPress)
        Me.GroupBox14.Controls.Add(Me.txtSalinity)
        Me.GroupBox14.Controls.Add(Me.lblSalinity)
        Me.GroupBox14.Controls.Add(Me.lstTemperatureW)
        Me.GroupBox14.Controls.Add(Me.lstPressureW)
        Me.GroupBox14.Controls.Add(Me.txtTemperatureW)
        Me.GroupBox14.Controls.Add(Me.lblTemperatureW)
        Me.GroupBox14.Controls.Add(Me.txtPressureW)
        Me.GroupBox14.Controls.Add(Me.lblPressureW)
        Me.GroupBox14.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupBox14.Location = New System.Drawing.Point(15, 15)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(300, 194)
        Me.GroupBox14.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupBox14.Style.BackColorGradientAngle = 90
        Me.GroupBox14.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupBox14.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox14.Style.BorderBottomWidth = 1
        Me.GroupBox14.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupBox14.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox14.Style.BorderLeftWidth = 1
        Me.GroupBox14.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox14.Style.BorderRightWidth = 1
        Me.GroupBox14.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox14.Style.BorderTopWidth = 1
        Me.GroupBox14.Style.CornerDiameter = 4
        Me.GroupBox14.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupBox14.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupBox14.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupBox14.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupBox14.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupBox14.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupBox14.TabIndex = 4
        Me.GroupBox14.Text = "Input Data"
        '
        ' txtwPSteps
        '
        Me.txtwPSteps.Border.Class = "TextBoxBorder"
        Me.txtwPSteps.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtwPSteps.Location = New System.Drawing.Point(176, 142)
        Me.txtwPSteps.Name = "txtwPSteps"
        Me.txtwPSteps.Size = New System.Drawing.Size(85, 20)
        Me.txtwPSteps.TabIndex = 326
        Me.txtwPSteps.Text = "40"
    End Sub

End Class
