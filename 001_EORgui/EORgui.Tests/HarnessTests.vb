Public Class HarnessTests
    <Fact>
    Sub OpenEachForm()
        Dim main As New EORgui.frmMain
        main.Show()
        Application.DoEvents()
        For Each b In New String() {"btnQuickScreen", "mnuC02Execute", "mnuPolymerExecute", "mnuChemicalExecute", "mnuInsituExecute", "mnuSteamExecute", "mnuInfillExecute"}
            Try
                Dim caps = AnswerDialogs(Sub() Press(main, b))
                Console.WriteLine(b & " opened; dialogs: " & String.Join("|", caps) & " children " & main.MdiChildren.Length)
                Dim child = main.ActiveMdiChild
                If child IsNot Nothing AndAlso child.GetType.GetMethod("btnExample_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) IsNot Nothing Then
                    caps = AnswerDialogs(Sub() CallPrivate(child, "btnExample_Click", Nothing, EventArgs.Empty))
                    Console.WriteLine("  example dialogs: " & String.Join("|", caps))
                End If
                child.WindowState = FormWindowState.Maximized
                Application.DoEvents()
                Shot("/tmp/p001_" & b & ".png")
            Catch ex As Exception
                Console.WriteLine(b & " FAILED " & ex.ToString())
            End Try
        Next
        main.Close()
    End Sub
End Class
