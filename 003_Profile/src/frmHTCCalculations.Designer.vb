<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHTCCalculations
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
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lstTubing As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lstCasing As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lstAnnFluid As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lstFlowType As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents btnCalcHTC As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtrbw As System.Windows.Forms.TextBox
    Friend WithEvents lblrbw As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblCasing0 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblCasing As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTubing As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblID As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCasingOD As System.Windows.Forms.TextBox
    Friend WithEvents txtCasingID As System.Windows.Forms.TextBox
    Friend WithEvents txtTubingID As System.Windows.Forms.TextBox
    Friend WithEvents txtTubingOD As System.Windows.Forms.TextBox
    Friend WithEvents txtHTC As System.Windows.Forms.TextBox
    Friend WithEvents lblAnnFluid As DevComponents.DotNetBar.LabelX

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHTCCalculations))
        Me.txtrbw = New System.Windows.Forms.TextBox()
        Me.lblrbw = New DevComponents.DotNetBar.LabelX()
        Me.txtCasingOD = New System.Windows.Forms.TextBox()
        Me.lblCasing0 = New DevComponents.DotNetBar.LabelX()
        Me.Label2 = New DevComponents.DotNetBar.LabelX()
        Me.lblID = New DevComponents.DotNetBar.LabelX()
        Me.txtCasingID = New System.Windows.Forms.TextBox()
        Me.lblCasing = New DevComponents.DotNetBar.LabelX()
        Me.lblTubing = New DevComponents.DotNetBar.LabelX()
        Me.txtTubingID = New System.Windows.Forms.TextBox()
        Me.txtTubingOD = New System.Windows.Forms.TextBox()
        Me.Label4 = New DevComponents.DotNetBar.LabelX()
        Me.Label5 = New DevComponents.DotNetBar.LabelX()
        Me.btnCalcHTC = New DevComponents.DotNetBar.ButtonX()
        Me.txtHTC = New System.Windows.Forms.TextBox()
        Me.lblAnnFluid = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.lstTubing = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lstCasing = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lstAnnFluid = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lstFlowType = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.PanelEx1.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtrbw
        '
        Me.txtrbw.Location = New System.Drawing.Point(187, 14)
        Me.txtrbw.Name = "txtrbw"
        Me.txtrbw.Size = New System.Drawing.Size(85, 20)
        Me.txtrbw.TabIndex = 0
        '
        'lblrbw
        '
        Me.lblrbw.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblrbw.Location = New System.Drawing.Point(12, 14)
        Me.lblrbw.Name = "lblrbw"
        Me.lblrbw.Size = New System.Drawing.Size(170, 20)
        Me.lblrbw.TabIndex = 239
        Me.lblrbw.Text = "Wellbore Diameter [inches]"
        Me.lblrbw.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtCasingOD
        '
        Me.txtCasingOD.Location = New System.Drawing.Point(187, 89)
        Me.txtCasingOD.Name = "txtCasingOD"
        Me.txtCasingOD.Size = New System.Drawing.Size(85, 20)
        Me.txtCasingOD.TabIndex = 2
        '
        'lblCasing0
        '
        Me.lblCasing0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCasing0.Location = New System.Drawing.Point(12, 89)
        Me.lblCasing0.Name = "lblCasing0"
        Me.lblCasing0.Size = New System.Drawing.Size(170, 20)
        Me.lblCasing0.TabIndex = 241
        Me.lblCasing0.Text = "Casing Diameter"
        Me.lblCasing0.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'Label2
        '
        Me.Label2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label2.Location = New System.Drawing.Point(187, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 20)
        Me.Label2.TabIndex = 242
        Me.Label2.Text = "OD [inches]"
        Me.Label2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblID
        '
        Me.lblID.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblID.Location = New System.Drawing.Point(277, 64)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(85, 20)
        Me.lblID.TabIndex = 244
        Me.lblID.Text = "ID [inches]"
        Me.lblID.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtCasingID
        '
        Me.txtCasingID.Location = New System.Drawing.Point(277, 89)
        Me.txtCasingID.Name = "txtCasingID"
        Me.txtCasingID.Size = New System.Drawing.Size(85, 20)
        Me.txtCasingID.TabIndex = 3
        '
        'lblCasing
        '
        Me.lblCasing.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCasing.Location = New System.Drawing.Point(367, 89)
        Me.lblCasing.Name = "lblCasing"
        Me.lblCasing.Size = New System.Drawing.Size(120, 20)
        Me.lblCasing.TabIndex = 253
        Me.lblCasing.Text = "or, Select Casing Size"
        Me.lblCasing.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblTubing
        '
        Me.lblTubing.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTubing.Location = New System.Drawing.Point(367, 114)
        Me.lblTubing.Name = "lblTubing"
        Me.lblTubing.Size = New System.Drawing.Size(120, 20)
        Me.lblTubing.TabIndex = 258
        Me.lblTubing.Text = "or, Select Tubing Size"
        Me.lblTubing.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtTubingID
        '
        Me.txtTubingID.Location = New System.Drawing.Point(277, 114)
        Me.txtTubingID.Name = "txtTubingID"
        Me.txtTubingID.Size = New System.Drawing.Size(85, 20)
        Me.txtTubingID.TabIndex = 5
        '
        'txtTubingOD
        '
        Me.txtTubingOD.Location = New System.Drawing.Point(187, 114)
        Me.txtTubingOD.Name = "txtTubingOD"
        Me.txtTubingOD.Size = New System.Drawing.Size(85, 20)
        Me.txtTubingOD.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label4.Location = New System.Drawing.Point(12, 114)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(170, 20)
        Me.Label4.TabIndex = 255
        Me.Label4.Text = "Tubing Diameter"
        Me.Label4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'Label5
        '
        Me.Label5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label5.Location = New System.Drawing.Point(12, 39)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(170, 20)
        Me.Label5.TabIndex = 260
        Me.Label5.Text = "Flow Type"
        Me.Label5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnCalcHTC
        '
        Me.btnCalcHTC.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalcHTC.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCalcHTC.Location = New System.Drawing.Point(189, 6)
        Me.btnCalcHTC.Name = "btnCalcHTC"
        Me.btnCalcHTC.Size = New System.Drawing.Size(85, 23)
        Me.btnCalcHTC.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCalcHTC.TabIndex = 1
        Me.btnCalcHTC.Text = "Calculate"
        '
        'txtHTC
        '
        Me.txtHTC.Location = New System.Drawing.Point(10, 8)
        Me.txtHTC.Name = "txtHTC"
        Me.txtHTC.Size = New System.Drawing.Size(170, 20)
        Me.txtHTC.TabIndex = 0
        '
        'lblAnnFluid
        '
        Me.lblAnnFluid.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAnnFluid.Location = New System.Drawing.Point(367, 39)
        Me.lblAnnFluid.Name = "lblAnnFluid"
        Me.lblAnnFluid.Size = New System.Drawing.Size(120, 20)
        Me.lblAnnFluid.TabIndex = 263
        Me.lblAnnFluid.Text = "Fluid in Annulus"
        Me.lblAnnFluid.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.GroupPanel1)
        Me.PanelEx1.Controls.Add(Me.btnCancel)
        Me.PanelEx1.Controls.Add(Me.lstTubing)
        Me.PanelEx1.Controls.Add(Me.lstCasing)
        Me.PanelEx1.Controls.Add(Me.lstAnnFluid)
        Me.PanelEx1.Controls.Add(Me.lstFlowType)
        Me.PanelEx1.Controls.Add(Me.lblrbw)
        Me.PanelEx1.Controls.Add(Me.txtrbw)
        Me.PanelEx1.Controls.Add(Me.lblAnnFluid)
        Me.PanelEx1.Controls.Add(Me.lblCasing0)
        Me.PanelEx1.Controls.Add(Me.txtCasingOD)
        Me.PanelEx1.Controls.Add(Me.Label2)
        Me.PanelEx1.Controls.Add(Me.txtCasingID)
        Me.PanelEx1.Controls.Add(Me.Label5)
        Me.PanelEx1.Controls.Add(Me.lblID)
        Me.PanelEx1.Controls.Add(Me.lblCasing)
        Me.PanelEx1.Controls.Add(Me.lblTubing)
        Me.PanelEx1.Controls.Add(Me.txtTubingID)
        Me.PanelEx1.Controls.Add(Me.Label4)
        Me.PanelEx1.Controls.Add(Me.txtTubingOD)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(674, 264)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(561, 224)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(85, 23)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.Text = "Close"
        Me.btnCancel.Tooltip = "Close Form"
        '
        'lstTubing
        '
        Me.lstTubing.DisplayMember = "Text"
        Me.lstTubing.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstTubing.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstTubing.FormattingEnabled = True
        Me.lstTubing.ItemHeight = 14
        Me.lstTubing.Location = New System.Drawing.Point(492, 114)
        Me.lstTubing.Name = "lstTubing"
        Me.lstTubing.Size = New System.Drawing.Size(164, 20)
        Me.lstTubing.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lstTubing.TabIndex = 8
        '
        'lstCasing
        '
        Me.lstCasing.DisplayMember = "Text"
        Me.lstCasing.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstCasing.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstCasing.FormattingEnabled = True
        Me.lstCasing.ItemHeight = 14
        Me.lstCasing.Location = New System.Drawing.Point(492, 89)
        Me.lstCasing.Name = "lstCasing"
        Me.lstCasing.Size = New System.Drawing.Size(164, 20)
        Me.lstCasing.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lstCasing.TabIndex = 7
        '
        'lstAnnFluid
        '
        Me.lstAnnFluid.DisplayMember = "Text"
        Me.lstAnnFluid.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstAnnFluid.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstAnnFluid.FormattingEnabled = True
        Me.lstAnnFluid.ItemHeight = 14
        Me.lstAnnFluid.Location = New System.Drawing.Point(492, 39)
        Me.lstAnnFluid.Name = "lstAnnFluid"
        Me.lstAnnFluid.Size = New System.Drawing.Size(164, 20)
        Me.lstAnnFluid.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lstAnnFluid.TabIndex = 6
        '
        'lstFlowType
        '
        Me.lstFlowType.DisplayMember = "Text"
        Me.lstFlowType.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstFlowType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstFlowType.FormattingEnabled = True
        Me.lstFlowType.ItemHeight = 14
        Me.lstFlowType.Location = New System.Drawing.Point(186, 39)
        Me.lstFlowType.Name = "lstFlowType"
        Me.lstFlowType.Size = New System.Drawing.Size(175, 20)
        Me.lstFlowType.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lstFlowType.TabIndex = 1
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.btnCalcHTC)
        Me.GroupPanel1.Controls.Add(Me.txtHTC)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Location = New System.Drawing.Point(366, 149)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(290, 60)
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
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 264
        Me.GroupPanel1.Text = "Heat Transfer Coefficient [BTU/hr-ft2-F]"
        '
        'frmHTCCalculations
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(674, 264)
        Me.Controls.Add(Me.PanelEx1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHTCCalculations"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Quick Calculate Heat Transfer Coefficient"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
