Partial Class frmCGMPreds
    Inherits System.Windows.Forms.Form

    'Do not modify or move this code with the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        '
        'TabControlPanel6
        '
        Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel6.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel6.Size = New System.Drawing.Size(403, 318)
        '
        '
        '
        Me.TabControlPanel6.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel6.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel6.Style.GradientAngle = 90
        Me.TabControlPanel6.TabIndex = 2
        Me.TabControlPanel6.TabItem = Me.TabItem6
        '
        'chartRelPerm
        '
        ChartArea2.Name = "ChartArea1"
        Me.chartRelPerm.ChartAreas.Add(ChartArea2)
        Me.chartRelPerm.Dock = System.Windows.Forms.DockStyle.Fill
        Legend2.Name = "Legend1"
        Me.chartRelPerm.Legends.Add(Legend2)
        Me.chartRelPerm.Location = New System.Drawing.Point(1, 1)
        Me.chartRelPerm.Name = "chartRelPerm"
        Me.chartRelPerm.Size = New System.Drawing.Size(401, 316)
        Me.chartRelPerm.TabIndex = 13
        Me.chartRelPerm.Text = "Chart1"
        '
        'TabItem6
        '
        Me.TabItem6.AttachedControl = Me.TabControlPanel6
        Me.TabItem6.Name = "TabItem6"
        Me.TabItem6.Text = "Chart"
        '
        'grpBaseLayer
        '
        Me.grpBaseLayer.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.grpBaseLayer.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpBaseLayer.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpBaseLayer.Controls.Add(Me.txtThickness)
        Me.grpBaseLayer.Controls.Add(Me.lblThickness)
        Me.grpBaseLayer.Controls.Add(Me.lblPermeability)
        Me.grpBaseLayer.Controls.Add(Me.txtPorosity)
        Me.grpBaseLayer.Controls.Add(Me.lblPorosity)
        Me.grpBaseLayer.Controls.Add(Me.txtPermeability)
        Me.grpBaseLayer.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpBaseLayer.Location = New System.Drawing.Point(331, 7)
        Me.grpBaseLayer.Name = "grpBaseLayer"
        Me.grpBaseLayer.Size = New System.Drawing.Size(405, 105)
        '
        '
        '
        Me.grpBaseLayer.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpBaseLayer.Style.BackColorGradientAngle = 90
        Me.grpBaseLayer.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpBaseLayer.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpBaseLayer.Style.BorderBottomWidth = 1
        Me.grpBaseLayer.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpBaseLayer.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpBaseLayer.Style.BorderLeftWidth = 1
        Me.grpBaseLayer.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpBaseLayer.Style.BorderRightWidth = 1
        Me.grpBaseLayer.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpBaseLayer.Style.BorderTopWidth = 1
        Me.grpBaseLayer.Style.CornerDiameter = 4
        Me.grpBaseLayer.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpBaseLayer.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpBaseLayer.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpBaseLayer.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpBaseLayer.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpBaseLayer.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpBaseLayer.TabIndex = 232
        Me.grpBaseLayer.Text = "Base Layer Properties"
        '
        'txtThickness
        '
        Me.txtThickness.AcceptsReturn = True
        Me.txtThickness.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtThickness.Border.Class = "TextBoxBorder"
        Me.txtThickness.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtThickness.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtThickness.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtThickness, True)
        Me.txtThickness.Location = New System.Drawing.Point(269, 3)
        Me.txtThickness.MaxLength = 0
        Me.txtThickness.Name = "txtThickness"
        Me.txtThickness.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtThickness.Size = New System.Drawing.Size(80, 20)
        Me.txtThickness.TabIndex = 0
        '
        'lblThickness
        '
        Me.lblThickness.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblThickness.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblThickness.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblThickness.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblThickness.Location = New System.Drawing.Point(44, 3)
        Me.lblThickness.Name = "lblThickness"
        Me.lblThickness.PaddingRight = 2
        Me.lblThickness.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblThickness.Size = New System.Drawing.Size(220, 20)
        Me.lblThickness.TabIndex = 217
        Me.lblThickness.Text = "Base Layer Reservoir Thickness [ft]"
        Me.lblThickness.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblPermeability
        '
        Me.lblPermeability.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblPermeability.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPermeability.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPermeability.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPermeability.Location = New System.Drawing.Point(44, 28)
        Me.lblPermeability.Name = "lblPermeability"
        Me.lblPermeability.PaddingRight = 2
        Me.lblPermeability.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPermeability.Size = New System.Drawing.Size(220, 20)
        Me.lblPermeability.TabIndex = 219
        Me.lblPermeability.Text = "Base Layer Permeability [mD]"
        Me.lblPermeability.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtPorosity
        '
        Me.txtPorosity.AcceptsReturn = True
        Me.txtPorosity.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtPorosity.Border.Class = "TextBoxBorder"
        Me.txtPorosity.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPorosity.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPorosity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPorosity, True)
        Me.txtPorosity.Location = New System.Drawing.Point(269, 53)
        Me.txtPorosity.MaxLength = 0
        Me.txtPorosity.Name = "txtPorosity"
        Me.txtPorosity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPorosity.Size = New System.Drawing.Size(80, 20)
        Me.txtPorosity.TabIndex = 2
        '
        'lblPorosity
        '
        Me.lblPorosity.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblPorosity.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPorosity.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPorosity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPorosity.Location = New System.Drawing.Point(44, 53)
        Me.lblPorosity.Name = "lblPorosity"
        Me.lblPorosity.PaddingRight = 2
        Me.lblPorosity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPorosity.Size = New System.Drawing.Size(220, 20)
        Me.lblPorosity.TabIndex = 215
        Me.lblPorosity.Text = "Base Layer Porosity [fraction]"
        Me.lblPorosity.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtPermeability
        '
        Me.txtPermeability.AcceptsReturn = True
        Me.txtPermeability.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtPermeability.Border.Class = "TextBoxBorder"
        Me.txtPermeability.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPermeability.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPermeability.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPermeability, True)
        Me.txtPermeability.Location = New System.Drawing.Point(269, 28)
        Me.txtPermeability.MaxLength = 0
        Me.txtPermeability.Name = "txtPermeability"
        Me.txtPermeability.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPermeability.Size = New System.Drawing.Size(80, 20)
        Me.txtPermeability.TabIndex = 1
        '
        'lblkro
        '
        Me.lblkro.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblkro.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblkro.Location = New System.Drawing.Point(17, 16)
        Me.lblkro.Name = "lblkro"
        Me.lblkro.PaddingRight = 2
        Me.lblkro.Size = New System.Drawing.Size(220, 20)
        Me.lblkro.TabIndex = 228
        Me.lblkro.Text = "Endpoint kro, fraction"
        Me.lblkro.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cboArea
        '
        Me.cboArea.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboArea.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Highlighter1.SetHighlightOnFocus(Me.cboArea, True)
        Me.cboArea.ItemHeight = 14
        Me.cboArea.Location = New System.Drawing.Point(162, 366)
        Me.cboArea.Name = "cboArea"
        Me.cboArea.Size = New System.Drawing.Size(75, 20)
        Me.cboArea.TabIndex = 13
        '
        'txtDP
        '
        Me.txtDP.AcceptsReturn = True
        Me.txtDP.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtDP.Border.Class = "TextBoxBorder"
        Me.txtDP.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtDP, True)
        Me.txtDP.Location = New System.Drawing.Point(242, 291)
        Me.txtDP.MaxLength = 0
        Me.txtDP.Name = "txtDP"
        Me.txtDP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDP.Size = New System.Drawing.Size(81, 20)
        Me.txtDP.TabIndex = 9
        '
        'lblDP
        '
        Me.lblDP.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblDP.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDP.Location = New System.Drawing.Point(17, 291)
        Me.lblDP.Name = "lblDP"
        Me.lblDP.PaddingRight = 2
        Me.lblDP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDP.Size = New System.Drawing.Size(220, 21)
        Me.lblDP.TabIndex = 206
        Me.lblDP.Text = "Pressure difference injector-producer [psi]"
        Me.lblDP.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtNpFillup
        '
        Me.txtNpFillup.AcceptsReturn = True
        Me.txtNpFillup.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtNpFillup.Border.Class = "TextBoxBorder"
        Me.txtNpFillup.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtNpFillup.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNpFillup.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtNpFillup, True)
        Me.txtNpFillup.Location = New System.Drawing.Point(242, 431)
        Me.txtNpFillup.MaxLength = 0
        Me.txtNpFillup.Name = "txtNpFillup"
        Me.txtNpFillup.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNpFillup.Size = New System.Drawing.Size(81, 20)
        Me.txtNpFillup.TabIndex = 14
        Me.txtNpFillup.Visible = False
        '
        'lblDistinjprod
        '
        Me.lblDistinjprod.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblDistinjprod.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDistinjprod.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDistinjprod.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDistinjprod.Location = New System.Drawing.Point(17, 341)
        Me.lblDistinjprod.Name = "lblDistinjprod"
        Me.lblDistinjprod.PaddingRight = 2
        Me.lblDistinjprod.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDistinjprod.Size = New System.Drawing.Size(220, 21)
        Me.lblDistinjprod.TabIndex = 210
        Me.lblDistinjprod.Text = "Distance injector to producer [ft]"
        Me.lblDistinjprod.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblNpFillup
        '
        Me.lblNpFillup.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblNpFillup.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNpFillup.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNpFillup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNpFillup.Location = New System.Drawing.Point(17, 431)
        Me.lblNpFillup.Name = "lblNpFillup"
        Me.lblNpFillup.PaddingRight = 2
        Me.lblNpFillup.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNpFillup.Size = New System.Drawing.Size(220, 21)
        Me.lblNpFillup.TabIndex = 231
        Me.lblNpFillup.Text = "Np from start of flood to fillup [mmstb]"
        Me.lblNpFillup.TextAlignment = System.Drawing.StringAlignment.Far
        Me.lblNpFillup.Visible = False
        '
        'lblSg
        '
        Me.lblSg.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSg.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSg.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSg.Location = New System.Drawing.Point(17, 216)
        Me.lblSg.Name = "lblSg"
        Me.lblSg.PaddingRight = 2
        Me.lblSg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSg.Size = New System.Drawing.Size(220, 20)
        Me.lblSg.TabIndex = 186
        Me.lblSg.Text = "Initial Gas Saturation, Sgi [fraction]"
        Me.lblSg.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtkrw
        '
        '
        '
        '
        Me.txtkrw.Border.Class = "TextBoxBorder"
        Me.txtkrw.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtkrw, True)
        Me.txtkrw.Location = New System.Drawing.Point(242, 41)
        Me.txtkrw.Name = "txtkrw"
        Me.txtkrw.Size = New System.Drawing.Size(80, 20)
        Me.txtkrw.TabIndex = 1
        '
        'txtSg
        '
        Me.txtSg.AcceptsReturn = True
        Me.txtSg.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtSg.Border.Class = "TextBoxBorder"
        Me.txtSg.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSg.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSg.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSg, True)
        Me.txtSg.Location = New System.Drawing.Point(242, 216)
        Me.txtSg.MaxLength = 0
        Me.txtSg.Name = "txtSg"
        Me.txtSg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSg.Size = New System.Drawing.Size(80, 20)
        Me.txtSg.TabIndex = 8
        '
        'lblkrw
        '
        Me.lblkrw.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblkrw.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblkrw.Location = New System.Drawing.Point(17, 41)
        Me.lblkrw.Name = "lblkrw"
        Me.lblkrw.PaddingRight = 2
        Me.lblkrw.Size = New System.Drawing.Size(220, 20)
        Me.lblkrw.TabIndex = 229
        Me.lblkrw.Text = "Endpoint krw, fraction"
        Me.lblkrw.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSwc
        '
        Me.lblSwc.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSwc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSwc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSwc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSwc.Location = New System.Drawing.Point(17, 191)
        Me.lblSwc.Name = "lblSwc"
        Me.lblSwc.PaddingRight = 2
        Me.lblSwc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSwc.Size = New System.Drawing.Size(220, 20)
        Me.lblSwc.TabIndex = 174
        Me.lblSwc.Text = "Initial Water Saturation, Swc [fraction]"
        Me.lblSwc.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtkro
        '
        '
        '
        '
        Me.txtkro.Border.Class = "TextBoxBorder"
        Me.txtkro.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtkro, True)
        Me.txtkro.Location = New System.Drawing.Point(242, 16)
        Me.txtkro.Name = "txtkro"
        Me.txtkro.Size = New System.Drawing.Size(80, 20)
        Me.txtkro.TabIndex = 0
        '
        'txtSwc
        '
        Me.txtSwc.AcceptsReturn = True
        Me.txtSwc.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtSwc.Border.Class = "TextBoxBorder"
        Me.txtSwc.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSwc.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSwc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSwc, True)
        Me.txtSwc.Location = New System.Drawing.Point(242, 191)
        Me.txtSwc.MaxLength = 0
        Me.txtSwc.Name = "txtSwc"
        Me.txtSwc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSwc.Size = New System.Drawing.Size(80, 20)
        Me.txtSwc.TabIndex = 7
        '
        'lblSor
        '
        Me.lblSor.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSor.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSor.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSor.Location = New System.Drawing.Point(17, 166)
        Me.lblSor.Name = "lblSor"
        Me.lblSor.PaddingRight = 2
        Me.lblSor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSor.Size = New System.Drawing.Size(220, 20)
        Me.lblSor.TabIndex = 191
        Me.lblSor.Text = "Residual Oil Saturation, Sor [fraction]"
        Me.lblSor.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtUw
        '
        '
        '
        '
        Me.txtUw.Border.Class = "TextBoxBorder"
        Me.txtUw.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtUw, True)
        Me.txtUw.Location = New System.Drawing.Point(242, 91)
        Me.txtUw.Name = "txtUw"
        Me.txtUw.Size = New System.Drawing.Size(80, 20)
        Me.txtUw.TabIndex = 3
        '
        'txtSor
        '
        Me.txtSor.AcceptsReturn = True
        Me.txtSor.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtSor.Border.Class = "TextBoxBorder"
        Me.txtSor.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSor.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSor, True)
        Me.txtSor.Location = New System.Drawing.Point(242, 166)
        Me.txtSor.MaxLength = 0
        Me.txtSor.Name = "txtSor"
        Me.txtSor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSor.Size = New System.Drawing.Size(80, 20)
        Me.txtSor.TabIndex = 6
        '
        'lblUw
        '
        Me.lblUw.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblUw.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblUw.Location = New System.Drawing.Point(17, 91)
        Me.lblUw.Name = "lblUw"
        Me.lblUw.PaddingRight = 2
        Me.lblUw.Size = New System.Drawing.Size(220, 20)
        Me.lblUw.TabIndex = 227
        Me.lblUw.Text = "Water viscosity [cP]"
        Me.lblUw.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtrei
        '
        Me.txtrei.AcceptsReturn = True
        Me.txtrei.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtrei.Border.Class = "TextBoxBorder"
        Me.txtrei.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtrei.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtrei.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtrei, True)
        Me.txtrei.Location = New System.Drawing.Point(242, 316)
        Me.txtrei.MaxLength = 0
        Me.txtrei.Name = "txtrei"
        Me.txtrei.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtrei.Size = New System.Drawing.Size(81, 20)
        Me.txtrei.TabIndex = 10
        '
        'txtUo
        '
        '
        '
        '
        Me.txtUo.Border.Class = "TextBoxBorder"
        Me.txtUo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtUo, True)
        Me.txtUo.Location = New System.Drawing.Point(242, 66)
        Me.txtUo.Name = "txtUo"
        Me.txtUo.Size = New System.Drawing.Size(80, 20)
        Me.txtUo.TabIndex = 2
        '
        'lblrei
        '
        Me.lblrei.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblrei.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblrei.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblrei.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblrei.Location = New System.Drawing.Point(17, 316)
        Me.lblrei.Name = "lblrei"
        Me.lblrei.PaddingRight = 2
        Me.lblrei.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblrei.Size = New System.Drawing.Size(220, 21)
        Me.lblrei.TabIndex = 208
        Me.lblrei.Text = "Half distance between injectors [ft]"
        Me.lblrei.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblUo
        '
        Me.lblUo.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblUo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblUo.Location = New System.Drawing.Point(17, 66)
        Me.lblUo.Name = "lblUo"
        Me.lblUo.PaddingRight = 2
        Me.lblUo.Size = New System.Drawing.Size(220, 20)
        Me.lblUo.TabIndex = 226
        Me.lblUo.Text = "Oil viscosity [cP]"
        Me.lblUo.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtDistinjprod
        '
        Me.txtDistinjprod.AcceptsReturn = True
        Me.txtDistinjprod.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtDistinjprod.Border.Class = "TextBoxBorder"
        Me.txtDistinjprod.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDistinjprod.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDistinjprod.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtDistinjprod, True)
        Me.txtDistinjprod.Location = New System.Drawing.Point(242, 341)
        Me.txtDistinjprod.MaxLength = 0
        Me.txtDistinjprod.Name = "txtDistinjprod"
        Me.txtDistinjprod.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDistinjprod.Size = New System.Drawing.Size(81, 20)
        Me.txtDistinjprod.TabIndex = 11
        '
        'txtWellRadius
        '
        Me.txtWellRadius.AcceptsReturn = True
        Me.txtWellRadius.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtWellRadius.Border.Class = "TextBoxBorder"
        Me.txtWellRadius.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtWellRadius.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtWellRadius.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtWellRadius, True)
        Me.txtWellRadius.Location = New System.Drawing.Point(242, 266)
        Me.txtWellRadius.MaxLength = 0
        Me.txtWellRadius.Name = "txtWellRadius"
        Me.txtWellRadius.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtWellRadius.Size = New System.Drawing.Size(80, 20)
        Me.txtWellRadius.TabIndex = 8
        '
        'lblBo
        '
        Me.lblBo.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblBo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBo.Location = New System.Drawing.Point(17, 116)
        Me.lblBo.Name = "lblBo"
        Me.lblBo.PaddingRight = 2
        Me.lblBo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBo.Size = New System.Drawing.Size(220, 20)
        Me.lblBo.TabIndex = 183
        Me.lblBo.Text = "Oil FVF, Bo [rb/stb]"
        Me.lblBo.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblWellRadius
        '
        Me.lblWellRadius.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblWellRadius.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWellRadius.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblWellRadius.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWellRadius.Location = New System.Drawing.Point(17, 266)
        Me.lblWellRadius.Name = "lblWellRadius"
        Me.lblWellRadius.PaddingRight = 2
        Me.lblWellRadius.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWellRadius.Size = New System.Drawing.Size(220, 20)
        Me.lblWellRadius.TabIndex = 221
        Me.lblWellRadius.Text = "Injector wellbore radius [ft]"
        Me.lblWellRadius.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtBo
        '
        Me.txtBo.AcceptsReturn = True
        Me.txtBo.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtBo.Border.Class = "TextBoxBorder"
        Me.txtBo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtBo, True)
        Me.txtBo.Location = New System.Drawing.Point(242, 116)
        Me.txtBo.MaxLength = 0
        Me.txtBo.Name = "txtBo"
        Me.txtBo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBo.Size = New System.Drawing.Size(80, 20)
        Me.txtBo.TabIndex = 4
        '
        'txtArea
        '
        Me.txtArea.AcceptsReturn = True
        Me.txtArea.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtArea.Border.Class = "TextBoxBorder"
        Me.txtArea.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtArea.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtArea.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtArea, True)
        Me.txtArea.Location = New System.Drawing.Point(242, 366)
        Me.txtArea.MaxLength = 0
        Me.txtArea.Name = "txtArea"
        Me.txtArea.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtArea.Size = New System.Drawing.Size(80, 20)
        Me.txtArea.TabIndex = 12
        '
        'lblBw
        '
        Me.lblBw.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblBw.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBw.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBw.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBw.Location = New System.Drawing.Point(17, 141)
        Me.lblBw.Name = "lblBw"
        Me.lblBw.PaddingRight = 2
        Me.lblBw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBw.Size = New System.Drawing.Size(220, 20)
        Me.lblBw.TabIndex = 184
        Me.lblBw.Text = "Water FVF, Bw [rb/stb]"
        Me.lblBw.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblArea
        '
        Me.lblArea.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblArea.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblArea.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblArea.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblArea.Location = New System.Drawing.Point(17, 366)
        Me.lblArea.Name = "lblArea"
        Me.lblArea.PaddingRight = 2
        Me.lblArea.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblArea.Size = New System.Drawing.Size(140, 20)
        Me.lblArea.TabIndex = 213
        Me.lblArea.Text = "Pattern Area"
        Me.lblArea.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtBw
        '
        Me.txtBw.AcceptsReturn = True
        Me.txtBw.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtBw.Border.Class = "TextBoxBorder"
        Me.txtBw.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBw.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBw.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtBw, True)
        Me.txtBw.Location = New System.Drawing.Point(242, 141)
        Me.txtBw.MaxLength = 0
        Me.txtBw.Name = "txtBw"
        Me.txtBw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBw.Size = New System.Drawing.Size(80, 20)
        Me.txtBw.TabIndex = 5
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "General Data"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.GroupBox1)
        Me.TabControlPanel4.Controls.Add(Me.udNumLayers)
        Me.TabControlPanel4.Controls.Add(Me.lblNumLayers)
        Me.TabControlPanel4.Controls.Add(Me.gridLayerInput)
        Me.TabControlPanel4.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(757, 490)
        '
        '
        '
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 2
        Me.TabControlPanel4.TabItem = Me.TabItem4
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.GroupBox1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupBox1.Controls.Add(Me.dtSEndDate)
        Me.GroupBox1.Controls.Add(Me.dtSStartDate)
        Me.GroupBox1.Controls.Add(Me.lblSStartDate)
        Me.GroupBox1.Controls.Add(Me.lblSEndDate)
        Me.GroupBox1.Controls.Add(Me.cboReport)
        Me.GroupBox1.Controls.Add(Me.lblReport)
        Me.GroupBox1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupBox1.Location = New System.Drawing.Point(395, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(335, 116)
        '
        '
        '
        Me.GroupBox1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupBox1.Style.BackColorGradientAngle = 90
        Me.GroupBox1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupBox1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox1.Style.BorderBottomWidth = 1
        Me.GroupBox1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupBox1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox1.Style.BorderLeftWidth = 1
        Me.GroupBox1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox1.Style.BorderRightWidth = 1
        Me.GroupBox1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox1.Style.BorderTopWidth = 1
        Me.GroupBox1.Style.CornerDiameter = 4
        Me.GroupBox1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupBox1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupBox1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupBox1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupBox1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupBox1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupBox1.TabIndex = 233
        Me.GroupBox1.Text = "Prediction Setup"
        '
        'dtSEndDate
        '
        '
        '
        '
        Me.dtSEndDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtSEndDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtSEndDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtSEndDate.ButtonDropDown.Visible = True
        Me.dtSEndDate.CustomFormat = "MMM-yyyy"
        Me.dtSEndDate.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.Highlighter1.SetHighlightOnFocus(Me.dtSEndDate, True)
        '
        '
        '
        Me.dtSEndDate.IsPopupCalendarOpen = False
        Me.dtSEndDate.Location = New System.Drawing.Point(169, 37)
        '
        '
        '
        Me.dtSEndDate.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtSEndDate.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.dtSEndDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtSEndDate.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtSEndDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtSEndDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtSEndDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtSEndDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtSEndDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtSEndDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtSEndDate.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtSEndDate.MonthCalendar.DisplayMonth = New Date(2010, 4, 1, 0, 0, 0, 0)
        Me.dtSEndDate.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.dtSEndDate.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.dtSEndDate.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtSEndDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtSEndDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtSEndDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtSEndDate.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtSEndDate.MonthCalendar.TodayButtonVisible = True
        Me.dtSEndDate.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dtSEndDate.Name = "dtSEndDate"
        Me.dtSEndDate.ShowUpDown = True
        Me.dtSEndDate.Size = New System.Drawing.Size(144, 20)
        Me.dtSEndDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.dtSEndDate.TabIndex = 235
        '
        'dtSStartDate
        '
        '
        '
        '
        Me.dtSStartDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtSStartDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtSStartDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtSStartDate.ButtonDropDown.Visible = True
        Me.dtSStartDate.CustomFormat = "MMM-yyyy"
        Me.dtSStartDate.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.Highlighter1.SetHighlightOnFocus(Me.dtSStartDate, True)
        '
        '
        '
        Me.dtSStartDate.IsPopupCalendarOpen = False
        Me.dtSStartDate.Location = New System.Drawing.Point(169, 12)
        '
        '
        '
        Me.dtSStartDate.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
    End Sub
End Class
