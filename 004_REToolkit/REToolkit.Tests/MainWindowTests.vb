Imports REToolkit

' The jobs of the main window: open each tool of the side bar, the chart settings, the window
' layout commands and the visual style.
Public Class MainWindowTests

    Private Function ShownMain() As frmMain
        Dim main As New frmMain
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    <Fact>
    Sub EachWiredSideBarButtonOpensItsToolAsAChildWindow()
        Dim main As frmMain = ShownMain()
        Dim expected As New Dictionary(Of String, Type) From {
            {"btnConvert", GetType(frmConvert)}, {"btnPVTCorrelate", GetType(frmPVT)}, {"btnAreaRadius", GetType(frmAreaRadius)},
            {"btnWDRFs", GetType(frmRF)}, {"btnRFs", GetType(frmRFs)}, {"btnDeclineExponents", GetType(frmBackCalcDecline)},
            {"btnMobility", GetType(frmMobility)}, {"btnArealSweep", GetType(frmArealSweep)}, {"btnfwWOR", GetType(frmFwWOR)},
            {"btnOilWellPI", GetType(frmWellPI)}}
        For Each kv In expected
            Dim dialogs = AnswerDialogs(Sub() Press(main, kv.Key))
            Assert.Empty(dialogs)
            Assert.IsType(kv.Value, main.ActiveMdiChild)
            Assert.Same(main, main.ActiveMdiChild.MdiParent)
            If Environment.GetEnvironmentVariable("RETOOLKIT_SHOTS") <> "" Then Shot(IO.Path.Combine(Environment.GetEnvironmentVariable("RETOOLKIT_SHOTS"), kv.Key & ".png"))
        Next
        Assert.Equal(expected.Count, main.MdiChildren.Length)
        main.Close()
    End Sub

End Class
