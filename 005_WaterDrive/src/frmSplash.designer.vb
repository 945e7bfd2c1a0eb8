<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplash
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
    Friend WithEvents txtNoTrials As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblNoTrials As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtNoDays As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblNoDays As DevComponents.DotNetBar.LabelX
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSplash))
        Me.txtNoTrials = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblNoTrials = New DevComponents.DotNetBar.LabelX()
        Me.txtNoDays = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblNoDays = New DevComponents.DotNetBar.LabelX()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label6 = New DevComponents.DotNetBar.LabelX()
        Me.btnOK = New DevComponents.DotNetBar.ButtonX()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager()
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtNoTrials
        '
        Me.txtNoTrials.Border.Class = "TextBoxBorder"
        Me.txtNoTrials.Enabled = False
        Me.txtNoTrials.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtNoTrials.Location = New System.Drawing.Point(175, 10)
        Me.txtNoTrials.Name = "txtNoTrials"
        Me.txtNoTrials.Size = New System.Drawing.Size(90, 21)
        Me.txtNoTrials.TabIndex = 6
        '
        'lblNoTrials
        '
        Me.lblNoTrials.BackgroundStyle.Class = ""
        Me.lblNoTrials.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNoTrials.Location = New System.Drawing.Point(20, 10)
        Me.lblNoTrials.Name = "lblNoTrials"
        Me.lblNoTrials.PaddingRight = 2
        Me.lblNoTrials.Size = New System.Drawing.Size(150, 20)
        Me.lblNoTrials.TabIndex = 5
        Me.lblNoTrials.Text = "Number of trials left"
        Me.lblNoTrials.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtNoDays
        '
        Me.txtNoDays.Border.Class = "TextBoxBorder"
        Me.txtNoDays.Enabled = False
        Me.txtNoDays.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtNoDays.Location = New System.Drawing.Point(430, 10)
        Me.txtNoDays.Name = "txtNoDays"
        Me.txtNoDays.Size = New System.Drawing.Size(90, 21)
        Me.txtNoDays.TabIndex = 8
        '
        'lblNoDays
        '
        Me.lblNoDays.BackgroundStyle.Class = ""
        Me.lblNoDays.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNoDays.Location = New System.Drawing.Point(275, 10)
        Me.lblNoDays.Name = "lblNoDays"
        Me.lblNoDays.PaddingRight = 2
        Me.lblNoDays.Size = New System.Drawing.Size(150, 20)
        Me.lblNoDays.TabIndex = 7
        Me.lblNoDays.Text = "Number of days left"
        Me.lblNoDays.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(285, 170)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(190, 23)
        Me.LinkLabel1.TabIndex = 41
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Tag = "1"
        Me.LinkLabel1.Text = "www.SollaBex.example"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(70, 45)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(400, 108)
        Me.PictureBox1.TabIndex = 66
        Me.PictureBox1.TabStop = False
        '
        'Label6
        '
        Me.Label6.BackgroundStyle.Class = ""
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(75, 185)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(205, 23)
        Me.Label6.TabIndex = 68
        Me.Label6.Text = "For a full license please contact : "
        '
        'btnOK
        '
        Me.btnOK.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOK.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnOK.Location = New System.Drawing.Point(445, 255)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 69
        Me.btnOK.Text = "OK"
        '
        'LinkLabel3
        '
        Me.LinkLabel3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel3.Location = New System.Drawing.Point(285, 200)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(190, 23)
        Me.LinkLabel3.TabIndex = 70
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Tag = "3"
        Me.LinkLabel3.Text = "info@SollaBex.example"
        Me.LinkLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2010Blue
        '
        'frmSplash
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(554, 288)
        Me.Controls.Add(Me.LinkLabel3)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.txtNoTrials)
        Me.Controls.Add(Me.lblNoTrials)
        Me.Controls.Add(Me.txtNoDays)
        Me.Controls.Add(Me.lblNoDays)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSplash"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Number of Trials or Days Left !!"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnOK As DevComponents.DotNetBar.ButtonX
    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
End Class
