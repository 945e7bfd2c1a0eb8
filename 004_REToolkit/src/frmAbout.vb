' frmAbout: the About box of each program (no part held one). It shows the running program's
' own title, version and copyright from My.Application.Info and closes with OK. It names no root
' namespace, so every part links this one file.
Public Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim title As String = My.Application.Info.Title
        If title = "" Then title = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        Me.Text = "About " & title
        lblTitle.Text = title
        lblVersion.Text = "Version " & My.Application.Info.Version.ToString
        lblCopyright.Text = My.Application.Info.Copyright
        lblCompany.Text = My.Application.Info.CompanyName
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

End Class
