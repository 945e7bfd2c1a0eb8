''' <summary>
''' Fades the splash window in after it first shows, and routes clicks on two link labels by their
''' Tag.
''' </summary>
Public Class frmSplash

    Private Sub frmSplash_Hidden(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts clear, so the window does not show opaque before the fade.
        Me.Opacity = 0
    End Sub

    Private Sub frmSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        Dim intCounter As Integer

        ' There are 301 steps from 0 to 1; at intCounter 150 the opacity is 0.5.
        For intCounter = 0 To 300
            Me.Opacity = intCounter / 300.0
            ' Without DoEvents the loop would block repainting, so only the final opacity would
            ' show.
            Application.DoEvents()
        Next

    End Sub

    Private Sub MixedControls_Enter(sender As System.Object, e As System.EventArgs) Handles LinkLabel1.Click, LinkLabel3.Click
        ' Tag 1 opens a web page and Tag 3 a mail link; any other Tag does nothing.
        Select Case sender.tag
            Case 1
                LinkLabel1.LinkVisited = True
                System.Diagnostics.Process.Start("http://www.toolkitvendor.example")
            Case 3
                LinkLabel3.LinkVisited = True
                System.Diagnostics.Process.Start("mailto:info@toolkitvendor.example")
        End Select

    End Sub
End Class
