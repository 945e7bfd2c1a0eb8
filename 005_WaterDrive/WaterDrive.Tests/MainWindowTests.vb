Imports WaterDrive

' The main window's jobs: its tool buttons, the document count, About, and a tool's recent files.
<Collection("Forms")>
Public Class MainWindowTests

    <Fact>
    Sub AToolButtonOpensTheToolAsAChildAndCountsIt()
        Dim main As Form = Opened(GetType(frmMobility)).MdiParent
        Dim before As Integer = CInt(Member(main, "OpenDocuments"))
        AnswerDialogs(Sub() Click(main, "navbtnArealSweep_Click"))
        Dim child As Form = main.MdiChildren.Last()
        Assert.IsType(GetType(frmArealSweep), child)
        Assert.Equal(before + 1, CInt(Member(main, "OpenDocuments")))
        child.Close()
        Application.DoEvents()
        Assert.Equal(before, CInt(Member(main, "OpenDocuments")))
    End Sub

    <Fact>
    Sub EveryToolButtonOpensItsTool()
        Dim main As Form = Opened(GetType(frmMobility)).MdiParent
        For Each b As String In {"navbtnVerticalConing", "navbtnHorizontalConing", "navbtnHomogen", "navbtnfwWOR", "navbtnRFs", "navbtnMobility",
                                 "navbtnArealSweep", "navbtnDysktraLorenz", "navbtnWDRFs", "navbtnRevWelge", "navbtnEfficiency", "navbtnLayered",
                                 "navbtnHeterogeneity", "navbtnUnits", "navbtnVertSweep", "navbtnDPRecoveryPred", "navbtnSgt", "navbtnCGM",
                                 "navbtnFitCorey", "navbtnCraigLayers", "navbtnLayerAssist", "navbtnLogWORDecline"}
            Dim n As Integer = main.MdiChildren.Length
            Dim msgs = AnswerDialogs(Sub() Click(main, b & "_Click"))
            Assert.True(main.MdiChildren.Length = n + 1, b & " " & String.Join(" ", msgs))
            main.MdiChildren.Last().Close()
        Next
    End Sub

    <Fact>
    Sub AboutShowsTheProgramsOwnName()
        Dim main As Form = Opened(GetType(frmMobility)).MdiParent
        Dim shown As New List(Of String)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If TypeOf f Is frmAbout Then shown.Add(f.Text) : f.Close()
                               Next
                           End Sub
        t.Start()
        Click(main, "AboutButton_Click")
        t.Stop()
        Assert.Equal({"About WaterDrive"}, shown.ToArray())
    End Sub

    <Fact>
    Sub RecentFilesAreKeptAndOpenTheirCase()
        Dim f As Form = Opened(GetType(frmHConing))
        Click(f, "btnExample_Click")
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "p005recent.cnh")
        CallPrivate(f, "SaveData", file)
        Member(f, "m_MruList").Add(file)
        f.Close()
        ' A new window of the tool reads the list back and opens the case from it.
        Dim g As Form = Opened(GetType(frmHConing))
        Dim recent As Object = Member(g, "btnRecentFile")
        Dim item As Object = recent.SubItems(0)
        Assert.EndsWith("p005recent.cnh", CStr(item.Text))
        CallPrivate(item, "RaiseClick")
        Assert.Equal(92, Number(g, "txtOilZone"))
        Assert.Contains("p005recent", g.Text)
    End Sub

End Class
