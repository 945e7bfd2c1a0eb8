Partial Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.txtGradMinDepth.Size = New System.Drawing.Size(115, 20)
        Me.txtGradMinDepth.TabIndex = 18
        '
        'lblGradMinDepth
        '
        Me.lblGradMinDepth.BackColor = System.Drawing.Color.Transparent
        Me.lblGradMinDepth.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGradMinDepth.Location = New System.Drawing.Point(18, 21)
        Me.lblGradMinDepth.Name = "lblGradMinDepth"
        Me.lblGradMinDepth.Size = New System.Drawing.Size(143, 20)
        Me.lblGradMinDepth.TabIndex = 17
        Me.lblGradMinDepth.Text = "Minimum Depth [ft tvdss]"
        Me.lblGradMinDepth.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'btnCalcPVT
        '
        Me.btnCalcPVT.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalcPVT.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnCalcPVT.Location = New System.Drawing.Point(194, 326)
        Me.btnCalcPVT.Name = "btnCalcPVT"
        Me.btnCalcPVT.Size = New System.Drawing.Size(134, 26)
        Me.btnCalcPVT.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCalcPVT.TabIndex = 22
        Me.btnCalcPVT.Text = "Calculate / Store Values"
        '
        'GroupPanel2
        '
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.lblInterC)
        Me.GroupPanel2.Controls.Add(Me.lblGradm)
        Me.GroupPanel2.Controls.Add(Me.txtGradCoeffC1)
        Me.GroupPanel2.Controls.Add(Me.lblGradCoeffX1)
        Me.GroupPanel2.Controls.Add(Me.txtGradCoeffm1)
        Me.GroupPanel2.Controls.Add(Me.lblGradCoeffY1)
        '
        '
        '
        Me.GroupPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel2.Location = New System.Drawing.Point(356, 288)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(417, 76)
        '
        '
        '
        Me.GroupPanel2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel2.Style.BackColorGradientAngle = 90
        Me.GroupPanel2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderBottomWidth = 1
        Me.GroupPanel2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderLeftWidth = 1
        Me.GroupPanel2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderRightWidth = 1
        Me.GroupPanel2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderTopWidth = 1
        Me.GroupPanel2.Style.CornerDiameter = 4
        Me.GroupPanel2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.TabIndex = 21
        Me.GroupPanel2.Text = "Gradient Coefficients, y = m.x + C"
        '
        'lblInterC
        '
        Me.lblInterC.BackColor = System.Drawing.Color.Transparent
        Me.lblInterC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblInterC.Location = New System.Drawing.Point(284, 3)
        Me.lblInterC.Name = "lblInterC"
        Me.lblInterC.Size = New System.Drawing.Size(115, 16)
        Me.lblInterC.TabIndex = 22
        Me.lblInterC.Text = "Intercept, C"
        Me.lblInterC.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblGradm
        '
        Me.lblGradm.BackColor = System.Drawing.Color.Transparent
        Me.lblGradm.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGradm.Location = New System.Drawing.Point(86, 3)
        Me.lblGradm.Name = "lblGradm"
        Me.lblGradm.Size = New System.Drawing.Size(115, 16)
        Me.lblGradm.TabIndex = 21
        Me.lblGradm.Text = "Gradient, m"
        Me.lblGradm.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtGradCoeffC1
        '
        Me.txtGradCoeffC1.Border.Class = "TextBoxBorder"
        Me.txtGradCoeffC1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtGradCoeffC1.Location = New System.Drawing.Point(284, 19)
        Me.txtGradCoeffC1.Name = "txtGradCoeffC1"
        Me.txtGradCoeffC1.Size = New System.Drawing.Size(115, 20)
        Me.txtGradCoeffC1.TabIndex = 20
        '
        'lblGradCoeffX1
        '
        Me.lblGradCoeffX1.BackColor = System.Drawing.Color.Transparent
        Me.lblGradCoeffX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGradCoeffX1.Location = New System.Drawing.Point(203, 19)
        Me.lblGradCoeffX1.Name = "lblGradCoeffX1"
        Me.lblGradCoeffX1.Size = New System.Drawing.Size(74, 20)
        Me.lblGradCoeffX1.TabIndex = 19
        Me.lblGradCoeffX1.Text = " x Pressure +"
        Me.lblGradCoeffX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtGradCoeffm1
        '
        Me.txtGradCoeffm1.Border.Class = "TextBoxBorder"
        Me.txtGradCoeffm1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtGradCoeffm1.Location = New System.Drawing.Point(86, 20)
        Me.txtGradCoeffm1.Name = "txtGradCoeffm1"
        Me.txtGradCoeffm1.Size = New System.Drawing.Size(115, 20)
        Me.txtGradCoeffm1.TabIndex = 18
        '
        'lblGradCoeffY1
        '
        Me.lblGradCoeffY1.BackColor = System.Drawing.Color.Transparent
        Me.lblGradCoeffY1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGradCoeffY1.Location = New System.Drawing.Point(6, 20)
        Me.lblGradCoeffY1.Name = "lblGradCoeffY1"
        Me.lblGradCoeffY1.Size = New System.Drawing.Size(74, 20)
        Me.lblGradCoeffY1.TabIndex = 17
        Me.lblGradCoeffY1.Text = "Depth ="
        Me.lblGradCoeffY1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'TabPVTGradients
        '
        Me.TabPVTGradients.BackColor = System.Drawing.Color.Transparent
        Me.TabPVTGradients.CanReorderTabs = False
        '
        'TabPVTGradients.ColorScheme
        '
        Me.TabPVTGradients.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabPVTGradients.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabPVTGradients.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabPVTGradients.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabPVTGradients.Controls.Add(Me.TabPanelGas)
        Me.TabPVTGradients.Controls.Add(Me.TabPanelOil)
        Me.TabPVTGradients.Controls.Add(Me.TabPanelWater)
        Me.TabPVTGradients.Controls.Add(Me.TabPanelHydrostatic)
        Me.TabPVTGradients.Location = New System.Drawing.Point(356, 3)
        Me.TabPVTGradients.Name = "TabPVTGradients"
        Me.TabPVTGradients.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabPVTGradients.SelectedTabIndex = 0
        Me.TabPVTGradients.Size = New System.Drawing.Size(417, 279)
        Me.TabPVTGradients.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.TabPVTGradients.TabIndex = 20
        Me.TabPVTGradients.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabPVTGradients.Tabs.Add(Me.TabPageGas)
        Me.TabPVTGradients.Tabs.Add(Me.TabPageOil)
        Me.TabPVTGradients.Tabs.Add(Me.TabPageWater)
        Me.TabPVTGradients.Tabs.Add(Me.TabPageHydrostatic)
        Me.TabPVTGradients.Text = "TabControl1"
        '
        'TabPanelGas
        '
        Me.TabPanelGas.Controls.Add(Me.txtGasBg1)
        Me.TabPanelGas.Controls.Add(Me.txtGasGradient)
        Me.TabPanelGas.Controls.Add(Me.txtGasBg2)
        Me.TabPanelGas.Controls.Add(Me.LabelX6)
        Me.TabPanelGas.Controls.Add(Me.LabelX4)
        Me.TabPanelGas.Controls.Add(Me.LabelX1)
        Me.TabPanelGas.Controls.Add(Me.lblGasGradient)
        Me.TabPanelGas.Controls.Add(Me.lblGasBg1)
        Me.TabPanelGas.Controls.Add(Me.txtGasExp)
        Me.TabPanelGas.Controls.Add(Me.lblGasExp)
        Me.TabPanelGas.Controls.Add(Me.txtGasGravity)
        Me.TabPanelGas.Controls.Add(Me.lblGasGravity)
        Me.TabPanelGas.Controls.Add(Me.btnCalcGas)
        '
        '
        '
        Me.TabPanelGas.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPanelGas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPanelGas.Location = New System.Drawing.Point(0, 22)
        Me.TabPanelGas.Name = "TabPanelGas"
        Me.TabPanelGas.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPanelGas.Size = New System.Drawing.Size(417, 257)
        '
        '
        '
        Me.TabPanelGas.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPanelGas.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPanelGas.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPanelGas.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPanelGas.Style.GradientAngle = 90
        Me.TabPanelGas.TabIndex = 1
        Me.TabPanelGas.TabItem = Me.TabPageGas
        '
        'txtGasBg1
        '
        Me.txtGasBg1.Border.Class = "TextBoxBorder"
        Me.txtGasBg1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtGasBg1.Location = New System.Drawing.Point(212, 100)
        Me.txtGasBg1.Name = "txtGasBg1"
        Me.txtGasBg1.Size = New System.Drawing.Size(115, 20)
        Me.txtGasBg1.TabIndex = 33
        '
        'txtGasGradient
        '
        Me.txtGasGradient.Border.Class = "TextBoxBorder"
        Me.txtGasGradient.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtGasGradient.Location = New System.Drawing.Point(212, 152)
        Me.txtGasGradient.Name = "txtGasGradient"
        Me.txtGasGradient.Size = New System.Drawing.Size(115, 20)
        Me.txtGasGradient.TabIndex = 32
        '
        'txtGasBg2
        '
        Me.txtGasBg2.Border.Class = "TextBoxBorder"
        Me.txtGasBg2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtGasBg2.Location = New System.Drawing.Point(212, 126)
        Me.txtGasBg2.Name = "txtGasBg2"
        Me.txtGasBg2.Size = New System.Drawing.Size(115, 20)
        Me.txtGasBg2.TabIndex = 31
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Location = New System.Drawing.Point(332, 73)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(79, 20)
        Me.LabelX6.TabIndex = 29
        Me.LabelX6.Text = "scf/rcf"
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(332, 125)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(79, 20)
        Me.LabelX4.TabIndex = 28
        Me.LabelX4.Text = "rcf/scf"
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(332, 99)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(79, 20)
        Me.LabelX1.TabIndex = 27
        Me.LabelX1.Text = "rb/scf, or"
        '
        'lblGasGradient
        '
        Me.lblGasGradient.BackColor = System.Drawing.Color.Transparent
        Me.lblGasGradient.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasGradient.Location = New System.Drawing.Point(11, 152)
        Me.lblGasGradient.Name = "lblGasGradient"
        Me.lblGasGradient.Size = New System.Drawing.Size(195, 20)
        Me.lblGasGradient.TabIndex = 25
        Me.lblGasGradient.Text = "Gas Pressure Gradient, psi/ft"
        Me.lblGasGradient.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblGasBg1
        '
        Me.lblGasBg1.BackColor = System.Drawing.Color.Transparent
        Me.lblGasBg1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasBg1.Location = New System.Drawing.Point(11, 99)
        Me.lblGasBg1.Name = "lblGasBg1"
        Me.lblGasBg1.Size = New System.Drawing.Size(195, 20)
        Me.lblGasBg1.TabIndex = 21
        Me.lblGasBg1.Text = "or, Gas Formation Volume Factor, Bg"
        Me.lblGasBg1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtGasExp
        '
        Me.txtGasExp.Border.Class = "TextBoxBorder"
        Me.txtGasExp.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtGasExp.Location = New System.Drawing.Point(212, 73)
        Me.txtGasExp.Name = "txtGasExp"
        Me.txtGasExp.Size = New System.Drawing.Size(115, 20)
        Me.txtGasExp.TabIndex = 20
        '
        'lblGasExp
        '
        Me.lblGasExp.BackColor = System.Drawing.Color.Transparent
        Me.lblGasExp.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasExp.Location = New System.Drawing.Point(11, 73)
        Me.lblGasExp.Name = "lblGasExp"
        Me.lblGasExp.Size = New System.Drawing.Size(195, 20)
        Me.lblGasExp.TabIndex = 19
        Me.lblGasExp.Text = "Gas Expansion Factor, E"
        Me.lblGasExp.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtGasGravity
        '
        Me.txtGasGravity.Border.Class = "TextBoxBorder"
        Me.txtGasGravity.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtGasGravity.Location = New System.Drawing.Point(212, 46)
        Me.txtGasGravity.Name = "txtGasGravity"
        Me.txtGasGravity.Size = New System.Drawing.Size(115, 20)
        Me.txtGasGravity.TabIndex = 18
        '
        'lblGasGravity
        '
        Me.lblGasGravity.BackColor = System.Drawing.Color.Transparent
        Me.lblGasGravity.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasGravity.Location = New System.Drawing.Point(11, 46)
        Me.lblGasGravity.Name = "lblGasGravity"
        Me.lblGasGravity.Size = New System.Drawing.Size(195, 20)
        Me.lblGasGravity.TabIndex = 17
        Me.lblGasGravity.Text = "Gas Gravity"
        Me.lblGasGravity.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'btnCalcGas
        '
        Me.btnCalcGas.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalcGas.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnCalcGas.Location = New System.Drawing.Point(11, 14)
        Me.btnCalcGas.Name = "btnCalcGas"
        Me.btnCalcGas.Size = New System.Drawing.Size(367, 26)
        Me.btnCalcGas.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCalcGas.TabIndex = 4
        Me.btnCalcGas.Text = "Calculate Gas Gravity and Expansion Factor from Composition"
        '
        'TabPageGas
        '
        Me.TabPageGas.AttachedControl = Me.TabPanelGas
        Me.TabPageGas.Name = "TabPageGas"
        Me.TabPageGas.Text = "Gas"
        '
        'TabPanelOil
        '
        Me.TabPanelOil.Controls.Add(Me.txtOilSG)
        Me.TabPanelOil.Controls.Add(Me.lblOilSG)
        Me.TabPanelOil.Controls.Add(Me.txtOilGradient)
        Me.TabPanelOil.Controls.Add(Me.lblOilGradient)
        Me.TabPanelOil.Controls.Add(Me.txtODensRC)
        Me.TabPanelOil.Controls.Add(Me.lblODensRC)
        Me.TabPanelOil.Controls.Add(Me.txtOilBo)
        Me.TabPanelOil.Controls.Add(Me.lblOilBo)
        Me.TabPanelOil.Controls.Add(Me.txtOilRs)
        Me.TabPanelOil.Controls.Add(Me.lblOilRs)
        Me.TabPanelOil.Controls.Add(Me.txtGasDensSC)
        Me.TabPanelOil.Controls.Add(Me.lblGasDensSC)
        Me.TabPanelOil.Controls.Add(Me.txtGasGravityO)
        Me.TabPanelOil.Controls.Add(Me.lblGasGravityO)
        Me.TabPanelOil.Controls.Add(Me.txtODensSC)
        Me.TabPanelOil.Controls.Add(Me.lblODensSC)
        Me.TabPanelOil.Controls.Add(Me.txtAPIGravity)
        Me.TabPanelOil.Controls.Add(Me.lblAPIGravity)
        '
        '
        '
        Me.TabPanelOil.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPanelOil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPanelOil.Location = New System.Drawing.Point(0, 22)
        Me.TabPanelOil.Name = "TabPanelOil"
        Me.TabPanelOil.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPanelOil.Size = New System.Drawing.Size(417, 257)
        '
        '
        '
        Me.TabPanelOil.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPanelOil.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPanelOil.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPanelOil.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPanelOil.Style.GradientAngle = 90
        Me.TabPanelOil.TabIndex = 2
        Me.TabPanelOil.TabItem = Me.TabPageOil
        '
        'txtOilSG
        '
        Me.txtOilSG.Border.Class = "TextBoxBorder"
        Me.txtOilSG.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtOilSG.Location = New System.Drawing.Point(269, 40)
        Me.txtOilSG.Name = "txtOilSG"
        Me.txtOilSG.Size = New System.Drawing.Size(115, 20)
        Me.txtOilSG.TabIndex = 36
        '
        'lblOilSG
        '
        Me.lblOilSG.BackColor = System.Drawing.Color.Transparent
        Me.lblOilSG.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblOilSG.Location = New System.Drawing.Point(7, 38)
        Me.lblOilSG.Name = "lblOilSG"
        Me.lblOilSG.Size = New System.Drawing.Size(256, 20)
        Me.lblOilSG.TabIndex = 35
        Me.lblOilSG.Text = "or, Oil SG"
        Me.lblOilSG.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtOilGradient
        '
        Me.txtOilGradient.Border.Class = "TextBoxBorder"
        Me.txtOilGradient.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtOilGradient.Location = New System.Drawing.Point(268, 227)
        Me.txtOilGradient.Name = "txtOilGradient"
        Me.txtOilGradient.Size = New System.Drawing.Size(115, 20)
        Me.txtOilGradient.TabIndex = 34
        '
        'lblOilGradient
        '
        Me.lblOilGradient.BackColor = System.Drawing.Color.Transparent
        Me.lblOilGradient.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblOilGradient.Location = New System.Drawing.Point(6, 227)
        Me.lblOilGradient.Name = "lblOilGradient"
        Me.lblOilGradient.Size = New System.Drawing.Size(256, 20)
        Me.lblOilGradient.TabIndex = 33
        Me.lblOilGradient.Text = "or, Oil Pressure Gradient (psi/ft)"
        Me.lblOilGradient.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtODensRC
        '
        Me.txtODensRC.Border.Class = "TextBoxBorder"
        Me.txtODensRC.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtODensRC.Location = New System.Drawing.Point(268, 201)
        Me.txtODensRC.Name = "txtODensRC"
        Me.txtODensRC.Size = New System.Drawing.Size(115, 20)
        Me.txtODensRC.TabIndex = 32
        '
        'lblODensRC
        '
        Me.lblODensRC.BackColor = System.Drawing.Color.Transparent
        Me.lblODensRC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblODensRC.Location = New System.Drawing.Point(6, 201)
        Me.lblODensRC.Name = "lblODensRC"
        Me.lblODensRC.Size = New System.Drawing.Size(256, 20)
        Me.lblODensRC.TabIndex = 31
        Me.lblODensRC.Text = "Oil Density at Reservoir Conditions (lbs/ft³)"
        Me.lblODensRC.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtOilBo
        '
        Me.txtOilBo.Border.Class = "TextBoxBorder"
        Me.txtOilBo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtOilBo.Location = New System.Drawing.Point(268, 173)
        Me.txtOilBo.Name = "txtOilBo"
        Me.txtOilBo.Size = New System.Drawing.Size(115, 20)
        Me.txtOilBo.TabIndex = 30
        '
        'lblOilBo
        '
        Me.lblOilBo.BackColor = System.Drawing.Color.Transparent
        Me.lblOilBo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblOilBo.Location = New System.Drawing.Point(6, 173)
        Me.lblOilBo.Name = "lblOilBo"
        Me.lblOilBo.Size = New System.Drawing.Size(256, 20)
        Me.lblOilBo.TabIndex = 29
        Me.lblOilBo.Text = "Oil FVF, Bo (rb/stb)"
        Me.lblOilBo.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtOilRs
        '
        Me.txtOilRs.Border.Class = "TextBoxBorder"
        Me.txtOilRs.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtOilRs.Location = New System.Drawing.Point(268, 147)
        Me.txtOilRs.Name = "txtOilRs"
        Me.txtOilRs.Size = New System.Drawing.Size(115, 20)
        Me.txtOilRs.TabIndex = 28
        '
        'lblOilRs
        '
        Me.lblOilRs.BackColor = System.Drawing.Color.Transparent
        Me.lblOilRs.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblOilRs.Location = New System.Drawing.Point(6, 147)
        Me.lblOilRs.Name = "lblOilRs"
        Me.lblOilRs.Size = New System.Drawing.Size(256, 20)
        Me.lblOilRs.TabIndex = 27
        Me.lblOilRs.Text = "Solution GOR, Rs (scf/stb)"
        Me.lblOilRs.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtGasDensSC
        '
        Me.txtGasDensSC.Border.Class = "TextBoxBorder"
        Me.txtGasDensSC.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtGasDensSC.Location = New System.Drawing.Point(268, 119)
        Me.txtGasDensSC.Name = "txtGasDensSC"
        Me.txtGasDensSC.Size = New System.Drawing.Size(115, 20)
        Me.txtGasDensSC.TabIndex = 26
        '
        'lblGasDensSC
        '
        Me.lblGasDensSC.BackColor = System.Drawing.Color.Transparent
        Me.lblGasDensSC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasDensSC.Location = New System.Drawing.Point(6, 119)
        Me.lblGasDensSC.Name = "lblGasDensSC"
        Me.lblGasDensSC.Size = New System.Drawing.Size(256, 20)
        Me.lblGasDensSC.TabIndex = 25
        Me.lblGasDensSC.Text = "or, Gas Density at Standard Conditions (lbs/ft³)"
        Me.lblGasDensSC.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtGasGravityO
        '
        Me.txtGasGravityO.Border.Class = "TextBoxBorder"
        Me.txtGasGravityO.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtGasGravityO.Location = New System.Drawing.Point(268, 93)
        Me.txtGasGravityO.Name = "txtGasGravityO"
        Me.txtGasGravityO.Size = New System.Drawing.Size(115, 20)
        Me.txtGasGravityO.TabIndex = 24
        '
        'lblGasGravityO
        '
        Me.lblGasGravityO.BackColor = System.Drawing.Color.Transparent
        Me.lblGasGravityO.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasGravityO.Location = New System.Drawing.Point(6, 93)
        Me.lblGasGravityO.Name = "lblGasGravityO"
        Me.lblGasGravityO.Size = New System.Drawing.Size(256, 20)
        Me.lblGasGravityO.TabIndex = 23
        Me.lblGasGravityO.Text = "Gas Gravity"
        Me.lblGasGravityO.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtODensSC
        '
        Me.txtODensSC.Border.Class = "TextBoxBorder"
        Me.txtODensSC.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtODensSC.Location = New System.Drawing.Point(269, 66)
        Me.txtODensSC.Name = "txtODensSC"
        Me.txtODensSC.Size = New System.Drawing.Size(115, 20)
        Me.txtODensSC.TabIndex = 22
        '
        'lblODensSC
        '
        Me.lblODensSC.BackColor = System.Drawing.Color.Transparent
        Me.lblODensSC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblODensSC.Location = New System.Drawing.Point(7, 66)
        Me.lblODensSC.Name = "lblODensSC"
        Me.lblODensSC.Size = New System.Drawing.Size(256, 20)
        Me.lblODensSC.TabIndex = 21
        Me.lblODensSC.Text = "or, Oil Density at Standard Conditions (lbs/ft³)"
        Me.lblODensSC.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtAPIGravity
        '
        Me.txtAPIGravity.Border.Class = "TextBoxBorder"
        Me.txtAPIGravity.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAPIGravity.Location = New System.Drawing.Point(269, 14)
        Me.txtAPIGravity.Name = "txtAPIGravity"
        Me.txtAPIGravity.Size = New System.Drawing.Size(115, 20)
        Me.txtAPIGravity.TabIndex = 20
        '
        'lblAPIGravity
        '
        Me.lblAPIGravity.BackColor = System.Drawing.Color.Transparent
        Me.lblAPIGravity.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAPIGravity.Location = New System.Drawing.Point(7, 12)
        Me.lblAPIGravity.Name = "lblAPIGravity"
        Me.lblAPIGravity.Size = New System.Drawing.Size(256, 20)
        Me.lblAPIGravity.TabIndex = 19
        Me.lblAPIGravity.Text = "Oil API Gravity"
        Me.lblAPIGravity.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'TabPageOil
        '
        Me.TabPageOil.AttachedControl = Me.TabPanelOil
        Me.TabPageOil.Name = "TabPageOil"
        Me.TabPageOil.Text = "Oil"
        '
        'TabPanelWater
        '
        Me.TabPanelWater.Controls.Add(Me.txtWaterGradient)
        Me.TabPanelWater.Controls.Add(Me.lblWaterGradient)
        Me.TabPanelWater.Controls.Add(Me.txtWDensRC)
        Me.TabPanelWater.Controls.Add(Me.lblWDensRC)
        Me.TabPanelWater.Controls.Add(Me.txtSalinityPVT)
        Me.TabPanelWater.Controls.Add(Me.lblSalinityPVT)
        Me.TabPanelWater.Controls.Add(Me.txtResTPVT)
        Me.TabPanelWater.Controls.Add(Me.lblResTPVT)
        '
        '
        '
        Me.TabPanelWater.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPanelWater.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPanelWater.Location = New System.Drawing.Point(0, 22)
        Me.TabPanelWater.Name = "TabPanelWater"
        Me.TabPanelWater.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPanelWater.Size = New System.Drawing.Size(417, 257)
        '
        '
        '
        Me.TabPanelWater.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPanelWater.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPanelWater.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPanelWater.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPanelWater.Style.GradientAngle = 90
        Me.TabPanelWater.TabIndex = 3
        Me.TabPanelWater.TabItem = Me.TabPageWater
        '
        'txtWaterGradient
        '
        Me.txtWaterGradient.Border.Class = "TextBoxBorder"
        Me.txtWaterGradient.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtWaterGradient.Location = New System.Drawing.Point(268, 102)
        Me.txtWaterGradient.Name = "txtWaterGradient"
        Me.txtWaterGradient.Size = New System.Drawing.Size(115, 20)
        Me.txtWaterGradient.TabIndex = 28
        '
        'lblWaterGradient
        '
        Me.lblWaterGradient.BackColor = System.Drawing.Color.Transparent
        Me.lblWaterGradient.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWaterGradient.Location = New System.Drawing.Point(5, 102)
        Me.lblWaterGradient.Name = "lblWaterGradient"
        Me.lblWaterGradient.Size = New System.Drawing.Size(256, 20)
        Me.lblWaterGradient.TabIndex = 27
        Me.lblWaterGradient.Text = "or, Water Pressure Gradient (psi/ft)"
        Me.lblWaterGradient.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtWDensRC
        '
        Me.txtWDensRC.Border.Class = "TextBoxBorder"
        Me.txtWDensRC.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtWDensRC.Location = New System.Drawing.Point(268, 76)
        Me.txtWDensRC.Name = "txtWDensRC"
        Me.txtWDensRC.Size = New System.Drawing.Size(115, 20)
        Me.txtWDensRC.TabIndex = 26
        '
        'lblWDensRC
        '
        Me.lblWDensRC.BackColor = System.Drawing.Color.Transparent
        Me.lblWDensRC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWDensRC.Location = New System.Drawing.Point(5, 76)
        Me.lblWDensRC.Name = "lblWDensRC"
        Me.lblWDensRC.Size = New System.Drawing.Size(256, 20)
        Me.lblWDensRC.TabIndex = 25
        Me.lblWDensRC.Text = "Water Density at Reservoir Conditions (lbs/ft³)"
        Me.lblWDensRC.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtSalinityPVT
        '
        Me.txtSalinityPVT.Border.Class = "TextBoxBorder"
        Me.txtSalinityPVT.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSalinityPVT.Location = New System.Drawing.Point(268, 40)
        Me.txtSalinityPVT.Name = "txtSalinityPVT"
        Me.txtSalinityPVT.Size = New System.Drawing.Size(115, 20)
        Me.txtSalinityPVT.TabIndex = 24
        '
        'lblSalinityPVT
        '
        Me.lblSalinityPVT.BackColor = System.Drawing.Color.Transparent
        Me.lblSalinityPVT.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSalinityPVT.Location = New System.Drawing.Point(5, 38)
        Me.lblSalinityPVT.Name = "lblSalinityPVT"
        Me.lblSalinityPVT.Size = New System.Drawing.Size(256, 20)
        Me.lblSalinityPVT.TabIndex = 23
        Me.lblSalinityPVT.Text = "Salinity, ppm"
        Me.lblSalinityPVT.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtResTPVT
        '
        Me.txtResTPVT.Border.Class = "TextBoxBorder"
        Me.txtResTPVT.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtResTPVT.Location = New System.Drawing.Point(268, 14)
        Me.txtResTPVT.Name = "txtResTPVT"
        Me.txtResTPVT.Size = New System.Drawing.Size(115, 20)
        Me.txtResTPVT.TabIndex = 22
        '
        'lblResTPVT
        '
        Me.lblResTPVT.BackColor = System.Drawing.Color.Transparent
        Me.lblResTPVT.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblResTPVT.Location = New System.Drawing.Point(5, 12)
        Me.lblResTPVT.Name = "lblResTPVT"
        Me.lblResTPVT.Size = New System.Drawing.Size(256, 20)
        Me.lblResTPVT.TabIndex = 21
        Me.lblResTPVT.Text = "Temperature, deg F"
        Me.lblResTPVT.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'TabPageWater
        '
        Me.TabPageWater.AttachedControl = Me.TabPanelWater
        Me.TabPageWater.Name = "TabPageWater"
        Me.TabPageWater.Text = "Water"
        '
        'TabPanelHydrostatic
        '
        Me.TabPanelHydrostatic.Controls.Add(Me.txtHydrostaticGradient)
        Me.TabPanelHydrostatic.Controls.Add(Me.lblHydrostaticGradient)
        '
        '
        '
        Me.TabPanelHydrostatic.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPanelHydrostatic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPanelHydrostatic.Location = New System.Drawing.Point(0, 22)
        Me.TabPanelHydrostatic.Name = "TabPanelHydrostatic"
        Me.TabPanelHydrostatic.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPanelHydrostatic.Size = New System.Drawing.Size(417, 257)
        '
        '
        '
        Me.TabPanelHydrostatic.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPanelHydrostatic.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPanelHydrostatic.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPanelHydrostatic.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPanelHydrostatic.Style.GradientAngle = 90
        Me.TabPanelHydrostatic.TabIndex = 4
        Me.TabPanelHydrostatic.TabItem = Me.TabPageHydrostatic
        '
        'txtHydrostaticGradient
        '
        Me.txtHydrostaticGradient.Border.Class = "TextBoxBorder"
        Me.txtHydrostaticGradient.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtHydrostaticGradient.Location = New System.Drawing.Point(268, 15)
        Me.txtHydrostaticGradient.Name = "txtHydrostaticGradient"
        Me.txtHydrostaticGradient.Size = New System.Drawing.Size(115, 20)
        Me.txtHydrostaticGradient.TabIndex = 30
        '
        'lblHydrostaticGradient
        '
        Me.lblHydrostaticGradient.BackColor = System.Drawing.Color.Transparent
        Me.lblHydrostaticGradient.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblHydrostaticGradient.Location = New System.Drawing.Point(6, 15)
        Me.lblHydrostaticGradient.Name = "lblHydrostaticGradient"
        Me.lblHydrostaticGradient.Size = New System.Drawing.Size(256, 20)
        Me.lblHydrostaticGradient.TabIndex = 29
        Me.lblHydrostaticGradient.Text = "Hydrostatic Pressure Gradient (psi/ft)"
        Me.lblHydrostaticGradient.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'TabPageHydrostatic
        '
        Me.TabPageHydrostatic.AttachedControl = Me.TabPanelHydrostatic
        Me.TabPageHydrostatic.Name = "TabPageHydrostatic"
        Me.TabPageHydrostatic.Text = "Hydrostatic"
    End Sub

End Class
