' Shows a splash window that picks a DotNetBar visual style from the shared myVisualStyle string,
' fades itself in once shown, and opens a web page or mail link when one of two link labels is
' clicked. Load must hide the form before Shown runs the fade.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Public Class frmSplash

    Private Sub frmSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' A style name that matches none of these branches, including an empty one, leaves the
        ' StyleManager style unchanged.
        If myVisualStyle = "Office2007Blue" Then
            DevComponents.DotNetBar.StyleManager.Style = eStyle.Office2007Blue
        ElseIf myVisualStyle = "Office2007Silver" Then
            DevComponents.DotNetBar.StyleManager.Style = eStyle.Office2007Silver
        ElseIf myVisualStyle = "Office2007Black" Then
            DevComponents.DotNetBar.StyleManager.Style = eStyle.Office2007Black
        ElseIf myVisualStyle = "Office2010Blue" Then
            DevComponents.DotNetBar.StyleManager.Style = eStyle.Office2010Blue
        ElseIf myVisualStyle = "Office2010Silver" Then
            DevComponents.DotNetBar.StyleManager.Style = eStyle.Office2010Silver
        ElseIf myVisualStyle = "Office2010Black" Then
            DevComponents.DotNetBar.StyleManager.Style = eStyle.Office2010Black
        ElseIf myVisualStyle = "Windows7" Then
            DevComponents.DotNetBar.StyleManager.Style = eStyle.Windows7Blue
        End If

        ' Starting fully transparent keeps the form from showing at full opacity before the fade
        ' in Shown begins.
        Me.Opacity = 0

    End Sub

    Private Sub frmSplash_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        Dim i As Integer

        ' 301 steps take Opacity from 0 to 1, so Shown returns only after the fade ends.
        For i = 0 To 300
            ' VB's / gives a Double, so i = 150 yields 0.5 rather than zero.
            Me.Opacity = i / 300            ' Set opacity.
            ' Pumping messages here also lets other queued events run before the fade ends.
            Application.DoEvents()          ' Allow window to update.
        Next i

    End Sub

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As System.Windows.Forms.CreateParams = MyBase.CreateParams
            ' Adds the Win32 CS_DROPSHADOW class style so the window gets a drop shadow.
            cp.ClassStyle = cp.ClassStyle Or &H20000
            Return cp
        End Get
    End Property

    Private Sub MixedControls_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkLabel1.Click, LinkLabel3.Click
        ' The Tag is read late-bound and matched against 1 or 3; any other value does nothing.
        Select Case sender.tag

            Case 1      '   web site
                LinkLabel1.LinkVisited = True
                System.Diagnostics.Process.Start("http://www.SollaBex.example")

            Case 3      '   email
                LinkLabel3.LinkVisited = True
                System.Diagnostics.Process.Start("mailto:info@SollaBex.example")

        End Select

    End Sub
End Class
