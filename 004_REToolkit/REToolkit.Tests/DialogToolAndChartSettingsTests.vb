Imports REToolkit

' The side bar's dialog tools close with their own buttons; the chart settings reach the PVT charts.
Public Class DialogToolAndChartSettingsTests

    <Fact>
    Sub EachDialogToolClosesWithItsButton()
        Dim main As New frmMain
        main.Show()
        Application.DoEvents()
        ' side bar button, tool, the button that closes it
        Dim tools = {Tuple.Create("btnAreaRadius", GetType(frmAreaRadius), "btnOK"), Tuple.Create("btnWDRFs", GetType(frmRF), "ButtonX2"),
                     Tuple.Create("btnDeclineExponents", GetType(frmBackCalcDecline), "ButtonX2"), Tuple.Create("btnOilWellPI", GetType(frmWellPI), "btnCancel")}
        For Each tool In tools
            Dim shown As Form = Nothing
            ' The side bar press can block while a tool is shown as a dialog, so its closing
            ' button is pressed from a 50 ms timer tick, which still runs inside the dialog's
            ' message loop.
            Dim t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   t.Stop()
                                   ' First finds the open form of the tool's type; the timer was
                                   ' stopped above, so this runs once per tool.
                                   shown = Application.OpenForms.Cast(Of Form).First(Function(f) f.GetType() Is tool.Item2)
                                   Press(shown, tool.Item3)
                               End Sub
            t.Start()
            Press(main, tool.Item1)
            Dim waited As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
            ' Messages are pumped until the tick has run, with a 5 second bound.
            Do While shown Is Nothing And waited.ElapsedMilliseconds < 5000
                Application.DoEvents()
            Loop
            t.Dispose()
            ' A tool that closed is no longer visible; the tool's type name labels a failure.
            Assert.False(shown.Visible, tool.Item2.Name)
        Next
        main.Close()
    End Sub

    <Fact>
    Sub AChartSettingChangedInTheGridShowsOnAPvtChartDrawnAfter()
        Dim main As New frmMain
        main.Show()
        Application.DoEvents()
        ' The grid edits the AppSettings object directly, so setting its properties here acts as
        ' the grid would.
        Dim options As AppSettings = Member(main, "chtPropertyGrid").SelectedObject
        ' The old values are kept so the test can put them back for the tests that follow.
        Dim width As String = options.pgXAxisWidth, grid As Color = options.pgYGridColor
        ' The width is held as text: "3" must come out as a LineWidth of 3 on the chart.
        options.pgXAxisWidth = "3"
        options.pgYGridColor = Color.Red
        Press(main, "btnPVTCorrelate")
        Dim f As frmPVT = main.ActiveMdiChild
        f.txtPressureW.Text = "3000" : f.txtTemperatureW.Text = "200" : f.txtSalinity.Text = "30000" : f.txtwMinPress.Text = "1000" : f.txtwPSteps.Text = "4"
        ' The chart is drawn only now, after the settings changed, so it has to pick up the new
        ' width and grid colour.
        Press(f, "btnCalculateWater")
        Dim area = f.chartWater.ChartAreas(0)
        Assert.Equal(3, area.AxisX.LineWidth)
        Assert.Equal(Color.Red, area.AxisY.MajorGrid.LineColor)
        options.pgXAxisWidth = width
        options.pgYGridColor = grid
        main.Close()
    End Sub

End Class
