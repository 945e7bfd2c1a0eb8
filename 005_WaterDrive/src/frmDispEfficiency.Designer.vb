<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDispEfficiency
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
        Me.lblSwc = New System.Windows.Forms.Label()
        Me.txtSwc = New System.Windows.Forms.TextBox()
        Me.lblSor = New System.Windows.Forms.Label()
        Me.txtSor = New System.Windows.Forms.TextBox()
        Me.lblBoi = New System.Windows.Forms.Label()
        Me.txtBoi = New System.Windows.Forms.TextBox()
        Me.lblBo = New System.Windows.Forms.Label()
        Me.txtBo = New System.Windows.Forms.TextBox()
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblEd = New System.Windows.Forms.Label()
        Me.txtEd = New System.Windows.Forms.TextBox()
        Me.lblEdMax = New System.Windows.Forms.Label()
        Me.txtEdMax = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lblSwc
        '
        Me.lblSwc.Location = New System.Drawing.Point(12, 15)
        Me.lblSwc.Size = New System.Drawing.Size(300, 20)
        Me.lblSwc.Text = "Initial water saturation Swc, fraction"
        Me.lblSwc.Name = "lblSwc"
        '
        'txtSwc
        '
        Me.txtSwc.Location = New System.Drawing.Point(320, 12)
        Me.txtSwc.Size = New System.Drawing.Size(100, 20)
        Me.txtSwc.Text = "0.2"
        Me.txtSwc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSwc.Name = "txtSwc"
        '
        'lblSor
        '
        Me.lblSor.Location = New System.Drawing.Point(12, 41)
        Me.lblSor.Size = New System.Drawing.Size(300, 20)
        Me.lblSor.Text = "Residual oil saturation Sor, fraction"
        Me.lblSor.Name = "lblSor"
        '
        'txtSor
        '
        Me.txtSor.Location = New System.Drawing.Point(320, 38)
        Me.txtSor.Size = New System.Drawing.Size(100, 20)
        Me.txtSor.Text = "0.25"
        Me.txtSor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSor.Name = "txtSor"
        '
        'lblBoi
        '
        Me.lblBoi.Location = New System.Drawing.Point(12, 67)
        Me.lblBoi.Size = New System.Drawing.Size(300, 20)
        Me.lblBoi.Text = "Oil formation volume factor at start Boi, rb/stb"
        Me.lblBoi.Name = "lblBoi"
        '
        'txtBoi
        '
        Me.txtBoi.Location = New System.Drawing.Point(320, 64)
        Me.txtBoi.Size = New System.Drawing.Size(100, 20)
        Me.txtBoi.Text = "1.25"
        Me.txtBoi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBoi.Name = "txtBoi"
        '
        'lblBo
        '
        Me.lblBo.Location = New System.Drawing.Point(12, 93)
        Me.lblBo.Size = New System.Drawing.Size(300, 20)
        Me.lblBo.Text = "Oil formation volume factor at flood Bo, rb/stb"
        Me.lblBo.Name = "lblBo"
        '
        'txtBo
        '
        Me.txtBo.Location = New System.Drawing.Point(320, 90)
        Me.txtBo.Size = New System.Drawing.Size(100, 20)
        Me.txtBo.Text = "1.2"
        Me.txtBo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBo.Name = "txtBo"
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
        'lblEd
        '
        Me.lblEd.Location = New System.Drawing.Point(12, 155)
        Me.lblEd.Size = New System.Drawing.Size(300, 20)
        Me.lblEd.Text = "Displacement efficiency Ed, fraction"
        Me.lblEd.Name = "lblEd"
        '
        'txtEd
        '
        Me.txtEd.Location = New System.Drawing.Point(320, 152)
        Me.txtEd.Size = New System.Drawing.Size(100, 20)
        Me.txtEd.ReadOnly = True
        Me.txtEd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtEd.Name = "txtEd"
        '
        'lblEdMax
        '
        Me.lblEdMax.Location = New System.Drawing.Point(12, 181)
        Me.lblEdMax.Size = New System.Drawing.Size(300, 20)
        Me.lblEdMax.Text = "Displacement efficiency at constant Bo, fraction"
        Me.lblEdMax.Name = "lblEdMax"
        '
        'txtEdMax
        '
        Me.txtEdMax.Location = New System.Drawing.Point(320, 178)
        Me.txtEdMax.Size = New System.Drawing.Size(100, 20)
        Me.txtEdMax.ReadOnly = True
        Me.txtEdMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtEdMax.Name = "txtEdMax"
        '
        'frmDispEfficiency
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 216)
        Me.Controls.Add(Me.lblSwc)
        Me.Controls.Add(Me.txtSwc)
        Me.Controls.Add(Me.lblSor)
        Me.Controls.Add(Me.txtSor)
        Me.Controls.Add(Me.lblBoi)
        Me.Controls.Add(Me.txtBoi)
        Me.Controls.Add(Me.lblBo)
        Me.Controls.Add(Me.txtBo)
        Me.Controls.Add(Me.btnCalculate)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblEd)
        Me.Controls.Add(Me.txtEd)
        Me.Controls.Add(Me.lblEdMax)
        Me.Controls.Add(Me.txtEdMax)
        Me.Name = "frmDispEfficiency"
        Me.Text = "Displacement Efficiency"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblSwc As System.Windows.Forms.Label
    Friend WithEvents txtSwc As System.Windows.Forms.TextBox
    Friend WithEvents lblSor As System.Windows.Forms.Label
    Friend WithEvents txtSor As System.Windows.Forms.TextBox
    Friend WithEvents lblBoi As System.Windows.Forms.Label
    Friend WithEvents txtBoi As System.Windows.Forms.TextBox
    Friend WithEvents lblBo As System.Windows.Forms.Label
    Friend WithEvents txtBo As System.Windows.Forms.TextBox
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblEd As System.Windows.Forms.Label
    Friend WithEvents txtEd As System.Windows.Forms.TextBox
    Friend WithEvents lblEdMax As System.Windows.Forms.Label
    Friend WithEvents txtEdMax As System.Windows.Forms.TextBox
End Class
