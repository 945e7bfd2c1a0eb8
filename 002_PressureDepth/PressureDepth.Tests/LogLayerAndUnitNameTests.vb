Imports PressureDepth

' Logs on a new case, Delete Log of the Excess chart's log, layer colours in a saved case, a layer
' name in use and the unit names in the intersection labels and the Gradients DP prompt.
Public Class LogLayerAndUnitNameTests

    ''' <summary>
    ''' Each test class instance gets its own folder under the temp path, named with a fresh Guid,
    ''' so the files written by one test never meet those of another.
    ''' </summary>
    Private ReadOnly tmp As String = Path.Combine(Path.GetTempPath(), "pdtests-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(tmp)
    End Sub

    <Fact>
    Public Sub NewCase_AddLogAndImport_PlotsTheLogChart()
        Dim file As String = Path.Combine(tmp, "log.las")
        ' Writes 50 lines, each holding a depth and a value separated by a space: depths run 7400
        ' to 7449 and values cycle through 50 to 79, so i = 35 gives "7435 55".
        IO.File.WriteAllLines(file, Enumerable.Range(0, 50).Select(Function(i) (7400 + i).ToString() & " " & (50 + i Mod 30).ToString()))
        Using f = Started()
            Press(f.NewDocumentButton)
            ' Steps answers the first window opened with "W1" and the second with the date; Typing
            ' fills the first text box or drop-down combo box and presses OK, Save or Open.
            Answer(Sub() Press(f.btnAddWell), Steps(Typing("W1"), Typing("01-Jan-2020")))
            ' The first window is answered with its Yes button and the second gets the log name.
            Answer(Sub() Press(f.btnAddLog), Steps(Clicking("Yes"), Typing("GR1")))
            Answer(Sub() Press(f.btnImportCSV3), Typing(file))
            ' One point is expected for each of the 50 lines written.
            Assert.Equal(50, f.NoPoints_Logs(1))
            Assert.Equal(50, f.ChartLog.Series(f.ChartLogSeriesName(1)).Points.Count)
        End Using
    End Sub

    <Fact>
    Public Sub DeleteLog_PickedInTheExcessChart_RemovesIt()
        Using f = Example()
            ' The lists ending in 2 get their selections before lstLogName, so the log is also
            ' picked on the Excess side when the delete runs.
            f.lstWellName2.SelectedIndex = 0 : f.lstPVTName2.SelectedIndex = 0 : f.lstLogName2.SelectedIndex = 0
            f.lstLogName.SelectedIndex = 0
            ' The series name is read before the delete, while the log still exists.
            Dim series As String = f.LogSeriesName(1)
            Answer(Sub() Press(f.btnDelLog), Clicking("Yes"))
            Assert.Equal(0, f.NoLogs)
            ' IndexOf gives -1 when no series bears the name.
            Assert.Equal(-1, f.chartExcess.Series.IndexOf(series))
            Assert.Equal(0, f.lstLogName2.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub LayerOfTwoWells_KeepsItsColourThroughSaveAndOpen()
        Dim file As String = Path.Combine(tmp, "layers.pdp")
        Using f = Started()
            Answer(Sub() Press(f.btnAddWell), Steps(Typing("W1"), Typing("01-Jan-2020")))
            Answer(Sub() Press(f.btnAddWell), Steps(Typing("W2"), Typing("01-Jan-2020")))
            Answer(Sub() Press(f.btnAddLayer), Typing("Sand"))
            ' The colour of well 1's layer series is kept before saving so it can be compared
            ' after the case is reopened.
            Dim drawn As Color = f.chartMain.Series(f.LayerSeriesName(1, 1)).Color
            Answer(Sub() Press(f.SaveDocumentAsButton), Typing(file))
            ' A new document empties the case, so everything checked afterwards must come back
            ' from the file.
            Press(f.NewDocumentButton)
            Answer(Sub() Press(f.OpenDocumentButton), Typing(file))
            Assert.Equal(2, f.NoWells)
            ' Comparing ToArgb checks only the colour's channels, not whether it was built from a
            ' named colour.
            Assert.Equal(drawn.ToArgb(), f.chartMain.Series(f.LayerSeriesName(2, 1)).Color.ToArgb())
            ' An alpha of 255 means well 1's layer is drawn fully opaque after reopening.
            Assert.Equal(255, f.chartMain.Series(f.LayerSeriesName(1, 1)).Color.A)
        End Using
    End Sub

    <Fact>
    Public Sub AddLayer_WithANameInUse_IsRefusedAndTheLayersStay()
        Using f = Started()
            Answer(Sub() Press(f.btnAddWell), Steps(Typing("W1"), Typing("01-Jan-2020")))
            Answer(Sub() Press(f.btnAddLayer), Typing("Sand"))
            Answer(Sub() Press(f.btnAddLayer), Typing("Sand"))
            ' Messages is filled by Answer from each message box it closes during this call.
            Assert.Contains(Messages, Function(m) m.Contains("Layer name already exists"))
            Assert.Equal(1, NoLayers)
            Assert.Equal(1, f.chkListLayerDisplay.Items.Count)
            ' The layer series is named after the well, a space and the layer, so exactly one "W1
            ' Sand" must remain.
            Assert.Equal(1, f.chartMain.Series.Cast(Of DataVisualization.Charting.Series).Count(Function(s) s.Name = "W1 Sand"))
        End Using
    End Sub

    <Fact>
    Public Sub MetricUnits_IntersectionLabelsAndGradientsDPPromptNameTheUnits()
        Using f = Example()
            f.cboUnitsDepth.SelectedIndex = 1
            f.cboUnitsPressure.SelectedIndex = 1
            ' The label must be a number, " bar ", a number and " metres", with nothing around
            ' them.
            Assert.Matches("^[0-9.]+ bar [0-9.]+ metres$", IntersectLabel(1))
            Assert.Equal(IntersectLabel(1), f.chartMain.Series(IntersectName(1)).Points(0).Label)

            Dim prompt As String = Nothing
            ' The first window is the gradient-pair dialog: it picks fluids 1 and 2 and confirms.
            Dim pick As Action(Of Form) = Sub(d As Form)
                                              Dim g = CType(d, frmIntersectGrad)
                                              g.cboFluid1.SelectedIndex = 1 : g.cboFluid2.SelectedIndex = 2
                                              g.btnOK.PerformClick()
                                          End Sub
            ' The second window's label texts are gathered before 2300 is typed, so the prompt can
            ' be checked after Answer returns.
            Dim ask As Action(Of Form) = Sub(d As Form)
                                             prompt = String.Join(" ", All(d).OfType(Of Label).Select(Function(l) l.Text))
                                             Typing("2300")(d)
                                         End Sub
            ' Steps hands out one answer per window in the order the windows open; any later
            ' window is closed by Answer itself.
            Answer(Sub() Press(f.mbtnCalcDP), Steps(pick, ask, Clicking("OK")))
            Assert.Contains("Please input a Depth value in metres", prompt)
            ' The first units are put back, as the other tests that change them do.
            f.cboUnitsDepth.SelectedIndex = 0 : f.cboUnitsPressure.SelectedIndex = 0
        End Using
    End Sub

End Class
