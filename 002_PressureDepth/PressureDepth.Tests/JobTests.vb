Imports PressureDepth

' One test a job of the main window, each through the handler its button calls.
Public Class JobTests

    Private ReadOnly tmp As String = Path.Combine(Path.GetTempPath(), "pdtests-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(tmp)
    End Sub

    <Fact>
    Public Sub Start_LoadsSettingsFillsCombosAndOpensAnEmptyCase()
        Using f = Started()
            Assert.Equal("Shale", f.ChartLogSeriesName(1))
            Assert.Equal({"ft", "m"}, f.cboUnitsDepth.Items.Cast(Of Object).Select(Function(i) i.Text).ToArray())
            Assert.Equal("Drawdown Mobility", f.cboX1Axis.Text)
            Assert.Equal("Right", f.cboLayersPosition.Text)
            Assert.Equal(9, f.cboWellStyle.Items.Count)
            Assert.True(f.FontFaceComboBox.Items.Count > 0)
            Assert.IsType(Of AppSettings)(f.chtPropertyGrid.SelectedObject)
            Assert.Equal(PressureDepth.My.MySettings.Default.DepthAxisTitle, Field(f, "DepthTitle"))
            Assert.Equal(0, f.NoWells)
            Assert.Equal("PDPlot Pressure v's Depth Analysis", f.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LoadExample_FillsWellsLayersGradientsLogsAndCharts()
        Using f = Example()
            Assert.Equal(1, f.NoWells)
            Assert.Equal(25, f.NoPoints_PD(1))
            Assert.Equal(5, NoLayers)
            Assert.Equal(3, NoPVTFluids)
            Assert.Equal(1, f.NoLogs)
            Assert.Equal(1, NoIntersects)
            Assert.Equal(25, f.chartMain.Series(f.WellName(1)).Points.Count)
        End Using
    End Sub

    <Fact>
    Public Sub SaveAsThenOpen_RoundTripsTheCaseAndTitle()
        Dim file As String = Path.Combine(tmp, "case.pdp")
        Using f = Example()
            Dim p10 As Double = f.Pressure(1, 10), d10 As Double = f.Depth(1, 10)
            Answer(Sub() Press(f.SaveDocumentAsButton), Typing(file))
            Assert.True(IO.File.Exists(file))
            Assert.Equal("PDPlot Pressure v's Depth Analysis [case.pdp]", f.Text)
            Assert.Contains(file, PressureDepth.My.MySettings.Default.RecentDocuments.Cast(Of String))

            Press(f.NewDocumentButton)
            Assert.Equal(0, f.NoWells)
            Assert.Equal(0.0, f.Pressure(1, 10))

            Answer(Sub() Press(f.OpenDocumentButton), Typing(file))
            Assert.Equal(1, f.NoWells)
            Assert.Equal(25, f.NoPoints_PD(1))
            Assert.Equal(p10, f.Pressure(1, 10), 6)
            Assert.Equal(d10, f.Depth(1, 10), 6)
            Assert.Equal(5, NoLayers)
            Assert.Equal(3, NoPVTFluids)

            ' Save after Open writes back to the opened file without asking.
            IO.File.Delete(file)
            Dim seen = Answer(Sub() Press(f.SaveDocumentButton))
            Assert.Empty(seen)
            Assert.True(IO.File.Exists(file))
        End Using
    End Sub

    <Fact>
    Public Sub FitGradient_OnSelectedPoints_AddsAGradientOfTheFittedSlope()
        Using f = Example()
            Dim n0 As Integer = NoPVTFluids
            ' Pick the first five points as a click on each would.
            f.SelectNumberPoints = 0
            For j = 1 To 5
                f.SelectNumberPoints += 1
                f.SelectDepth(j) = f.Depth(1, j) : f.SelectPressure(j) = f.Pressure(1, j)
            Next
            Dim slope As Double = (f.SelectPressure(5) - f.SelectPressure(1)) / (f.SelectDepth(5) - f.SelectDepth(1))
            Answer(Sub() Press(f.mbtnEndSelectionFit), Typing("Fit A"))
            Assert.Equal(n0 + 1, NoPVTFluids)
            Assert.Equal("Fit A", PVTName(NoPVTFluids))
            Assert.Equal(slope, f.WellPVTGradient(NoPVTFluids), 2)
            Assert.Equal(3, f.chartMain.Series(f.PVTSeriesName(NoPVTFluids)).Points.Count)
        End Using
    End Sub

    <Fact>
    Public Sub GasFromComposition_GivesGravityAndZ()
        PVTSelect = 1 : PressureUnits = 0
        Using g As New frmGasCalc
            g.Show() : Application.DoEvents()
            g.txtC1.Text = "100" : g.txtPressure.Text = "3000" : g.txtTemperature.Text = "200"
            Answer(Sub() Press(g.btnCalculate))
            Assert.Equal(16.04 / 28.97, GasGrav(1), 2)
            Dim z As Double = Val(g.lblZfactor.Text)
            Assert.InRange(z, 0.8, 1.0)
        End Using
    End Sub

    <Fact>
    Public Sub DepthUnits_ConvertEveryDepthAndBack()
        Using f = Example()
            Dim d As Double = f.Depth(1, 3), l As Double = f.LDepth(1, 2)
            f.cboUnitsDepth.SelectedIndex = 1
            Assert.Equal(d * 0.3048, f.Depth(1, 3), 6)
            Assert.Equal(l * 0.3048, f.LDepth(1, 2), 6)
            f.cboUnitsDepth.SelectedIndex = 0
            Assert.Equal(d, f.Depth(1, 3), 6)
        End Using
    End Sub

    <Fact>
    Public Sub PdfReport_WritesTheReport()
        Dim file As String = Path.Combine(tmp, "report.pdf")
        Using f = Example()
            Answer(Sub() Press(f.btnPDFReport), Typing(file))
            Assert.True(IO.File.Exists(file))
            Assert.Equal("%PDF", IO.File.ReadAllText(file).Substring(0, 4))
        End Using
    End Sub

End Class
