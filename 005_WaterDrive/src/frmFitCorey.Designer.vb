<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFitCorey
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
        Me.gridRelPerm = New System.Windows.Forms.DataGridView()
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblkroEnd = New System.Windows.Forms.Label()
        Me.txtkroEnd = New System.Windows.Forms.TextBox()
        Me.lblno = New System.Windows.Forms.Label()
        Me.txtno = New System.Windows.Forms.TextBox()
        Me.lblkrwEnd = New System.Windows.Forms.Label()
        Me.txtkrwEnd = New System.Windows.Forms.TextBox()
        Me.lblnw = New System.Windows.Forms.Label()
        Me.txtnw = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lblSwc
        '
        Me.lblSwc.Location = New System.Drawing.Point(12, 15)
        Me.lblSwc.Size = New System.Drawing.Size(300, 20)
        Me.lblSwc.Text = "Connate water saturation Swc, fraction"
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
        'gridRelPerm
        '
        Me.gridRelPerm.Location = New System.Drawing.Point(12, 64)
        Me.gridRelPerm.Size = New System.Drawing.Size(520, 200)
        Me.gridRelPerm.AllowUserToAddRows = True
        Me.gridRelPerm.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridRelPerm.Name = "gridRelPerm"
        Me.gridRelPerm.Columns.Add("Sw", "Sw, fraction")
        Me.gridRelPerm.Columns.Add("krw", "krw")
        Me.gridRelPerm.Columns.Add("kro", "kro")
        '
        'btnCalculate
        '
        Me.btnCalculate.Location = New System.Drawing.Point(12, 272)
        Me.btnCalculate.Size = New System.Drawing.Size(100, 26)
        Me.btnCalculate.Text = "Calculate"
        Me.btnCalculate.Name = "btnCalculate"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(118, 272)
        Me.btnClose.Size = New System.Drawing.Size(100, 26)
        Me.btnClose.Text = "Close"
        Me.btnClose.Name = "btnClose"
        '
        'lblkroEnd
        '
        Me.lblkroEnd.Location = New System.Drawing.Point(12, 311)
        Me.lblkroEnd.Size = New System.Drawing.Size(300, 20)
        Me.lblkroEnd.Text = "Endpoint kro"
        Me.lblkroEnd.Name = "lblkroEnd"
        '
        'txtkroEnd
        '
        Me.txtkroEnd.Location = New System.Drawing.Point(320, 308)
        Me.txtkroEnd.Size = New System.Drawing.Size(100, 20)
        Me.txtkroEnd.ReadOnly = True
        Me.txtkroEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtkroEnd.Name = "txtkroEnd"
        '
        'lblno
        '
        Me.lblno.Location = New System.Drawing.Point(12, 337)
        Me.lblno.Size = New System.Drawing.Size(300, 20)
        Me.lblno.Text = "Corey oil exponent no"
        Me.lblno.Name = "lblno"
        '
        'txtno
        '
        Me.txtno.Location = New System.Drawing.Point(320, 334)
        Me.txtno.Size = New System.Drawing.Size(100, 20)
        Me.txtno.ReadOnly = True
        Me.txtno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtno.Name = "txtno"
        '
        'lblkrwEnd
        '
        Me.lblkrwEnd.Location = New System.Drawing.Point(12, 363)
        Me.lblkrwEnd.Size = New System.Drawing.Size(300, 20)
        Me.lblkrwEnd.Text = "Endpoint krw"
        Me.lblkrwEnd.Name = "lblkrwEnd"
        '
        'txtkrwEnd
        '
        Me.txtkrwEnd.Location = New System.Drawing.Point(320, 360)
        Me.txtkrwEnd.Size = New System.Drawing.Size(100, 20)
        Me.txtkrwEnd.ReadOnly = True
        Me.txtkrwEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtkrwEnd.Name = "txtkrwEnd"
        '
        'lblnw
        '
        Me.lblnw.Location = New System.Drawing.Point(12, 389)
        Me.lblnw.Size = New System.Drawing.Size(300, 20)
        Me.lblnw.Text = "Corey water exponent nw"
        Me.lblnw.Name = "lblnw"
        '
        'txtnw
        '
        Me.txtnw.Location = New System.Drawing.Point(320, 386)
        Me.txtnw.Size = New System.Drawing.Size(100, 20)
        Me.txtnw.ReadOnly = True
        Me.txtnw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtnw.Name = "txtnw"
        '
        'frmFitCorey
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 424)
        Me.Controls.Add(Me.lblSwc)
        Me.Controls.Add(Me.txtSwc)
        Me.Controls.Add(Me.lblSor)
        Me.Controls.Add(Me.txtSor)
        Me.Controls.Add(Me.gridRelPerm)
        Me.Controls.Add(Me.btnCalculate)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblkroEnd)
        Me.Controls.Add(Me.txtkroEnd)
        Me.Controls.Add(Me.lblno)
        Me.Controls.Add(Me.txtno)
        Me.Controls.Add(Me.lblkrwEnd)
        Me.Controls.Add(Me.txtkrwEnd)
        Me.Controls.Add(Me.lblnw)
        Me.Controls.Add(Me.txtnw)
        Me.Name = "frmFitCorey"
        Me.Text = "Fit Corey Exponents"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblSwc As System.Windows.Forms.Label
    Friend WithEvents txtSwc As System.Windows.Forms.TextBox
    Friend WithEvents lblSor As System.Windows.Forms.Label
    Friend WithEvents txtSor As System.Windows.Forms.TextBox
    Friend WithEvents gridRelPerm As System.Windows.Forms.DataGridView
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblkroEnd As System.Windows.Forms.Label
    Friend WithEvents txtkroEnd As System.Windows.Forms.TextBox
    Friend WithEvents lblno As System.Windows.Forms.Label
    Friend WithEvents txtno As System.Windows.Forms.TextBox
    Friend WithEvents lblkrwEnd As System.Windows.Forms.Label
    Friend WithEvents txtkrwEnd As System.Windows.Forms.TextBox
    Friend WithEvents lblnw As System.Windows.Forms.Label
    Friend WithEvents txtnw As System.Windows.Forms.TextBox
End Class
