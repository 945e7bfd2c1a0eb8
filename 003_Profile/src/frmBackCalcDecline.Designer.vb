<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBackCalcDecline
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
    Friend WithEvents txtQf As System.Windows.Forms.TextBox
    Friend WithEvents txtQi As System.Windows.Forms.TextBox
    Friend WithEvents txtNp As System.Windows.Forms.TextBox
    Friend WithEvents txtTime As System.Windows.Forms.TextBox
    Friend WithEvents txtSummary As System.Windows.Forms.RichTextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBackCalcDecline))
        Me.txtTime = New System.Windows.Forms.TextBox()
        Me.txtNp = New System.Windows.Forms.TextBox()
        Me.txtQf = New System.Windows.Forms.TextBox()
        Me.txtQi = New System.Windows.Forms.TextBox()
        Me.txtSummary = New System.Windows.Forms.RichTextBox()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.btnCalculatePI = New DevComponents.DotNetBar.ButtonX()
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.rdoDecline1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rdoDecline2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rdoDecline3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.lblQi = New DevComponents.DotNetBar.LabelX()
        Me.lblQf = New DevComponents.DotNetBar.LabelX()
        Me.lblNp = New DevComponents.DotNetBar.LabelX()
        Me.lblTime = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx1.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtTime
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtTime, True)
        Me.txtTime.Location = New System.Drawing.Point(200, 186)
        Me.txtTime.Name = "txtTime"
        Me.txtTime.Size = New System.Drawing.Size(85, 20)
        Me.txtTime.TabIndex = 6
        '
        'txtNp
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtNp, True)
        Me.txtNp.Location = New System.Drawing.Point(200, 160)
        Me.txtNp.Name = "txtNp"
        Me.txtNp.Size = New System.Drawing.Size(85, 20)
        Me.txtNp.TabIndex = 5
        '
        'txtQf
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtQf, True)
        Me.txtQf.Location = New System.Drawing.Point(200, 134)
        Me.txtQf.Name = "txtQf"
        Me.txtQf.Size = New System.Drawing.Size(85, 20)
        Me.txtQf.TabIndex = 4
        '
        'txtQi
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtQi, True)
        Me.txtQi.Location = New System.Drawing.Point(200, 108)
        Me.txtQi.Name = "txtQi"
        Me.txtQi.Size = New System.Drawing.Size(85, 20)
        Me.txtQi.TabIndex = 3
        '
        'txtSummary
        '
        Me.txtSummary.Location = New System.Drawing.Point(328, 18)
        Me.txtSummary.Name = "txtSummary"
        Me.txtSummary.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtSummary.Size = New System.Drawing.Size(206, 270)
        Me.txtSummary.TabIndex = 24
        Me.txtSummary.Text = ""
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.GroupPanel1)
        Me.PanelEx1.Controls.Add(Me.ButtonX2)
        Me.PanelEx1.Controls.Add(Me.btnCalculatePI)
        Me.PanelEx1.Controls.Add(Me.txtSummary)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(552, 344)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 25
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonX2.Location = New System.Drawing.Point(449, 303)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(85, 23)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 82
        Me.ButtonX2.Text = "Close"
        Me.ButtonX2.Tooltip = "Close Form"
        '
        'btnCalculatePI
        '
        Me.btnCalculatePI.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculatePI.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCalculatePI.Location = New System.Drawing.Point(348, 303)
        Me.btnCalculatePI.Name = "btnCalculatePI"
        Me.btnCalculatePI.Size = New System.Drawing.Size(85, 23)
        Me.btnCalculatePI.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCalculatePI.TabIndex = 81
        Me.btnCalculatePI.Text = "Calculate"
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.txtTime)
        Me.GroupPanel1.Controls.Add(Me.lblTime)
        Me.GroupPanel1.Controls.Add(Me.txtNp)
        Me.GroupPanel1.Controls.Add(Me.lblNp)
        Me.GroupPanel1.Controls.Add(Me.txtQf)
        Me.GroupPanel1.Controls.Add(Me.lblQf)
        Me.GroupPanel1.Controls.Add(Me.txtQi)
        Me.GroupPanel1.Controls.Add(Me.lblQi)
        Me.GroupPanel1.Controls.Add(Me.rdoDecline3)
        Me.GroupPanel1.Controls.Add(Me.rdoDecline2)
        Me.GroupPanel1.Controls.Add(Me.rdoDecline1)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Location = New System.Drawing.Point(9, 9)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(310, 296)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 83
        Me.GroupPanel1.Text = "Input Production Data"
        '
        'rdoDecline1
        '
        '
        '
        '
        Me.rdoDecline1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rdoDecline1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdoDecline1.Checked = True
        Me.rdoDecline1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rdoDecline1.CheckValue = "Y"
        Me.rdoDecline1.Location = New System.Drawing.Point(25, 15)
        Me.rdoDecline1.Name = "rdoDecline1"
        Me.rdoDecline1.Size = New System.Drawing.Size(140, 20)
        Me.rdoDecline1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rdoDecline1.TabIndex = 0
        Me.rdoDecline1.Text = "Exponential Decline"
        '
        'rdoDecline2
        '
        '
        '
        '
        Me.rdoDecline2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rdoDecline2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdoDecline2.Location = New System.Drawing.Point(25, 41)
        Me.rdoDecline2.Name = "rdoDecline2"
        Me.rdoDecline2.Size = New System.Drawing.Size(140, 20)
        Me.rdoDecline2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rdoDecline2.TabIndex = 1
        Me.rdoDecline2.Text = "Harmonic Decline"
        '
        'rdoDecline3
        '
        '
        '
        '
        Me.rdoDecline3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rdoDecline3.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdoDecline3.Location = New System.Drawing.Point(25, 67)
        Me.rdoDecline3.Name = "rdoDecline3"
        Me.rdoDecline3.Size = New System.Drawing.Size(140, 20)
        Me.rdoDecline3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rdoDecline3.TabIndex = 2
        Me.rdoDecline3.Text = "Hyperbolic Decline"
        '
        'lblQi
        '
        '
        '
        '
        Me.lblQi.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblQi.Location = New System.Drawing.Point(11, 108)
        Me.lblQi.Name = "lblQi"
        Me.lblQi.Size = New System.Drawing.Size(172, 20)
        Me.lblQi.TabIndex = 3
        Me.lblQi.Text = "Initial Production Rate [Mstb/d]"
        Me.lblQi.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblQf
        '
        '
        '
        '
        Me.lblQf.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblQf.Location = New System.Drawing.Point(11, 134)
        Me.lblQf.Name = "lblQf"
        Me.lblQf.Size = New System.Drawing.Size(172, 20)
        Me.lblQf.TabIndex = 4
        Me.lblQf.Text = "Final Production Rate [Mstb/d]"
        Me.lblQf.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblNp
        '
        '
        '
        '
        Me.lblNp.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNp.Location = New System.Drawing.Point(11, 160)
        Me.lblNp.Name = "lblNp"
        Me.lblNp.Size = New System.Drawing.Size(172, 20)
        Me.lblNp.TabIndex = 5
        Me.lblNp.Text = "Cumulative Production [MMstb]"
        Me.lblNp.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblTime
        '
        '
        '
        '
        Me.lblTime.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTime.Location = New System.Drawing.Point(11, 186)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(172, 20)
        Me.lblTime.TabIndex = 6
        Me.lblTime.Text = "Time [days]"
        Me.lblTime.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'frmBackCalcDecline
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(552, 344)
        Me.Controls.Add(Me.PanelEx1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBackCalcDecline"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Backcalculate Decline Exponents"
        Me.PanelEx1.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lblTime As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblNp As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblQf As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblQi As DevComponents.DotNetBar.LabelX
    Friend WithEvents rdoDecline3 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents rdoDecline2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents rdoDecline1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents btnCalculatePI As DevComponents.DotNetBar.ButtonX
End Class
