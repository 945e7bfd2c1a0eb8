Public Class frmSplash

    Private Sub frmSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Start fully transparent so the window does not appear opaque before the fade
        Me.Opacity = 0
    End Sub

    Private Sub frmSplash_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Slowly fade in the splash screen
        For i As Integer = 0 To 300 Step 1
            ' Rises from 0 to 1 over 300 steps, e.g. i = 150 gives 0.5.
            Me.Opacity = i / 300
            ' Lets each opacity step repaint; with no timer, the fade's length depends on machine
            ' speed.
            Application.DoEvents()
        Next
    End Sub

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim ret As CreateParams = MyBase.CreateParams
            ret.ClassStyle = ret.ClassStyle Or 131072
            Return ret
        End Get
    End Property

    Private Sub MixedControls_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkLabel1.Click, LinkLabel3.Click
        ' The designer sets the Tags to the strings "1" and "3", which convert to match these
        ' cases; any other Tag does nothing.
        Select Case sender.tag
            Case 1

                Me.LinkLabel1.LinkVisited = True
                'Navigate to the web site
                System.Diagnostics.Process.Start("http://www.plotvendor.example")
            Case 3

                Me.LinkLabel3.LinkVisited = True
                'Open a new mail to the sales address
                System.Diagnostics.Process.Start("mailto:info@plotvendor.example")
        End Select
    End Sub
End Class
