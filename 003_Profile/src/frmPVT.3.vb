Imports DevComponents.DotNetBar

Partial Public Class frmPVT
    Inherits System.Windows.Forms.Form

End Class
