Partial Class frmPVT
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPVT))
        '
        'lblC02
        '
        Me.lblC02.TabIndex = 124
        Me.lblC02.Text = "Carbon Dioxide"
        Me.lblC02.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtN2
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtN2, True)
        Me.txtN2.Location = New System.Drawing.Point(173, 241)
        Me.txtN2.Name = "txtN2"
        Me.txtN2.Size = New System.Drawing.Size(85, 20)
        Me.txtN2.TabIndex = 9
        '
        'TabComposition
        '
        Me.TabComposition.AttachedControl = Me.TabControlPanel6
        Me.TabComposition.Name = "TabComposition"
        Me.TabComposition.Text = "From Composition"
        '
        'TabControlPanel7
        '
        Me.TabControlPanel7.Controls.Add(Me.lblC022)
        Me.TabControlPanel7.Controls.Add(Me.lblGasGravityG)
        Me.TabControlPanel7.Controls.Add(Me.Label48)
        Me.TabControlPanel7.Controls.Add(Me.txtCO2b)
        Me.TabControlPanel7.Controls.Add(Me.txtGasGravity)
        Me.TabControlPanel7.Controls.Add(Me.lblH2S2)
        Me.TabControlPanel7.Controls.Add(Me.txtH2Sb)
        Me.TabControlPanel7.Controls.Add(Me.lblN22b)
        Me.TabControlPanel7.Controls.Add(Me.lblC022b)
        Me.TabControlPanel7.Controls.Add(Me.txtN2b)
        Me.TabControlPanel7.Controls.Add(Me.lblH2S2b)
        Me.TabControlPanel7.Controls.Add(Me.lblN22)
        Me.TabControlPanel7.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel7.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel7.Name = "TabControlPanel7"
        Me.TabControlPanel7.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel7.Size = New System.Drawing.Size(284, 423)
        Me.TabControlPanel7.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel7.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel7.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel7.Style.GradientAngle = 90
        Me.TabControlPanel7.TabIndex = 2
        Me.TabControlPanel7.TabItem = Me.TabGravity
        '
        'lblC022
        '
        Me.lblC022.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblC022.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC022.Location = New System.Drawing.Point(19, 105)
        Me.lblC022.Name = "lblC022"
        Me.lblC022.Size = New System.Drawing.Size(105, 20)
        Me.lblC022.TabIndex = 144
        Me.lblC022.Text = "Carbon Dioxide"
        Me.lblC022.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblGasGravityG
        '
        Me.lblGasGravityG.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblGasGravityG.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasGravityG.Location = New System.Drawing.Point(19, 15)
        Me.lblGasGravityG.Name = "lblGasGravityG"
        Me.lblGasGravityG.Size = New System.Drawing.Size(105, 20)
        Me.lblGasGravityG.TabIndex = 60
        Me.lblGasGravityG.Text = "Gas Gravity"
        Me.lblGasGravityG.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.Label48.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label48.Location = New System.Drawing.Point(174, 50)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(85, 30)
        Me.Label48.TabIndex = 143
        Me.Label48.Text = "Composition" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Mole Percent)"
        Me.Label48.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtCO2b
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCO2b, True)
        Me.txtCO2b.Location = New System.Drawing.Point(174, 105)
        Me.txtCO2b.Name = "txtCO2b"
        Me.txtCO2b.Size = New System.Drawing.Size(85, 20)
        Me.txtCO2b.TabIndex = 1
        '
        'txtGasGravity
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtGasGravity, True)
        Me.txtGasGravity.Location = New System.Drawing.Point(134, 15)
        Me.txtGasGravity.Name = "txtGasGravity"
        Me.txtGasGravity.Size = New System.Drawing.Size(85, 20)
        Me.txtGasGravity.TabIndex = 0
        '
        'lblH2S2
        '
        Me.lblH2S2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblH2S2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblH2S2.Location = New System.Drawing.Point(19, 125)
        Me.lblH2S2.Name = "lblH2S2"
        Me.lblH2S2.Size = New System.Drawing.Size(105, 20)
        Me.lblH2S2.TabIndex = 145
        Me.lblH2S2.Text = "Hydrogen Sulphide"
        Me.lblH2S2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtH2Sb
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtH2Sb, True)
        Me.txtH2Sb.Location = New System.Drawing.Point(174, 125)
        Me.txtH2Sb.Name = "txtH2Sb"
        Me.txtH2Sb.Size = New System.Drawing.Size(85, 20)
        Me.txtH2Sb.TabIndex = 2
        '
        'lblN22b
        '
        Me.lblN22b.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblN22b.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblN22b.Location = New System.Drawing.Point(129, 85)
        Me.lblN22b.Name = "lblN22b"
        Me.lblN22b.Size = New System.Drawing.Size(40, 20)
        Me.lblN22b.TabIndex = 150
        Me.lblN22b.Text = "N2"
        Me.lblN22b.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblC022b
        '
        Me.lblC022b.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblC022b.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC022b.Location = New System.Drawing.Point(129, 105)
        Me.lblC022b.Name = "lblC022b"
        Me.lblC022b.Size = New System.Drawing.Size(40, 20)
        Me.lblC022b.TabIndex = 146
        Me.lblC022b.Text = "CO2"
        Me.lblC022b.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtN2b
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtN2b, True)
        Me.txtN2b.Location = New System.Drawing.Point(174, 85)
        Me.txtN2b.Name = "txtN2b"
        Me.txtN2b.Size = New System.Drawing.Size(85, 20)
        Me.txtN2b.TabIndex = 148
        '
        'lblH2S2b
        '
        Me.lblH2S2b.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblH2S2b.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblH2S2b.Location = New System.Drawing.Point(129, 125)
        Me.lblH2S2b.Name = "lblH2S2b"
        Me.lblH2S2b.Size = New System.Drawing.Size(40, 20)
        Me.lblH2S2b.TabIndex = 147
        Me.lblH2S2b.Text = "H2S"
        Me.lblH2S2b.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblN22
        '
        Me.lblN22.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblN22.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblN22.Location = New System.Drawing.Point(19, 85)
        Me.lblN22.Name = "lblN22"
        Me.lblN22.Size = New System.Drawing.Size(105, 20)
        Me.lblN22.TabIndex = 149
        Me.lblN22.Text = "Nitrogen"
        Me.lblN22.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'TabGravity
        '
        Me.TabGravity.AttachedControl = Me.TabControlPanel7
        Me.TabGravity.Name = "TabGravity"
        Me.TabGravity.Text = "From Gas Gravity"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btnCalculateGas)
        Me.GroupBox4.Controls.Add(Me.lblGasGradient)
        Me.GroupBox4.Controls.Add(Me.lblGasGradient0)
        Me.GroupBox4.Controls.Add(Me.lblGasCompressibilty)
        Me.GroupBox4.Controls.Add(Me.lblGasCompressibilty0)
        Me.GroupBox4.Controls.Add(Me.lblGasViscosity)
        Me.GroupBox4.Controls.Add(Me.lblGasViscosity0)
        Me.GroupBox4.Controls.Add(Me.lblGasGravity)
        Me.GroupBox4.Controls.Add(Me.lblGasGravity0)
        Me.GroupBox4.Controls.Add(Me.lblGasFVF)
        Me.GroupBox4.Controls.Add(Me.lblGasFVF0)
        Me.GroupBox4.Controls.Add(Me.lblExpfactor)
        Me.GroupBox4.Controls.Add(Me.lblExpfactor0)
        Me.GroupBox4.Controls.Add(Me.lblZfactor)
        Me.GroupBox4.Controls.Add(Me.lblZfactor0)
        Me.GroupBox4.Controls.Add(Me.lblPsTr)
        Me.GroupBox4.Controls.Add(Me.lblPsTr0)
        Me.GroupBox4.Controls.Add(Me.lblPsPr)
        Me.GroupBox4.Controls.Add(Me.lblPsPr0)
        Me.GroupBox4.Location = New System.Drawing.Point(303, 112)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(315, 290)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Calculations"
        '
        'btnCalculateGas
        '
        Me.btnCalculateGas.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculateGas.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCalculateGas.Location = New System.Drawing.Point(195, 256)
        Me.btnCalculateGas.Name = "btnCalculateGas"
        Me.btnCalculateGas.Size = New System.Drawing.Size(85, 23)
        Me.btnCalculateGas.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCalculateGas.TabIndex = 293
        Me.btnCalculateGas.Text = "Calculate"
        '
        'lblGasGradient
        '
        '
        '
        '
        Me.lblGasGradient.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblGasGradient.BackgroundStyle.BorderBottomWidth = 1
        Me.lblGasGradient.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblGasGradient.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblGasGradient.BackgroundStyle.BorderLeftWidth = 1
        Me.lblGasGradient.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblGasGradient.BackgroundStyle.BorderRightWidth = 1
        Me.lblGasGradient.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblGasGradient.BackgroundStyle.BorderTopWidth = 1
        Me.lblGasGradient.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasGradient.Location = New System.Drawing.Point(195, 225)
        Me.lblGasGradient.Name = "lblGasGradient"
        Me.lblGasGradient.Size = New System.Drawing.Size(85, 20)
        Me.lblGasGradient.TabIndex = 101
        '
        'lblGasGradient0
        '
        '
        '
        '
        Me.lblGasGradient0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasGradient0.Location = New System.Drawing.Point(40, 225)
        Me.lblGasGradient0.Name = "lblGasGradient0"
        Me.lblGasGradient0.Size = New System.Drawing.Size(150, 20)
        Me.lblGasGradient0.TabIndex = 102
        Me.lblGasGradient0.Text = "Gas gradient [psi/ft]"
        Me.lblGasGradient0.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblGasCompressibilty
        '
        '
        '
        '
        Me.lblGasCompressibilty.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblGasCompressibilty.BackgroundStyle.BorderBottomWidth = 1
        Me.lblGasCompressibilty.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblGasCompressibilty.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblGasCompressibilty.BackgroundStyle.BorderLeftWidth = 1
        Me.lblGasCompressibilty.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblGasCompressibilty.BackgroundStyle.BorderRightWidth = 1
        Me.lblGasCompressibilty.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblGasCompressibilty.BackgroundStyle.BorderTopWidth = 1
        Me.lblGasCompressibilty.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasCompressibilty.Location = New System.Drawing.Point(195, 200)
        Me.lblGasCompressibilty.Name = "lblGasCompressibilty"
        Me.lblGasCompressibilty.Size = New System.Drawing.Size(85, 20)
        Me.lblGasCompressibilty.TabIndex = 99
        '
        'lblGasCompressibilty0
        '
        '
        '
        '
        Me.lblGasCompressibilty0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasCompressibilty0.Location = New System.Drawing.Point(40, 200)
        Me.lblGasCompressibilty0.Name = "lblGasCompressibilty0"
        Me.lblGasCompressibilty0.Size = New System.Drawing.Size(150, 20)
        Me.lblGasCompressibilty0.TabIndex = 100
        Me.lblGasCompressibilty0.Text = "Gas Compressibility [1/psi]"
        Me.lblGasCompressibilty0.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblGasViscosity
        '
        '
        '
        '
        Me.lblGasViscosity.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblGasViscosity.BackgroundStyle.BorderBottomWidth = 1
        Me.lblGasViscosity.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblGasViscosity.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblGasViscosity.BackgroundStyle.BorderLeftWidth = 1
        Me.lblGasViscosity.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblGasViscosity.BackgroundStyle.BorderRightWidth = 1
        Me.lblGasViscosity.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblGasViscosity.BackgroundStyle.BorderTopWidth = 1
        Me.lblGasViscosity.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasViscosity.Location = New System.Drawing.Point(195, 175)
        Me.lblGasViscosity.Name = "lblGasViscosity"
        Me.lblGasViscosity.Size = New System.Drawing.Size(85, 20)
        Me.lblGasViscosity.TabIndex = 97
        '
        'lblGasViscosity0
        '
        '
        '
        '
        Me.lblGasViscosity0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasViscosity0.Location = New System.Drawing.Point(40, 175)
        Me.lblGasViscosity0.Name = "lblGasViscosity0"
        Me.lblGasViscosity0.Size = New System.Drawing.Size(150, 20)
        Me.lblGasViscosity0.TabIndex = 98
        Me.lblGasViscosity0.Text = "Gas Viscosity [cP]"
        Me.lblGasViscosity0.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblGasGravity
        '
        '
        '
        '
        Me.lblGasGravity.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblGasGravity.BackgroundStyle.BorderBottomWidth = 1
        Me.lblGasGravity.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblGasGravity.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblGasGravity.BackgroundStyle.BorderLeftWidth = 1
        Me.lblGasGravity.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblGasGravity.BackgroundStyle.BorderRightWidth = 1
        Me.lblGasGravity.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblGasGravity.BackgroundStyle.BorderTopWidth = 1
        Me.lblGasGravity.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasGravity.Location = New System.Drawing.Point(195, 150)
        Me.lblGasGravity.Name = "lblGasGravity"
        Me.lblGasGravity.Size = New System.Drawing.Size(85, 20)
        Me.lblGasGravity.TabIndex = 95
        '
        'lblGasGravity0
        '
        '
        '
        '
        Me.lblGasGravity0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasGravity0.Location = New System.Drawing.Point(40, 150)
        Me.lblGasGravity0.Name = "lblGasGravity0"
        Me.lblGasGravity0.Size = New System.Drawing.Size(150, 20)
        Me.lblGasGravity0.TabIndex = 96
        Me.lblGasGravity0.Text = "Gas Gravity"
        Me.lblGasGravity0.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblGasFVF
        '
        '
        '
        '
        Me.lblGasFVF.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblGasFVF.BackgroundStyle.BorderBottomWidth = 1
        Me.lblGasFVF.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblGasFVF.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblGasFVF.BackgroundStyle.BorderLeftWidth = 1
        Me.lblGasFVF.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblGasFVF.BackgroundStyle.BorderRightWidth = 1
        Me.lblGasFVF.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblGasFVF.BackgroundStyle.BorderTopWidth = 1
        Me.lblGasFVF.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasFVF.Location = New System.Drawing.Point(195, 125)
        Me.lblGasFVF.Name = "lblGasFVF"
        Me.lblGasFVF.Size = New System.Drawing.Size(85, 20)
        Me.lblGasFVF.TabIndex = 4
        '
        'lblGasFVF0
        '
        '
        '
        '
        Me.lblGasFVF0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasFVF0.Location = New System.Drawing.Point(40, 125)
        Me.lblGasFVF0.Name = "lblGasFVF0"
        Me.lblGasFVF0.Size = New System.Drawing.Size(150, 20)
        Me.lblGasFVF0.TabIndex = 94
        Me.lblGasFVF0.Text = "Gas FVF [rcf/scf]"
        Me.lblGasFVF0.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblExpfactor
        '
        '
        '
        '
        Me.lblExpfactor.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblExpfactor.BackgroundStyle.BorderBottomWidth = 1
        Me.lblExpfactor.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblExpfactor.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblExpfactor.BackgroundStyle.BorderLeftWidth = 1
        Me.lblExpfactor.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblExpfactor.BackgroundStyle.BorderRightWidth = 1
        Me.lblExpfactor.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblExpfactor.BackgroundStyle.BorderTopWidth = 1
        Me.lblExpfactor.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblExpfactor.Location = New System.Drawing.Point(195, 100)
        Me.lblExpfactor.Name = "lblExpfactor"
        Me.lblExpfactor.Size = New System.Drawing.Size(85, 20)
        Me.lblExpfactor.TabIndex = 3
        '
        'lblExpfactor0
        '
        '
        '
        '
        Me.lblExpfactor0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblExpfactor0.Location = New System.Drawing.Point(40, 100)
        Me.lblExpfactor0.Name = "lblExpfactor0"
        Me.lblExpfactor0.Size = New System.Drawing.Size(150, 20)
        Me.lblExpfactor0.TabIndex = 92
        Me.lblExpfactor0.Text = "Expansion Factor [scf/rcf]"
        Me.lblExpfactor0.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblZfactor
        '
        '
        '
        '
        Me.lblZfactor.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblZfactor.BackgroundStyle.BorderBottomWidth = 1
        Me.lblZfactor.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblZfactor.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblZfactor.BackgroundStyle.BorderLeftWidth = 1
        Me.lblZfactor.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblZfactor.BackgroundStyle.BorderRightWidth = 1
        Me.lblZfactor.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblZfactor.BackgroundStyle.BorderTopWidth = 1
        Me.lblZfactor.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblZfactor.Location = New System.Drawing.Point(195, 75)
        Me.lblZfactor.Name = "lblZfactor"
        Me.lblZfactor.Size = New System.Drawing.Size(85, 20)
        Me.lblZfactor.TabIndex = 2
        '
        'lblZfactor0
        '
        '
        '
        '
        Me.lblZfactor0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblZfactor0.Location = New System.Drawing.Point(40, 75)
        Me.lblZfactor0.Name = "lblZfactor0"
        Me.lblZfactor0.Size = New System.Drawing.Size(150, 20)
        Me.lblZfactor0.TabIndex = 90
        Me.lblZfactor0.Text = "Z Factor"
        Me.lblZfactor0.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblPsTr
        '
        '
        '
        '
        Me.lblPsTr.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblPsTr.BackgroundStyle.BorderBottomWidth = 1
        Me.lblPsTr.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblPsTr.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblPsTr.BackgroundStyle.BorderLeftWidth = 1
        Me.lblPsTr.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblPsTr.BackgroundStyle.BorderRightWidth = 1
        Me.lblPsTr.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblPsTr.BackgroundStyle.BorderTopWidth = 1
        Me.lblPsTr.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPsTr.Location = New System.Drawing.Point(195, 50)
        Me.lblPsTr.Name = "lblPsTr"
        Me.lblPsTr.Size = New System.Drawing.Size(85, 20)
        Me.lblPsTr.TabIndex = 1
        '
        'lblPsTr0
        '
        '
        '
        '
        Me.lblPsTr0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPsTr0.Location = New System.Drawing.Point(40, 50)
        Me.lblPsTr0.Name = "lblPsTr0"
        Me.lblPsTr0.Size = New System.Drawing.Size(150, 20)
        Me.lblPsTr0.TabIndex = 88
        Me.lblPsTr0.Text = "Pseudo Reduced T"
        Me.lblPsTr0.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblPsPr
        '
        '
        '
        '
        Me.lblPsPr.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblPsPr.BackgroundStyle.BorderBottomWidth = 1
        Me.lblPsPr.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblPsPr.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblPsPr.BackgroundStyle.BorderLeftWidth = 1
        Me.lblPsPr.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblPsPr.BackgroundStyle.BorderRightWidth = 1
        Me.lblPsPr.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblPsPr.BackgroundStyle.BorderTopWidth = 1
        Me.lblPsPr.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPsPr.Location = New System.Drawing.Point(195, 25)
        Me.lblPsPr.Name = "lblPsPr"
        Me.lblPsPr.Size = New System.Drawing.Size(85, 20)
        Me.lblPsPr.TabIndex = 0
        '
        'lblPsPr0
        '
        '
        '
        '
        Me.lblPsPr0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPsPr0.Location = New System.Drawing.Point(40, 25)
        Me.lblPsPr0.Name = "lblPsPr0"
        Me.lblPsPr0.Size = New System.Drawing.Size(150, 20)
        Me.lblPsPr0.TabIndex = 86
        Me.lblPsPr0.Text = "Pseudo Reduced P"
        Me.lblPsPr0.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lstTemperature)
        Me.GroupBox2.Controls.Add(Me.lstPressure)
        Me.GroupBox2.Controls.Add(Me.txtTemperature)
        Me.GroupBox2.Controls.Add(Me.lblTemperature)
        Me.GroupBox2.Controls.Add(Me.txtPressure)
        Me.GroupBox2.Controls.Add(Me.lblPressure)
        Me.GroupBox2.Location = New System.Drawing.Point(303, 17)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(315, 90)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Input Pressure and Temperature"
        '
        'lstTemperature
        '
        Me.lstTemperature.DisplayMember = "Text"
        Me.lstTemperature.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstTemperature.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstTemperature.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.lstTemperature, True)
        Me.lstTemperature.ItemHeight = 14
        Me.lstTemperature.Location = New System.Drawing.Point(215, 55)
        Me.lstTemperature.Name = "lstTemperature"
        Me.lstTemperature.Size = New System.Drawing.Size(74, 20)
        Me.lstTemperature.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lstTemperature.TabIndex = 293
        '
        'lstPressure
        '
        Me.lstPressure.DisplayMember = "Text"
        Me.lstPressure.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstPressure.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstPressure.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.lstPressure, True)
        Me.lstPressure.ItemHeight = 14
        Me.lstPressure.Location = New System.Drawing.Point(215, 30)
        Me.lstPressure.Name = "lstPressure"
        Me.lstPressure.Size = New System.Drawing.Size(74, 20)
        Me.lstPressure.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lstPressure.TabIndex = 292
        '
        'txtTemperature
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtTemperature, True)
        Me.txtTemperature.Location = New System.Drawing.Point(125, 55)
        Me.txtTemperature.Name = "txtTemperature"
        Me.txtTemperature.Size = New System.Drawing.Size(85, 20)
        Me.txtTemperature.TabIndex = 1
        '
        'lblTemperature
        '
        '
        '
        '
        Me.lblTemperature.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTemperature.Location = New System.Drawing.Point(10, 55)
        Me.lblTemperature.Name = "lblTemperature"
        Me.lblTemperature.Size = New System.Drawing.Size(105, 20)
        Me.lblTemperature.TabIndex = 60
        Me.lblTemperature.Text = "Temperature"
        Me.lblTemperature.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtPressure
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPressure, True)
        Me.txtPressure.Location = New System.Drawing.Point(125, 30)
        Me.txtPressure.Name = "txtPressure"
        Me.txtPressure.Size = New System.Drawing.Size(85, 20)
        Me.txtPressure.TabIndex = 0
        '
        'lblPressure
        '
        '
        '
        '
        Me.lblPressure.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPressure.Location = New System.Drawing.Point(10, 30)
        Me.lblPressure.Name = "lblPressure"
        Me.lblPressure.Size = New System.Drawing.Size(105, 20)
        Me.lblPressure.TabIndex = 58
        Me.lblPressure.Text = "Pressure"
        Me.lblPressure.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabOil
        '
        Me.TabOil.BackColor = System.Drawing.Color.Transparent
        Me.TabOil.CanReorderTabs = False
        Me.TabOil.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabOil.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabOil.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabOil.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabOil.Controls.Add(Me.TabControlPanel2)
        Me.TabOil.Controls.Add(Me.TabControlPanel1)
        Me.TabOil.Controls.Add(Me.TabControlPanel5)
        Me.TabOil.Controls.Add(Me.TabControlPanel4)
        Me.TabOil.Controls.Add(Me.TabControlPanel3)
        Me.TabOil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabOil.Location = New System.Drawing.Point(0, 0)
        Me.TabOil.Name = "TabOil"
        Me.TabOil.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabOil.SelectedTabIndex = 0
        Me.TabOil.Size = New System.Drawing.Size(740, 430)
        Me.TabOil.Style = CType(10, DevComponents.DotNetBar.eTabStripStyle)
        Me.TabOil.TabIndex = 80
        Me.TabOil.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabOil.Tabs.Add(Me.TabGOR)
        Me.TabOil.Tabs.Add(Me.TabPb)
        Me.TabOil.Tabs.Add(Me.TabBo)
        Me.TabOil.Tabs.Add(Me.TabMuo)
        Me.TabOil.Tabs.Add(Me.TabCo)
        Me.TabOil.Text = "TabControl1"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.btnCalculateGOR)
        Me.TabControlPanel1.Controls.Add(Me.lstRsSepP)
        Me.TabControlPanel1.Controls.Add(Me.lstRsSepT)
        Me.TabControlPanel1.Controls.Add(Me.lstRsResT)
        Me.TabControlPanel1.Controls.Add(Me.lstRsPb)
        Me.TabControlPanel1.Controls.Add(Me.gridRsCorrelation)
        Me.TabControlPanel1.Controls.Add(Me.lblAPIGravity2)
        Me.TabControlPanel1.Controls.Add(Me.txtAPIGravity2)
        Me.TabControlPanel1.Controls.Add(Me.lblGasGravity2)
        Me.TabControlPanel1.Controls.Add(Me.txtSepT2)
        Me.TabControlPanel1.Controls.Add(Me.txtGasGravity2)
        Me.TabControlPanel1.Controls.Add(Me.lblSepT2)
        Me.TabControlPanel1.Controls.Add(Me.lblAvgGOR)
        Me.TabControlPanel1.Controls.Add(Me.txtSepP2)
        Me.TabControlPanel1.Controls.Add(Me.txtAvgGOR)
        Me.TabControlPanel1.Controls.Add(Me.lblSepP2)
        Me.TabControlPanel1.Controls.Add(Me.lblStdGOR)
        Me.TabControlPanel1.Controls.Add(Me.txtStdGOR)
        Me.TabControlPanel1.Controls.Add(Me.lblResT2)
        Me.TabControlPanel1.Controls.Add(Me.txtResT2)
        Me.TabControlPanel1.Controls.Add(Me.GroupBox8)
        Me.TabControlPanel1.Controls.Add(Me.lblPb2)
        Me.TabControlPanel1.Controls.Add(Me.GroupBox9)
        Me.TabControlPanel1.Controls.Add(Me.txtPb2)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(740, 408)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabGOR
        '
        'btnCalculateGOR
        '
        Me.btnCalculateGOR.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculateGOR.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCalculateGOR.Location = New System.Drawing.Point(631, 357)
        Me.btnCalculateGOR.Name = "btnCalculateGOR"
        Me.btnCalculateGOR.Size = New System.Drawing.Size(85, 23)
        Me.btnCalculateGOR.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCalculateGOR.TabIndex = 292
        Me.btnCalculateGOR.Text = "Calculate"
        '
        'lstRsSepP
        '
        Me.lstRsSepP.DisplayMember = "Text"
        Me.lstRsSepP.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstRsSepP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstRsSepP.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.lstRsSepP, True)
        Me.lstRsSepP.ItemHeight = 14
        Me.lstRsSepP.Location = New System.Drawing.Point(192, 53)
        Me.lstRsSepP.Name = "lstRsSepP"
        Me.lstRsSepP.Size = New System.Drawing.Size(74, 20)
        Me.lstRsSepP.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lstRsSepP.TabIndex = 291
        '
        'lstRsSepT
        '
        Me.lstRsSepT.DisplayMember = "Text"
        Me.lstRsSepT.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstRsSepT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstRsSepT.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.lstRsSepT, True)
        Me.lstRsSepT.ItemHeight = 14
        Me.lstRsSepT.Location = New System.Drawing.Point(192, 73)
        Me.lstRsSepT.Name = "lstRsSepT"
        Me.lstRsSepT.Size = New System.Drawing.Size(74, 20)
        Me.lstRsSepT.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lstRsSepT.TabIndex = 290
        '
        'lstRsResT
        '
        Me.lstRsResT.DisplayMember = "Text"
        Me.lstRsResT.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstRsResT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstRsResT.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.lstRsResT, True)
        Me.lstRsResT.ItemHeight = 14
        Me.lstRsResT.Location = New System.Drawing.Point(192, 138)
        Me.lstRsResT.Name = "lstRsResT"
        Me.lstRsResT.Size = New System.Drawing.Size(74, 20)
        Me.lstRsResT.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lstRsResT.TabIndex = 289
        '
        'lstRsPb
        '
        Me.lstRsPb.DisplayMember = "Text"
        Me.lstRsPb.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstRsPb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstRsPb.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.lstRsPb, True)
        Me.lstRsPb.ItemHeight = 14
        Me.lstRsPb.Location = New System.Drawing.Point(192, 178)
        Me.lstRsPb.Name = "lstRsPb"
        Me.lstRsPb.Size = New System.Drawing.Size(74, 20)
        Me.lstRsPb.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lstRsPb.TabIndex = 288
        '
        'gridRsCorrelation
        '
        Me.gridRsCorrelation.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.gridRsCorrelation.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridRsCorrelation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gridRsCorrelation.AutoClipboard = True
        Me.gridRsCorrelation.ColumnInfo = resources.GetString("gridRsCorrelation.ColumnInfo")
        Me.gridRsCorrelation.DragMode = CType(2, C1.Win.C1FlexGrid.DragModeEnum)
        Me.gridRsCorrelation.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridRsCorrelation.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridRsCorrelation.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridRsCorrelation.Location = New System.Drawing.Point(276, 8)
        Me.gridRsCorrelation.Name = "gridRsCorrelation"
        Me.gridRsCorrelation.Rows.Count = 15
        Me.gridRsCorrelation.Rows.DefaultSize = 17
        Me.gridRsCorrelation.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.gridRsCorrelation.Size = New System.Drawing.Size(441, 284)
        Me.gridRsCorrelation.TabIndex = 287
        Me.gridRsCorrelation.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'lblAPIGravity2
        '
        Me.lblAPIGravity2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblAPIGravity2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    End Sub

End Class
