<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMobility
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
        Me.lblkro = New System.Windows.Forms.Label()
        Me.txtkro = New System.Windows.Forms.TextBox()
        Me.lblkrw = New System.Windows.Forms.Label()
        Me.txtkrw = New System.Windows.Forms.TextBox()
        Me.lblUo = New System.Windows.Forms.Label()
        Me.txtUo = New System.Windows.Forms.TextBox()
        Me.lblUw = New System.Windows.Forms.Label()
        Me.txtUw = New System.Windows.Forms.TextBox()
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblOilMobility = New System.Windows.Forms.Label()
        Me.txtOilMobility = New System.Windows.Forms.TextBox()
        Me.lblWaterMobility = New System.Windows.Forms.Label()
        Me.txtWaterMobility = New System.Windows.Forms.TextBox()
        Me.lblMobility = New System.Windows.Forms.Label()
        Me.txtMobility = New System.Windows.Forms.TextBox()
        Me.lblDisplacement = New System.Windows.Forms.Label()
        Me.txtDisplacement = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lblkro
        '
        Me.lblkro.Location = New System.Drawing.Point(12, 15)
        Me.lblkro.Size = New System.Drawing.Size(300, 20)
        Me.lblkro.Text = "Endpoint oil relative permeability kro, fraction"
        Me.lblkro.Name = "lblkro"
        '
        'txtkro
        '
        Me.txtkro.Location = New System.Drawing.Point(320, 12)
        Me.txtkro.Size = New System.Drawing.Size(100, 20)
        Me.txtkro.Text = "0.8"
        Me.txtkro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtkro.Name = "txtkro"
        '
        'lblkrw
        '
        Me.lblkrw.Location = New System.Drawing.Point(12, 41)
        Me.lblkrw.Size = New System.Drawing.Size(300, 20)
        Me.lblkrw.Text = "Endpoint water relative permeability krw, fraction"
        Me.lblkrw.Name = "lblkrw"
        '
        'txtkrw
        '
        Me.txtkrw.Location = New System.Drawing.Point(320, 38)
        Me.txtkrw.Size = New System.Drawing.Size(100, 20)
        Me.txtkrw.Text = "0.3"
        Me.txtkrw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtkrw.Name = "txtkrw"
        '
        'lblUo
        '
        Me.lblUo.Location = New System.Drawing.Point(12, 67)
        Me.lblUo.Size = New System.Drawing.Size(300, 20)
        Me.lblUo.Text = "Oil viscosity, cP"
        Me.lblUo.Name = "lblUo"
        '
        'txtUo
        '
        Me.txtUo.Location = New System.Drawing.Point(320, 64)
        Me.txtUo.Size = New System.Drawing.Size(100, 20)
        Me.txtUo.Text = "2"
        Me.txtUo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtUo.Name = "txtUo"
        '
        'lblUw
        '
        Me.lblUw.Location = New System.Drawing.Point(12, 93)
        Me.lblUw.Size = New System.Drawing.Size(300, 20)
        Me.lblUw.Text = "Water viscosity, cP"
        Me.lblUw.Name = "lblUw"
        '
        'txtUw
        '
        Me.txtUw.Location = New System.Drawing.Point(320, 90)
        Me.txtUw.Size = New System.Drawing.Size(100, 20)
        Me.txtUw.Text = "0.5"
        Me.txtUw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtUw.Name = "txtUw"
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
        'lblOilMobility
        '
        Me.lblOilMobility.Location = New System.Drawing.Point(12, 155)
        Me.lblOilMobility.Size = New System.Drawing.Size(300, 20)
        Me.lblOilMobility.Text = "Oil mobility kro/μo, 1/cP"
        Me.lblOilMobility.Name = "lblOilMobility"
        '
        'txtOilMobility
        '
        Me.txtOilMobility.Location = New System.Drawing.Point(320, 152)
        Me.txtOilMobility.Size = New System.Drawing.Size(100, 20)
        Me.txtOilMobility.ReadOnly = True
        Me.txtOilMobility.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtOilMobility.Name = "txtOilMobility"
        '
        'lblWaterMobility
        '
        Me.lblWaterMobility.Location = New System.Drawing.Point(12, 181)
        Me.lblWaterMobility.Size = New System.Drawing.Size(300, 20)
        Me.lblWaterMobility.Text = "Water mobility krw/μw, 1/cP"
        Me.lblWaterMobility.Name = "lblWaterMobility"
        '
        'txtWaterMobility
        '
        Me.txtWaterMobility.Location = New System.Drawing.Point(320, 178)
        Me.txtWaterMobility.Size = New System.Drawing.Size(100, 20)
        Me.txtWaterMobility.ReadOnly = True
        Me.txtWaterMobility.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtWaterMobility.Name = "txtWaterMobility"
        '
        'lblMobility
        '
        Me.lblMobility.Location = New System.Drawing.Point(12, 207)
        Me.lblMobility.Size = New System.Drawing.Size(300, 20)
        Me.lblMobility.Text = "Mobility ratio M"
        Me.lblMobility.Name = "lblMobility"
        '
        'txtMobility
        '
        Me.txtMobility.Location = New System.Drawing.Point(320, 204)
        Me.txtMobility.Size = New System.Drawing.Size(100, 20)
        Me.txtMobility.ReadOnly = True
        Me.txtMobility.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtMobility.Name = "txtMobility"
        '
        'lblDisplacement
        '
        Me.lblDisplacement.Location = New System.Drawing.Point(12, 233)
        Me.lblDisplacement.Size = New System.Drawing.Size(300, 20)
        Me.lblDisplacement.Text = "Displacement"
        Me.lblDisplacement.Name = "lblDisplacement"
        '
        'txtDisplacement
        '
        Me.txtDisplacement.Location = New System.Drawing.Point(320, 230)
        Me.txtDisplacement.Size = New System.Drawing.Size(100, 20)
        Me.txtDisplacement.ReadOnly = True
        Me.txtDisplacement.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDisplacement.Name = "txtDisplacement"
        '
        'frmMobility
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 268)
        Me.Controls.Add(Me.lblkro)
        Me.Controls.Add(Me.txtkro)
        Me.Controls.Add(Me.lblkrw)
        Me.Controls.Add(Me.txtkrw)
        Me.Controls.Add(Me.lblUo)
        Me.Controls.Add(Me.txtUo)
        Me.Controls.Add(Me.lblUw)
        Me.Controls.Add(Me.txtUw)
        Me.Controls.Add(Me.btnCalculate)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblOilMobility)
        Me.Controls.Add(Me.txtOilMobility)
        Me.Controls.Add(Me.lblWaterMobility)
        Me.Controls.Add(Me.txtWaterMobility)
        Me.Controls.Add(Me.lblMobility)
        Me.Controls.Add(Me.txtMobility)
        Me.Controls.Add(Me.lblDisplacement)
        Me.Controls.Add(Me.txtDisplacement)
        Me.Name = "frmMobility"
        Me.Text = "Mobility Ratio"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblkro As System.Windows.Forms.Label
    Friend WithEvents txtkro As System.Windows.Forms.TextBox
    Friend WithEvents lblkrw As System.Windows.Forms.Label
    Friend WithEvents txtkrw As System.Windows.Forms.TextBox
    Friend WithEvents lblUo As System.Windows.Forms.Label
    Friend WithEvents txtUo As System.Windows.Forms.TextBox
    Friend WithEvents lblUw As System.Windows.Forms.Label
    Friend WithEvents txtUw As System.Windows.Forms.TextBox
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblOilMobility As System.Windows.Forms.Label
    Friend WithEvents txtOilMobility As System.Windows.Forms.TextBox
    Friend WithEvents lblWaterMobility As System.Windows.Forms.Label
    Friend WithEvents txtWaterMobility As System.Windows.Forms.TextBox
    Friend WithEvents lblMobility As System.Windows.Forms.Label
    Friend WithEvents txtMobility As System.Windows.Forms.TextBox
    Friend WithEvents lblDisplacement As System.Windows.Forms.Label
    Friend WithEvents txtDisplacement As System.Windows.Forms.TextBox
End Class
