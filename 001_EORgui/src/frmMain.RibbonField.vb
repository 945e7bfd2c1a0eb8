' Makes the main form a ribbon form with an event-raising ribbon control.
Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

#Region " Windows Form Designer generated code "

    Private WithEvents c1Ribbon1 As C1.Win.C1Ribbon.C1Ribbon
#End Region

End Class
