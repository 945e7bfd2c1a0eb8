<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFwWOR
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblfw = New System.Windows.Forms.Label()
        Me.txtfw = New System.Windows.Forms.TextBox()
        Me.lblBo = New System.Windows.Forms.Label()
        Me.txtBo = New System.Windows.Forms.TextBox()
        Me.lblBw = New System.Windows.Forms.Label()
        Me.txtBw = New System.Windows.Forms.TextBox()
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblWORres = New System.Windows.Forms.Label()
        Me.txtWORres = New System.Windows.Forms.TextBox()
        Me.lblWORsurf = New System.Windows.Forms.Label()
        Me.txtWORsurf = New System.Windows.Forms.TextBox()
        Me.lblfwsurf = New System.Windows.Forms.Label()
        Me.txtfwsurf = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lblfw
        '
        Me.lblfw.Location = New System.Drawing.Point(12, 15)
        Me.lblfw.Size = New System.Drawing.Size(300, 20)
        Me.lblfw.Text = "Reservoir watercut fw, fraction"
        Me.lblfw.Name = "lblfw"
        '
        'txtfw
        '
        Me.txtfw.Location = New System.Drawing.Point(320, 12)
        Me.txtfw.Size = New System.Drawing.Size(100, 20)
        Me.txtfw.Text = "0.9"
        Me.txtfw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtfw.Name = "txtfw"
        '
        'lblBo
        '
        Me.lblBo.Location = New System.Drawing.Point(12, 41)
        Me.lblBo.Size = New System.Drawing.Size(300, 20)
        Me.lblBo.Text = "Oil formation volume factor Bo, rb/stb"
        Me.lblBo.Name = "lblBo"
        '
        'txtBo
        '
        Me.txtBo.Location = New System.Drawing.Point(320, 38)
        Me.txtBo.Size = New System.Drawing.Size(100, 20)
        Me.txtBo.Text = "1.2"
        Me.txtBo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBo.Name = "txtBo"
        '
        'lblBw
        '
        Me.lblBw.Location = New System.Drawing.Point(12, 67)
        Me.lblBw.Size = New System.Drawing.Size(300, 20)
        Me.lblBw.Text = "Water formation volume factor Bw, rb/stb"
        Me.lblBw.Name = "lblBw"
        '
        'txtBw
        '
        Me.txtBw.Location = New System.Drawing.Point(320, 64)
        Me.txtBw.Size = New System.Drawing.Size(100, 20)
        Me.txtBw.Text = "1.02"
        Me.txtBw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBw.Name = "txtBw"
        '
        'btnCalculate
        '
        Me.btnCalculate.Location = New System.Drawing.Point(12, 90)
        Me.btnCalculate.Size = New System.Drawing.Size(100, 26)
        Me.btnCalculate.Text = "Calculate"
        Me.btnCalculate.Name = "btnCalculate"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(118, 90)
        Me.btnClose.Size = New System.Drawing.Size(100, 26)
        Me.btnClose.Text = "Close"
        Me.btnClose.Name = "btnClose"
        '
        'lblWORres
        '
        Me.lblWORres.Location = New System.Drawing.Point(12, 129)
        Me.lblWORres.Size = New System.Drawing.Size(300, 20)
        Me.lblWORres.Text = "Reservoir water oil ratio, rb/rb"
        Me.lblWORres.Name = "lblWORres"
        '
        'txtWORres
        '
        Me.txtWORres.Location = New System.Drawing.Point(320, 126)
        Me.txtWORres.Size = New System.Drawing.Size(100, 20)
        Me.txtWORres.ReadOnly = True
        Me.txtWORres.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtWORres.Name = "txtWORres"
        '
        'lblWORsurf
        '
        Me.lblWORsurf.Location = New System.Drawing.Point(12, 155)
        Me.lblWORsurf.Size = New System.Drawing.Size(300, 20)
        Me.lblWORsurf.Text = "Surface water oil ratio, stb/stb"
        Me.lblWORsurf.Name = "lblWORsurf"
        '
        'txtWORsurf
        '
        Me.txtWORsurf.Location = New System.Drawing.Point(320, 152)
        Me.txtWORsurf.Size = New System.Drawing.Size(100, 20)
        Me.txtWORsurf.ReadOnly = True
        Me.txtWORsurf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtWORsurf.Name = "txtWORsurf"
        '
        'lblfwsurf
        '
        Me.lblfwsurf.Location = New System.Drawing.Point(12, 181)
        Me.lblfwsurf.Size = New System.Drawing.Size(300, 20)
        Me.lblfwsurf.Text = "Surface watercut, fraction"
        Me.lblfwsurf.Name = "lblfwsurf"
        '
        'txtfwsurf
        '
        Me.txtfwsurf.Location = New System.Drawing.Point(320, 178)
        Me.txtfwsurf.Size = New System.Drawing.Size(100, 20)
        Me.txtfwsurf.ReadOnly = True
        Me.txtfwsurf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtfwsurf.Name = "txtfwsurf"
        '
        'frmFwWOR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 216)
        Me.Controls.Add(Me.lblfw)
        Me.Controls.Add(Me.txtfw)
        Me.Controls.Add(Me.lblBo)
        Me.Controls.Add(Me.txtBo)
        Me.Controls.Add(Me.lblBw)
        Me.Controls.Add(Me.txtBw)
        Me.Controls.Add(Me.btnCalculate)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblWORres)
        Me.Controls.Add(Me.txtWORres)
        Me.Controls.Add(Me.lblWORsurf)
        Me.Controls.Add(Me.txtWORsurf)
        Me.Controls.Add(Me.lblfwsurf)
        Me.Controls.Add(Me.txtfwsurf)
        Me.Name = "frmFwWOR"
        Me.Text = "Watercut and Water Oil Ratio"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblfw As System.Windows.Forms.Label
    Friend WithEvents txtfw As System.Windows.Forms.TextBox
    Friend WithEvents lblBo As System.Windows.Forms.Label
    Friend WithEvents txtBo As System.Windows.Forms.TextBox
    Friend WithEvents lblBw As System.Windows.Forms.Label
    Friend WithEvents txtBw As System.Windows.Forms.TextBox
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblWORres As System.Windows.Forms.Label
    Friend WithEvents txtWORres As System.Windows.Forms.TextBox
    Friend WithEvents lblWORsurf As System.Windows.Forms.Label
    Friend WithEvents txtWORsurf As System.Windows.Forms.TextBox
    Friend WithEvents lblfwsurf As System.Windows.Forms.Label
    Friend WithEvents txtfwsurf As System.Windows.Forms.TextBox
End Class
