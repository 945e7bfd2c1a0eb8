<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAreaRadius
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

    Friend WithEvents txtArea As System.Windows.Forms.TextBox
    Friend WithEvents cboArea As System.Windows.Forms.ComboBox
    Friend WithEvents lblArea As System.Windows.Forms.Label
    Friend WithEvents lblRadius As System.Windows.Forms.Label
    Friend WithEvents lblLength As System.Windows.Forms.Label
    Friend WithEvents txtRadius As System.Windows.Forms.TextBox
    Friend WithEvents txtLength As System.Windows.Forms.TextBox
    Friend WithEvents cboRadius As System.Windows.Forms.ComboBox
    Friend WithEvents cboLength As System.Windows.Forms.ComboBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAreaRadius))
        Me.txtArea = New System.Windows.Forms.TextBox
        Me.lblArea = New System.Windows.Forms.Label
        Me.lblRadius = New System.Windows.Forms.Label
        Me.lblLength = New System.Windows.Forms.Label
        Me.txtRadius = New System.Windows.Forms.TextBox
        Me.txtLength = New System.Windows.Forms.TextBox
        Me.cboArea = New System.Windows.Forms.ComboBox
        Me.cboRadius = New System.Windows.Forms.ComboBox
        Me.cboLength = New System.Windows.Forms.ComboBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'txtArea
        '
        Me.txtArea.Location = New System.Drawing.Point(150, 30)
        Me.txtArea.Name = "txtArea"
        Me.txtArea.Size = New System.Drawing.Size(85, 20)
        Me.txtArea.TabIndex = 157
        '
        'lblArea
        '
        Me.lblArea.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblArea.Location = New System.Drawing.Point(30, 30)
        Me.lblArea.Name = "lblArea"
        Me.lblArea.Size = New System.Drawing.Size(115, 20)
        Me.lblArea.TabIndex = 158
        Me.lblArea.Text = "Area"
        Me.lblArea.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRadius
        '
        Me.lblRadius.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRadius.Location = New System.Drawing.Point(30, 55)
        Me.lblRadius.Name = "lblRadius"
        Me.lblRadius.Size = New System.Drawing.Size(115, 20)
        Me.lblRadius.TabIndex = 159
        Me.lblRadius.Text = "Equivalent Radius"
        Me.lblRadius.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLength
        '
        Me.lblLength.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLength.Location = New System.Drawing.Point(30, 80)
        Me.lblLength.Name = "lblLength"
        Me.lblLength.Size = New System.Drawing.Size(115, 20)
        Me.lblLength.TabIndex = 160
        Me.lblLength.Text = "Equivalent Length"
        Me.lblLength.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtRadius
        '
        Me.txtRadius.Location = New System.Drawing.Point(150, 55)
        Me.txtRadius.Name = "txtRadius"
        Me.txtRadius.Size = New System.Drawing.Size(85, 20)
        Me.txtRadius.TabIndex = 161
        '
        'txtLength
        '
        Me.txtLength.Location = New System.Drawing.Point(150, 80)
        Me.txtLength.Name = "txtLength"
        Me.txtLength.Size = New System.Drawing.Size(85, 20)
        Me.txtLength.TabIndex = 162
        '
        'cboArea
        '
        Me.cboArea.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboArea.Location = New System.Drawing.Point(240, 30)
        Me.cboArea.Name = "cboArea"
        Me.cboArea.Size = New System.Drawing.Size(95, 21)
        Me.cboArea.TabIndex = 163
        '
        'cboRadius
        '
        Me.cboRadius.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRadius.Location = New System.Drawing.Point(240, 55)
        Me.cboRadius.Name = "cboRadius"
        Me.cboRadius.Size = New System.Drawing.Size(95, 21)
        Me.cboRadius.TabIndex = 164
        '
        'cboLength
        '
        Me.cboLength.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLength.Location = New System.Drawing.Point(240, 80)
        Me.cboLength.Name = "cboLength"
        Me.cboLength.Size = New System.Drawing.Size(95, 21)
        Me.cboLength.TabIndex = 165
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnOK.Location = New System.Drawing.Point(260, 120)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 166
        Me.btnOK.Text = "OK"
        '
        'frmAreaRadius
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(367, 163)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.cboLength)
        Me.Controls.Add(Me.cboRadius)
        Me.Controls.Add(Me.cboArea)
        Me.Controls.Add(Me.txtLength)
        Me.Controls.Add(Me.txtRadius)
        Me.Controls.Add(Me.lblLength)
        Me.Controls.Add(Me.lblRadius)
        Me.Controls.Add(Me.txtArea)
        Me.Controls.Add(Me.lblArea)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAreaRadius"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Convert Between Area, Radius and Length"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
