<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmColorPDRate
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

    Public WithEvents lblPoro As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmColorPDRate))
        Me.lblPoro = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblPoro
        '
        Me.lblPoro.BackColor = System.Drawing.SystemColors.Control
        Me.lblPoro.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPoro.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPoro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPoro.Location = New System.Drawing.Point(15, 24)
        Me.lblPoro.Name = "lblPoro"
        Me.lblPoro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPoro.Size = New System.Drawing.Size(140, 21)
        Me.lblPoro.TabIndex = 117
        Me.lblPoro.Text = "Select Colour"
        Me.lblPoro.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnOK.Location = New System.Drawing.Point(250, 54)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 115
        Me.btnOK.Text = "OK"
        '
        'frmColorPDRate
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(342, 96)
        Me.Controls.Add(Me.lblPoro)
        Me.Controls.Add(Me.btnOK)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmColorPDRate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Define Colour for PD Rate"
        Me.ResumeLayout(False)

    End Sub
End Class
