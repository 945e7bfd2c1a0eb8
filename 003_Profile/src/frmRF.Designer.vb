<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRF
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRF))
        Me.txtUo = New System.Windows.Forms.TextBox()
        Me.txtBo = New System.Windows.Forms.TextBox()
        Me.txtk = New System.Windows.Forms.TextBox()
        Me.txtPa = New System.Windows.Forms.TextBox()
        Me.txtPi = New System.Windows.Forms.TextBox()
        Me.txtUw = New System.Windows.Forms.TextBox()
        Me.txtSw = New System.Windows.Forms.TextBox()
        Me.txtPoro = New System.Windows.Forms.TextBox()
        Me.lblRF = New System.Windows.Forms.Label()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.btnCalculatePI = New DevComponents.DotNetBar.ButtonX()
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.lblk = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.lblPi = New DevComponents.DotNetBar.LabelX()
        Me.lblPa = New DevComponents.DotNetBar.LabelX()
        Me.lblBo = New DevComponents.DotNetBar.LabelX()
        Me.lblUo = New DevComponents.DotNetBar.LabelX()
        Me.lblUw = New DevComponents.DotNetBar.LabelX()
        Me.lblRF2 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtUo
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtUo, True)
        Me.txtUo.Location = New System.Drawing.Point(431, 42)
        Me.txtUo.Name = "txtUo"
        Me.txtUo.Size = New System.Drawing.Size(85, 20)
        Me.txtUo.TabIndex = 6
        '
        'txtBo
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtBo, True)
        Me.txtBo.Location = New System.Drawing.Point(431, 17)
        Me.txtBo.Name = "txtBo"
        Me.txtBo.Size = New System.Drawing.Size(85, 20)
        Me.txtBo.TabIndex = 5
        '
        'txtk
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtk, True)
        Me.txtk.Location = New System.Drawing.Point(176, 17)
        Me.txtk.Name = "txtk"
        Me.txtk.Size = New System.Drawing.Size(85, 20)
        Me.txtk.TabIndex = 0
        '
        'txtPa
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPa, True)
        Me.txtPa.Location = New System.Drawing.Point(176, 122)
        Me.txtPa.Name = "txtPa"
        Me.txtPa.Size = New System.Drawing.Size(85, 20)
        Me.txtPa.TabIndex = 4
        '
        'txtPi
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPi, True)
        Me.txtPi.Location = New System.Drawing.Point(176, 97)
        Me.txtPi.Name = "txtPi"
        Me.txtPi.Size = New System.Drawing.Size(85, 20)
        Me.txtPi.TabIndex = 3
        '
        'txtUw
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtUw, True)
        Me.txtUw.Location = New System.Drawing.Point(431, 67)
        Me.txtUw.Name = "txtUw"
        Me.txtUw.Size = New System.Drawing.Size(85, 20)
        Me.txtUw.TabIndex = 7
        '
        'txtSw
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSw, True)
        Me.txtSw.Location = New System.Drawing.Point(176, 67)
        Me.txtSw.Name = "txtSw"
        Me.txtSw.Size = New System.Drawing.Size(85, 20)
        Me.txtSw.TabIndex = 2
        '
        'txtPoro
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPoro, True)
        Me.txtPoro.Location = New System.Drawing.Point(176, 42)
        Me.txtPoro.Name = "txtPoro"
        Me.txtPoro.Size = New System.Drawing.Size(85, 20)
        Me.txtPoro.TabIndex = 1
        '
        'lblRF
        '
        Me.lblRF.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRF.Location = New System.Drawing.Point(431, 122)
        Me.lblRF.Name = "lblRF"
        Me.lblRF.Size = New System.Drawing.Size(85, 20)
        Me.lblRF.TabIndex = 152
        Me.lblRF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.lblRF2)
        Me.PanelEx1.Controls.Add(Me.lblUw)
        Me.PanelEx1.Controls.Add(Me.lblUo)
        Me.PanelEx1.Controls.Add(Me.lblBo)
        Me.PanelEx1.Controls.Add(Me.lblPa)
        Me.PanelEx1.Controls.Add(Me.lblPi)
        Me.PanelEx1.Controls.Add(Me.LabelX2)
        Me.PanelEx1.Controls.Add(Me.LabelX1)
        Me.PanelEx1.Controls.Add(Me.lblk)
        Me.PanelEx1.Controls.Add(Me.ButtonX2)
        Me.PanelEx1.Controls.Add(Me.btnCalculatePI)
        Me.PanelEx1.Controls.Add(Me.txtk)
        Me.PanelEx1.Controls.Add(Me.txtBo)
        Me.PanelEx1.Controls.Add(Me.lblRF)
        Me.PanelEx1.Controls.Add(Me.txtSw)
        Me.PanelEx1.Controls.Add(Me.txtUo)
        Me.PanelEx1.Controls.Add(Me.txtPoro)
        Me.PanelEx1.Controls.Add(Me.txtUw)
        Me.PanelEx1.Controls.Add(Me.txtPa)
        Me.PanelEx1.Controls.Add(Me.txtPi)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Highlighter1.SetHighlightOnFocus(Me.PanelEx1, True)
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(530, 195)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 153
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonX2.Location = New System.Drawing.Point(431, 157)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(85, 23)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 154
        Me.ButtonX2.Text = "Cancel"
        '
        'btnCalculatePI
        '
        Me.btnCalculatePI.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculatePI.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCalculatePI.Location = New System.Drawing.Point(330, 157)
        Me.btnCalculatePI.Name = "btnCalculatePI"
        Me.btnCalculatePI.Size = New System.Drawing.Size(85, 23)
        Me.btnCalculatePI.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCalculatePI.TabIndex = 153
        Me.btnCalculatePI.Text = "Calculate"
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        '
        'lblk
        '
        Me.lblk.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblk.Location = New System.Drawing.Point(16, 17)
        Me.lblk.Name = "lblk"
        Me.lblk.Size = New System.Drawing.Size(154, 20)
        Me.lblk.TabIndex = 155
        Me.lblk.Text = "Permeability [mD]"
        Me.lblk.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(16, 42)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(154, 20)
        Me.LabelX1.TabIndex = 156
        Me.LabelX1.Text = "Porosity [fraction]"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(16, 67)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(154, 20)
        Me.LabelX2.TabIndex = 157
        Me.LabelX2.Text = "Sw [fraction]"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblPi
        '
        Me.lblPi.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPi.Location = New System.Drawing.Point(16, 97)
        Me.lblPi.Name = "lblPi"
        Me.lblPi.Size = New System.Drawing.Size(154, 20)
        Me.lblPi.TabIndex = 158
        Me.lblPi.Text = "Initial Pressure [psi]"
        Me.lblPi.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblPa
        '
        Me.lblPa.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPa.Location = New System.Drawing.Point(16, 122)
        Me.lblPa.Name = "lblPa"
        Me.lblPa.Size = New System.Drawing.Size(154, 20)
        Me.lblPa.TabIndex = 159
        Me.lblPa.Text = "Abandonment Pressure [psi]"
        Me.lblPa.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblBo
        '
        Me.lblBo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBo.Location = New System.Drawing.Point(271, 17)
        Me.lblBo.Name = "lblBo"
        Me.lblBo.Size = New System.Drawing.Size(154, 20)
        Me.lblBo.TabIndex = 160
        Me.lblBo.Text = "Oil FVF Bo [rb/stb]"
        Me.lblBo.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblUo
        '
        Me.lblUo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblUo.Location = New System.Drawing.Point(271, 42)
        Me.lblUo.Name = "lblUo"
        Me.lblUo.Size = New System.Drawing.Size(154, 20)
        Me.lblUo.TabIndex = 161
        Me.lblUo.Text = "Oil Viscosity [cP]"
        Me.lblUo.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblUw
        '
        Me.lblUw.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblUw.Location = New System.Drawing.Point(271, 67)
        Me.lblUw.Name = "lblUw"
        Me.lblUw.Size = New System.Drawing.Size(154, 20)
        Me.lblUw.TabIndex = 162
        Me.lblUw.Text = "Water Viscosity [cP]"
        Me.lblUw.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblRF2
        '
        Me.lblRF2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRF2.Location = New System.Drawing.Point(271, 122)
        Me.lblRF2.Name = "lblRF2"
        Me.lblRF2.Size = New System.Drawing.Size(154, 20)
        Me.lblRF2.TabIndex = 163
        Me.lblRF2.Text = "Recovery Factor [%]"
        Me.lblRF2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'frmRF
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(530, 195)
        Me.Controls.Add(Me.PanelEx1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Waterdrive Recovery Factor Estimate"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtBo As System.Windows.Forms.TextBox
    Friend WithEvents txtUo As System.Windows.Forms.TextBox
    Friend WithEvents txtk As System.Windows.Forms.TextBox
    Friend WithEvents txtPa As System.Windows.Forms.TextBox
    Friend WithEvents txtPi As System.Windows.Forms.TextBox
    Friend WithEvents txtUw As System.Windows.Forms.TextBox
    Friend WithEvents txtSw As System.Windows.Forms.TextBox
    Friend WithEvents txtPoro As System.Windows.Forms.TextBox
    Friend WithEvents lblRF As System.Windows.Forms.Label
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents lblk As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblRF2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblUw As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblUo As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblBo As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblPa As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblPi As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnCalculatePI As DevComponents.DotNetBar.ButtonX
End Class
