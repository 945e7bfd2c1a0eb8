Imports WaterDrive
Imports NPOI.HSSF.UserModel

' The file, report, chart, table and units jobs of the Craig-Geffen-Morse, Dykstra-Parsons
' recovery and reverse Welge tools, each through its button's handler and the form's own dialogs.
<Collection("Forms")>
Public Class PredictionFileTests

    ''' <summary>
    ''' Every file the tests write goes under this one temp folder. TempFile creates the folder on
    ''' each call, which does nothing when it already exists.
    ''' </summary>
    Private Shared ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "p005predictions")

    Private Shared Function TempFile(ByVal name As String) As String
        Directory.CreateDirectory(Folder)
        Return Path.Combine(Folder, name)
    End Function

    ''' <summary>
    ''' NPOI indices are zero-based, so Cell(b, 0, 4, 3) reads the fifth row, fourth column of the
    ''' first sheet, as text.
    ''' </summary>
    Private Shared Function Cell(ByVal book As HSSFWorkbook, ByVal sheet As Integer, ByVal r As Integer, ByVal c As Integer) As String
        Return book.GetSheetAt(sheet).GetRow(r).GetCell(c).ToString()
    End Function

    ' Writes the PDF and Excel reports; returns the workbook written.
    Private Shared Function Reports(ByVal f As Form) As HSSFWorkbook
        ' Files are named after the form's type, so the three tools' reports do not overwrite each
        ' other.
        Dim name As String = f.GetType().Name
        Dim pdf As String = TempFile(name & ".pdf"), xls As String = TempFile(name & ".xls")
        ' Without a PDF viewer Mono answers the opening of the saved report with "Access denied".
        Answer(f, "sdlgTextFile", pdf, "btnPDF_Click")
        ' A PDF begins with "%PDF", so the first four characters show that real PDF content was
        ' written.
        Assert.StartsWith("%PDF", IO.File.ReadAllText(pdf).Substring(0, 4))
        ' Exactly one message is expected, the confirmation, so any other box raised while writing
        ' fails the test.
        Assert.Equal({"Microsoft Excel Report saved successfully"}, Answer(f, "sdlgTextFile", xls, "btnExcel_Click").ToArray())
        Return Book(xls)
    End Function

    ' Saves the case, clears it with New, opens it again, then clears it and opens it from the
    ' recent files; check runs after each opening.
    Private Shared Sub RoundTrip(ByVal f As Form, ByVal file As String, ByVal check As Action)
        ' The save dialog is answered with the given path, and the file's existence is checked
        ' before anything is cleared.
        Answer(f, "sdlgTextFile", file, "btnSave_Click")
        Assert.True(IO.File.Exists(file))
        ' New must clear the case without raising any box.
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnNew_Click")))
        Answer(f, "odlgTextFile", file, "btnOpen_Click")
        ' The window title carrying the file name shows that the open went through.
        Assert.Contains(Path.GetFileName(file), f.Text)
        check()
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnNew_Click")))
        ' The first sub-item of the recent-files button is the newest entry, which must be the
        ' file just saved and opened.
        Dim recent As Object = Member(f, "btnRecentFile").SubItems(0)
        Assert.EndsWith(file, CStr(recent.Text))
        ' Messages from reopening through the recent list are not asserted; check alone decides.
        AnswerDialogs(Sub() CallPrivate(recent, "RaiseClick"))
        check()
    End Sub

    ' Each chart saved as a PNG picture and copied as a picture; each table copied as
    ' tab-separated text with a caption line and one line per grid row; the window captured as a
    ' picture. (Mono's clipboard offers the picture to other programs, not back to this one.)
    Private Shared Sub ChartsAndTables(ByVal f As Form, ByVal charts() As String, ByVal tables As Dictionary(Of String, String))
        For Each c As String In charts
            Dim png As String = TempFile(f.GetType().Name & c & ".png")
            ' The chart name c completes both handler names, btnSaveChart<c>_Click and
            ' btnCopyChart<c>_Click.
            Assert.Equal({"Saved Chart successfully"}, Answer(f, "sdlgTextFile", png, "btnSaveChart" & c & "_Click").ToArray())
            Using img As Image = Image.FromFile(png)
                ' Comparing RawFormat with the PNG format GUID proves the file holds PNG data, not
                ' only a .png name.
                Assert.Equal(Imaging.ImageFormat.Png.Guid, img.RawFormat.Guid)
            End Using
            ' Clearing first means that an image found afterwards came from this copy.
            Clipboard.Clear()
            Assert.Equal({"Copied Chart successfully"}, AnswerDialogs(Sub() Click(f, "btnCopyChart" & c & "_Click")).ToArray())
            Assert.True(Clipboard.ContainsImage(), c)
        Next
        For Each t In tables
            ' Each table copy must raise exactly one box.
            Assert.Single(AnswerDialogs(Sub() Click(f, t.Key)))
            Dim grid As C1.Win.C1FlexGrid.C1FlexGrid = CType(Member(f, t.Value), C1.Win.C1FlexGrid.C1FlexGrid)
            ' The trailing line break is trimmed so the split gives no empty last line. lines(0)
            ' is the caption line and lines(1) the first data row.
            Dim lines() As String = Clipboard.GetText().TrimEnd(ControlChars.Cr, ControlChars.Lf).Split({vbCrLf}, StringSplitOptions.None)
            ' C1FlexGrid's Rows.Count includes its fixed top row, so the caption line plus one
            ' line per data row equals it. Cols.Count likewise counts every column, fixed ones
            ' included, which each line must match field for field.
            Assert.Equal(grid.Rows.Count, lines.Length)
            Assert.Equal(grid.Cols.Count, lines(1).Split(ControlChars.Tab).Length)
            ' The second field of the first data line must equal cell (1, 1), which ties the
            ' copied text to the grid's own values.
            Assert.Equal(CStr(grid(1, 1)), lines(1).Split(ControlChars.Tab)(1))
        Next
        ' The capture reads the screen: the tool goes to the main window's top left, so that none of
        ' it lies off the screen wherever the cascade of the tools opened before left it.
        f.Location = Point.Empty
        ' The clipboard is cleared again so that the capture's image is not confused with a chart
        ' copied above.
        Clipboard.Clear()
        Assert.Equal({"Active Screen Successfully Captured to Clipboard"}, AnswerDialogs(Sub() Click(f, "btnScreen_Click")).ToArray())
        Assert.True(Clipboard.ContainsImage())
    End Sub

    ' Answers the marker-size box the handler asks with the size given.
    Private Shared Sub MarkerSize(ByVal f As Form, ByVal handler As String, ByVal size As String)
        ' The saved marker size is read first and written back in Finally, so the size typed here
        ' never outlasts the call, even when the handler throws.
        Dim saved As Integer = CInt(WaterDrive.My.MySettings.Default.MarkerSize)
        ' Click blocks while the handler's input box is modal, so a 50 ms timer finds that box,
        ' types the size and closes it with OK.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each box As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   ' Only modal forms are touched, so the tool window and the main
                                   ' window are skipped.
                                   If Not box.Modal Then Continue For
                                   ' Controls walks nested containers, because the box's text
                                   ' field need not sit directly on the form.
                                   Dim input As TextBox = Controls(box).OfType(Of TextBox).FirstOrDefault()
                                   If input Is Nothing Then Continue For
                                   input.Text = size
                                   box.DialogResult = DialogResult.OK
                               Next
                           End Sub
        t.Start()
        Try
            Click(f, handler)
        Finally
            t.Stop()
            t.Dispose()
            WaterDrive.My.MySettings.Default.MarkerSize = saved
        End Try
    End Sub

    Private Shared Function Controls(ByVal c As Control) As IEnumerable(Of Control)
        ' The walk is depth-first: each control comes before its own descendants, recursively,
        ' down to controls that have no children.
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(Controls(x)))
    End Function

    Private Shared Function Chart(ByVal f As Form, ByVal name As String) As DataVisualization.Charting.Chart
        Return CType(Member(f, name), DataVisualization.Charting.Chart)
    End Function

    '----------------------------------------------------------------- Craig-Geffen-Morse

    Private Shared Function CGM() As Form
        ' Loads the example and calculates it, failing on any box, so each Craig-Geffen-Morse test
        ' starts from a computed case.
        Dim f As Form = Opened(GetType(frmCGMPreds))
        Click(f, "btnExample_Click")
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalculate_Click")))
        Return f
    End Function

    <Fact>
    Sub CraigGeffenMorseCaseFileAndRecentFiles()
        Dim f As Form = CGM()
        ' EaBT is taken before saving. The same text after reopening and recalculating shows that
        ' the file kept everything the calculation reads.
        Dim Ea As String = Text(f, "txtEaBT")
        RoundTrip(f, TempFile("case.cgm"), Sub()
                                                ' These are the example's own inputs, and
                                                ' udNumLayers must come back as 10.
                                                Assert.Equal("932", Text(f, "txtDistinjprod"))
                                                Assert.Equal("31.5", Text(f, "txtPermeability"))
                                                Assert.Equal(10, CInt(Member(f, "udNumLayers").Value))
                                                AnswerDialogs(Sub() Click(f, "btnCalculate_Click"))
                                                Assert.Equal(Ea, Text(f, "txtEaBT"))
                                            End Sub)
        f.Close()
    End Sub

    ''' <summary>A case saved where the date separator is a dot opens with its dates where it is a slash.</summary>
    <Fact>
    Sub CaseDatesSavedWithADotSeparatorOpenElsewhere()
        ' Both tools go through the same steps, and the file extension depends on which one f is.
        For Each f As Form In {CGM(), DP()}
            Dim file As String = TempFile("dates." & If(TypeOf f Is frmCGMPreds, "cgm", "dpr"))
            SaveWithDotDates(f, file, "btnSave_Click")
            ' A second window of the same tool opens the file, so the dates cannot come from f's
            ' own state.
            Dim other As Form = Opened(f.GetType())
            Answer(other, "odlgTextFile", file, "btnOpen_Click")
            ' The date members themselves are compared, not their displayed text.
            Assert.Equal(Member(f, "StartDate"), Member(other, "StartDate"))
            Assert.Equal(Member(f, "EndDate"), Member(other, "EndDate"))
            other.Close()
            f.Close()
        Next
    End Sub

    <Fact>
    Sub CraigGeffenMorseReportsHoldTheCase()
        Dim f As Form = CGM()
        Dim b As HSSFWorkbook = Reports(f)
        ' The first sheet holds the input kro at row 5, column 4, and the second sheet holds the
        ' interference time at row 8.
        Assert.Equal(Text(f, "txtkro"), Cell(b, 0, 4, 3))
        Assert.Equal(Text(f, "txtTimeInterference"), Cell(b, 1, 7, 3))
        ' A third sheet must exist and carry the composite-layer results.
        Assert.Equal("Composite Layers Results", b.GetSheetAt(2).SheetName)
        ' The area's unit stands beside the area.
        Assert.Equal("Acres", Cell(b, 0, 21, 4))
        f.Close()
    End Sub

    <Fact>
    Sub CraigGeffenMorseChartsAndTablesAreCopiedAndSaved()
        Dim f As Form = CGM()
        ' Four charts and five tables are checked, with each table-copy handler paired with the
        ' grid its text must match.
        ChartsAndTables(f, {"Rates", "WOR", "CRates", "CWOR"},
                        New Dictionary(Of String, String) From {{"btnCopyStartTable_Click", "gridInterference"}, {"btnCopyFillupTable_Click", "gridBreakthrough"},
                                                                {"btnCopyPostBreakTable_Click", "gridPostBreakthrough"}, {"btnCopyBaseCombinedTable_Click", "gridCombinedResults"},
                                                                {"btnCopyCombinedTable_Click", "gridCombinedLayerResults"}})
        f.Close()
    End Sub

    <Fact>
    Sub CraigGeffenMorseUnitsAxisAndMarkers()
        Dim f As Form = CGM()
        Dim rate As Double = Number(f, "txtQwiInter")
        ' Index 1 switches the unit system and converts the shown inputs at once, so thickness 5
        ' becomes 5 × 0.3048 = 1.524.
        Member(f, "cboAppUnits").SelectedIndex = 1
        Assert.Equal(1.524, Number(f, "txtThickness"), 4)
        AnswerDialogs(Sub() Click(f, "btnCalculate_Click"))
        ' After recalculating, the injection rate shows as the earlier value times 0.158987, to
        ' one decimal place.
        Assert.Equal(rate * 0.158987, Number(f, "txtQwiInter"), 1)
        Member(f, "cboAppUnits").SelectedIndex = 0
        ' Returning to index 0 brings the thickness back to 5 to four places, so the two
        ' conversions undo each other.
        Assert.Equal(5, Number(f, "txtThickness"), 4)
        ' The log button recalculates with a logarithmic WOR axis on both WOR charts.
        AnswerDialogs(Sub() CallPrivate(f, "btnYAxisLinear_Click", Member(f, "btnYAxisLog"), EventArgs.Empty))
        Assert.True(Chart(f, "chartBaseWORRecovery").ChartAreas(0).AxisY.IsLogarithmic)
        Assert.True(Chart(f, "chartWORRecovery").ChartAreas(0).AxisY.IsLogarithmic)
        ' The C handler, with the C linear button as sender, turns the combined WOR chart back to
        ' linear.
        AnswerDialogs(Sub() CallPrivate(f, "btnYAxisLinearC_Click", Member(f, "btnYAxisLinearC"), EventArgs.Empty))
        Assert.False(Chart(f, "chartWORRecovery").ChartAreas(0).AxisY.IsLogarithmic)
        MarkerSize(f, "btnMarkerSizeRates_Click", "9")
        ' The new size shows on the base WOR chart's WOR series. MarkerSize restores only the
        ' setting, not the chart.
        Assert.Equal(9, Chart(f, "chartBaseWORRecovery").Series("WOR").MarkerSize)
        f.Close()
    End Sub

    ' A chart save that is cancelled says nothing of a saved chart.
    <Fact>
    Sub CraigGeffenMorseChartSaveCancelledSaysNoneSaved()
        Dim f As Form = CGM()
        ' The dialog opens in an empty folder (see AnswerFileDialog).
        CType(Member(f, "sdlgTextFile"), FileDialog).InitialDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p005dialog")).FullName
        ' Whatever the dialog gives back, no success message may appear.
        Assert.DoesNotContain("Saved Chart successfully", AnswerDialogs(Sub() Click(f, "btnSaveChartRates_Click")))
        f.Close()
    End Sub

    ' A marker size typed as a word leaves the charts at the saved size.
    <Fact>
    Sub CraigGeffenMorseMarkerSizeThatIsNoNumberKeepsTheSize()
        Dim f As Form = CGM()
        ' The size is read before "big" is typed, and the chart must keep this value.
        Dim saved As Integer = CInt(WaterDrive.My.MySettings.Default.MarkerSize)
        MarkerSize(f, "btnMarkerSizeRates_Click", "big")
        Assert.Equal(saved, Chart(f, "chartBaseWORRecovery").Series("WOR").MarkerSize)
        f.Close()
    End Sub

    ' Choosing a new area unit while the area box is empty leaves it empty.
    <Fact>
    Sub CraigGeffenMorseAreaUnitChangedWithTheAreaEmpty()
        Dim f As Form = CGM()
        ' The area is emptied first, and then index 1 selects another area unit.
        SetText(f, "txtArea", "")
        Member(f, "cboArea").SelectedIndex = 1
        Assert.Equal("", Text(f, "txtArea"))
        f.Close()
    End Sub

    ' The example's area is in acres, whatever area unit was chosen before it.
    <Fact>
    Sub CraigGeffenMorseExampleAfterSquareFeetKeepsItsArea()
        Dim f As Form = CGM()
        Member(f, "cboArea").SelectedIndex = 1
        Click(f, "btnExample_Click")
        ' The example loads 40, compared to six places so that no leftover unit conversion can
        ' pass.
        Assert.Equal(40, Number(f, "txtArea"), 6)
        f.Close()
    End Sub

    '----------------------------------------------------------------- Dykstra-Parsons

    Private Shared Function DP() As Form
        ' Loads the example and calculates it without any box, so each Dykstra-Parsons test starts
        ' from a computed case.
        Dim f As Form = Opened(GetType(frmDPRecPreds))
        Click(f, "btnExample_Click")
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalculate_Click")))
        Return f
    End Function

    <Fact>
    Sub DykstraParsonsCaseFileAndRecentFiles()
        Dim f As Form = DP()
        ' Breakthrough time and STOOIP are the values compared after each reload.
        Dim tbt As String = Text(f, "txtBreakthoughTime")
        Dim stooip As String = Text(f, "txtSTOOIP")
        RoundTrip(f, TempFile("case.dpr"), Sub()
                                                Assert.Equal(stooip, Text(f, "txtSTOOIP"))
                                                AnswerDialogs(Sub() Click(f, "btnCalculate_Click"))
                                                Assert.Equal(tbt, Text(f, "txtBreakthoughTime"))
                                            End Sub)
        f.Close()
    End Sub

    <Fact>
    Sub DykstraParsonsReportsHoldTheCase()
        Dim f As Form = DP()
        Dim b As HSSFWorkbook = Reports(f)
        Assert.Equal(Text(f, "txtUo"), Cell(b, 0, 4, 3))
        Assert.Equal(Text(f, "txtBreakthoughTime"), Cell(b, 1, 2, 3))
        f.Close()
    End Sub

    <Fact>
    Sub DykstraParsonsChartsAndTablesAreCopiedAndSaved()
        Dim f As Form = DP()
        ChartsAndTables(f, {"Rates", "WOR", "WORE", "ERates"},
                        New Dictionary(Of String, String) From {{"btnCopySimpleTable_Click", "gridSimpleProfile"}, {"btnCopyExtendedTable_Click", "gridExtendedProfile"}})
        f.Close()
    End Sub

    <Fact>
    Sub DykstraParsonsUnitsAxisAndMarkers()
        Dim f As Form = DP()
        Dim tbt As Double = Number(f, "txtBreakthoughTime")
        Member(f, "cboAppUnits").SelectedIndex = 1
        ' Index 1 converts STOOIP at once, so the example's 12 becomes 12 × 0.158987 ≈ 1.9078.
        Assert.Equal(12 * 0.158987, Number(f, "txtSTOOIP"), 4)
        AnswerDialogs(Sub() Click(f, "btnCalculate_Click"))
        ' Recalculated in the other units, breakthrough time agrees to zero decimal places.
        Assert.Equal(tbt, Number(f, "txtBreakthoughTime"), 0)
        Member(f, "cboAppUnits").SelectedIndex = 0
        Assert.Equal(12, Number(f, "txtSTOOIP"), 4)
        ' As for Craig-Geffen-Morse, the log button is passed as sender to the linear handler, and
        ' both WOR charts must turn logarithmic.
        AnswerDialogs(Sub() CallPrivate(f, "btnYAxisLinear_Click", Member(f, "btnYAxisLog"), EventArgs.Empty))
        Assert.True(Chart(f, "chartSWORRecovery").ChartAreas(0).AxisY.IsLogarithmic)
        Assert.True(Chart(f, "chartEWORRecovery").ChartAreas(0).AxisY.IsLogarithmic)
        MarkerSize(f, "btnMarkerSizeWOR_Click", "9")
        Assert.Equal(9, Chart(f, "chartEWORRecovery").Series("WOR").MarkerSize)
        f.Close()
    End Sub

    ' A marker size typed as a word leaves the charts at the saved size.
    <Fact>
    Sub DykstraParsonsMarkerSizeThatIsNoNumberKeepsTheSize()
        Dim f As Form = DP()
        Dim saved As Integer = CInt(WaterDrive.My.MySettings.Default.MarkerSize)
        MarkerSize(f, "btnMarkerSizeWOR_Click", "big")
        Assert.Equal(saved, Chart(f, "chartEWORRecovery").Series("WOR").MarkerSize)
        f.Close()
    End Sub

    '----------------------------------------------------------------- Reverse Welge

    ' A waterflood whose watercut climbs over five years of monthly history, a flat prediction,
    ' one facility constraint and four points picked on the Welge chart, forecast for five years.
    Private Shared Function Welge() As Form
        Dim f As Form = Opened(GetType(frmRevWelge))
        ' Inputs are written as "box=value" pairs split at the equals sign.
        For Each kv In {"txtSTOOIP=20", "txtBoi=1.2", "txtBo=1.2", "txtBw=1", "txtSwc=0.2", "txtSor=0.25"}
            SetText(f, kv.Split("="c)(0), kv.Split("="c)(1))
        Next
        Dim hist As New List(Of String), pred As New List(Of String)
        For i As Integer = 0 To 59
            ' Watercut rises 0.015 a month from 0.05 and reaches 0.935 in month 59.
            Dim fw As Double = Math.Min(0.95, 0.05 + i * 0.015)
            ' Dates are written as dd/MM/yyyy in the invariant culture, whatever the thread's
            ' culture is. Oil and water split a total of 30000 by fw, so month 0 gives 28500 and
            ' 1500, and the fourth value is 33000.
            hist.Add(New Date(2005, 1, 1).AddMonths(i).ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture) & "," & 30000 * (1 - fw) & "," & 30000 * fw & ",33000")
        Next
        For i As Integer = 0 To 23
            ' Twenty-four monthly rows starting in January 2010, each with seven fields.
            pred.Add(New Date(2010, 1, 1).AddMonths(i).ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture) & ",900,9000,11000,0,0,0")
        Next
        IO.File.WriteAllLines(TempFile("history.csv"), hist)
        IO.File.WriteAllLines(TempFile("prediction.csv"), pred)
        ' Both imports must finish without any box.
        Assert.Empty(Answer(f, "odlgTextFile", TempFile("history.csv"), "btnImportCSVH_Click"))
        Assert.Empty(Answer(f, "odlgTextFile", TempFile("prediction.csv"), "btnImportCSVP_Click"))
        Assert.Equal(60, CInt(Member(f, "NoHistoryPoints")))
        Assert.Equal(24, CInt(Member(f, "NoPredictionPoints")))
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalculate_Click")))
        Dim g As C1.Win.C1FlexGrid.C1FlexGrid = CType(Member(f, "gridFacCon"), C1.Win.C1FlexGrid.C1FlexGrid)
        ' Row 1 of the facility-constraint grid gets January 2010 as MMM-yyyy text in the current
        ' culture, followed by four values.
        g(1, 0) = New Date(2010, 1, 1).ToString("MMM-yyyy") : g(1, 1) = "2000" : g(1, 2) = "20000" : g(1, 3) = "25000" : g(1, 4) = "30000"
        ' Calling the Leave handler takes in the edited row as when focus leaves the grid.
        CallPrivate(f, "gridFacCon_Leave", g, EventArgs.Empty)
        Dim Sw() As Double = CType(Member(f, "SelectSw"), Double()), fws() As Double = CType(Member(f, "Selectfw"), Double())
        Dim pts(,) As Double = {{0.45, 0.6}, {0.55, 0.8}, {0.65, 0.92}, {0.7, 0.96}}
        For i As Integer = 0 To 3
            ' The picked points fill slots 1 to 4, and slot 0 is left as it was.
            Sw(i + 1) = pts(i, 0) : fws(i + 1) = pts(i, 1)
        Next
        ' SelectNumberPoints is set to match the four slots filled.
        SetMember(f, "SelectNumberPoints", 4)
        ' The forecast runs five years, from January 2010 to January 2015.
        Member(f, "dtSStartDate").Value = New Date(2010, 1, 1)
        Member(f, "dtSEndDate").Value = New Date(2015, 1, 1)
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalcPred_Click")))
        Return f
    End Function

    Private Shared Function LastForecastOil(ByVal f As Form) As String
        Dim g As C1.Win.C1FlexGrid.C1FlexGrid = CType(Member(f, "gridWelgePrediction"), C1.Win.C1FlexGrid.C1FlexGrid)
        ' Column 10 of the grid's last row is taken as text.
        Return CStr(g(g.Rows.Count - 1, 10))
    End Function

    <Fact>
    Sub ReverseWelgeCaseFileAndRecentFiles()
        Dim f As Form = Welge()
        Dim oil As String = LastForecastOil(f)
        RoundTrip(f, TempFile("case.wlg"), Sub()
                                                ' The counts of history, prediction and picked
                                                ' points must all survive the file.
                                                Assert.Equal(60, CInt(Member(f, "NoHistoryPoints")))
                                                Assert.Equal(24, CInt(Member(f, "NoPredictionPoints")))
                                                Assert.Equal(4, CInt(Member(f, "SelectNumberPoints")))
                                                Assert.Equal("20", Text(f, "txtSTOOIP"))
                                                Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalcPred_Click")))
                                                ' Recalculating from the reopened case must
                                                ' reproduce the same last oil value.
                                                Assert.Equal(oil, LastForecastOil(f))
                                            End Sub)
        f.Close()
    End Sub

    ' On a machine whose calendar counts Buddhist years (th-TH), a saved case opens with its dates.
    <Fact>
    Sub ReverseWelgeCaseFileOnABuddhistCalendarMachine()
        Dim f As Form = Welge()
        ' The thread culture is saved here and restored in Finally, so th-TH does not carry into
        ' later tests.
        Dim saved As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("th-TH")
        Try
            Dim file As String = TempFile("buddhist.wlg")
            Answer(f, "sdlgTextFile", file, "btnSave_Click")
            Assert.Empty(AnswerDialogs(Sub() Click(f, "btnNew_Click")))
            Answer(f, "odlgTextFile", file, "btnOpen_Click")
            ' HistMonth is one-based, so element 1 is the first history month, January 2005.
            Assert.Equal(New Date(2005, 1, 1), CType(Member(f, "HistMonth"), Date())(1))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = saved
        End Try
        f.Close()
    End Sub

    <Fact>
    Sub ReverseWelgeReportsHoldTheCase()
        Dim f As Form = Welge()
        ' The PDF report's polynomial table once ran past its row and threw.
        Dim b As HSSFWorkbook = Reports(f)
        Assert.Equal("20", Cell(b, 0, 5, 3))
        Dim hist As C1.Win.C1FlexGrid.C1FlexGrid = CType(Member(f, "gridHistoryCalc"), C1.Win.C1FlexGrid.C1FlexGrid)
        Assert.Equal(CStr(hist(1, 1)), Cell(b, 1, 3, 3))
        ' Sheet 4 holds the forecast table, with its "Month" heading at row 3, column 3.
        Assert.Equal("Month", Cell(b, 3, 2, 2))
        ' The last forecast row sits ReportPoints rows below the heading. Thousands separators are
        ' stripped from both sides so that number formatting does not decide the match.
        Assert.Equal(LastForecastOil(f).Replace(",", ""), Cell(b, 3, 2 + CInt(Member(f, "ReportPoints")), 12).Replace(",", ""))
        f.Close()
    End Sub

    <Fact>
    Sub ReverseWelgeChartsAndTablesAreCopiedAndSaved()
        Dim f As Form = Welge()
        ' Three charts and three tables are checked, each table's handler paired with its grid.
        ChartsAndTables(f, {"Main", "Rates", "Prediction"},
                        New Dictionary(Of String, String) From {{"btnCopyWelgeCalc_Click", "gridWelgePrediction"}, {"btnCopyHistoryCalc_Click", "gridHistoryCalc"},
                                                                {"btnCopyPredCalc_Click", "gridPredictionCalc"}})
        f.Close()
    End Sub

    <Fact>
    Sub ReverseWelgeUnitsAxesAndMarkers()
        Dim f As Form = Welge()
        Member(f, "cboAppUnits").SelectedIndex = 1
        ' 20 × 0.158987 ≈ 3.18 to two places, and the value goes back to 20 on index 0.
        Assert.Equal(20 * 0.158987, Number(f, "txtSTOOIP"), 2)
        Member(f, "cboAppUnits").SelectedIndex = 0
        Assert.Equal(20, Number(f, "txtSTOOIP"), 2)
        ' The X-axis choice redraws the Welge chart: history against Npd rather than Swe.
        Dim history As DataVisualization.Charting.Series = Chart(f, "chartMain").Series("History")
        ' Against Swe, the first history point lies just above the Swc of 0.2 set in Welge.
        Assert.InRange(history.Points(0).XValue, 0.2, 0.21)
        Member(f, "cboWXaxis").SelectedIndex = 1
        Dim npd As Double = Chart(f, "chartMain").Series("History").Points(0).XValue
        ' Against Npd, the same first point becomes a small fraction.
        Assert.InRange(npd, 0.0001, 0.01)
        MarkerSize(f, "btnPMarkerSize_Click", "9")
        ' The rates chart's oil history series takes the new size.
        Assert.Equal(9, Chart(f, "chartRates").Series("Oil Rate History").MarkerSize)
        f.Close()
    End Sub

    '----------------------------------------------------------------- Dykstra-Parsons input and reports

    ' On a machine whose decimal separator is ",", a saved case opens with the values it was saved
    ' with (the file holds "1.35").
    <Fact>
    Sub DykstraParsonsExampleAndCaseFileOnACommaDecimalMachine()
        ' Both the thread culture and _Shared.curC are switched to de-DE, and both are restored in
        ' Finally.
        Dim saved As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture, savedC As Globalization.CultureInfo = WaterDrive._Shared.curC
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        WaterDrive._Shared.curC = Threading.Thread.CurrentThread.CurrentCulture
        Try
            Dim f As Form = Opened(GetType(frmDPRecPreds))
            Click(f, "btnExample_Click")
            Dim bo As String = Text(f, "txtBo")
            ' The example's Bo shows with the comma separator.
            Assert.Equal("1,35", bo)
            ' After each reopening, only Bo is checked.
            RoundTrip(f, TempFile("comma.dpr"), Sub() Assert.Equal(bo, Text(f, "txtBo")))
            f.Close()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = saved
            WaterDrive._Shared.curC = savedC
        End Try
    End Sub

    ' A stray letter in an input box asks for the value again instead of throwing.
    <Fact>
    Sub DykstraParsonsAsksAgainForTextThatIsNotANumber()
        Dim f As Form = DP()
        ' Each box in turn gets "1x", which must raise one box. The box is then set back, so the
        ' next box is tested on its own.
        For Each box In {"txtUo", "txtCoreyNo"}
            Dim good As String = Text(f, box)
            SetText(f, box, "1x")
            Assert.Single(AnswerDialogs(Sub() Click(f, "btnCalculate_Click")))
            SetText(f, box, good)
        Next
        f.Close()
    End Sub

    ' With Bo above Bw and the injection rate raised tenfold, the extended profile's surface WOR
    ' climbs to the top of its table, 100*Bo/Bw = 133.66 in the example, not to 100.
    <Fact>
    Sub DykstraParsonsExtendedWORReachesTheSurfaceTableTop()
        Dim f As Form = DP()
        SetText(f, "txtQi", "50")
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalculate_Click")))
        Dim g As C1.Win.C1FlexGrid.C1FlexGrid = CType(Member(f, "gridExtendedProfile"), C1.Win.C1FlexGrid.C1FlexGrid)
        ' Rows 1 to Rows.Count - 1 are the data rows. Column 8 is parsed in the current culture,
        ' and its maximum is taken.
        Dim top As Double = Enumerable.Range(1, g.Rows.Count - 1).Max(Function(r) Double.Parse(CStr(g(r, 8))))
        ' 100 × 1.35 / 1.01 ≈ 133.66, checked to one decimal place.
        Assert.Equal(100 * 1.35 / 1.01, top, 1)
        f.Close()
    End Sub

    ' June 2008 to July 2009 touches four half-years, so July 2009 needs a fourth report row.
    <Fact>
    Sub DykstraParsonsHalfYearReportCoversTheLastMonth()
        Dim f As Form = DP()
        Member(f, "dtSStartDate").Value = New Date(2008, 6, 1)
        Member(f, "dtSEndDate").Value = New Date(2009, 7, 31)
        ' Report choice index 1 gives half-year rows.
        Member(f, "cboReport").SelectedIndex = 1
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalculate_Click")))
        For Each name In {"gridSimpleProfile", "gridExtendedProfile"}
            ' There are five rows: the fixed top row plus H1 2008, H2 2008, H1 2009 and H2 2009.
            Assert.Equal(5, CType(Member(f, name), C1.Win.C1FlexGrid.C1FlexGrid).Rows.Count)
        Next
        f.Close()
    End Sub

    ' A relative permeability row typed as a word is left out when the grid is left, and the
    ' rows below it move up.
    <Fact>
    Sub RelativePermeabilityRowThatIsNoNumberIsLeftOut()
        For Each f As Form In {CGM(), DP()}
            Dim g As C1.Win.C1FlexGrid.C1FlexGrid = CType(Member(f, "gridRelPerms"), C1.Win.C1FlexGrid.C1FlexGrid)
            ' NoPoints is read before the edit so that the drop by one can be checked.
            Dim n As Integer = CInt(Member(f, "NoPoints"))
            ' The first column of row 3 is kept so it can be found one row higher once the bad row
            ' is removed.
            Dim below As String = CStr(g(3, 0))
            g(2, 1) = "abc"
            CallPrivate(f, "gridRelPerms_Leave", g, EventArgs.Empty)
            Assert.Equal(n - 1, CInt(Member(f, "NoPoints")))
            ' The values are compared as numbers so that the grid's formatting does not matter.
            Assert.Equal(Double.Parse(below), Double.Parse(CStr(g(2, 0))), 6)
            f.Close()
        Next
    End Sub

    ' A report table row is as tall as its cell text wrapped in its column, not as the captions.
    <Fact>
    Sub ReportTableRowTakesTheHeightOfItsWrappedCell()
        For Each t In {GetType(frmCGMPreds), GetType(frmDPRecPreds)}
            Dim f As Form = Opened(t)
            Using font As New Font("Arial", 8)
                Dim cell As String = " a note long enough to wrap in its column"
                ' The row text holds two cells separated by ";" under the captions "A" and "B".
                ' Starting at Y 0 with no height, the returned Y is the height the row took.
                Dim rc As RectangleF = CallPrivate(f, "RenderTableRow", font, font, New RectangleF(0, 0, 200, 700), New RectangleF(0, 0, 200, 0), {"A", "B"}, "1;" & cell)
                ' That height must equal the cell text's height as measured by the form's own PDF
                ' object at width 92.
                Assert.Equal(Member(f, "_c1pdf").MeasureString(cell, font, 92).Height, rc.Y, 3)
            End Using
            f.Close()
        Next
    End Sub

    '----------------------------------------------------------------- rules and error paths

    <Fact>
    Sub ACaseFileThatNoLongerLoadsLeavesTheRecentFiles()
        For Each t In {GetType(frmCGMPreds), GetType(frmDPRecPreds), GetType(frmRevWelge)}
            Dim f As Form = Opened(t)
            ' The file name carries the tool's type, so the three tools do not share a damaged
            ' file.
            Dim file As String = TempFile("damaged" & t.Name & ".xml")
            ' The text is not well-formed, so it cannot be read as a case.
            IO.File.WriteAllText(file, "<not a case")
            Member(f, "m_MruList").Add(file)
            Dim recent As Object = Member(f, "btnRecentFile")
            Dim n As Integer = CInt(recent.SubItems.Count)
            ' One box reports the failure, and the entry leaves the recent list.
            Assert.Single(AnswerDialogs(Sub() CallPrivate(recent.SubItems(0), "RaiseClick")))
            Assert.Equal(n - 1, CInt(recent.SubItems.Count))
            f.Close()
        Next
    End Sub

    <Fact>
    Sub ReverseWelgeImportKeepsOnlyDatedRowsOfFourValues()
        Dim f As Form = Opened(GetType(frmRevWelge))
        Dim csv As String = TempFile("mixed.csv")
        ' Of these lines, the header has no date, one row lacks its fourth value and one line is
        ' blank. Only January, February and April remain.
        IO.File.WriteAllLines(csv, {"Month,Oil,Water,WI", "01/01/2005,1000,100,1200", "01/02/2005,900,200,1200", "01/03/2005,800,300",
                                    "", "01/04/2005,700,400,1200"})
        Assert.Empty(Answer(f, "odlgTextFile", csv, "btnImportCSVH_Click"))
        Assert.Equal(3, CInt(Member(f, "NoHistoryPoints")))
        Dim month() As Date = CType(Member(f, "HistMonth"), Date())
        ' HistMonth is one-based, so element 3 is the third kept row, April 2005.
        Assert.Equal(New Date(2005, 4, 1), month(3))
        f.Close()
    End Sub

End Class
