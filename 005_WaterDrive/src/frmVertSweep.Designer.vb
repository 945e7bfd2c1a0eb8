Partial Class frmVertSweep
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVertSweep))
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter
        Me.txtMobility = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtkrw = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtkro = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtUw = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtUo = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtSwc = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtWOR = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtfw = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.cboMethod = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.txtDykstra = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtEv = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.grpMobility = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.lblMobility0 = New DevComponents.DotNetBar.LabelX
        Me.lblkrw = New DevComponents.DotNetBar.LabelX
        Me.lblkro = New DevComponents.DotNetBar.LabelX
        Me.lblUw = New DevComponents.DotNetBar.LabelX
        Me.lblUo = New DevComponents.DotNetBar.LabelX
        Me.GroupBox1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.lblWOR = New DevComponents.DotNetBar.LabelX
        Me.lblfw = New DevComponents.DotNetBar.LabelX
        Me.lblSwc = New DevComponents.DotNetBar.LabelX
        Me.btnClose = New DevComponents.DotNetBar.ButtonX
        Me.lblDykstra = New DevComponents.DotNetBar.LabelX
        Me.lblMethod = New DevComponents.DotNetBar.LabelX
        Me.btnCalculate = New DevComponents.DotNetBar.ButtonX
        Me.lblEv = New DevComponents.DotNetBar.LabelX
        Me.PanelEx1.SuspendLayout()
        Me.grpMobility.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        '
        'txtMobility
        '
        Me.txtMobility.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtMobility, True)
        Me.txtMobility.Location = New System.Drawing.Point(155, 122)
        Me.txtMobility.Name = "txtMobility"
        Me.txtMobility.Size = New System.Drawing.Size(100, 20)
        Me.txtMobility.TabIndex = 4
        '
        'txtkrw
        '
        Me.txtkrw.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtkrw, True)
        Me.txtkrw.Location = New System.Drawing.Point(155, 87)
        Me.txtkrw.Name = "txtkrw"
        Me.txtkrw.Size = New System.Drawing.Size(100, 20)
        Me.txtkrw.TabIndex = 3
        '
        'txtkro
        '
        Me.txtkro.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtkro, True)
        Me.txtkro.Location = New System.Drawing.Point(155, 62)
        Me.txtkro.Name = "txtkro"
        Me.txtkro.Size = New System.Drawing.Size(100, 20)
        Me.txtkro.TabIndex = 2
        '
        'txtUw
        '
        Me.txtUw.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtUw, True)
        Me.txtUw.Location = New System.Drawing.Point(155, 37)
        Me.txtUw.Name = "txtUw"
        Me.txtUw.Size = New System.Drawing.Size(100, 20)
        Me.txtUw.TabIndex = 1
        '
        'txtUo
        '
        Me.txtUo.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtUo, True)
        Me.txtUo.Location = New System.Drawing.Point(155, 12)
        Me.txtUo.Name = "txtUo"
        Me.txtUo.Size = New System.Drawing.Size(100, 20)
        Me.txtUo.TabIndex = 0
        '
        'txtSwc
        '
        Me.txtSwc.AcceptsReturn = True
        Me.txtSwc.BackColor = System.Drawing.SystemColors.Window
        Me.txtSwc.Border.Class = "TextBoxBorder"
        Me.txtSwc.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSwc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSwc, True)
        Me.txtSwc.Location = New System.Drawing.Point(520, 129)
        Me.txtSwc.MaxLength = 0
        Me.txtSwc.Name = "txtSwc"
        Me.txtSwc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSwc.Size = New System.Drawing.Size(81, 20)
        Me.txtSwc.TabIndex = 3
        Me.txtSwc.Visible = False
        '
        'txtWOR
        '
        Me.txtWOR.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtWOR, True)
        Me.txtWOR.Location = New System.Drawing.Point(174, 38)
        Me.txtWOR.Name = "txtWOR"
        Me.txtWOR.Size = New System.Drawing.Size(100, 20)
        Me.txtWOR.TabIndex = 1
        '
        'txtfw
        '
        Me.txtfw.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtfw, True)
        Me.txtfw.Location = New System.Drawing.Point(174, 13)
        Me.txtfw.Name = "txtfw"
        Me.txtfw.Size = New System.Drawing.Size(100, 20)
        Me.txtfw.TabIndex = 0
        '
        'cboMethod
        '
        Me.cboMethod.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Highlighter1.SetHighlightOnFocus(Me.cboMethod, True)
        Me.cboMethod.Location = New System.Drawing.Point(390, 154)
        Me.cboMethod.Name = "cboMethod"
        Me.cboMethod.Size = New System.Drawing.Size(211, 21)
        Me.cboMethod.TabIndex = 4
        Me.cboMethod.Visible = False
        '
        'txtDykstra
        '
        Me.txtDykstra.AcceptsReturn = True
        Me.txtDykstra.BackColor = System.Drawing.SystemColors.Window
        Me.txtDykstra.Border.Class = "TextBoxBorder"
        Me.txtDykstra.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDykstra.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtDykstra, True)
        Me.txtDykstra.Location = New System.Drawing.Point(520, 104)
        Me.txtDykstra.MaxLength = 0
        Me.txtDykstra.Name = "txtDykstra"
        Me.txtDykstra.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDykstra.Size = New System.Drawing.Size(81, 20)
        Me.txtDykstra.TabIndex = 2
        '
        'txtEv
        '
        Me.txtEv.AcceptsReturn = True
        Me.txtEv.BackColor = System.Drawing.SystemColors.Window
        Me.txtEv.Border.Class = "TextBoxBorder"
        Me.txtEv.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEv.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtEv, True)
        Me.txtEv.Location = New System.Drawing.Point(520, 184)
        Me.txtEv.MaxLength = 0
        Me.txtEv.Name = "txtEv"
        Me.txtEv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEv.Size = New System.Drawing.Size(81, 20)
        Me.txtEv.TabIndex = 5
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.grpMobility)
        Me.PanelEx1.Controls.Add(Me.txtSwc)
        Me.PanelEx1.Controls.Add(Me.GroupBox1)
        Me.PanelEx1.Controls.Add(Me.lblSwc)
        Me.PanelEx1.Controls.Add(Me.btnClose)
        Me.PanelEx1.Controls.Add(Me.cboMethod)
        Me.PanelEx1.Controls.Add(Me.lblDykstra)
        Me.PanelEx1.Controls.Add(Me.lblMethod)
        Me.PanelEx1.Controls.Add(Me.txtDykstra)
        Me.PanelEx1.Controls.Add(Me.btnCalculate)
        Me.PanelEx1.Controls.Add(Me.lblEv)
        Me.PanelEx1.Controls.Add(Me.txtEv)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(630, 260)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 1
        '
        'grpMobility
        '
        Me.grpMobility.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpMobility.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.grpMobility.Controls.Add(Me.txtMobility)
        Me.grpMobility.Controls.Add(Me.lblMobility0)
        Me.grpMobility.Controls.Add(Me.txtkrw)
        Me.grpMobility.Controls.Add(Me.lblkrw)
        Me.grpMobility.Controls.Add(Me.txtkro)
        Me.grpMobility.Controls.Add(Me.lblkro)
        Me.grpMobility.Controls.Add(Me.txtUw)
        Me.grpMobility.Controls.Add(Me.lblUw)
        Me.grpMobility.Controls.Add(Me.txtUo)
        Me.grpMobility.Controls.Add(Me.lblUo)
        Me.grpMobility.Location = New System.Drawing.Point(15, 9)
        Me.grpMobility.Name = "grpMobility"
        Me.grpMobility.Size = New System.Drawing.Size(275, 170)
        '
        '
        '
        Me.grpMobility.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpMobility.Style.BackColorGradientAngle = 90
        Me.grpMobility.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpMobility.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpMobility.Style.BorderBottomWidth = 1
        Me.grpMobility.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpMobility.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpMobility.Style.BorderLeftWidth = 1
        Me.grpMobility.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpMobility.Style.BorderRightWidth = 1
        Me.grpMobility.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpMobility.Style.BorderTopWidth = 1
        Me.grpMobility.Style.Class = ""
        Me.grpMobility.Style.CornerDiameter = 4
        Me.grpMobility.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpMobility.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpMobility.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpMobility.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpMobility.StyleMouseDown.Class = ""
        '
        '
        '
        Me.grpMobility.StyleMouseOver.Class = ""
        Me.grpMobility.TabIndex = 0
        Me.grpMobility.Text = "Mobility Ratio"
        '
        'lblMobility0
        '
        Me.lblMobility0.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblMobility0.BackgroundStyle.Class = ""
        Me.lblMobility0.Location = New System.Drawing.Point(10, 122)
        Me.lblMobility0.Name = "lblMobility0"
        Me.lblMobility0.PaddingRight = 2
        Me.lblMobility0.Size = New System.Drawing.Size(135, 20)
        Me.lblMobility0.TabIndex = 59
        Me.lblMobility0.Text = "or, Input Mobility Ratio"
        Me.lblMobility0.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblkrw
        '
        Me.lblkrw.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblkrw.BackgroundStyle.Class = ""
        Me.lblkrw.Location = New System.Drawing.Point(10, 87)
        Me.lblkrw.Name = "lblkrw"
        Me.lblkrw.PaddingRight = 2
        Me.lblkrw.Size = New System.Drawing.Size(135, 20)
        Me.lblkrw.TabIndex = 58
        Me.lblkrw.Text = "Endpoint krw, fraction"
        Me.lblkrw.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblkro
        '
        Me.lblkro.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblkro.BackgroundStyle.Class = ""
        Me.lblkro.Location = New System.Drawing.Point(10, 62)
        Me.lblkro.Name = "lblkro"
        Me.lblkro.PaddingRight = 2
        Me.lblkro.Size = New System.Drawing.Size(135, 20)
        Me.lblkro.TabIndex = 57
        Me.lblkro.Text = "Endpoint kro, fraction"
        Me.lblkro.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblUw
        '
        Me.lblUw.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblUw.BackgroundStyle.Class = ""
        Me.lblUw.Location = New System.Drawing.Point(10, 37)
        Me.lblUw.Name = "lblUw"
        Me.lblUw.PaddingRight = 2
        Me.lblUw.Size = New System.Drawing.Size(135, 20)
        Me.lblUw.TabIndex = 56
        Me.lblUw.Text = "Water viscosity, cP"
        Me.lblUw.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblUo
        '
        Me.lblUo.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblUo.BackgroundStyle.Class = ""
        Me.lblUo.Location = New System.Drawing.Point(10, 12)
        Me.lblUo.Name = "lblUo"
        Me.lblUo.PaddingRight = 2
        Me.lblUo.Size = New System.Drawing.Size(135, 20)
        Me.lblUo.TabIndex = 55
        Me.lblUo.Text = "Oil viscosity, cP"
        Me.lblUo.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'GroupBox1
        '
        Me.GroupBox1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.GroupBox1.Controls.Add(Me.txtWOR)
        Me.GroupBox1.Controls.Add(Me.lblWOR)
        Me.GroupBox1.Controls.Add(Me.txtfw)
        Me.GroupBox1.Controls.Add(Me.lblfw)
        Me.GroupBox1.Location = New System.Drawing.Point(300, 9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(305, 85)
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
        Me.GroupBox1.Style.Class = ""
        Me.GroupBox1.Style.CornerDiameter = 4
        Me.GroupBox1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupBox1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupBox1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupBox1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupBox1.StyleMouseDown.Class = ""
        '
        '
        '
        Me.GroupBox1.StyleMouseOver.Class = ""
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.Text = "Watercut or WOR"
        '
        'lblWOR
        '
        Me.lblWOR.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblWOR.BackgroundStyle.Class = ""
        Me.lblWOR.Location = New System.Drawing.Point(29, 38)
        Me.lblWOR.Name = "lblWOR"
        Me.lblWOR.PaddingRight = 2
        Me.lblWOR.Size = New System.Drawing.Size(135, 20)
        Me.lblWOR.TabIndex = 61
        Me.lblWOR.Text = "Water Oil Ratio"
        Me.lblWOR.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblfw
        '
        Me.lblfw.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblfw.BackgroundStyle.Class = ""
        Me.lblfw.Location = New System.Drawing.Point(29, 13)
        Me.lblfw.Name = "lblfw"
        Me.lblfw.PaddingRight = 2
        Me.lblfw.Size = New System.Drawing.Size(135, 20)
        Me.lblfw.TabIndex = 59
        Me.lblfw.Text = "Watercut, fraction"
        Me.lblfw.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSwc
        '
        Me.lblSwc.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSwc.BackgroundStyle.Class = ""
        Me.lblSwc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSwc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSwc.Location = New System.Drawing.Point(300, 129)
        Me.lblSwc.Name = "lblSwc"
        Me.lblSwc.PaddingRight = 2
        Me.lblSwc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSwc.Size = New System.Drawing.Size(215, 21)
        Me.lblSwc.TabIndex = 176
        Me.lblSwc.Text = "Initial Water Saturation Swc, fraction"
        Me.lblSwc.TextAlignment = System.Drawing.StringAlignment.Far
        Me.lblSwc.Visible = False
        '
        'btnClose
        '
        Me.btnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnClose.Location = New System.Drawing.Point(520, 219)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 25)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "Close"
        '
        'lblDykstra
        '
        Me.lblDykstra.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblDykstra.BackgroundStyle.Class = ""
        Me.lblDykstra.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDykstra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDykstra.Location = New System.Drawing.Point(300, 104)
        Me.lblDykstra.Name = "lblDykstra"
        Me.lblDykstra.PaddingRight = 2
        Me.lblDykstra.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDykstra.Size = New System.Drawing.Size(215, 21)
        Me.lblDykstra.TabIndex = 164
        Me.lblDykstra.Text = "Dykstra-Parsons Permeability Variation"
        Me.lblDykstra.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblMethod
        '
        Me.lblMethod.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblMethod.BackgroundStyle.Class = ""
        Me.lblMethod.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMethod.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMethod.Location = New System.Drawing.Point(300, 154)
        Me.lblMethod.Name = "lblMethod"
        Me.lblMethod.PaddingRight = 2
        Me.lblMethod.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMethod.Size = New System.Drawing.Size(85, 21)
        Me.lblMethod.TabIndex = 167
        Me.lblMethod.Text = "Method"
        Me.lblMethod.TextAlignment = System.Drawing.StringAlignment.Far
        Me.lblMethod.Visible = False
        '
        'btnCalculate
        '
        Me.btnCalculate.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculate.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCalculate.Location = New System.Drawing.Point(415, 219)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(95, 25)
        Me.btnCalculate.TabIndex = 6
        Me.btnCalculate.Text = "Calculate"
        '
        'lblEv
        '
        Me.lblEv.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblEv.BackgroundStyle.Class = ""
        Me.lblEv.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEv.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEv.Location = New System.Drawing.Point(300, 184)
        Me.lblEv.Name = "lblEv"
        Me.lblEv.PaddingRight = 2
        Me.lblEv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEv.Size = New System.Drawing.Size(215, 21)
        Me.lblEv.TabIndex = 165
        Me.lblEv.Text = "Vertical Sweep Efficiency, fraction"
        Me.lblEv.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'frmVertSweep2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(630, 260)
        Me.Controls.Add(Me.PanelEx1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmVertSweep2"
        Me.Text = "Dykstra–Parsons Vertical Sweep Efficiency"
        Me.PanelEx1.ResumeLayout(False)
        Me.grpMobility.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
