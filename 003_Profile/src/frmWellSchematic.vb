''' <summary>
''' Window form whose only behavior is ORing an extra bit (&amp;H20000) into its window class style
''' before the handle is created; its Load handler does nothing.
''' </summary>
Public Class frmWellSchematic

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or &H20000
            Return cp
        End Get
    End Property

    Private Sub frmWellSchematic_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
