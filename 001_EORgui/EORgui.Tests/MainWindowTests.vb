Imports EORgui

' The jobs of the main window: open each model, its chart settings, About, help, screen capture
' and the window layout commands.
Public Class MainWindowTests

    Private Function ShownMain() As frmMain
        ' Shows the window and lets pending messages run, so its Load has finished before the test
        ' touches it.
        Dim main As New frmMain
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    <Fact>
    Sub EachSideBarButtonOpensItsModelAsAChildWindow()
        Dim main As frmMain = ShownMain()
        Dim expected As New Dictionary(Of String, Type) From {
            {"btnQuickScreen", GetType(frmQuickScreen)}, {"mnuC02Execute", GetType(frmCO2Flood)},
            {"mnuPolymerExecute", GetType(frmPolymer)}, {"mnuChemicalExecute", GetType(frmChemicalFlood)},
            {"mnuInsituExecute", GetType(frmCombustion)}, {"mnuSteamExecute", GetType(frmSteamFlood)},
            {"mnuInfillExecute", GetType(frmInfill)}}
        For Each kv In expected
            ' Each press must raise no dialog and leave a new child of the expected type active,
            ' owned by this main window.
            Dim dialogs = AnswerDialogs(Sub() Press(main, kv.Key))
            Assert.Empty(dialogs)
            Assert.IsType(kv.Value, main.ActiveMdiChild)
            Assert.Same(main, main.ActiveMdiChild.MdiParent)
        Next
        ' Seven presses leave seven children, so no model window is reused.
        Assert.Equal(7, main.MdiChildren.Length)
        main.Close()
    End Sub

    <Fact>
    Sub StartCopiesTheSavedChartSettingsSoChartsCanBeBuilt()
        Dim main As frmMain = ShownMain()
        ' The main window's start copies LegendFont from the saved settings into _Shared.
        Assert.Equal(EORgui.My.MySettings.Default.LegendFont, _Shared.LegendFont)
        Assert.True(_Shared.LegendFontSize > 0)
        Assert.IsType(Of AppSettings)(Member(main, "chtPropertyGrid").SelectedObject)
        main.Close()
    End Sub

    <Fact>
    Sub ChartSettingsAreReadBackUnderTheNamesTheyAreSavedUnder()
        Dim main As frmMain = ShownMain()
        ' Sets the values through a fresh AppSettings, the type the chart property grid shows.
        Dim grid As New AppSettings
        grid.pgChartBackColor = Color.Honeydew          ' chart border back colour
        grid.pgChartChartBackColor = Color.Lavender     ' chart area back colour
        grid.pgLegendDock = "Bottom"
        main.Close()
        ' Blanks the shared copies, so only the next start can fill them back.
        _Shared.ChartBackColor = Color.Empty
        _Shared.ChartChartBackColor = Color.Empty
        _Shared.LegendDock = ""
        Dim again As frmMain = ShownMain()
        ' Colours are compared as ARGB values, because Color equality also compares whether the
        ' colour is named.
        Assert.Equal(Color.Honeydew.ToArgb, _Shared.ChartBackColor.ToArgb)
        Assert.Equal(Color.Lavender.ToArgb, _Shared.ChartChartBackColor.ToArgb)
        Assert.Equal("Bottom", _Shared.LegendDock)
        again.Close()
    End Sub

    <Fact>
    Sub TheSettingsSavedOnExitAreReadBackOnTheNextStart()
        ' Starts from the defaults, as a first start does: no saved file (Mono keeps it under
        ' <LocalApplicationData>/<company>/<program>_<evidence>).
        Dim root As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        ' Deletes every folder starting with EORgui.Tests under any company folder, with their
        ' contents.
        For Each company In Directory.GetDirectories(root)
            For Each program In Directory.GetDirectories(company, "EORgui.Tests*")
                Directory.Delete(program, True)
            Next
        Next
        Dim settings As EORgui.My.MySettings = EORgui.My.MySettings.Default
        ' Reload reads the settings as they now stand, with no saved file, before they are
        ' recorded.
        settings.Reload()
        Dim label As Color = settings.AxisLabelColor, font As String = settings.LegendFont
        Dim onExit = GetType(EORgui.My.MySettings).GetMethod("AutoSaveSettings", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
        ' Invokes the private shared AutoSaveSettings with a Nothing sender, as happens on exit.
        onExit.Invoke(Nothing, New Object() {Nothing, EventArgs.Empty})
        ' Reloading reads what that save wrote; it must match the values recorded before.
        settings.Reload()
        Assert.Equal(label, settings.AxisLabelColor)
        Assert.Equal(font, settings.LegendFont)
    End Sub

    <Fact>
    Sub AboutShowsTheProgramsOwnTitle()
        Dim main As frmMain = ShownMain()
        Dim dialogs = AnswerDialogs(Sub() Press(main, "AboutButton"))
        Assert.Equal({"About EORgui - Enhanced Oil Recovery Screening Software"}, dialogs.ToArray)
        main.Close()
    End Sub

    <Fact>
    Sub HelpWithoutItsFileSaysSo()
        Dim main As frmMain = ShownMain()
        Dim dialogs = AnswerDialogs(Sub() Press(main, "F1HelpButton"))
        ' With no help file present, the only dialog expected is the one captioned Load Error.
        Assert.Equal({"Load Error"}, dialogs.ToArray)
        main.Close()
    End Sub

    <Fact>
    Sub ScreenCaptureTakesThePictureOfTheWindow()
        ' Mono's clipboard carries text only, so the picture itself is checked through the
        ' routine the button hands to the clipboard.
        Dim main As frmMain = ShownMain()
        Dim dialogs = AnswerDialogs(Sub() Press(main, "btnScreenCapture"))
        Assert.Equal({"EORgui"}, dialogs.ToArray)
        ' Compares the screenshot with the part of the client area that lies on screen. The client
        ' rectangle is turned into screen coordinates and clipped to the virtual screen, so a
        ' window that reaches past the screen's edge still matches.
        Dim img As Image = ScreenCapture.GrabWindow(main.Handle.ToInt32)
        Dim visible As Rectangle = Rectangle.Intersect(main.RectangleToScreen(main.ClientRectangle), SystemInformation.VirtualScreen)
        Assert.Equal(visible.Size, img.Size)
        main.Close()
    End Sub

    <Fact>
    Sub TileAndCascadeArrangeTheChildWindows()
        Dim main As frmMain = ShownMain()
        Press(main, "mnuC02Execute")
        Press(main, "mnuInfillExecute")
        Dim a As Form = main.MdiChildren(0), b As Form = main.MdiChildren(1)
        ' Tiling vertically puts the two children side by side: same Top, different Left.
        Press(main, "btnTileVertical")
        Assert.Equal(a.Top, b.Top)
        Assert.NotEqual(a.Left, b.Left)
        ' Tiling horizontally stacks them: same Left, different Top.
        Press(main, "btnTileHorizontal")
        Assert.Equal(a.Left, b.Left)
        Assert.NotEqual(a.Top, b.Top)
        ' A cascade offsets both Left and Top.
        Press(main, "btnCascade")
        Assert.NotEqual(a.Left, b.Left)
        Assert.NotEqual(a.Top, b.Top)
        main.Close()
    End Sub

    <Fact>
    Sub ExitClosesTheMainWindowAndItsModels()
        Dim main As frmMain = ShownMain()
        Press(main, "mnuC02Execute")
        Dim child As Form = main.ActiveMdiChild
        ' ExitButton must dispose both the main window and its open model.
        Press(main, "ExitButton")
        Assert.True(main.IsDisposed)
        Assert.True(child.IsDisposed)
    End Sub

End Class
