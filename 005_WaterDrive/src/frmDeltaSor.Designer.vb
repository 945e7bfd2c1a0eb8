<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeltaSor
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
        Me.lblSgi = New System.Windows.Forms.Label()
        Me.txtSgi = New System.Windows.Forms.TextBox()
        Me.lblSgtMax = New System.Windows.Forms.Label()
        Me.txtSgtMax = New System.Windows.Forms.TextBox()
        Me.lblSwc = New System.Windows.Forms.Label()
        Me.txtSwc = New System.Windows.Forms.TextBox()
        Me.lblSor = New System.Windows.Forms.Label()
        Me.txtSor = New System.Windows.Forms.TextBox()
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblSgt = New System.Windows.Forms.Label()
        Me.txtSgt = New System.Windows.Forms.TextBox()
        Me.lblDeltaSor = New System.Windows.Forms.Label()
        Me.txtDeltaSor = New System.Windows.Forms.TextBox()
        Me.lblSorg = New System.Windows.Forms.Label()
        Me.txtSorg = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lblSgi
        '
        Me.lblSgi.Location = New System.Drawing.Point(12, 15)
        Me.lblSgi.Size = New System.Drawing.Size(300, 20)
        Me.lblSgi.Text = "Initial free gas saturation Sgi, fraction"
        Me.lblSgi.Name = "lblSgi"
        '
        'txtSgi
        '
        Me.txtSgi.Location = New System.Drawing.Point(320, 12)
        Me.txtSgi.Size = New System.Drawing.Size(100, 20)
        Me.txtSgi.Text = "0.15"
        Me.txtSgi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSgi.Name = "txtSgi"
        '
        'lblSgtMax
        '
        Me.lblSgtMax.Location = New System.Drawing.Point(12, 41)
        Me.lblSgtMax.Size = New System.Drawing.Size(300, 20)
        Me.lblSgtMax.Text = "Maximum trapped gas saturation Sgt,max, fraction"
        Me.lblSgtMax.Name = "lblSgtMax"
        '
        'txtSgtMax
        '
        Me.txtSgtMax.Location = New System.Drawing.Point(320, 38)
        Me.txtSgtMax.Size = New System.Drawing.Size(100, 20)
        Me.txtSgtMax.Text = "0.3"
        Me.txtSgtMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSgtMax.Name = "txtSgtMax"
        '
        'lblSwc
        '
        Me.lblSwc.Location = New System.Drawing.Point(12, 67)
        Me.lblSwc.Size = New System.Drawing.Size(300, 20)
        Me.lblSwc.Text = "Initial water saturation Swc, fraction"
        Me.lblSwc.Name = "lblSwc"
        '
        'txtSwc
        '
        Me.txtSwc.Location = New System.Drawing.Point(320, 64)
        Me.txtSwc.Size = New System.Drawing.Size(100, 20)
        Me.txtSwc.Text = "0.2"
        Me.txtSwc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSwc.Name = "txtSwc"
        '
        'lblSor
        '
        Me.lblSor.Location = New System.Drawing.Point(12, 93)
        Me.lblSor.Size = New System.Drawing.Size(300, 20)
        Me.lblSor.Text = "Residual oil saturation with no gas Sor, fraction"
        Me.lblSor.Name = "lblSor"
        '
        'txtSor
        '
        Me.txtSor.Location = New System.Drawing.Point(320, 90)
        Me.txtSor.Size = New System.Drawing.Size(100, 20)
        Me.txtSor.Text = "0.3"
        Me.txtSor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSor.Name = "txtSor"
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
        'lblSgt
        '
        Me.lblSgt.Location = New System.Drawing.Point(12, 155)
        Me.lblSgt.Size = New System.Drawing.Size(300, 20)
        Me.lblSgt.Text = "Trapped gas saturation Sgt (Land), fraction"
        Me.lblSgt.Name = "lblSgt"
        '
        'txtSgt
        '
        Me.txtSgt.Location = New System.Drawing.Point(320, 152)
        Me.txtSgt.Size = New System.Drawing.Size(100, 20)
        Me.txtSgt.ReadOnly = True
        Me.txtSgt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSgt.Name = "txtSgt"
        '
        'lblDeltaSor
        '
        Me.lblDeltaSor.Location = New System.Drawing.Point(12, 181)
        Me.lblDeltaSor.Size = New System.Drawing.Size(300, 20)
        Me.lblDeltaSor.Text = "Reduction in residual oil ΔSor, fraction"
        Me.lblDeltaSor.Name = "lblDeltaSor"
        '
        'txtDeltaSor
        '
        Me.txtDeltaSor.Location = New System.Drawing.Point(320, 178)
        Me.txtDeltaSor.Size = New System.Drawing.Size(100, 20)
        Me.txtDeltaSor.ReadOnly = True
        Me.txtDeltaSor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDeltaSor.Name = "txtDeltaSor"
        '
        'lblSorg
        '
        Me.lblSorg.Location = New System.Drawing.Point(12, 207)
        Me.lblSorg.Size = New System.Drawing.Size(300, 20)
        Me.lblSorg.Text = "Residual oil saturation with trapped gas, fraction"
        Me.lblSorg.Name = "lblSorg"
        '
        'txtSorg
        '
        Me.txtSorg.Location = New System.Drawing.Point(320, 204)
        Me.txtSorg.Size = New System.Drawing.Size(100, 20)
        Me.txtSorg.ReadOnly = True
        Me.txtSorg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSorg.Name = "txtSorg"
        '
        'frmDeltaSor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 242)
        Me.Controls.Add(Me.lblSgi)
        Me.Controls.Add(Me.txtSgi)
        Me.Controls.Add(Me.lblSgtMax)
        Me.Controls.Add(Me.txtSgtMax)
        Me.Controls.Add(Me.lblSwc)
        Me.Controls.Add(Me.txtSwc)
        Me.Controls.Add(Me.lblSor)
        Me.Controls.Add(Me.txtSor)
        Me.Controls.Add(Me.btnCalculate)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblSgt)
        Me.Controls.Add(Me.txtSgt)
        Me.Controls.Add(Me.lblDeltaSor)
        Me.Controls.Add(Me.txtDeltaSor)
        Me.Controls.Add(Me.lblSorg)
        Me.Controls.Add(Me.txtSorg)
        Me.Name = "frmDeltaSor"
        Me.Text = "Residual Oil Reduction by Trapped Gas"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblSgi As System.Windows.Forms.Label
    Friend WithEvents txtSgi As System.Windows.Forms.TextBox
    Friend WithEvents lblSgtMax As System.Windows.Forms.Label
    Friend WithEvents txtSgtMax As System.Windows.Forms.TextBox
    Friend WithEvents lblSwc As System.Windows.Forms.Label
    Friend WithEvents txtSwc As System.Windows.Forms.TextBox
    Friend WithEvents lblSor As System.Windows.Forms.Label
    Friend WithEvents txtSor As System.Windows.Forms.TextBox
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblSgt As System.Windows.Forms.Label
    Friend WithEvents txtSgt As System.Windows.Forms.TextBox
    Friend WithEvents lblDeltaSor As System.Windows.Forms.Label
    Friend WithEvents txtDeltaSor As System.Windows.Forms.TextBox
    Friend WithEvents lblSorg As System.Windows.Forms.Label
    Friend WithEvents txtSorg As System.Windows.Forms.TextBox
End Class
