Imports REToolkit

' The jobs of the main window: open each tool of the side bar, the chart settings, the window
' layout commands and the visual style.
Public Class MainWindowTests

    ''' <summary>
    ''' DoEvents lets the window's start-up work finish before a test reads its settings.
    ''' </summary>
    Private Function ShownMain() As frmMain
        Dim main As New frmMain
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    <Fact>
    Sub EachWiredSideBarButtonOpensItsToolAsAChildWindow()
        Dim main As frmMain = ShownMain()
        ' Area/Radius, Waterdrive RF, Decline Exponents and Oil Well PI open as dialogs (DialogToolAndChartSettingsTests).
        Dim expected As New Dictionary(Of String, Type) From {
            {"btnConvert", GetType(frmConvert)}, {"btnPVTCorrelate", GetType(frmPVT)}, {"btnRFs", GetType(frmRFs)},
            {"btnMobility", GetType(frmMobility)}, {"btnArealSweep", GetType(frmArealSweep)}, {"btnfwWOR", GetType(frmFwWOR)}}
        For Each kv In expected
            ' Each press must raise no message box and leave the expected form as the active child
            ' of this main window.
            Dim dialogs = AnswerDialogs(Sub() Press(main, kv.Key))
            Assert.Empty(dialogs)
            Assert.IsType(kv.Value, main.ActiveMdiChild)
            Assert.Same(main, main.ActiveMdiChild.MdiParent)
            ' A picture is saved only when RETOOLKIT_SHOTS names a folder; the file is named after
            ' the button.
            If Environment.GetEnvironmentVariable("RETOOLKIT_SHOTS") <> "" Then Shot(IO.Path.Combine(Environment.GetEnvironmentVariable("RETOOLKIT_SHOTS"), kv.Key & ".png"))
        Next
        ' Six buttons give six children, so no press opened a second window or replaced one.
        Assert.Equal(expected.Count, main.MdiChildren.Length)
        main.Close()
    End Sub

    <Fact>
    Sub StartLoadsTheSavedSettingsAndTheChartOptions()
        Dim main As frmMain = ShownMain()
        ' The start copies the saved axis font into AxisFont.
        Assert.Equal(REToolkit.MySettings.Default.AxisFont, AxisFont)
        Assert.True(ReportFontSize > 0)
        Assert.IsType(Of AppSettings)(Member(main, "chtPropertyGrid").SelectedObject)
        main.Close()
    End Sub

    <Fact>
    Sub AnOptionChangedInTheChartOptionsGridIsKeptAndUsed()
        Dim main As frmMain = ShownMain()
        Dim options As AppSettings = Member(main, "chtPropertyGrid").SelectedObject
        ' The current colour is kept so it can be put back at the end.
        Dim before As Color = SelectResultBoxColor
        options.pgXAxisStyle = "Dash"
        ' The grid stores the text "Dash" in the settings as its index, 1, as soon as it is set.
        Assert.Equal(1, REToolkit.MySettings.Default.XAxisStyle)
        ' A tool opened afterwards shows its results in the colour picked.
        options.pgResultBoxColor = Color.Khaki
        Press(main, "btnPVTCorrelate")
        ' The PVT form, opened only after the change, paints its result boxes such as lblBw in the
        ' new colour.
        Assert.Equal(Color.Khaki, Member(main.ActiveMdiChild, "lblBw").BackColor)
        options.pgResultBoxColor = before
        options.pgXAxisStyle = "Solid"
        main.Close()
    End Sub

    <Fact>
    Sub TileAndCascadeArrangeTheChildWindows()
        Dim main As frmMain = ShownMain()
        Press(main, "btnConvert")
        Press(main, "btnfwWOR")
        ' Side by side: the same top, different lefts.
        Press(main, "btnTileVertical")
        Dim a As Form = main.MdiChildren(0), b As Form = main.MdiChildren(1)
        Assert.Equal(a.Top, b.Top)
        Assert.NotEqual(a.Left, b.Left)
        ' Stacked: the same left, different tops.
        Press(main, "btnTileHorizontal")
        Assert.Equal(a.Left, b.Left)
        Assert.NotEqual(a.Top, b.Top)
        ' Cascade offsets the two windows both across and down.
        Press(main, "btnCascade")
        Assert.NotEqual(a.Left, b.Left)
        Assert.NotEqual(a.Top, b.Top)
        main.Close()
    End Sub

    <Fact>
    Sub AColourSchemeToggleSetsAndKeepsTheVisualStyle()
        Dim main As frmMain = ShownMain()
        ' The toggle stores the style's name in the settings, applies it to the StyleManager and
        ' releases the other toggle.
        Press(main, "silver2010Button")
        Assert.Equal("Office2010Silver", REToolkit.MySettings.Default.VisualStyle)
        Assert.Equal(DevComponents.DotNetBar.eStyle.Office2010Silver, DevComponents.DotNetBar.StyleManager.Style)
        Assert.False(Member(main, "windows7Button").Pressed)
        Press(main, "windows7Button")
        Assert.Equal("Windows7", REToolkit.MySettings.Default.VisualStyle)
        main.Close()
    End Sub

    <Fact>
    Sub AboutHelpAndScreenCapture()
        Dim main As frmMain = ShownMain()
        ' The About box is answered and its text is not checked.
        AnswerDialogs(Sub() Press(main, "AboutButton"))
        ' No help program stands beside the program here, which the help button says.
        Assert.Equal({"Error loading help file REToolkit_Help.exe"}, AnswerDialogs(Sub() Press(main, "F1HelpButton")).ToArray())
        Assert.Equal({"Active Screen Successfully Captured to Clipboard"}, AnswerDialogs(Sub() Press(main, "btnScreenCapture")).ToArray())
        ' Exit leaves the main window hidden.
        Press(main, "ExitButton")
        Assert.False(main.Visible)
    End Sub

End Class
