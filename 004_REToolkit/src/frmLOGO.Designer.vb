<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLOGO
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
    Friend WithEvents pictLOGO As System.Windows.Forms.PictureBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLOGO))
        Me.pictLOGO = New System.Windows.Forms.PictureBox()
        CType(Me.pictLOGO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pictLOGO
        '
        Me.pictLOGO.Image = CType(resources.GetObject("pictLOGO.Image"), System.Drawing.Image)
        Me.pictLOGO.Location = New System.Drawing.Point(5, 5)
        Me.pictLOGO.Name = "pictLOGO"
        Me.pictLOGO.Size = New System.Drawing.Size(400, 108)
        Me.pictLOGO.TabIndex = 0
        Me.pictLOGO.TabStop = False
        '
        'frmLOGO
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(412, 126)
        Me.Controls.Add(Me.pictLOGO)
        Me.Name = "frmLOGO"
        Me.Text = "frmLOGO"
        CType(Me.pictLOGO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
