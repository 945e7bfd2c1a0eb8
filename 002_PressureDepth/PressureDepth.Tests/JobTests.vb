Imports PressureDepth

' One test a job of the main window, each through the handler its button calls.
Public Class JobTests

    ''' <summary>
    ''' A GUID-named folder for each test instance keeps saved cases, reports and imported files
    ''' apart between tests and between runs.
    ''' </summary>
    Private ReadOnly tmp As String = Path.Combine(Path.GetTempPath(), "pdtests-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(tmp)
    End Sub

    <Fact>
    Public Sub Start_LoadsSettingsFillsCombosAndOpensAnEmptyCase()
        Using f = Started()
            ' Before any case is loaded, the started window already shows the settings' defaults,
            ' such as the first log series name and the Right layer position.
            Assert.Equal("Shale", f.ChartLogSeriesName(1))
            Assert.Equal({"ft", "m"}, f.cboUnitsDepth.Items.Cast(Of Object).Select(Function(i) i.Text).ToArray())
            Assert.Equal("Drawdown Mobility", f.cboX1Axis.Text)
            Assert.Equal("Right", f.cboLayersPosition.Text)
            Assert.Equal(9, f.cboWellStyle.Items.Count)
            Assert.True(f.FontFaceComboBox.Items.Count > 0)
            Assert.IsType(Of AppSettings)(f.chtPropertyGrid.SelectedObject)
            ' DepthTitle is a private field, read by its name, and it must start out holding the
            ' saved depth axis title setting.
            Assert.Equal(PressureDepth.My.MySettings.Default.DepthAxisTitle, Field(f, "DepthTitle"))
            Assert.Equal(0, f.NoWells)
            Assert.Equal("PDPlot Pressure v's Depth Analysis", f.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LoadExample_FillsWellsLayersGradientsLogsAndCharts()
        Using f = Example()
            Assert.Equal(1, f.NoWells)
            ' The example case has one well of 25 points, five layers, three gradients, one log
            ' and one intersection; the tests below rely on these counts and indices.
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
            ' The tenth point's pressure and depth are kept so they can be compared after the case
            ' is saved, cleared and reopened.
            Dim p10 As Double = f.Pressure(1, 10), d10 As Double = f.Depth(1, 10)
            ' Typing answers the save dialog with the path; afterwards the title carries the file
            ' name in brackets and the path joins the recent list.
            Answer(Sub() Press(f.SaveDocumentAsButton), Typing(file))
            Assert.True(IO.File.Exists(file))
            Assert.Equal("PDPlot Pressure v's Depth Analysis [case.pdp]", f.Text)
            Assert.Contains(file, PressureDepth.My.MySettings.Default.RecentDocuments.Cast(Of String))

            ' New clears the case so that point (1, 10) reads 0, which means the reopen below has
            ' to reload it from the file.
            Press(f.NewDocumentButton)
            Assert.Equal(0, f.NoWells)
            Assert.Equal(0.0, f.Pressure(1, 10))

            Answer(Sub() Press(f.OpenDocumentButton), Typing(file))
            Assert.Equal(1, f.NoWells)
            Assert.Equal(25, f.NoPoints_PD(1))
            ' Six decimals allow for the values' round trip through the file.
            Assert.Equal(p10, f.Pressure(1, 10), 6)
            Assert.Equal(d10, f.Depth(1, 10), 6)
            Assert.Equal(5, NoLayers)
            Assert.Equal(3, NoPVTFluids)

            ' The recent list opens the saved case again.
            Press(f.NewDocumentButton)
            ' The ribbon's application menu lists recent cases in its right pane, and the last
            ' item whose tooltip is this path is the one pressed.
            Dim recent = CType(Field(f, "c1Ribbon1"), C1.Win.C1Ribbon.C1Ribbon).ApplicationMenu.RightPaneItems.Cast(Of Object).Last(Function(i) i.GetType().Name = "RecentDocumentItem" AndAlso i.ToolTip = file)
            Press(recent)
            Assert.Equal(25, f.NoPoints_PD(1))

            ' Save after Open writes back to the opened file without asking.
            IO.File.Delete(file)
            ' Answer returns the dialogs that came up; none may appear, and the deleted file must
            ' be written again at the path it was opened from.
            Dim seen = Answer(Sub() Press(f.SaveDocumentButton))
            Assert.Empty(seen)
            Assert.True(IO.File.Exists(file))
        End Using
    End Sub

    <Fact>
    Public Sub FitGradient_OnSelectedPoints_AddsAGradientOfTheFittedSlope()
        Using f = Example()
            Dim n0 As Integer = NoPVTFluids
            ' The main tab is shown and the chart refreshed, so the chart has a layout before
            ' mouse positions are given in data values.
            f.TabControlMain.SelectedTabIndex = 0
            f.chartMain.Refresh()
            Press(f.mbtnSelectPoints)
            ' This clicks the first five well points; at least three must end up picked for the
            ' fit.
            For j = 1 To 5
                Mouse(f.chartMain, "OnMouseDown", f.Pressure(1, j), f.Depth(1, j))
                Mouse(f.chartMain, "OnMouseUp", f.Pressure(1, j), f.Depth(1, j))
            Next
            Dim n As Integer = f.SelectNumberPoints
            Assert.True(n >= 3)
            ' Least squares of depth on pressure, D = A + B P; the gradient is 1 / B.
            Dim ps = Enumerable.Range(1, n).Select(Function(k) f.SelectPressure(k)).ToArray()
            Dim ds = Enumerable.Range(1, n).Select(Function(k) f.SelectDepth(k)).ToArray()
            Dim mp As Double = ps.Average(), md As Double = ds.Average()
            ' The slope is Sum (P - mean P)² / Sum (P - mean P)(D - mean D), the reciprocal of the
            ' coefficient B. For example, points (3000, 7000), (3004, 7010) and (3008, 7020) give
            ' 32 / 80 = 0.4.
            Dim slope As Double = Enumerable.Range(0, n).Sum(Function(k) (ps(k) - mp) ^ 2) / Enumerable.Range(0, n).Sum(Function(k) (ps(k) - mp) * (ds(k) - md))
            ' Ending the selection asks for a name, and the fit is stored as the last gradient,
            ' drawn as a line of three points.
            Answer(Sub() Press(f.mbtnEndSelectionFit), Typing("Fit A"))
            Assert.Equal(n0 + 1, NoPVTFluids)
            Assert.Equal("Fit A", PVTName(NoPVTFluids))
            Assert.Equal(slope, f.WellPVTGradient(NoPVTFluids), 4)
            Assert.Equal(3, f.chartMain.Series(f.PVTSeriesName(NoPVTFluids)).Points.Count)
        End Using
    End Sub

    <Fact>
    Public Sub GasFromComposition_GivesGravityAndZ()
        ' These shared values are set before the calculator opens, and the results are then read
        ' from index 1 of the shared arrays.
        PVTSelect = 1 : PressureUnits = 0
        Using g As New frmGasCalc
            g.Show() : Application.DoEvents()
            ' Every text box is blanked so only the entered components count; pure methane then
            ' gives a gravity of 16.04 / 28.97, about 0.554.
            For Each t In All(g).OfType(Of TextBox)()
                t.Text = ""
            Next
            g.txtC1.Text = "100" : g.txtPressure.Text = "3000" : g.txtTemperature.Text = "200"
            Answer(Sub() Press(g.btnCalculate))
            Assert.Equal(16.04 / 28.97, GasGrav(1), 2)
            Dim z As Double = Val(g.lblZfactor.Text)
            ' The Z factor is read back from its label and must lie between 0.8 and 1.0.
            Assert.InRange(z, 0.8, 1.0)
            g.txtC1.Text = "90" : g.txtH2S.Text = "10"
            Answer(Sub() Press(g.btnCalculate))
            ' Wichert-Aziz: Tc' = Tc - e and Pc' = Pc Tc' / (Tc + B(1 - B) e), B the H2S fraction.
            Dim tc As Double = 0.9 * 343.04 + 0.1 * 672.4, pc As Double = 0.9 * 667.8 + 0.1 * 1306
            Dim e As Double = 120 * (0.1 ^ 0.9 - 0.1 ^ 1.6) + 15 * (0.1 ^ 0.5 - 0.1 ^ 4)
            ' With 10% H2S, Tc ≈ 375.98, Pc ≈ 731.62 and e ≈ 16.84, so Pc' ≈ 696.0 and the reduced
            ' pressure at 3000 comes to about 4.31.
            Assert.Equal(3000 / (pc * (tc - e) / (tc + 0.1 * 0.9 * e)), PsPr(1), 4)
        End Using
    End Sub

    <Fact>
    Public Sub GasFromComposition_ComesBackWholeWhereTheDecimalSeparatorIsAComma()
        PVTSelect = 1 : PressureUnits = 0
        ' The culture is swapped for one that uses a comma decimal and is restored in Finally, so
        ' later tests run in the original culture.
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            ' The first pass types dot-decimal values; the second opens a new calculator and
            ' changes only the pressure, so 84.5 and 200.5 must still hold after the stored values
            ' are shown and read back in the comma culture.
            For Each methane In {"84.5", Nothing}
                Using g As New frmGasCalc
                    g.Show() : Application.DoEvents()
                    If methane IsNot Nothing Then g.txtC1.Text = methane : g.txtC2.Text = "15.5" : g.txtTemperature.Text = "200.5"
                    g.txtPressure.Text = "3000"
                    Answer(Sub() Press(g.btnCalculate))
                End Using
            Next
            Assert.Equal(84.5, COne(1), 3)
            Assert.Equal(200.5, TempPVT(1), 3)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub DepthUnits_ConvertEveryDepthAndBack()
        Using f = Example()
            ' One foot is 0.3048 m, so both a point depth and a layer depth convert; for example
            ' 7500 ft becomes 2286 m, and switching back restores the value to six decimals.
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
            ' A PDF file begins with the four characters %PDF.
            Assert.Equal("%PDF", IO.File.ReadAllText(file).Substring(0, 4))
        End Using
    End Sub

    <Fact>
    Public Sub PdfReport_TableRowTakesTheHeightOfItsWrappedCell()
        Using f = Started(), font As New Font("Arial", 8)
            ' The report joins cells with ", ", so a comma of the cell's own stays in it.
            Dim cell As String = "a well name,long enough to wrap in its column"
            ' The row text is split on ", ", so the second column gets the whole cell, including
            ' its own comma. The rectangle starts at Y 0, so the returned Y is the row's height,
            ' which must equal the wrapped cell's height measured at width 92.
            Dim rc As RectangleF = CallPrivate(f, "RenderTableRow", font, font, New RectangleF(0, 0, 200, 700), New RectangleF(0, 0, 200, 0), New String() {"A", "B"}, "1, " & cell)
            Assert.Equal(f._c1pdf.MeasureString(cell, font, 92).Height, rc.Y, 3)
        End Using
    End Sub

End Class

Public Class InputJobTests

    ''' <summary>
    ''' Each instance gets its own GUID-named temp folder for the files its test writes.
    ''' </summary>
    Private ReadOnly tmp As String = Path.Combine(Path.GetTempPath(), "pdtests-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(tmp)
    End Sub

    <Fact>
    Public Sub AddWellAndImportCsv_TakesMoreThan300Points()
        Dim csv As String = Path.Combine(tmp, "points.csv")
        ' This writes 400 rows, more than 300, with pressures formatted in the invariant culture
        ' so they keep a dot decimal; for example, row 400 is 7400,3160.
        IO.File.WriteAllLines(csv, Enumerable.Range(1, 400).Select(Function(i) (7000 + i).ToString() & "," & (3000 + i * 0.4).ToString(Globalization.CultureInfo.InvariantCulture)))
        Using f = Started()
            ' Adding a well asks first for a name and then for a date, which must be parsed as 1
            ' January 2020.
            Answer(Sub() Press(f.btnAddWell), Steps(Typing("W1"), Typing("01-Jan-2020")))
            Assert.Equal(1, f.NoWells)
            Assert.Equal(New Date(2020, 1, 1), f.WellDate(1))
            Answer(Sub() Press(f.btnImportCSV1), Typing(csv))
            Assert.Equal(400, f.NoPoints_PD(1))
            ' Point 400 holds 3000 + 400 × 0.4 = 3160, and the chart must plot all 400 points.
            Assert.Equal(3160.0, f.Pressure(1, 400), 6)
            Assert.Equal(400, f.chartMain.Series("W1").Points.Count)
        End Using
    End Sub

    <Fact>
    Public Sub AddLayerThenDelete_ChangesTheLayerList()
        Using f = Example()
            Answer(Sub() Press(f.btnAddLayer), Typing("Layer F"))
            Assert.Equal(6, NoLayers)
            Assert.Equal("Layer F", LayerName(6))
            ' Delete is answered with an OK, then with a Yes followed by an OK, in that order.
            Answer(Sub() Press(f.btnDelLayer), Steps(Clicking("OK"), Clicking("Yes", "OK")))
            Assert.Equal(5, NoLayers)
        End Using
    End Sub

    <Fact>
    Public Sub AddWaterGradient_CalculateStoresTheGradientLine()
        Using f = Example()
            Dim n0 As Integer = NoPVTFluids
            Answer(Sub() Press(f.btnAddFluid), Steps(Clicking("Yes"), Typing("Brine")))
            Assert.Equal(n0 + 1, NoPVTFluids)
            ' Type 3 computes the gradient from salinity and reservoir temperature at the
            ' reference depth and pressure.
            f.rdoFluid3.Checked = True
            f.txtDepthPVT.Text = "7600" : f.txtPressurePVT.Text = "2900"
            f.txtSalinityPVT.Text = "35000" : f.txtResTPVT.Text = "180"
            ' Calculate asks for a Yes and then shows an OK message; the new gradient is the last
            ' fluid and must fall between 0.43 and 0.47.
            Answer(Sub() Press(f.btnCalcPVT), Clicking("Yes", "OK"))
            Dim g As Double = f.WellPVTGradient(NoPVTFluids)
            Assert.InRange(g, 0.43, 0.47)
            ' The stored line passes through the reference point: Depth = P / gradient + C.
            Assert.Equal(7600.0, 2900.0 / g + f.CConstant(NoPVTFluids), 3)
        End Using
    End Sub

    <Fact>
    Public Sub IntersectTwoGradients_AddsTheIntersectionThenDeleteRemovesIt()
        Using f = Example()
            Dim n0 As Integer = NoIntersects
            ' The dialog answer picks list indices 1 and 2, which are the second and third
            ' gradients, and then presses OK.
            Dim pick As Action(Of Form) = Sub(d As Form)
                                              Dim g = CType(d, frmIntersectGrad)
                                              g.cboFluid1.SelectedIndex = 1 : g.cboFluid2.SelectedIndex = 2
                                              g.btnOK.PerformClick()
                                          End Sub
            ' After the pick come an OK, a Yes and a typed name, in that order, before the
            ' intersection is stored.
            Answer(Sub() Press(f.mbtnCalcIntercept), Steps(pick, Clicking("OK"), Clicking("Yes"), Typing("Oil-water contact")))
            Assert.Equal(n0 + 1, NoIntersects)
            ' Oil and water lines meet where their depths agree.
            Dim x As Double = f.XInter(NoIntersects), y As Double = f.YInter(NoIntersects)
            ' Each line gives depth = P / gradient + C, and at the stored pressure both lines must
            ' give the stored depth to one decimal.
            Assert.Equal(x / f.WellPVTGradient(2) + f.CConstant(2), y, 1)
            Assert.Equal(x / f.WellPVTGradient(3) + f.CConstant(3), y, 1)

            ' Delete removes the intersection just added after a single OK, restoring the starting
            ' count.
            Answer(Sub() Press(f.mbtnDelIntercept), Clicking("OK"))
            Assert.Equal(n0, NoIntersects)
        End Using
    End Sub

    <Fact>
    Public Sub AxisValues_SetTheMainChartRange()
        Using f = Example()
            Dim setAxes As Action(Of Form) = Sub(d As Form)
                                                 Dim a = CType(d, frmAxisValues)
                                                 ' The pressure axis is set from 2800 to 3000 and the
                                                 ' depth axis from 7300 to 7800, and the chart's
                                                 ' Default area must take these limits.
                                                 a.txtMinimumX.Text = "2800" : a.txtMaximumX.Text = "3000" : a.txtMinimumY.Text = "7300" : a.txtMaximumY.Text = "7800"
                                                 a.btnOK.PerformClick()
                                             End Sub
            Answer(Sub() Press(f.mbtnXYAxisValue), setAxes)
            Assert.Equal(2800.0, f.chartMain.ChartAreas("Default").AxisX.Minimum)
            Assert.Equal(7800.0, f.chartMain.ChartAreas("Default").AxisY.Maximum)
            Press(f.mbtnUnzoom)
        End Using
    End Sub

    <Fact>
    Public Sub SaveCharts_WriteThePictures()
        Using f = Example()
            ' A well and a gradient are picked in the second-tab lists and a well in the third, so
            ' the charts have series to draw before each is saved.
            f.lstWellName2.SelectedIndex = 0 : f.lstPVTName2.SelectedIndex = 0 : f.lstWellName3.SelectedIndex = 0
            ' The dialog opens in this test's own folder, not in one another program left pictures in.
            CType(Field(f, "sdlgTextFile"), FileDialog).InitialDirectory = tmp
            For Each b In {f.btnSaveGraph1, f.btnSaveGraph2, f.btnSaveGraph3}
                Dim png As String = Path.Combine(tmp, b.Name & ".png")
                Answer(Sub() Press(b), Typing(png))
                Using bmp As New Bitmap(png)
                    ' A width above 100 pixels shows that a real chart picture was written to the
                    ' file.
                    Assert.True(bmp.Width > 100)
                End Using
                ' Mono's file dialog draws thumbnails of the pictures in the folder it opens, and
                ' closing it meanwhile hangs: no picture stays there for the next dialog.
                IO.File.Delete(png)
            Next
            Press(f.mbtn2Unzoom) : Press(f.mbtn3Unzoom)
        End Using
    End Sub

    <Fact>
    Public Sub SeriesAppearance_WellStyleAndColourSetTheMarker()
        Using f = Example()
            f.cboWellAppear.SelectedIndex = 0
            ' Style index 1 is the circle marker; the colour picker's colour must reach both the
            ' series and the stored marker colour.
            f.cboWellStyle.SelectedIndex = 1
            Assert.Equal(DataVisualization.Charting.MarkerStyle.Circle, f.chartMain.Series(f.WellName(1)).MarkerStyle)
            f.clrWellAppear.Color = Color.OrangeRed
            Assert.Equal(Color.OrangeRed, f.chartMain.Series(f.WellName(1)).MarkerColor)
            Assert.Equal(Color.OrangeRed, f.WellSeriesMarkerColor(1))
        End Using
    End Sub

    <Fact>
    Public Sub DisplayOptions_LayersOffHidesTheLayerLines()
        Using f = Example()
            f.chkLayerDisplay.Checked = False
            ' Each well and layer has its own layer series, and unchecking the option disables
            ' that series without removing it.
            Assert.False(f.chartMain.Series(f.LayerSeriesName(1, 1)).Enabled)
            f.chkLayerDisplay.Checked = True
            Assert.True(f.chartMain.Series(f.LayerSeriesName(1, 1)).Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub PressureAndTemperatureUnits_ConvertThePoints()
        Using f = Example()
            Dim p As Double = f.Pressure(1, 4), t As Double = f.Temperature(1, 4)
            f.cboUnitsPressure.SelectedIndex = 1
            ' There are 0.06894747 bar per psi, and °C = (°F - 32) / 1.8, so for example 180 °F
            ' becomes 82.22 °C; both boxes go back to index 0 at the end.
            Assert.Equal(p * 0.06894747, f.Pressure(1, 4), 4)
            f.cboUnitsTemperature.SelectedIndex = 1
            Assert.Equal((t - 32) / 1.8, f.Temperature(1, 4), 4)
            f.cboUnitsPressure.SelectedIndex = 0 : f.cboUnitsTemperature.SelectedIndex = 0
        End Using
    End Sub

    <Fact>
    Public Sub GradientsDP_ReportsThePressureDifferenceAtADepth()
        Using f = Example()
            Dim pick As Action(Of Form) = Sub(d As Form)
                                              Dim g = CType(d, frmIntersectGrad)
                                              g.cboFluid1.SelectedIndex = 1 : g.cboFluid2.SelectedIndex = 2
                                              g.btnOK.PerformClick()
                                          End Sub
            ' After the same pick, a depth of 7600 is typed and the result message is dismissed
            ' with OK.
            Answer(Sub() Press(f.mbtnCalcDP), Steps(pick, Typing("7600"), Clicking("OK")))
            ' Each line's pressure at depth D is (D - C) × gradient, and the message must report
            ' the absolute difference to four decimals, in psi at 7600 feet.
            Dim dp As Double = Math.Abs((7600 - f.CConstant(2)) * f.WellPVTGradient(2) - (7600 - f.CConstant(3)) * f.WellPVTGradient(3))
            Assert.Contains(Messages, Function(m) m.Contains(Format(dp, "0.0000") & " psi at 7600 feet"))
        End Using
    End Sub

    <Fact>
    Public Sub ImportLayerDepths_SetsTheWellsLayers()
        Dim file As String = Path.Combine(tmp, "layers.txt")
        ' Five depths are written one per line, one for each of the example's five layers, in
        ' order.
        IO.File.WriteAllLines(file, {"7410", "7470", "7520", "7590", "7740"})
        Using f = Example()
            Answer(Sub() Press(f.btnImportCSV2), Typing(file))
            Assert.Equal(7470.0, f.LDepth(1, 2))
            Assert.Equal(7740.0, f.LDepth(1, 5))
        End Using
    End Sub

    <Fact>
    Public Sub AddLogAndImport_ReadsTheDepthValuePairs()
        Dim file As String = Path.Combine(tmp, "log.las")
        ' This writes 200 space-separated depth-value pairs; all 200 must be kept as raw points,
        ' while the plotted log points only need to number more than zero.
        IO.File.WriteAllLines(file, Enumerable.Range(0, 200).Select(Function(i) (7400 + i).ToString() & " " & (50 + i Mod 30).ToString()))
        Using f = Example()
            Answer(Sub() Press(f.btnAddLog), Steps(Clicking("Yes"), Typing("GR2")))
            Assert.Equal(2, f.NoLogs)
            Answer(Sub() Press(f.btnImportCSV3), Typing(file))
            Assert.Equal(200, f.NoPoints_RawLogs(2))
            Assert.True(f.NoPoints_Logs(2) > 0)
            Assert.True(f.chartMain.Series(f.LogSeriesName(2)).Points.Count > 0)
        End Using
    End Sub

    <Fact>
    Public Sub TypedPoints_AreStoredAndPlottedWhenTheGridIsLeft()
        Using f = Started()
            Answer(Sub() Press(f.btnAddWell), Steps(Typing("W1"), Typing("01-Jan-2020")))
            For i = 1 To 3
                ' Column 0 is the use checkbox, column 3 the depth and column 4 the pressure; for
                ' example, row 2 holds 7020 and 3008.
                f.gridPressureDepth(i, 0) = True
                f.gridPressureDepth(i, 3) = (7000 + 10 * i).ToString()
                f.gridPressureDepth(i, 4) = (3000 + 4 * i).ToString()
            Next
            ' The grid's Leave handler is called directly; it is the step that copies the typed
            ' cells into the well's arrays and plots them.
            CallPrivate(f, "gridPressureDepth_Leave", f.gridPressureDepth, EventArgs.Empty)
            Assert.Equal(3, f.NoPoints_PD(1))
            Assert.Equal(7020.0, f.Depth(1, 2))
            Assert.Equal(3012.0, f.Pressure(1, 3))
            Assert.Equal(3, f.chartMain.Series("W1").Points.Count)

            ' The grid's context menu disables and enables every point.
            Press(f.btnDisableAllPoints)
            Assert.False(f.Checked(1, 1) OrElse f.Checked(1, 2) OrElse f.Checked(1, 3))
            Press(f.btnEnableAllPoints)
            Assert.True(f.Checked(1, 1) AndAlso f.Checked(1, 2) AndAlso f.Checked(1, 3))
        End Using
    End Sub

    <Fact>
    Public Sub GasFromComposition_ReturnsGravityToTheGasGradient()
        Using f = Example()
            ' The first gradient is selected so that the calculator's gravity returns to its gas
            ' inputs.
            f.lstPVTName.SelectedIndex = 0
            Dim calc As Action(Of Form) = Sub(d As Form)
                                              Dim g = CType(d, frmGasCalc)
                                              For Each t In All(g).OfType(Of TextBox)()
                                                  ' Every box except pressure is blanked, so only 90%
                                                  ' C1, 10% C2 and 180 degrees are set.
                                                  If t IsNot g.txtPressure Then t.Text = ""
                                              Next
                                              g.txtC1.Text = "90" : g.txtC2.Text = "10" : g.txtTemperature.Text = "180"
                                              g.btnCalculate.PerformClick()
                                              g.btnOK.PerformClick()
                                          End Sub
            Answer(Sub() Press(f.btnCalcGas), calc)
            ' The expected gravity is the mole-weighted molecular weight over 28.97, (0.9 × 16.043
            ' + 0.1 × 30.07) / 28.97 ≈ 0.602, checked to two decimals.
            Dim expected As Double = (0.9 * 16.043 + 0.1 * 30.07) / 28.97
            Assert.Equal(expected, Val(f.txtGasGravity.Text), 2)
        End Using
    End Sub

    <Fact>
    Public Sub CaptureAndCopy_PutAnImageOnTheClipboard()
        Using f = Example()
            ' The main tab is shown so that the copied chart and the captured screen both have
            ' something visible.
            f.TabControlMain.SelectedTabIndex = 0
            Clipboard.Clear()
            Answer(Sub() Press(f.btnCopyGraph1))
            Assert.Equal({"Chart copied to clipboard successfully"}, Messages)
            Assert.True(Clipboard.ContainsImage())
            Clipboard.Clear()
            Answer(Sub() Press(f.btnScreenCapture))
            Assert.Equal({"Active Screen Successfully Captured to Clipboard"}, Messages)
            Assert.True(Clipboard.ContainsImage())
        End Using
    End Sub

    <Fact>
    Public Sub DisplaySeries_UncheckingAWellHidesIt()
        Using f = Example()
            f.chkListWellDisplay.SetItemChecked(0, False)
            f.chkListWellDisplay.SelectedIndex = 0
            Assert.False(f.chartMain.Series(f.WellName(1)).Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub TVDSS_SwitchesTheDepthCaptions()
        Using f = Started()
            ' Unchecking sets the shared TVDSS value to 0 and the caption to tvd, and checking
            ' switches the caption to tvdss.
            f.chkTVDSS.Checked = False
            Assert.Equal(0, TVDSS)
            Assert.Equal("Depth [ft tvd]", f.lblPVTDepth.Text)
            f.chkTVDSS.Checked = True
            Assert.Equal("Depth [ft tvdss]", f.lblPVTDepth.Text)
        End Using
    End Sub

    <Fact>
    Public Sub MoveLayerValues_DraggingALayerLineOnTheLogChartMovesItsDepth()
        Using f = Example()
            ' Tab 3 of both tab controls is shown and the log chart refreshed, so mouse positions
            ' map onto its axes.
            f.TabControlMain.SelectedTabIndex = 3
            f.TabInputData.SelectedTabIndex = 3
            f.ChartLog.Refresh()
            Press(f.mbtnMoveLayer)
            Dim s = f.ChartLog.Series(f.LayerSeriesName(1, 2))
            Dim x As Double = s.Points(0).XValue, d As Double = s.Points(0).YValues(0)
            Mouse(f.ChartLog, "OnMouseDown", x, d)
            Mouse(f.ChartLog, "OnMouseMove", x, d + 40)
            ' The layer line is dragged 40 units deeper; the check allows 5 either way, and the
            ' main chart's line for that layer must follow the new depth.
            Mouse(f.ChartLog, "OnMouseUp", x, d + 40)
            Assert.InRange(f.LDepth(1, 2), d + 35, d + 45)
            Assert.Equal(f.LDepth(1, 2), f.chartMain.Series(f.LayerSeriesName(1, 2)).Points(0).YValues(0), 6)
        End Using
    End Sub

    <Fact>
    Public Sub Exit_ClosesTheWindow()
        ' The window is not wrapped in Using because Exit closes it; afterwards it must be
        ' disposed or hidden.
        Dim f = Started()
        Press(f.ExitButton)
        Assert.True(f.IsDisposed OrElse Not f.Visible)
    End Sub

    ''' <summary>Adds a gradient, fills its type's inputs and presses Calculate / Store Values.</summary>
    Private Function StoreGradient(ByVal f As frmMain, ByVal fill As Action) As Double
        ' The name is G followed by the count before adding, so each call stores a distinct name;
        ' the reference point is 7500 and 2850.
        Answer(Sub() Press(f.btnAddFluid), Steps(Clicking("Yes"), Typing("G" & NoPVTFluids)))
        f.txtDepthPVT.Text = "7500" : f.txtPressurePVT.Text = "2850"
        fill()
        Answer(Sub() Press(f.btnCalcPVT), Clicking("Yes", "OK"))
        Return f.WellPVTGradient(NoPVTFluids)
    End Function

    <Fact>
    Public Sub GradientInBar_EndPressuresStayOnTheWellsRangeAndKeepTheirValueOnRecalculate()
        Using f = Example()
            ' With pressure in bar, the 196.5 typed below is a bar value, while the gradient of
            ' 0.465 is typed as is.
            f.cboUnitsPressure.SelectedIndex = 1
            Answer(Sub() Press(f.btnAddFluid), Steps(Clicking("Yes"), Typing("Brine")))
            f.rdoFluid4.Checked = True
            f.txtHydrostaticGradient.Text = "0.465" : f.txtDepthPVT.Text = "7500" : f.txtPressurePVT.Text = "196.5"
            Answer(Sub() Press(f.btnCalcPVT), Clicking("Yes", "OK"))
            Dim p1 As Double = PressurePVT(NoPVTFluids, 1), p3 As Double = PressurePVT(NoPVTFluids, 3)
            ' The line's end pressures, points 1 and 3, must sit at or just beyond the well's
            ' pressure range, within 20%, and must stay the same when Calculate is pressed again.
            Assert.InRange(p1, f.MinPressure(1) * 0.8, f.MinPressure(1) + 0.001)
            Assert.InRange(p3, f.MaxPressure(1) - 0.001, f.MaxPressure(1) * 1.2)
            Answer(Sub() Press(f.btnCalcPVT), Clicking("Yes", "OK"))
            Assert.Equal(p1, PressurePVT(NoPVTFluids, 1), 6)
            Assert.Equal(p3, PressurePVT(NoPVTFluids, 3), 6)
            f.cboUnitsPressure.SelectedIndex = 0
        End Using
    End Sub

    <Fact>
    Public Sub ImportPointsAndLog_ReadTheDecimalPointInACommaCulture()
        Dim csv As String = Path.Combine(tmp, "points.csv"), log As String = Path.Combine(tmp, "log.las")
        ' Dot-decimal files read under the comma culture must yield 7001.5 and 3000.25 for the
        ' point, and 7400.5 and 50.5 for the log.
        IO.File.WriteAllLines(csv, {"7001.5,3000.25", "7002.5,3000.75"})
        IO.File.WriteAllLines(log, {"7400.5 50.5", "7401.5 60.5"})
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            Using f = Example()
                Answer(Sub() Press(f.btnImportCSV1), Typing(csv))
                Assert.Equal(7001.5, f.Depth(1, 1))
                Assert.Equal(3000.25, f.Pressure(1, 1))
                Answer(Sub() Press(f.btnAddLog), Steps(Clicking("Yes"), Typing("GR2")))
                Answer(Sub() Press(f.btnImportCSV3), Typing(log))
                Assert.Equal(7400.5, f.RawLogDepth(1))
                Assert.Equal(50.5, f.RawLogValue(1))
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub FluidGradient_AddedAfterADeleteUnderAnEarlierName_GetsItsOwnSeriesAndSelection()
        Using f = Example()
            ' The third gradient's name is reused after the first gradient is deleted; the new
            ' entry must still get its own series and be selected at list index 2.
            Dim last As String = PVTName(3)
            f.lstPVTName.SelectedIndex = 0
            Answer(Sub() Press(f.btnDelFluid), Clicking("Yes"))
            Answer(Sub() Press(f.btnAddFluid), Steps(Clicking("Yes"), Typing(last)))
            Assert.Equal(3, NoPVTFluids)
            Assert.Equal(2, f.lstPVTName.SelectedIndex)
            Assert.NotEqual(f.PVTSeriesName(2), f.PVTSeriesName(3))
        End Using
    End Sub

    <Fact>
    Public Sub DeleteWell_LeavesItsLogOnNoOtherWell()
        Using f = Example()
            ' The log added after W2 is tied to well 2.
            Answer(Sub() Press(f.btnAddWell), Steps(Typing("W2"), Typing("01-Jan-2020")))
            Answer(Sub() Press(f.btnAddLog), Steps(Clicking("Yes"), Typing("GR W2")))
            Assert.Equal(2, f.LogWell(2))
            f.lstWellName.SelectedIndex = 1
            Answer(Sub() Press(f.btnDelWell), Clicking("Yes"))
            ' Deleting W2 leaves log 1 on well 1 and ties log 2 to no well, which reads as 0.
            Assert.Equal(1, f.LogWell(1))
            Assert.Equal(0, f.LogWell(2))
        End Using
    End Sub

    <Fact>
    Public Sub SaveAndOpenAnEmptyCase_OpensWithoutAnError()
        Dim file As String = Path.Combine(tmp, "empty.pdp")
        Using f = Started()
            ' An empty case is saved and read back through LoadData, and no dialog may appear.
            Answer(Sub() Press(f.SaveDocumentAsButton), Typing(file))
            Assert.Empty(Answer(Sub() CallPrivate(f, "LoadData", file)))
            Assert.Equal(0, f.NoWells)
        End Using
    End Sub

    <Fact>
    Public Sub GasOilAndHydrostaticGradients_FollowTheirDensities()
        Using f = Example()
            ' For gas, 0.0763 × 0.7 × 200 / 144 ≈ 0.07418, and the gradient box is blanked so the
            ' value is computed rather than taken as typed.
            Dim gas = StoreGradient(f, Sub()
                                          f.rdoFluid1.Checked = True
                                          f.txtGasGravity.Text = "0.7" : f.txtGasExp.Text = "200" : f.txtGasGradient.Text = ""
                                      End Sub)
            Assert.Equal(0.0763 * 0.7 * 200 / 144, gas, 6)
            Dim oil = StoreGradient(f, Sub()
                                          f.rdoFluid2.Checked = True
                                          ' The reservoir density box is blanked so that the
                                          ' density is computed from API gravity, gas gravity, Rs
                                          ' and Bo.
                                          f.txtAPIGravity.Text = "35" : f.txtGasGravityO.Text = "0.8" : f.txtOilRs.Text = "500" : f.txtOilBo.Text = "1.3" : f.txtODensRC.Text = ""
                                      End Sub)
            Dim rhoSc As Double = 141.5 / (35 + 131.5) * 62.43
            ' For API 35, 141.5 / 166.5 × 62.43 ≈ 53.06; adding 500 × 0.0763 × 0.8, then dividing
            ' by 1.3 × 5.614584 and by 144, gives about 0.3125.
            Assert.Equal((rhoSc * 5.614584 + 500 * 0.0763 * 0.8) / (1.3 * 5.614584) / 144, oil, 6)
            Dim hyd = StoreGradient(f, Sub()
                                          f.rdoFluid4.Checked = True
                                          f.txtHydrostaticGradient.Text = "0.465"
                                      End Sub)
            ' A hydrostatic gradient is kept exactly as entered, and its line must still pass
            ' through depth 7500 at pressure 2850.
            Assert.Equal(0.465, hyd)
            Assert.Equal(7500.0, 2850.0 / hyd + f.CConstant(NoPVTFluids), 3)
        End Using
    End Sub

    <Fact>
    Public Sub StretchGradient_DraggingALineEndMovesIt()
        Using f = Example()
            f.TabControlMain.SelectedTabIndex = 0
            f.chartMain.Refresh()
            ' In stretch mode, point 3 of the third gradient's line is dragged 60 units shallower
            ' and must land within 10 of that depth.
            Press(f.mbtnStretchPVT)
            Dim s = f.chartMain.Series(f.PVTSeriesName(3))
            Dim x As Double = s.Points(2).XValue, d As Double = s.Points(2).YValues(0)
            Mouse(f.chartMain, "OnMouseDown", x, d)
            Mouse(f.chartMain, "OnMouseMove", x, d - 60)
            Mouse(f.chartMain, "OnMouseUp", x, d - 60)
            Assert.InRange(f.DepthPVT(3, 3), d - 70, d - 50)
        End Using
    End Sub

    <Fact>
    Public Sub DisplayOptions_GradientsIntersectionsAndSeparateLogArea()
        Using f = Example()
            ' Unchecking disables the gradient and intersection series; the separate chart makes
            ' ChartArea1 visible, and turning it and log scale off hides the area again.
            f.chkGradientsDisplay.Checked = False
            Assert.False(f.chartMain.Series(f.PVTSeriesName(1)).Enabled)
            f.chkIntersectionsDisplay.Checked = False
            Assert.False(f.chartMain.Series(IntersectName(1)).Enabled)
            f.chkSepChart.Checked = True
            Assert.True(f.chartMain.ChartAreas("ChartArea1").Visible)
            f.chkLogScale.Checked = True
            f.chkSepChart.Checked = False : f.chkLogScale.Checked = False
            Assert.False(f.chartMain.ChartAreas("ChartArea1").Visible)
            f.chkGradientsDisplay.Checked = True : f.chkIntersectionsDisplay.Checked = True
            Assert.True(f.chartMain.Series(f.PVTSeriesName(1)).Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub GradientConverter_FromPsiPerFoot()
        Using f = Started()
            ' Converting from index 3 to index 2 divides by 0.3048, so 0.433 becomes about 1.4206;
            ' switching to index 0 also multiplies by 0.06894747, giving about 0.09795.
            f.cboGradientFrom.SelectedIndex = 3 : f.cboGradientTo.SelectedIndex = 2
            f.txtGradientValueFrom.Text = "0.433"
            CallPrivate(f, "txtGradientValueFrom_ChangeCommitted", f.txtGradientValueFrom, EventArgs.Empty)
            Assert.Equal(0.433 / 0.3048, Val(f.txtGradientValueTo.Text), 5)
            f.cboGradientTo.SelectedIndex = 0
            Assert.Equal(0.433 * 0.06894747 / 0.3048, Val(f.txtGradientValueTo.Text), 5)
        End Using
    End Sub

    <Fact>
    Public Sub GradientConverter_ReadsADotDecimalInACommaCultureAndSkipsText()
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            Using f = Started()
                f.cboGradientFrom.SelectedIndex = 3 : f.cboGradientTo.SelectedIndex = 2
                f.txtGradientValueFrom.Text = "0.433"
                CallPrivate(f, "txtGradientValueFrom_ChangeCommitted", f.txtGradientValueFrom, EventArgs.Empty)
                Dim shown As String = f.txtGradientValueTo.Text
                ' The result is parsed in the comma culture, so it must be written in that
                ' culture's format; text that is not a number must leave the shown result
                ' unchanged.
                Assert.Equal(0.433 / 0.3048, Double.Parse(shown), 5)
                f.txtGradientValueFrom.Text = "abc"
                CallPrivate(f, "txtGradientValueFrom_ChangeCommitted", f.txtGradientValueFrom, EventArgs.Empty)
                Assert.Equal(shown, f.txtGradientValueTo.Text)
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub AboutAndHelp_ShowTheProgramsNameAndTheHelpFileMessage()
        Using f = Started()
            Dim seen = Answer(Sub() Press(f.AboutButton))
            ' About shows exactly one dialog, titled with the program's name, and help shows
            ' exactly one message reporting the error loading the help file.
            Assert.Equal({"About PDPlot Pressure v's Depth Analysis"}, seen)
            Answer(Sub() Press(f.F1HelpButton))
            Assert.Equal({"Error loading help file PDPlotHelp.chm"}, Messages)
        End Using
    End Sub

End Class
