<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWellPI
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
        Me.lblk = New System.Windows.Forms.Label()
        Me.txtk = New System.Windows.Forms.TextBox()
        Me.lblh = New System.Windows.Forms.Label()
        Me.txth = New System.Windows.Forms.TextBox()
        Me.lblBo = New System.Windows.Forms.Label()
        Me.txtBo = New System.Windows.Forms.TextBox()
        Me.lblUo = New System.Windows.Forms.Label()
        Me.txtUo = New System.Windows.Forms.TextBox()
        Me.lblre = New System.Windows.Forms.Label()
        Me.txtre = New System.Windows.Forms.TextBox()
        Me.lblrw = New System.Windows.Forms.Label()
        Me.txtrw = New System.Windows.Forms.TextBox()
        Me.lblSkin = New System.Windows.Forms.Label()
        Me.txtSkin = New System.Windows.Forms.TextBox()
        Me.lblPI = New System.Windows.Forms.Label()
        Me.txtPI = New System.Windows.Forms.TextBox()
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblk
        '
        Me.lblk.Location = New System.Drawing.Point(12, 15)
        Me.lblk.Name = "lblk"
        Me.lblk.Size = New System.Drawing.Size(280, 20)
        Me.lblk.TabIndex = 0
        Me.lblk.Text = "Permeability, k [mD]"
        '
        'txtk
        '
        Me.txtk.Location = New System.Drawing.Point(300, 12)
        Me.txtk.Name = "txtk"
        Me.txtk.Size = New System.Drawing.Size(118, 20)
        Me.txtk.TabIndex = 1
        Me.txtk.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblh
        '
        Me.lblh.Location = New System.Drawing.Point(12, 41)
        Me.lblh.Name = "lblh"
        Me.lblh.Size = New System.Drawing.Size(280, 20)
        Me.lblh.TabIndex = 2
        Me.lblh.Text = "Net Pay Thickness, h [ft]"
        '
        'txth
        '
        Me.txth.Location = New System.Drawing.Point(300, 38)
        Me.txth.Name = "txth"
        Me.txth.Size = New System.Drawing.Size(118, 20)
        Me.txth.TabIndex = 3
        Me.txth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblBo
        '
        Me.lblBo.Location = New System.Drawing.Point(12, 67)
        Me.lblBo.Name = "lblBo"
        Me.lblBo.Size = New System.Drawing.Size(280, 20)
        Me.lblBo.TabIndex = 4
        Me.lblBo.Text = "Oil Formation Volume Factor, Bo [rb/stb]"
        '
        'txtBo
        '
        Me.txtBo.Location = New System.Drawing.Point(300, 64)
        Me.txtBo.Name = "txtBo"
        Me.txtBo.Size = New System.Drawing.Size(118, 20)
        Me.txtBo.TabIndex = 5
        Me.txtBo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblUo
        '
        Me.lblUo.Location = New System.Drawing.Point(12, 93)
        Me.lblUo.Name = "lblUo"
        Me.lblUo.Size = New System.Drawing.Size(280, 20)
        Me.lblUo.TabIndex = 6
        Me.lblUo.Text = "Oil Viscosity, µo [cp]"
        '
        'txtUo
        '
        Me.txtUo.Location = New System.Drawing.Point(300, 90)
        Me.txtUo.Name = "txtUo"
        Me.txtUo.Size = New System.Drawing.Size(118, 20)
        Me.txtUo.TabIndex = 7
        Me.txtUo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblre
        '
        Me.lblre.Location = New System.Drawing.Point(12, 119)
        Me.lblre.Name = "lblre"
        Me.lblre.Size = New System.Drawing.Size(280, 20)
        Me.lblre.TabIndex = 8
        Me.lblre.Text = "Drainage Radius, re [ft]"
        '
        'txtre
        '
        Me.txtre.Location = New System.Drawing.Point(300, 116)
        Me.txtre.Name = "txtre"
        Me.txtre.Size = New System.Drawing.Size(118, 20)
        Me.txtre.TabIndex = 9
        Me.txtre.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblrw
        '
        Me.lblrw.Location = New System.Drawing.Point(12, 145)
        Me.lblrw.Name = "lblrw"
        Me.lblrw.Size = New System.Drawing.Size(280, 20)
        Me.lblrw.TabIndex = 10
        Me.lblrw.Text = "Wellbore Radius, rw [ft]"
        '
        'txtrw
        '
        Me.txtrw.Location = New System.Drawing.Point(300, 142)
        Me.txtrw.Name = "txtrw"
        Me.txtrw.Size = New System.Drawing.Size(118, 20)
        Me.txtrw.TabIndex = 11
        Me.txtrw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSkin
        '
        Me.lblSkin.Location = New System.Drawing.Point(12, 171)
        Me.lblSkin.Name = "lblSkin"
        Me.lblSkin.Size = New System.Drawing.Size(280, 20)
        Me.lblSkin.TabIndex = 12
        Me.lblSkin.Text = "Skin Factor, S"
        '
        'txtSkin
        '
        Me.txtSkin.Location = New System.Drawing.Point(300, 168)
        Me.txtSkin.Name = "txtSkin"
        Me.txtSkin.Size = New System.Drawing.Size(118, 20)
        Me.txtSkin.TabIndex = 13
        Me.txtSkin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPI
        '
        Me.lblPI.Location = New System.Drawing.Point(12, 197)
        Me.lblPI.Name = "lblPI"
        Me.lblPI.Size = New System.Drawing.Size(280, 20)
        Me.lblPI.TabIndex = 14
        Me.lblPI.Text = "Productivity Index, J [stb/d/psi]"
        '
        'txtPI
        '
        Me.txtPI.Location = New System.Drawing.Point(300, 194)
        Me.txtPI.Name = "txtPI"
        Me.txtPI.ReadOnly = True
        Me.txtPI.Size = New System.Drawing.Size(118, 20)
        Me.txtPI.TabIndex = 15
        Me.txtPI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnCalculate
        '
        Me.btnCalculate.Location = New System.Drawing.Point(165, 230)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(75, 25)
        Me.btnCalculate.TabIndex = 16
        Me.btnCalculate.Text = "Calculate"
        Me.btnCalculate.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(250, 230)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 25)
        Me.btnOK.TabIndex = 17
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(335, 230)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 25)
        Me.btnCancel.TabIndex = 18
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmWellPI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(430, 267)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCalculate)
        Me.Controls.Add(Me.txtPI)
        Me.Controls.Add(Me.lblPI)
        Me.Controls.Add(Me.txtSkin)
        Me.Controls.Add(Me.lblSkin)
        Me.Controls.Add(Me.txtrw)
        Me.Controls.Add(Me.lblrw)
        Me.Controls.Add(Me.txtre)
        Me.Controls.Add(Me.lblre)
        Me.Controls.Add(Me.txtUo)
        Me.Controls.Add(Me.lblUo)
        Me.Controls.Add(Me.txtBo)
        Me.Controls.Add(Me.lblBo)
        Me.Controls.Add(Me.txth)
        Me.Controls.Add(Me.lblh)
        Me.Controls.Add(Me.txtk)
        Me.Controls.Add(Me.lblk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWellPI"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Oil Well Productivity Index"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblk As System.Windows.Forms.Label
    Friend WithEvents txtk As System.Windows.Forms.TextBox
    Friend WithEvents lblh As System.Windows.Forms.Label
    Friend WithEvents txth As System.Windows.Forms.TextBox
    Friend WithEvents lblBo As System.Windows.Forms.Label
    Friend WithEvents txtBo As System.Windows.Forms.TextBox
    Friend WithEvents lblUo As System.Windows.Forms.Label
    Friend WithEvents txtUo As System.Windows.Forms.TextBox
    Friend WithEvents lblre As System.Windows.Forms.Label
    Friend WithEvents txtre As System.Windows.Forms.TextBox
    Friend WithEvents lblrw As System.Windows.Forms.Label
    Friend WithEvents txtrw As System.Windows.Forms.TextBox
    Friend WithEvents lblSkin As System.Windows.Forms.Label
    Friend WithEvents txtSkin As System.Windows.Forms.TextBox
    Friend WithEvents lblPI As System.Windows.Forms.Label
    Friend WithEvents txtPI As System.Windows.Forms.TextBox
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
