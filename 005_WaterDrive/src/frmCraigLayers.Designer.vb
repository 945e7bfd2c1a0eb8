<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCraigLayers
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
        Me.gridLayers = New System.Windows.Forms.DataGridView()
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.gridResults = New System.Windows.Forms.DataGridView()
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
        Me.txtMobility.Text = "2"
        Me.txtMobility.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtMobility.Name = "txtMobility"
        '
        'gridLayers
        '
        Me.gridLayers.Location = New System.Drawing.Point(12, 38)
        Me.gridLayers.Size = New System.Drawing.Size(520, 180)
        Me.gridLayers.AllowUserToAddRows = True
        Me.gridLayers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridLayers.Name = "gridLayers"
        Me.gridLayers.Columns.Add("h", "Thickness, ft")
        Me.gridLayers.Columns.Add("k", "Permeability, mD")
        '
        'btnCalculate
        '
        Me.btnCalculate.Location = New System.Drawing.Point(12, 226)
        Me.btnCalculate.Size = New System.Drawing.Size(100, 26)
        Me.btnCalculate.Text = "Calculate"
        Me.btnCalculate.Name = "btnCalculate"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(118, 226)
        Me.btnClose.Size = New System.Drawing.Size(100, 26)
        Me.btnClose.Text = "Close"
        Me.btnClose.Name = "btnClose"
        '
        'gridResults
        '
        Me.gridResults.Location = New System.Drawing.Point(12, 262)
        Me.gridResults.Size = New System.Drawing.Size(520, 160)
        Me.gridResults.ReadOnly = True
        Me.gridResults.AllowUserToAddRows = False
        Me.gridResults.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridResults.Name = "gridResults"
        Me.gridResults.Columns.Add("Layer", "Layer broken through")
        Me.gridResults.Columns.Add("k", "Permeability, mD")
        Me.gridResults.Columns.Add("Coverage", "Vertical coverage, fraction")
        Me.gridResults.Columns.Add("WOR", "Reservoir WOR, rb/rb")
        '
        'frmCraigLayers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 442)
        Me.Controls.Add(Me.lblMobility)
        Me.Controls.Add(Me.txtMobility)
        Me.Controls.Add(Me.gridLayers)
        Me.Controls.Add(Me.btnCalculate)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.gridResults)
        Me.Name = "frmCraigLayers"
        Me.Text = "Layered Reservoir Waterflood (Stratified, Non-communicating)"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblMobility As System.Windows.Forms.Label
    Friend WithEvents txtMobility As System.Windows.Forms.TextBox
    Friend WithEvents gridLayers As System.Windows.Forms.DataGridView
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents gridResults As System.Windows.Forms.DataGridView
End Class
