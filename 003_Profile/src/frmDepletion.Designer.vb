<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDepletion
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblResPi = New System.Windows.Forms.Label()
        Me.txtResPi = New System.Windows.Forms.TextBox()
        Me.lblResPa = New System.Windows.Forms.Label()
        Me.txtResPa = New System.Windows.Forms.TextBox()
        Me.lblResTi = New System.Windows.Forms.Label()
        Me.txtResTi = New System.Windows.Forms.TextBox()
        Me.lblAPI = New System.Windows.Forms.Label()
        Me.txtAPI = New System.Windows.Forms.TextBox()
        Me.lblGasGravity = New System.Windows.Forms.Label()
        Me.txtGasGravity = New System.Windows.Forms.TextBox()
        Me.lblGOR = New System.Windows.Forms.Label()
        Me.txtGOR = New System.Windows.Forms.TextBox()
        Me.lblCw = New System.Windows.Forms.Label()
        Me.txtCw = New System.Windows.Forms.TextBox()
        Me.lblCf = New System.Windows.Forms.Label()
        Me.txtCf = New System.Windows.Forms.TextBox()
        Me.lblSwc = New System.Windows.Forms.Label()
        Me.txtSwc = New System.Windows.Forms.TextBox()
        Me.lblSor = New System.Windows.Forms.Label()
        Me.txtSor = New System.Windows.Forms.TextBox()
        Me.lblSgc = New System.Windows.Forms.Label()
        Me.txtSgc = New System.Windows.Forms.TextBox()
        Me.lblkrgep = New System.Windows.Forms.Label()
        Me.txtkrgep = New System.Windows.Forms.TextBox()
        Me.lblPbCorrelation = New System.Windows.Forms.Label()
        Me.cboPbCorrelation = New System.Windows.Forms.ComboBox()
        Me.lblBoCorrelation = New System.Windows.Forms.Label()
        Me.cboBoCorrelation = New System.Windows.Forms.ComboBox()
        Me.lblUoCorrelation = New System.Windows.Forms.Label()
        Me.cboUoCorrelation = New System.Windows.Forms.ComboBox()
        Me.lblPb = New System.Windows.Forms.Label()
        Me.txtPb = New System.Windows.Forms.TextBox()
        Me.lblNpbRF = New System.Windows.Forms.Label()
        Me.txtNpbRF = New System.Windows.Forms.TextBox()
        Me.lblNpRF = New System.Windows.Forms.Label()
        Me.txtNpRF = New System.Windows.Forms.TextBox()
        Me.lblRsf = New System.Windows.Forms.Label()
        Me.txtRsf = New System.Windows.Forms.TextBox()
        Me.lblCurve = New System.Windows.Forms.Label()
        Me.txtCurve = New System.Windows.Forms.TextBox()
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblResPi
        '
        Me.lblResPi.Location = New System.Drawing.Point(12, 15)
        Me.lblResPi.Name = "lblResPi"
        Me.lblResPi.Size = New System.Drawing.Size(280, 20)
        Me.lblResPi.TabIndex = 0
        Me.lblResPi.Text = "Initial Reservoir Pressure [psia]"
        '
        'txtResPi
        '
        Me.txtResPi.Location = New System.Drawing.Point(300, 12)
        Me.txtResPi.Name = "txtResPi"
        Me.txtResPi.Size = New System.Drawing.Size(118, 20)
        Me.txtResPi.TabIndex = 1
        Me.txtResPi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblResPa
        '
        Me.lblResPa.Location = New System.Drawing.Point(12, 41)
        Me.lblResPa.Name = "lblResPa"
        Me.lblResPa.Size = New System.Drawing.Size(280, 20)
        Me.lblResPa.TabIndex = 2
        Me.lblResPa.Text = "Abandonment Pressure [psia]"
        '
        'txtResPa
        '
        Me.txtResPa.Location = New System.Drawing.Point(300, 38)
        Me.txtResPa.Name = "txtResPa"
        Me.txtResPa.Size = New System.Drawing.Size(118, 20)
        Me.txtResPa.TabIndex = 3
        Me.txtResPa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblResTi
        '
        Me.lblResTi.Location = New System.Drawing.Point(12, 67)
        Me.lblResTi.Name = "lblResTi"
        Me.lblResTi.Size = New System.Drawing.Size(280, 20)
        Me.lblResTi.TabIndex = 4
        Me.lblResTi.Text = "Reservoir Temperature [°F]"
        '
        'txtResTi
        '
        Me.txtResTi.Location = New System.Drawing.Point(300, 64)
        Me.txtResTi.Name = "txtResTi"
        Me.txtResTi.Size = New System.Drawing.Size(118, 20)
        Me.txtResTi.TabIndex = 5
        Me.txtResTi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblAPI
        '
        Me.lblAPI.Location = New System.Drawing.Point(12, 93)
        Me.lblAPI.Name = "lblAPI"
        Me.lblAPI.Size = New System.Drawing.Size(280, 20)
        Me.lblAPI.TabIndex = 6
        Me.lblAPI.Text = "Oil Gravity [°API]"
        '
        'txtAPI
        '
        Me.txtAPI.Location = New System.Drawing.Point(300, 90)
        Me.txtAPI.Name = "txtAPI"
        Me.txtAPI.Size = New System.Drawing.Size(118, 20)
        Me.txtAPI.TabIndex = 7
        Me.txtAPI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblGasGravity
        '
        Me.lblGasGravity.Location = New System.Drawing.Point(12, 119)
        Me.lblGasGravity.Name = "lblGasGravity"
        Me.lblGasGravity.Size = New System.Drawing.Size(280, 20)
        Me.lblGasGravity.TabIndex = 8
        Me.lblGasGravity.Text = "Gas Gravity [air = 1]"
        '
        'txtGasGravity
        '
        Me.txtGasGravity.Location = New System.Drawing.Point(300, 116)
        Me.txtGasGravity.Name = "txtGasGravity"
        Me.txtGasGravity.Size = New System.Drawing.Size(118, 20)
        Me.txtGasGravity.TabIndex = 9
        Me.txtGasGravity.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblGOR
        '
        Me.lblGOR.Location = New System.Drawing.Point(12, 145)
        Me.lblGOR.Name = "lblGOR"
        Me.lblGOR.Size = New System.Drawing.Size(280, 20)
        Me.lblGOR.TabIndex = 10
        Me.lblGOR.Text = "Solution GOR, Rsi [scf/stb]"
        '
        'txtGOR
        '
        Me.txtGOR.Location = New System.Drawing.Point(300, 142)
        Me.txtGOR.Name = "txtGOR"
        Me.txtGOR.Size = New System.Drawing.Size(118, 20)
        Me.txtGOR.TabIndex = 11
        Me.txtGOR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCw
        '
        Me.lblCw.Location = New System.Drawing.Point(12, 171)
        Me.lblCw.Name = "lblCw"
        Me.lblCw.Size = New System.Drawing.Size(280, 20)
        Me.lblCw.TabIndex = 12
        Me.lblCw.Text = "Water Compressibility, Cw [1/psi]"
        '
        'txtCw
        '
        Me.txtCw.Location = New System.Drawing.Point(300, 168)
        Me.txtCw.Name = "txtCw"
        Me.txtCw.Size = New System.Drawing.Size(118, 20)
        Me.txtCw.TabIndex = 13
        Me.txtCw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCf
        '
        Me.lblCf.Location = New System.Drawing.Point(12, 197)
        Me.lblCf.Name = "lblCf"
        Me.lblCf.Size = New System.Drawing.Size(280, 20)
        Me.lblCf.TabIndex = 14
        Me.lblCf.Text = "Rock Compressibility, Cf [1/psi]"
        '
        'txtCf
        '
        Me.txtCf.Location = New System.Drawing.Point(300, 194)
        Me.txtCf.Name = "txtCf"
        Me.txtCf.Size = New System.Drawing.Size(118, 20)
        Me.txtCf.TabIndex = 15
        Me.txtCf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSwc
        '
        Me.lblSwc.Location = New System.Drawing.Point(12, 223)
        Me.lblSwc.Name = "lblSwc"
        Me.lblSwc.Size = New System.Drawing.Size(280, 20)
        Me.lblSwc.TabIndex = 16
        Me.lblSwc.Text = "Connate Water Saturation, Swc"
        '
        'txtSwc
        '
        Me.txtSwc.Location = New System.Drawing.Point(300, 220)
        Me.txtSwc.Name = "txtSwc"
        Me.txtSwc.Size = New System.Drawing.Size(118, 20)
        Me.txtSwc.TabIndex = 17
        Me.txtSwc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSor
        '
        Me.lblSor.Location = New System.Drawing.Point(12, 249)
        Me.lblSor.Name = "lblSor"
        Me.lblSor.Size = New System.Drawing.Size(280, 20)
        Me.lblSor.TabIndex = 18
        Me.lblSor.Text = "Residual Oil Saturation, Sor"
        '
        'txtSor
        '
        Me.txtSor.Location = New System.Drawing.Point(300, 246)
        Me.txtSor.Name = "txtSor"
        Me.txtSor.Size = New System.Drawing.Size(118, 20)
        Me.txtSor.TabIndex = 19
        Me.txtSor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSgc
        '
        Me.lblSgc.Location = New System.Drawing.Point(12, 275)
        Me.lblSgc.Name = "lblSgc"
        Me.lblSgc.Size = New System.Drawing.Size(280, 20)
        Me.lblSgc.TabIndex = 20
        Me.lblSgc.Text = "Critical Gas Saturation, Sgc"
        '
        'txtSgc
        '
        Me.txtSgc.Location = New System.Drawing.Point(300, 272)
        Me.txtSgc.Name = "txtSgc"
        Me.txtSgc.Size = New System.Drawing.Size(118, 20)
        Me.txtSgc.TabIndex = 21
        Me.txtSgc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblkrgep
        '
        Me.lblkrgep.Location = New System.Drawing.Point(12, 301)
        Me.lblkrgep.Name = "lblkrgep"
        Me.lblkrgep.Size = New System.Drawing.Size(280, 20)
        Me.lblkrgep.TabIndex = 22
        Me.lblkrgep.Text = "Gas Relative Permeability End Point"
        '
        'txtkrgep
        '
        Me.txtkrgep.Location = New System.Drawing.Point(300, 298)
        Me.txtkrgep.Name = "txtkrgep"
        Me.txtkrgep.Size = New System.Drawing.Size(118, 20)
        Me.txtkrgep.TabIndex = 23
        Me.txtkrgep.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPbCorrelation
        '
        Me.lblPbCorrelation.Location = New System.Drawing.Point(12, 327)
        Me.lblPbCorrelation.Name = "lblPbCorrelation"
        Me.lblPbCorrelation.Size = New System.Drawing.Size(280, 20)
        Me.lblPbCorrelation.TabIndex = 24
        Me.lblPbCorrelation.Text = "Pb and Rs Correlation"
        '
        'cboPbCorrelation
        '
        Me.cboPbCorrelation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPbCorrelation.Location = New System.Drawing.Point(300, 324)
        Me.cboPbCorrelation.Name = "cboPbCorrelation"
        Me.cboPbCorrelation.Size = New System.Drawing.Size(118, 20)
        Me.cboPbCorrelation.TabIndex = 25
        '
        'lblBoCorrelation
        '
        Me.lblBoCorrelation.Location = New System.Drawing.Point(12, 353)
        Me.lblBoCorrelation.Name = "lblBoCorrelation"
        Me.lblBoCorrelation.Size = New System.Drawing.Size(280, 20)
        Me.lblBoCorrelation.TabIndex = 26
        Me.lblBoCorrelation.Text = "Bo Correlation"
        '
        'cboBoCorrelation
        '
        Me.cboBoCorrelation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBoCorrelation.Location = New System.Drawing.Point(300, 350)
        Me.cboBoCorrelation.Name = "cboBoCorrelation"
        Me.cboBoCorrelation.Size = New System.Drawing.Size(118, 20)
        Me.cboBoCorrelation.TabIndex = 27
        '
        'lblUoCorrelation
        '
        Me.lblUoCorrelation.Location = New System.Drawing.Point(12, 379)
        Me.lblUoCorrelation.Name = "lblUoCorrelation"
        Me.lblUoCorrelation.Size = New System.Drawing.Size(280, 20)
        Me.lblUoCorrelation.TabIndex = 28
        Me.lblUoCorrelation.Text = "Oil Viscosity Correlation"
        '
        'cboUoCorrelation
        '
        Me.cboUoCorrelation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUoCorrelation.Location = New System.Drawing.Point(300, 376)
        Me.cboUoCorrelation.Name = "cboUoCorrelation"
        Me.cboUoCorrelation.Size = New System.Drawing.Size(118, 20)
        Me.cboUoCorrelation.TabIndex = 29
        '
        'lblPb
        '
        Me.lblPb.Location = New System.Drawing.Point(12, 405)
        Me.lblPb.Name = "lblPb"
        Me.lblPb.Size = New System.Drawing.Size(280, 20)
        Me.lblPb.TabIndex = 30
        Me.lblPb.Text = "Bubble Point Pressure [psia]"
        '
        'txtPb
        '
        Me.txtPb.Location = New System.Drawing.Point(300, 402)
        Me.txtPb.Name = "txtPb"
        Me.txtPb.ReadOnly = True
        Me.txtPb.Size = New System.Drawing.Size(118, 20)
        Me.txtPb.TabIndex = 31
        Me.txtPb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNpbRF
        '
        Me.lblNpbRF.Location = New System.Drawing.Point(12, 431)
        Me.lblNpbRF.Name = "lblNpbRF"
        Me.lblNpbRF.Size = New System.Drawing.Size(280, 20)
        Me.lblNpbRF.TabIndex = 32
        Me.lblNpbRF.Text = "Recovery at Bubble Point [fraction]"
        '
        'txtNpbRF
        '
        Me.txtNpbRF.Location = New System.Drawing.Point(300, 428)
        Me.txtNpbRF.Name = "txtNpbRF"
        Me.txtNpbRF.ReadOnly = True
        Me.txtNpbRF.Size = New System.Drawing.Size(118, 20)
        Me.txtNpbRF.TabIndex = 33
        Me.txtNpbRF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNpRF
        '
        Me.lblNpRF.Location = New System.Drawing.Point(12, 457)
        Me.lblNpRF.Name = "lblNpRF"
        Me.lblNpRF.Size = New System.Drawing.Size(280, 20)
        Me.lblNpRF.TabIndex = 34
        Me.lblNpRF.Text = "Recovery at Abandonment [fraction]"
        '
        'txtNpRF
        '
        Me.txtNpRF.Location = New System.Drawing.Point(300, 454)
        Me.txtNpRF.Name = "txtNpRF"
        Me.txtNpRF.ReadOnly = True
        Me.txtNpRF.Size = New System.Drawing.Size(118, 20)
        Me.txtNpRF.TabIndex = 35
        Me.txtNpRF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRsf
        '
        Me.lblRsf.Location = New System.Drawing.Point(12, 483)
        Me.lblRsf.Name = "lblRsf"
        Me.lblRsf.Size = New System.Drawing.Size(280, 20)
        Me.lblRsf.TabIndex = 36
        Me.lblRsf.Text = "Final Producing GOR [scf/stb]"
        '
        'txtRsf
        '
        Me.txtRsf.Location = New System.Drawing.Point(300, 480)
        Me.txtRsf.Name = "txtRsf"
        Me.txtRsf.ReadOnly = True
        Me.txtRsf.Size = New System.Drawing.Size(118, 20)
        Me.txtRsf.TabIndex = 37
        Me.txtRsf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCurve
        '
        Me.lblCurve.Location = New System.Drawing.Point(12, 509)
        Me.lblCurve.Name = "lblCurve"
        Me.lblCurve.Size = New System.Drawing.Size(280, 20)
        Me.lblCurve.TabIndex = 38
        Me.lblCurve.Text = "Best Fit Curve Shape"
        '
        'txtCurve
        '
        Me.txtCurve.Location = New System.Drawing.Point(300, 506)
        Me.txtCurve.Name = "txtCurve"
        Me.txtCurve.ReadOnly = True
        Me.txtCurve.Size = New System.Drawing.Size(118, 20)
        Me.txtCurve.TabIndex = 39
        Me.txtCurve.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnCalculate
        '
        Me.btnCalculate.Location = New System.Drawing.Point(165, 542)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(75, 25)
        Me.btnCalculate.TabIndex = 40
        Me.btnCalculate.Text = "Calculate"
        Me.btnCalculate.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(250, 542)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 25)
        Me.btnOK.TabIndex = 41
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(335, 542)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 25)
        Me.btnCancel.TabIndex = 42
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmDepletion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(430, 579)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCalculate)
        Me.Controls.Add(Me.txtCurve)
        Me.Controls.Add(Me.lblCurve)
        Me.Controls.Add(Me.txtRsf)
        Me.Controls.Add(Me.lblRsf)
        Me.Controls.Add(Me.txtNpRF)
        Me.Controls.Add(Me.lblNpRF)
        Me.Controls.Add(Me.txtNpbRF)
        Me.Controls.Add(Me.lblNpbRF)
        Me.Controls.Add(Me.txtPb)
        Me.Controls.Add(Me.lblPb)
        Me.Controls.Add(Me.cboUoCorrelation)
        Me.Controls.Add(Me.lblUoCorrelation)
        Me.Controls.Add(Me.cboBoCorrelation)
        Me.Controls.Add(Me.lblBoCorrelation)
        Me.Controls.Add(Me.cboPbCorrelation)
        Me.Controls.Add(Me.lblPbCorrelation)
        Me.Controls.Add(Me.txtkrgep)
        Me.Controls.Add(Me.lblkrgep)
        Me.Controls.Add(Me.txtSgc)
        Me.Controls.Add(Me.lblSgc)
        Me.Controls.Add(Me.txtSor)
        Me.Controls.Add(Me.lblSor)
        Me.Controls.Add(Me.txtSwc)
        Me.Controls.Add(Me.lblSwc)
        Me.Controls.Add(Me.txtCf)
        Me.Controls.Add(Me.lblCf)
        Me.Controls.Add(Me.txtCw)
        Me.Controls.Add(Me.lblCw)
        Me.Controls.Add(Me.txtGOR)
        Me.Controls.Add(Me.lblGOR)
        Me.Controls.Add(Me.txtGasGravity)
        Me.Controls.Add(Me.lblGasGravity)
        Me.Controls.Add(Me.txtAPI)
        Me.Controls.Add(Me.lblAPI)
        Me.Controls.Add(Me.txtResTi)
        Me.Controls.Add(Me.lblResTi)
        Me.Controls.Add(Me.txtResPa)
        Me.Controls.Add(Me.lblResPa)
        Me.Controls.Add(Me.txtResPi)
        Me.Controls.Add(Me.lblResPi)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDepletion"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Material Balance Depletion GOR"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblResPi As System.Windows.Forms.Label
    Friend WithEvents txtResPi As System.Windows.Forms.TextBox
    Friend WithEvents lblResPa As System.Windows.Forms.Label
    Friend WithEvents txtResPa As System.Windows.Forms.TextBox
    Friend WithEvents lblResTi As System.Windows.Forms.Label
    Friend WithEvents txtResTi As System.Windows.Forms.TextBox
    Friend WithEvents lblAPI As System.Windows.Forms.Label
    Friend WithEvents txtAPI As System.Windows.Forms.TextBox
    Friend WithEvents lblGasGravity As System.Windows.Forms.Label
    Friend WithEvents txtGasGravity As System.Windows.Forms.TextBox
    Friend WithEvents lblGOR As System.Windows.Forms.Label
    Friend WithEvents txtGOR As System.Windows.Forms.TextBox
    Friend WithEvents lblCw As System.Windows.Forms.Label
    Friend WithEvents txtCw As System.Windows.Forms.TextBox
    Friend WithEvents lblCf As System.Windows.Forms.Label
    Friend WithEvents txtCf As System.Windows.Forms.TextBox
    Friend WithEvents lblSwc As System.Windows.Forms.Label
    Friend WithEvents txtSwc As System.Windows.Forms.TextBox
    Friend WithEvents lblSor As System.Windows.Forms.Label
    Friend WithEvents txtSor As System.Windows.Forms.TextBox
    Friend WithEvents lblSgc As System.Windows.Forms.Label
    Friend WithEvents txtSgc As System.Windows.Forms.TextBox
    Friend WithEvents lblkrgep As System.Windows.Forms.Label
    Friend WithEvents txtkrgep As System.Windows.Forms.TextBox
    Friend WithEvents lblPbCorrelation As System.Windows.Forms.Label
    Friend WithEvents cboPbCorrelation As System.Windows.Forms.ComboBox
    Friend WithEvents lblBoCorrelation As System.Windows.Forms.Label
    Friend WithEvents cboBoCorrelation As System.Windows.Forms.ComboBox
    Friend WithEvents lblUoCorrelation As System.Windows.Forms.Label
    Friend WithEvents cboUoCorrelation As System.Windows.Forms.ComboBox
    Friend WithEvents lblPb As System.Windows.Forms.Label
    Friend WithEvents txtPb As System.Windows.Forms.TextBox
    Friend WithEvents lblNpbRF As System.Windows.Forms.Label
    Friend WithEvents txtNpbRF As System.Windows.Forms.TextBox
    Friend WithEvents lblNpRF As System.Windows.Forms.Label
    Friend WithEvents txtNpRF As System.Windows.Forms.TextBox
    Friend WithEvents lblRsf As System.Windows.Forms.Label
    Friend WithEvents txtRsf As System.Windows.Forms.TextBox
    Friend WithEvents lblCurve As System.Windows.Forms.Label
    Friend WithEvents txtCurve As System.Windows.Forms.TextBox
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
