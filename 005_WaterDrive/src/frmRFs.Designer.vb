<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRFs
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
        Me.lblEd = New System.Windows.Forms.Label()
        Me.txtEd = New System.Windows.Forms.TextBox()
        Me.lblEa = New System.Windows.Forms.Label()
        Me.txtEa = New System.Windows.Forms.TextBox()
        Me.lblEv = New System.Windows.Forms.Label()
        Me.txtEv = New System.Windows.Forms.TextBox()
        Me.lblSTOOIP = New System.Windows.Forms.Label()
        Me.txtSTOOIP = New System.Windows.Forms.TextBox()
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblRF = New System.Windows.Forms.Label()
        Me.txtRF = New System.Windows.Forms.TextBox()
        Me.lblNp = New System.Windows.Forms.Label()
        Me.txtNp = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lblEd
        '
        Me.lblEd.Location = New System.Drawing.Point(12, 15)
        Me.lblEd.Size = New System.Drawing.Size(300, 20)
        Me.lblEd.Text = "Displacement efficiency Ed, fraction"
        Me.lblEd.Name = "lblEd"
        '
        'txtEd
        '
        Me.txtEd.Location = New System.Drawing.Point(320, 12)
        Me.txtEd.Size = New System.Drawing.Size(100, 20)
        Me.txtEd.Text = "0.6"
        Me.txtEd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtEd.Name = "txtEd"
        '
        'lblEa
        '
        Me.lblEa.Location = New System.Drawing.Point(12, 41)
        Me.lblEa.Size = New System.Drawing.Size(300, 20)
        Me.lblEa.Text = "Areal sweep efficiency Ea, fraction"
        Me.lblEa.Name = "lblEa"
        '
        'txtEa
        '
        Me.txtEa.Location = New System.Drawing.Point(320, 38)
        Me.txtEa.Size = New System.Drawing.Size(100, 20)
        Me.txtEa.Text = "0.8"
        Me.txtEa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtEa.Name = "txtEa"
        '
        'lblEv
        '
        Me.lblEv.Location = New System.Drawing.Point(12, 67)
        Me.lblEv.Size = New System.Drawing.Size(300, 20)
        Me.lblEv.Text = "Vertical sweep efficiency Ev, fraction"
        Me.lblEv.Name = "lblEv"
        '
        'txtEv
        '
        Me.txtEv.Location = New System.Drawing.Point(320, 64)
        Me.txtEv.Size = New System.Drawing.Size(100, 20)
        Me.txtEv.Text = "0.7"
        Me.txtEv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtEv.Name = "txtEv"
        '
        'lblSTOOIP
        '
        Me.lblSTOOIP.Location = New System.Drawing.Point(12, 93)
        Me.lblSTOOIP.Size = New System.Drawing.Size(300, 20)
        Me.lblSTOOIP.Text = "STOOIP, MMstb"
        Me.lblSTOOIP.Name = "lblSTOOIP"
        '
        'txtSTOOIP
        '
        Me.txtSTOOIP.Location = New System.Drawing.Point(320, 90)
        Me.txtSTOOIP.Size = New System.Drawing.Size(100, 20)
        Me.txtSTOOIP.Text = "100"
        Me.txtSTOOIP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSTOOIP.Name = "txtSTOOIP"
        '
        'btnCalculate
        '
        Me.btnCalculate.Location = New System.Drawing.Point(12, 116)
        Me.btnCalculate.Size = New System.Drawing.Size(100, 26)
        Me.btnCalculate.Text = "Calculate"
        Me.btnCalculate.Name = "btnCalculate"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(118, 116)
        Me.btnClose.Size = New System.Drawing.Size(100, 26)
        Me.btnClose.Text = "Close"
        Me.btnClose.Name = "btnClose"
        '
        'lblRF
        '
        Me.lblRF.Location = New System.Drawing.Point(12, 155)
        Me.lblRF.Size = New System.Drawing.Size(300, 20)
        Me.lblRF.Text = "Recovery factor Ed × Ea × Ev, fraction"
        Me.lblRF.Name = "lblRF"
        '
        'txtRF
        '
        Me.txtRF.Location = New System.Drawing.Point(320, 152)
        Me.txtRF.Size = New System.Drawing.Size(100, 20)
        Me.txtRF.ReadOnly = True
        Me.txtRF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtRF.Name = "txtRF"
        '
        'lblNp
        '
        Me.lblNp.Location = New System.Drawing.Point(12, 181)
        Me.lblNp.Size = New System.Drawing.Size(300, 20)
        Me.lblNp.Text = "Recoverable oil, MMstb"
        Me.lblNp.Name = "lblNp"
        '
        'txtNp
        '
        Me.txtNp.Location = New System.Drawing.Point(320, 178)
        Me.txtNp.Size = New System.Drawing.Size(100, 20)
        Me.txtNp.ReadOnly = True
        Me.txtNp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNp.Name = "txtNp"
        '
        'frmRFs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 216)
        Me.Controls.Add(Me.lblEd)
        Me.Controls.Add(Me.txtEd)
        Me.Controls.Add(Me.lblEa)
        Me.Controls.Add(Me.txtEa)
        Me.Controls.Add(Me.lblEv)
        Me.Controls.Add(Me.txtEv)
        Me.Controls.Add(Me.lblSTOOIP)
        Me.Controls.Add(Me.txtSTOOIP)
        Me.Controls.Add(Me.btnCalculate)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblRF)
        Me.Controls.Add(Me.txtRF)
        Me.Controls.Add(Me.lblNp)
        Me.Controls.Add(Me.txtNp)
        Me.Name = "frmRFs"
        Me.Text = "Waterflood Recovery Factor"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblEd As System.Windows.Forms.Label
    Friend WithEvents txtEd As System.Windows.Forms.TextBox
    Friend WithEvents lblEa As System.Windows.Forms.Label
    Friend WithEvents txtEa As System.Windows.Forms.TextBox
    Friend WithEvents lblEv As System.Windows.Forms.Label
    Friend WithEvents txtEv As System.Windows.Forms.TextBox
    Friend WithEvents lblSTOOIP As System.Windows.Forms.Label
    Friend WithEvents txtSTOOIP As System.Windows.Forms.TextBox
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblRF As System.Windows.Forms.Label
    Friend WithEvents txtRF As System.Windows.Forms.TextBox
    Friend WithEvents lblNp As System.Windows.Forms.Label
    Friend WithEvents txtNp As System.Windows.Forms.TextBox
End Class
