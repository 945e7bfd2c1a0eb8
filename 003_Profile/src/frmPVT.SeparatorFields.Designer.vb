Partial Class frmPVT
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblSepP1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSepT3 As System.Windows.Forms.TextBox
    Friend WithEvents lblSepT3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSepP3 As System.Windows.Forms.TextBox
    Friend WithEvents lblSepP3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSepT4 As System.Windows.Forms.TextBox
    Friend WithEvents lblSepT4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSepP4 As System.Windows.Forms.TextBox
    Friend WithEvents lblSepP4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSepT5 As System.Windows.Forms.TextBox
    Friend WithEvents lblSepT5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSepP5 As System.Windows.Forms.TextBox
    Friend WithEvents lblSepP5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
End Class
