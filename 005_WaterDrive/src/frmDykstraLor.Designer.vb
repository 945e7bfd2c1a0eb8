<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDykstraLor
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
        Me.gridLayers = New System.Windows.Forms.DataGridView()
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblV = New System.Windows.Forms.Label()
        Me.txtV = New System.Windows.Forms.TextBox()
        Me.lblLorenz = New System.Windows.Forms.Label()
        Me.txtLorenz = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'gridLayers
        '
        Me.gridLayers.Location = New System.Drawing.Point(12, 12)
        Me.gridLayers.Size = New System.Drawing.Size(520, 200)
        Me.gridLayers.AllowUserToAddRows = True
        Me.gridLayers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridLayers.Name = "gridLayers"
        Me.gridLayers.Columns.Add("h", "Thickness, ft")
        Me.gridLayers.Columns.Add("k", "Permeability, mD")
        Me.gridLayers.Columns.Add("phi", "Porosity, fraction")
        '
        'btnCalculate
        '
        Me.btnCalculate.Location = New System.Drawing.Point(12, 220)
        Me.btnCalculate.Size = New System.Drawing.Size(100, 26)
        Me.btnCalculate.Text = "Calculate"
        Me.btnCalculate.Name = "btnCalculate"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(118, 220)
        Me.btnClose.Size = New System.Drawing.Size(100, 26)
        Me.btnClose.Text = "Close"
        Me.btnClose.Name = "btnClose"
        '
        'lblV
        '
        Me.lblV.Location = New System.Drawing.Point(12, 259)
        Me.lblV.Size = New System.Drawing.Size(300, 20)
        Me.lblV.Text = "Dykstra-Parsons permeability variation V"
        Me.lblV.Name = "lblV"
        '
        'txtV
        '
        Me.txtV.Location = New System.Drawing.Point(320, 256)
        Me.txtV.Size = New System.Drawing.Size(100, 20)
        Me.txtV.ReadOnly = True
        Me.txtV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtV.Name = "txtV"
        '
        'lblLorenz
        '
        Me.lblLorenz.Location = New System.Drawing.Point(12, 285)
        Me.lblLorenz.Size = New System.Drawing.Size(300, 20)
        Me.lblLorenz.Text = "Lorenz coefficient"
        Me.lblLorenz.Name = "lblLorenz"
        '
        'txtLorenz
        '
        Me.txtLorenz.Location = New System.Drawing.Point(320, 282)
        Me.txtLorenz.Size = New System.Drawing.Size(100, 20)
        Me.txtLorenz.ReadOnly = True
        Me.txtLorenz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLorenz.Name = "txtLorenz"
        '
        'frmDykstraLor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 320)
        Me.Controls.Add(Me.gridLayers)
        Me.Controls.Add(Me.btnCalculate)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblV)
        Me.Controls.Add(Me.txtV)
        Me.Controls.Add(Me.lblLorenz)
        Me.Controls.Add(Me.txtLorenz)
        Me.Name = "frmDykstraLor"
        Me.Text = "Dykstra-Parsons Coefficient and Lorenz Coefficient"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gridLayers As System.Windows.Forms.DataGridView
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblV As System.Windows.Forms.Label
    Friend WithEvents txtV As System.Windows.Forms.TextBox
    Friend WithEvents lblLorenz As System.Windows.Forms.Label
    Friend WithEvents txtLorenz As System.Windows.Forms.TextBox
End Class
