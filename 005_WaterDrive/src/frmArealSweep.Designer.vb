<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmArealSweep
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
        Me.lblMobility = New System.Windows.Forms.Label()
        Me.txtMobility = New System.Windows.Forms.TextBox()
        Me.lblWiWibt = New System.Windows.Forms.Label()
        Me.txtWiWibt = New System.Windows.Forms.TextBox()
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblEaBT = New System.Windows.Forms.Label()
        Me.txtEaBT = New System.Windows.Forms.TextBox()
        Me.lblEa = New System.Windows.Forms.Label()
        Me.txtEa = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lblMobility
        '
        Me.lblMobility.Location = New System.Drawing.Point(12, 15)
        Me.lblMobility.Size = New System.Drawing.Size(300, 20)
        Me.lblMobility.Text = "Mobility ratio M"
        Me.lblMobility.Name = "lblMobility"
        '
        'txtMobility
        '
        Me.txtMobility.Location = New System.Drawing.Point(320, 12)
        Me.txtMobility.Size = New System.Drawing.Size(100, 20)
        Me.txtMobility.Text = "1.5"
        Me.txtMobility.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtMobility.Name = "txtMobility"
        '
        'lblWiWibt
        '
        Me.lblWiWibt.Location = New System.Drawing.Point(12, 41)
        Me.lblWiWibt.Size = New System.Drawing.Size(300, 20)
        Me.lblWiWibt.Text = "Injected water over injected at breakthrough, Wi/Wibt"
        Me.lblWiWibt.Name = "lblWiWibt"
        '
        'txtWiWibt
        '
        Me.txtWiWibt.Location = New System.Drawing.Point(320, 38)
        Me.txtWiWibt.Size = New System.Drawing.Size(100, 20)
        Me.txtWiWibt.Text = "2"
        Me.txtWiWibt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtWiWibt.Name = "txtWiWibt"
        '
        'btnCalculate
        '
        Me.btnCalculate.Location = New System.Drawing.Point(12, 64)
        Me.btnCalculate.Size = New System.Drawing.Size(100, 26)
        Me.btnCalculate.Text = "Calculate"
        Me.btnCalculate.Name = "btnCalculate"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(118, 64)
        Me.btnClose.Size = New System.Drawing.Size(100, 26)
        Me.btnClose.Text = "Close"
        Me.btnClose.Name = "btnClose"
        '
        'lblEaBT
        '
        Me.lblEaBT.Location = New System.Drawing.Point(12, 103)
        Me.lblEaBT.Size = New System.Drawing.Size(300, 20)
        Me.lblEaBT.Text = "Areal sweep at breakthrough Ea(bt), fraction"
        Me.lblEaBT.Name = "lblEaBT"
        '
        'txtEaBT
        '
        Me.txtEaBT.Location = New System.Drawing.Point(320, 100)
        Me.txtEaBT.Size = New System.Drawing.Size(100, 20)
        Me.txtEaBT.ReadOnly = True
        Me.txtEaBT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtEaBT.Name = "txtEaBT"
        '
        'lblEa
        '
        Me.lblEa.Location = New System.Drawing.Point(12, 129)
        Me.lblEa.Size = New System.Drawing.Size(300, 20)
        Me.lblEa.Text = "Areal sweep after breakthrough Ea, fraction"
        Me.lblEa.Name = "lblEa"
        '
        'txtEa
        '
        Me.txtEa.Location = New System.Drawing.Point(320, 126)
        Me.txtEa.Size = New System.Drawing.Size(100, 20)
        Me.txtEa.ReadOnly = True
        Me.txtEa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtEa.Name = "txtEa"
        '
        'frmArealSweep
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 164)
        Me.Controls.Add(Me.lblMobility)
        Me.Controls.Add(Me.txtMobility)
        Me.Controls.Add(Me.lblWiWibt)
        Me.Controls.Add(Me.txtWiWibt)
        Me.Controls.Add(Me.btnCalculate)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblEaBT)
        Me.Controls.Add(Me.txtEaBT)
        Me.Controls.Add(Me.lblEa)
        Me.Controls.Add(Me.txtEa)
        Me.Name = "frmArealSweep"
        Me.Text = "Areal Sweep Efficiency (Five Spot)"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblMobility As System.Windows.Forms.Label
    Friend WithEvents txtMobility As System.Windows.Forms.TextBox
    Friend WithEvents lblWiWibt As System.Windows.Forms.Label
    Friend WithEvents txtWiWibt As System.Windows.Forms.TextBox
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblEaBT As System.Windows.Forms.Label
    Friend WithEvents txtEaBT As System.Windows.Forms.TextBox
    Friend WithEvents lblEa As System.Windows.Forms.Label
    Friend WithEvents txtEa As System.Windows.Forms.TextBox
End Class
