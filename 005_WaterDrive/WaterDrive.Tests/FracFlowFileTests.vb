Imports WaterDrive
Imports NPOI.HSSF.UserModel

' The single-layer and layered fractional flow tools (case files, recent files, imports, reports,
' charts and tables, units, the layered history match and prediction) and the main window's own
' jobs (help, window layout, screen capture, chart options, exit), each through its handler and
' the form's own dialogs.
<Collection("Forms")>
Public Class FracFlowFileTests

    ''' <summary>
    ''' Every test in this class writes its files under this one folder in the temp directory, and a
    ''' later write to the same name overwrites the earlier file.
    ''' </summary>
    Private Shared ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "p005fracflow")

    ''' <summary>
    ''' Creates the folder on every call, so a test that runs first still finds it; CreateDirectory
    ''' does nothing when the folder already exists.
    ''' </summary>
    Private Shared Function TempFile(ByVal name As String) As String
        Directory.CreateDirectory(Folder)
        Return Path.Combine(Folder, name)
    End Function

    ''' <summary>
    ''' Writes each argument as one line of a new or overwritten file and returns its full path,
    ''' ready to hand to a file dialog.
    ''' </summary>
    Private Shared Function Csv(ByVal name As String, ByVal ParamArray lines() As String) As String
        Dim file As String = TempFile(name)
        IO.File.WriteAllLines(file, lines)
        Return file
    End Function

    ''' <summary>
    ''' Looks the series up by name on a chart that Member fetches late-bound, so a misspelt name
    ''' fails only when the test runs.
    ''' </summary>
    Private Shared Function Series(ByVal f As Form, ByVal chart As String, ByVal name As String) As Object
        Return Member(f, chart).Series(name)
    End Function

    ' Types the value into the input box the action shows and presses OK.
    Private Shared Sub AnswerInputBox(ByVal value As String, ByVal action As Action)
        ' A Windows Forms timer raises Tick on the UI thread while the modal input box pumps
        ' messages, so the handler runs while action is still blocked inside the dialog.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               ' The modal forms are copied with ToList before any OK is clicked,
                               ' because closing a box changes Application.OpenForms while the
                               ' loop is walking it.
                               For Each box As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
                                   box.Controls.OfType(Of TextBox).First().Text = value
                                   box.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            ' The timer is stopped and disposed even when action throws, so it cannot go on typing
            ' into dialogs raised later in the run.
            t.Stop()
            t.Dispose()
        End Try
    End Sub

    Private Shared Function SingleLayer() As Form
        ' Each entry is "control=value", split on the equals sign; the values give a complete
        ' single-layer case.
        Dim f As Form = Opened(GetType(frmHomoFracFlow))
        For Each kv In {"txtThickness=50", "txtLength=2000", "txtWidth=1000", "txtDip=0", "txtPorosity=0.2", "txtPermeability=200",
                        "txtSwc=0.2", "txtSor=0.25", "txtkro=0.8", "txtkrw=0.3", "txtUo=2", "txtUw=0.5", "txtBoi=1.2", "txtBo=1.2",
                        "txtBw=1", "txtOilDens=0.8", "txtWatDens=1.0", "txtQi=1", "txtCoreyNo=2", "txtCoreyNw=2"}
            SetText(f, kv.Split("="c)(0), kv.Split("="c)(1))
        Next
        Member(f, "dtSStartDate").Value = New Date(2020, 1, 1)
        Member(f, "dtSEndDate").Value = New Date(2030, 1, 1)
        ' The calculation must finish without raising a message, so every test that starts from
        ' this form begins with computed results.
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalculate_Click")))
        Return f
    End Function

    ' Fluids and reservoir typed, the layers imported from a CSV file, the method chosen.
    Private Shared Function Layered(ByVal method As Integer, ByVal ParamArray layers() As String) As Form
        ' The fluid and geometry values are typed into text boxes, while the layer table arrives
        ' only through the CSV import below.
        Dim f As Form = Opened(GetType(frmLayeredFracFlow))
        For Each kv In {"txtMuo=2", "txtMuw=0.5", "txtBo=1.2", "txtBw=1", "txtOilDens=0.8", "txtWatDens=1.0",
                        "txtLength=2000", "txtWidth=1000", "txtDip=0", "txtQi=1000"}
            SetText(f, kv.Split("="c)(0), kv.Split("="c)(1))
        Next
        ' The header row comes first and each argument supplies one layer row of thickness,
        ' porosity, permeability, end saturations and end-point relative permeabilities.
        Dim lines As New List(Of String) From {"h,phi,k,Swc,Sor,kro,krw"}
        lines.AddRange(layers)
        Answer(f, "odlgTextFile", Csv("layers.csv", lines.ToArray()), "btnImportLayersCSV_Click")
        ' The method is chosen after the import and before the calculation; the gravity tests pass
        ' index 0.
        Member(f, "cboLayerMethod").SelectedIndex = method
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalcFracFlow_Click")))
        Return f
    End Function

    ''' <summary>
    ''' The four layers share porosity, saturations and end points and differ only in thickness (10,
    ''' 15, 8, 12, 45 ft in all) and permeability (50, 150, 20, 400).
    ''' </summary>
    Private Shared ReadOnly UniformLayers() As String = {"10,0.2,50,0.2,0.25,0.8,0.3", "15,0.2,150,0.2,0.25,0.8,0.3",
                                                         "8,0.2,20,0.2,0.25,0.8,0.3", "12,0.2,400,0.2,0.25,0.8,0.3"}

    ' Three years of monthly history (date, oil, water, injected water) and its STOOIP iteration.
    Private Shared Sub ImportHistory(ByVal f As Form)
        Dim lines As New List(Of String) From {"Date,Oil,Water,WI"}
        ' Thirty-six rows, Jan-2015 to Dec-2017; the reopened case later counts 36 history points.
        For i As Integer = 0 To 35
            ' Oil declines exponentially from 30,000 in the first month and water grows by 800 a
            ' month from 300; for i = 0 the row is 30000, 300, 36300.
            Dim oil As Double = 30000 * Math.Exp(-i / 40.0), water As Double = 300 + 800 * i
            ' Dates follow the "dd-MMM-yyyy" pattern in the current culture, and the grid later
            ' shows the first month as "Jan-2015".
            lines.Add(New Date(2015, 1, 1).AddMonths(i).ToString("dd-MMM-yyyy") & "," & oil & "," & water & "," & (1.2 * oil + water))
        Next
        Assert.Empty(Answer(f, "odlgTextFile", Csv("history.csv", lines.ToArray()), "btnImportCSVH_Click"))
        ' The maximum is raised before the value is set, because a NumericUpDown refuses a value
        ' outside its range.
        Member(f, "udIterate").Maximum = 1000
        Member(f, "udIterate").Value = 5
        SetText(f, "txtSTOOIPInter", "0.5")
    End Sub

    Private Shared Sub Predict(ByVal f As Form)
        ' STOOIP of 5, the same figure the first-month Npd comment in the history test divides by.
        SetText(f, "txtPredictionSTOOIP", "5")
        Member(f, "dtSEndDate").Value = New Date(2025, 12, 1)
        Dim g As Object = Member(f, "gridFacCon")
        ' Row 1 of the facility grid gets a start month and four numbers in columns 0 to 4, which
        ' the reopened case counts as one facility point.
        For Each cell In {"0=Jan-2018", "1=20000", "2=60000", "3=80000", "4=90000"}
            g(1, CInt(cell.Split("="c)(0))) = cell.Split("="c)(1)
        Next
        ' Writing cells from code raises no Leave event, so the handler that reads the grid into
        ' the form's arrays is called directly.
        CallPrivate(f, "gridFacCon_Leave", g, EventArgs.Empty)
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalcPrediction_Click")))
    End Sub

    <Fact>
    Sub SingleLayerCaseIsSavedOpenedAndRecalled()
        Dim f As Form = SingleLayer()
        ' The breakthrough saturation is kept as text, so the final check after recalling the file
        ' compares the exact formatted string.
        Dim swbt As String = Text(f, "txtSwbt")
        Dim file As String = TempFile("single.ffm")
        ' btnSave_Activate is the single-layer form's save handler; the layered form uses
        ' btnSave_Click instead.
        SaveWithDotDates(f, file, "btnSave_Activate")
        ' A second, fresh form opens the file, which shows that the file alone restores the start
        ' date, without state left behind by the form that saved it.
        Dim other As Form = Opened(GetType(frmHomoFracFlow))
        Answer(other, "odlgTextFile", file, "btnOpen_Activate")
        Assert.Equal(New Date(2020, 1, 1), Member(other, "dtSStartDate").Value)
        other.Close()
        ' The New button blanks the inputs, so the value read back after the next open has to come
        ' from the file.
        Click(f, "btnNew_Click")
        Assert.Equal("", Text(f, "txtUo"))
        Answer(f, "odlgTextFile", file, "btnOpen_Activate")
        Assert.Equal(2, Number(f, "txtUo"))
        Assert.Equal(New Date(2020, 1, 1), Member(f, "dtSStartDate").Value)
        Click(f, "btnNew_Click")
        ' The first sub-item of the recent-file menu is the most recent file, here single.ffm; its
        ' private RaiseClick does what a user's click would.
        AnswerDialogs(Sub() CallPrivate(Member(f, "btnRecentFile").SubItems(0), "RaiseClick"))
        Assert.Equal(50, Number(f, "txtThickness"))
        Assert.Contains("single.ffm", f.Text)
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalculate_Click")))
        ' Recalculating the recalled case must reproduce the breakthrough saturation digit for
        ' digit.
        Assert.Equal(swbt, Text(f, "txtSwbt"))
    End Sub

    <Fact>
    Sub SingleLayerRelativePermeabilityTableFromCsv()
        Dim f As Form = SingleLayer()
        ' The second radio button switches the form from Corey curves to a tabulated relative
        ' permeability.
        Member(f, "rdoRelPerm2").Checked = True
        Dim table As String = Csv("relperm.csv", "0.2,0.8,0", "0.3,0.55,0.02", "0.4,0.33,0.06", "0.5,0.17,0.13", "0.6,0.05,0.22", "0.75,0,0.3")
        Assert.Empty(Answer(f, "odlgTextFile", table, "btnImportCSV_Click"))
        ' Each of the six data lines counts as one point.
        Assert.Equal(6, CInt(Member(f, "NoPoints")))
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalculate_Click")))
        ' Breakthrough at a saturation of the table, not of the Corey curves (0.55).
        Assert.Equal(0.5, Number(f, "txtSwbt"), 6)
        ' A header line is not a row of numbers: the import stops and says so.
        Dim header As String = Csv("relperm_header.csv", "Sw,kro,krw", "0.2,0.8,0")
        Assert.Single(Answer(f, "odlgTextFile", header, "btnImportCSV_Click"))
    End Sub

    <Fact>
    Sub SingleLayerPdfAndExcelReports()
        Dim f As Form = SingleLayer()
        Dim pdf As String = TempFile("single.pdf"), xls As String = TempFile("single.xls")
        Answer(f, "sdlgTextFile", pdf, "btnPDF_Click")
        ' The first four characters of a PDF are always "%PDF".
        Assert.StartsWith("%PDF", IO.File.ReadAllText(pdf).Substring(0, 4))
        ' The report handler confirms success in one message box, and that single text is all the
        ' test expects back.
        Assert.Equal({"Microsoft Excel Report saved successfully"}, Answer(f, "sdlgTextFile", xls, "btnExcel_Click"))
        Dim b As HSSFWorkbook = Book(xls)
        Assert.Equal("Input Data and Summary Results", b.GetSheetAt(0).SheetName)
        ' NPOI row and cell indices are zero-based, so this is row 8, column D of the first sheet.
        Assert.Equal(2, b.GetSheetAt(0).GetRow(7).GetCell(3).NumericCellValue)
        ' The sheet's breakthrough saturation must match the text box to six decimals.
        Assert.Equal(Number(f, "txtSwbt"), b.GetSheetAt(0).GetRow(10).GetCell(17).NumericCellValue, 6)
    End Sub

    <Fact>
    Sub SingleLayerChartsAndTablesAreCopiedAndSaved()
        Dim f As Form = SingleLayer()
        Dim png As String = TempFile("single_rates.png")
        Answer(f, "sdlgTextFile", png, "btnSaveChartRates_Click")
        ' 0x89 followed by "PNG" is the fixed opening signature of every PNG file.
        Assert.Equal({&H89, &H50, &H4E, &H47}, IO.File.ReadAllBytes(png).Take(4).Select(Function(x) CInt(x)))
        Assert.Equal({"Copied Chart successfully"}, AnswerDialogs(Sub() Click(f, "btnCopyChartWelge_Click")))
        ' Copying a table raises exactly one message, and the clipboard then holds tab-separated
        ' text starting with the header row.
        Assert.Single(AnswerDialogs(Sub() Click(f, "btnCopyDiffResultsTable_Click")))
        Assert.StartsWith("Swe" & vbTab & "fwe", Clipboard.GetText())
        Assert.Single(AnswerDialogs(Sub() Click(f, "btnCopySegregatedTable_Click")))
        Assert.StartsWith("Date" & vbTab & "WI Rate", Clipboard.GetText())
    End Sub

    <Fact>
    Sub SingleLayerMarkerSizeAndProfileToggles()
        Dim f As Form = SingleLayer()
        ' Marker size is a saved user setting, so it is read first and restored in Finally for the
        ' tests that follow.
        Dim before As Integer = WaterDrive.My.MySettings.Default.MarkerSize
        Try
            AnswerInputBox("9", Sub() Click(f, "btnMarkerSizeWelge_Click"))
            ' One size typed into the Welge chart's box reaches the production-profile series as
            ' well.
            Assert.Equal(9, Series(f, "chartProductionProfile", "Diffuse Y1").MarkerSize)
            Assert.Equal(9, Series(f, "chartDiffuseWelge", "fw").MarkerSize)
        Finally
            WaterDrive.My.MySettings.Default.MarkerSize = before
            ' The shared copy is reset too, because forms opened later read their marker size from
            ' it.
            _Shared.MarkerSize = before
        End Try
        Dim diffuse As Object = Member(f, "btnDiffuse")
        ' The handler is called twice with the same sender: the first call hides the diffuse
        ' series and leaves the segregated one shown, the second brings it back.
        CallPrivate(f, "btnDiffuse_Click", diffuse, EventArgs.Empty)
        Assert.False(CBool(Series(f, "chartProductionProfile", "Diffuse Y1").Enabled))
        Assert.True(CBool(Series(f, "chartProductionProfile", "Segregated Y1").Enabled))
        CallPrivate(f, "btnDiffuse_Click", diffuse, EventArgs.Empty)
        Assert.True(CBool(Series(f, "chartProductionProfile", "Diffuse Y1").Enabled))
    End Sub

    <Fact>
    Sub SingleLayerMetricUnitsConvertTheInputsNotTheResult()
        Dim f As Form = SingleLayer()
        Dim swbt As String = Text(f, "txtSwbt"), npdbt As String = Text(f, "txtNpdbt")
        ' Index 1 is metric: 50 ft becomes 50 × 0.3048 = 15.24 m, and the label changes with it.
        Member(f, "cboAppUnits").SelectedIndex = 1
        Assert.Equal(15.24, Number(f, "txtThickness"), 4)
        Assert.Equal("Reservoir Thickness [m]", Text(f, "lblThickness"))
        ' Recalculating with the converted inputs gives the same breakthrough saturation and
        ' recovery text, so the conversion alters only the inputs and their labels.
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalculate_Click")))
        Assert.Equal(swbt, Text(f, "txtSwbt"))
        Assert.Equal(npdbt, Text(f, "txtNpdbt"))
        Member(f, "cboAppUnits").SelectedIndex = 0
    End Sub

    <Fact>
    Sub LayeredGravityMethodFloodsTheHighestLayerNumberFirst()
        Dim f As Form = Layered(0, "10,0.2,50,0.2,0.25,0.8,0.3", "15,0.22,150,0.22,0.25,0.8,0.3",
                                "8,0.18,20,0.25,0.3,0.75,0.25", "12,0.24,400,0.18,0.22,0.85,0.35")
        Dim g As Object = Member(f, "gridRelPerm")
        ' Grid rows 2 to 5 list the layers in flooding order, and column 0 holds their numbers.
        Assert.Equal({"4", "3", "2", "1"}, Enumerable.Range(2, 4).Select(Function(r) CStr(g(r, 0))))
        ' Averages weighted by thickness: Sor (10·0.25 + 15·0.25 + 8·0.3 + 12·0.22) / 45.
        Assert.Equal(11.29 / 45, Number(f, "txthSor"), 4)
        ' The total thickness is 10 + 15 + 8 + 12 = 45.
        Assert.Equal(45, Number(f, "txthThickness"), 4)
    End Sub

    <Fact>
    Sub LayeredGravityMethodGivesEachLayerItsOwnEndPoints()
        ' Both layers are 10 thick with the same permeability; only krw differs, 0.2 and 0.4.
        Dim f As Form = Layered(0, "10,0.2,100,0.2,0.25,0.8,0.2", "10,0.2,100,0.2,0.25,0.8,0.4")
        Dim g As Object = Member(f, "gridRelPerm")
        ' Layer 2 floods first: krw 0.4 · 1/2 = 0.2, kro 0.8 · 1/2 = 0.4, fw 1 / (1 + 0.25 · 0.4 / 0.2).
        Assert.Equal("2", CStr(g(2, 0)))
        ' Column 3 of the first flooded row holds krw and column 4 holds fw; the 0.25 in the fw
        ' formula is the viscosity ratio muw / muo = 0.5 / 2 typed in Layered.
        Assert.Equal(0.2, Double.Parse(CStr(g(2, 3))), 6)
        Assert.Equal(2 / 3, Double.Parse(CStr(g(2, 4))), 6)
        f.Close()
    End Sub

    <Fact>
    Sub LayeredHistoryMatchThenPrediction()
        ' Method index 2 is used, the one the history match and prediction run with here.
        Dim f As Form = Layered(2, UniformLayers)
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalcWelgeDisp_Click")))
        Member(f, "cboBestFit").SelectedIndex = 1
        ' A best fit of type 1 must change the Welge saturation away from its untouched value of
        ' 1.000000.
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnBestFit_Click")))
        Assert.NotEqual("1.000000", Text(f, "txtSwea"))
        ImportHistory(f)
        Dim calc As Object = Member(f, "gridHistoryCalc")
        ' Row 1, column 0 of the calculated history grid shows the first imported month.
        Assert.Equal("Jan-2015", CStr(calc(1, 0)))
        ' Npd of the first month: 30,000 bbl of a 5 MMstb STOOIP, times the pore fraction 1 - Swc.
        Assert.Equal(0.006 * 0.8, Double.Parse(CStr(calc(1, 9))), 4)
        Predict(f)
        Dim pred As Object = Member(f, "gridWelgePrediction")
        ' The prediction grid's first row is Dec-2017, the last history month, and its third row
        ' must hold a positive value in column 5.
        Assert.Equal("Dec-2017", CStr(pred(1, 0)))
        Assert.True(CDbl(pred(3, 5)) > 0)
        ' The rate series carries more than 90 points between the history and the Dec-2025 end
        ' date.
        Assert.True(Series(f, "ChartPrediction", "Rate").Points.Count > 90)
        Click(f, "btnDispHistory_Click")
        ' Whatever state the history series starts in, one click must flip it.
        Dim shown As Boolean = CBool(Series(f, "ChartPrediction", "History").Enabled)
        Click(f, "btnDispHistory_Click")
        Assert.NotEqual(shown, CBool(Series(f, "ChartPrediction", "History").Enabled))
    End Sub

    <Fact>
    Sub LayeredCaseIsSavedOpenedAndRecalled()
        Dim f As Form = Layered(2, UniformLayers)
        ImportHistory(f)
        Predict(f)
        Dim file As String = TempFile("layered.lfm")
        ' Saved where the date separator is a dot, opened where it is a slash.
        SaveWithDotDates(f, file, "btnSave_Click")
        Dim other As Form = Opened(GetType(frmLayeredFracFlow))
        Answer(other, "odlgTextFile", file, "btnOpen_Click")
        ' HistMonth is read from index 1, so index 2 is the second history month, Feb-2015.
        Assert.Equal(New Date(2015, 2, 1), CType(Member(other, "HistMonth"), Date())(2))
        ' FacDate(1) is the facility month typed as Jan-2018 in Predict.
        Assert.Equal(New Date(2018, 1, 1), CType(Member(other, "FacDate"), Date())(1))
        other.Close()
        Click(f, "btnNew_Click")
        ' After New the form holds no layers, so the 4 read back after the open come from the
        ' file.
        Assert.Equal(0, CInt(Member(f, "NoLayers")))
        Answer(f, "odlgTextFile", file, "btnOpen_Click")
        Assert.Equal(4, CInt(Member(f, "NoLayers")))
        Assert.Equal(36, CInt(Member(f, "NoHistoryPoints")))
        Assert.Equal(1, CInt(Member(f, "FacConPoints")))
        ' The layer method, the prediction STOOIP and the history and facility counts are all
        ' restored along with the layers.
        Assert.Equal(2, CInt(Member(f, "cboLayerMethod").SelectedIndex))
        Assert.Equal(5, Number(f, "txtPredictionSTOOIP"))
        Click(f, "btnNew_Click")
        AnswerDialogs(Sub() CallPrivate(Member(f, "btnRecentFile").SubItems(0), "RaiseClick"))
        ' Row 4, column 3 of the layer grid is the fourth layer's permeability, 400 in
        ' UniformLayers.
        Assert.Equal(400, Double.Parse(CStr(Member(f, "gridLayerProps")(4, 3))))
        ' The recent-file entry restores the typed fluid values as well, with oil viscosity 2.
        Assert.Equal(2, Number(f, "txtMuo"))
    End Sub

    <Fact>
    Sub LayeredExcelReportHoldsLayersAndHistory()
        Dim f As Form = Layered(0, UniformLayers)
        ImportHistory(f)
        Predict(f)
        Dim xls As String = TempFile("layered.xls")
        Assert.Equal({"Microsoft Excel Report saved successfully"}, Answer(f, "sdlgTextFile", xls, "btnExcel_Click"))
        Dim b As HSSFWorkbook = Book(xls)
        ' The input sheet carries the largest layer permeability, 400, in row 10, column J.
        Assert.Equal(400, b.GetSheet("Input Data").GetRow(9).GetCell(9).NumericCellValue)
        ' The first history month's oil, 30,000 at i = 0 in ImportHistory, sits on the history
        ' sheet in row 6.
        Assert.Equal(30000, b.GetSheet("History Match").GetRow(5).GetCell(6).NumericCellValue, 4)
        ' Under the gravity method layer 4 floods first, so it heads the relative permeability
        ' sheet.
        Assert.Equal(4, b.GetSheet("Relative Permeability").GetRow(5).GetCell(2).NumericCellValue)
    End Sub

    <Fact>
    Sub LayeredMarkerSizeReachesEveryChart()
        Dim f As Form = Layered(2, UniformLayers)
        ImportHistory(f)
        Predict(f)
        Dim before As Integer = WaterDrive.My.MySettings.Default.MarkerSize
        Try
            ' The handler is called with a particular button as sender, the one on the prediction
            ' Welge page.
            AnswerInputBox("11", Sub() CallPrivate(f, "btnMarkerSizeFFlow_Click", Member(f, "btnMarkerSizePWelge"), EventArgs.Empty))
            Assert.Equal(11, Series(f, "chartRelPerm", "kro").MarkerSize)
            Assert.Equal(11, Series(f, "ChartPrediction", "Rate").MarkerSize)
            ' Every series on the Np/N chart is checked, not just a single named one.
            Assert.All(CType(Member(f, "chartPredNpN").Series, IEnumerable).Cast(Of Object), Sub(sr) Assert.Equal(11, sr.MarkerSize))
        Finally
            WaterDrive.My.MySettings.Default.MarkerSize = before
            _Shared.MarkerSize = before
        End Try
    End Sub

    <Fact>
    Sub LayeredUnitsRelabelInputsAndTables()
        Dim f As Form = Layered(0, UniformLayers)
        Member(f, "cboAppUnits").SelectedIndex = 1
        ' Switching to metric relabels the rate input and the captions of the layer and facility
        ' grids.
        Assert.Contains("m³/d", Text(f, "lblQi"))
        Assert.Contains("[m]", CStr(Member(f, "gridLayerProps").Cols(1).Caption))
        Assert.Contains("[m³/day]", CStr(Member(f, "gridFacCon").Cols(1).Caption))
        ' Switching back to index 0 puts field units back on the grids, such as feet for thickness
        ' and barrels for history.
        Member(f, "cboAppUnits").SelectedIndex = 0
        Assert.Contains("[ft]", CStr(Member(f, "gridLayerProps").Cols(1).Caption))
        Assert.Contains("[bbls]", CStr(Member(f, "gridHistory").Cols(1).Caption))
    End Sub

    <Fact>
    Sub UnitListsConvertOnDoubleClick()
        Dim f As Form = Opened(GetType(frmConvert))
        SetText(f, "txtTemp1", "100")
        ' The source and target units are picked from the two lists before the conversion runs.
        Member(f, "lstTemp1").SelectedIndex = 0
        Member(f, "lstTemp2").SelectedIndex = 1
        ' The list raises DoubleClick as a double click on it does.
        CallPrivate(Member(f, "lstTemp2"), "OnDoubleClick", EventArgs.Empty)
        ' 100 × 9/5 + 32 = 212, which is 100 °C written in °F.
        Assert.Equal(212, Number(f, "txtTemp2"), 6)
    End Sub

    <Fact>
    Sub HelpKeyWithoutTheHelpFileSaysSo()
        Dim tool As Form = Opened(GetType(frmHomoFracFlow))
        ' F1 reaches ProcessCmdKey with an empty Message, and the form reports the help program it
        ' failed to load.
        Dim msgs = AnswerDialogs(Sub() CallPrivate(tool, "ProcessCmdKey", New Message(), Keys.F1))
        Assert.Equal({"Error loading help file Waterdrivehelp.exe"}, msgs)
    End Sub

    <Fact>
    Sub TileAndCascadeArrangeTheTools()
        ' Any open tool's MdiParent is the main window, which owns the layout commands.
        Dim main As Form = Opened(GetType(frmMobility)).MdiParent
        Opened(GetType(frmHomoFracFlow))
        ' Re-evaluated after each layout command, so every check reads the current bounds of the
        ' visible children.
        Dim shown = Function() main.MdiChildren.Where(Function(c) c.Visible).Select(Function(c) c.Bounds).ToList()
        Click(main, "btnTileVertical_Click")
        ' Tiling vertically puts every child at one top edge and at a different left edge.
        Assert.Single(shown().Select(Function(b) b.Top).Distinct())
        Assert.Equal(shown().Count, shown().Select(Function(b) b.Left).Distinct().Count())
        Click(main, "btnTileHorizontal_Click")
        Assert.Single(shown().Select(Function(b) b.Left).Distinct())
        Click(main, "btnCascade_Click")
        ' Cascading gives every child the same size and a different top.
        Assert.Single(shown().Select(Function(b) b.Size).Distinct())
        Assert.Equal(shown().Count, shown().Select(Function(b) b.Top).Distinct().Count())
        Assert.Equal({"Active Screen Successfully Captured to Clipboard"}, AnswerDialogs(Sub() Click(main, "btnScreenCapture_Click")))
    End Sub

    <Fact>
    Sub ChartOptionsReachTheTools()
        Dim main As Form = Opened(GetType(frmMobility)).MdiParent
        ' The options object shown in the main window's property grid is changed through
        ' TypeDescriptor, as the grid itself changes it, so its property setters run.
        Dim options As Object = Member(main, "chtPropertyGrid").SelectedObject
        Dim props = System.ComponentModel.TypeDescriptor.GetProperties(options)
        ' The shared colours are saved first and written back in Finally through the same
        ' properties.
        Dim back As Color = _Shared.ChartBackColor, diffuse As Color = _Shared.SelectColorDiffuseY1
        Try
            props("pgChartBackColor").SetValue(options, Color.Red)
            props("pgColorDiffuseRate").SetValue(options, Color.Lime)
            ' A form opened after the change takes the new chart back colour and diffuse rate
            ' colour.
            Dim f As Form = SingleLayer()
            Assert.Equal(Color.Red, Member(f, "chartRelPerm").BackColor)
            Assert.Equal(Color.Lime, Series(f, "chartProductionProfile", "Diffuse Y1").Color)
        Finally
            props("pgChartBackColor").SetValue(options, back)
            props("pgColorDiffuseRate").SetValue(options, diffuse)
        End Try
    End Sub

    <Fact>
    Sub ExitClosesTheMainWindowAndItsTools()
        Dim tool As Form = Opened(GetType(frmHomoFracFlow))
        Dim main As Form = tool.MdiParent
        ' Any dialog raised during exit is answered, and both the main window and its child tool
        ' must end up disposed.
        AnswerDialogs(Sub() Click(main, "ExitButton_Click"))
        Assert.True(main.IsDisposed)
        Assert.True(tool.IsDisposed)
    End Sub

    <Fact>
    Sub SingleLayerDensityThroughBarPerMetreComesBack()
        Dim f As Form = SingleLayer()
        ' 0.8 g/cm³ by way of index 4 to index 0 is 0.8 × 62.428 lb/ft³, whichever way it goes.
        Member(f, "cboOilDensityRC").SelectedIndex = 4
        Member(f, "cboOilDensityRC").SelectedIndex = 0
        ' 0.8 × 62.428 = 49.94 lb/ft³.
        Assert.Equal(49.94, Number(f, "txtOilDens"), 2)
        Member(f, "cboWatDensityRC").SelectedIndex = 0
        Member(f, "cboWatDensityRC").SelectedIndex = 4
        Member(f, "cboWatDensityRC").SelectedIndex = 2
        ' The water density goes from index 0 through 4 to 2 and comes out as 1.0.
        Assert.Equal(1.0, Number(f, "txtWatDens"), 4)
        ' A density that is not a number is left as it is.
        SetText(f, "txtOilDens", "abc")
        Member(f, "cboOilDensityRC").SelectedIndex = 4
        Assert.Equal("abc", Text(f, "txtOilDens"))
    End Sub

    <Fact>
    Sub SingleLayerCsvWithPeriodsIsReadUnderACommaCulture()
        Dim f As Form = SingleLayer()
        Member(f, "rdoRelPerm2").Checked = True
        Dim table As String = Csv("relperm_de.csv", "0.2,0.8,0", "0.3,0.55,0.02", "0.75,0,0.3")
        Dim before As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Try
            ' German culture uses a comma as its decimal mark; it is restored in Finally so later
            ' tests keep the original culture.
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
            Assert.Empty(Answer(f, "odlgTextFile", table, "btnImportCSV_Click"))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = before
        End Try
        ' The arrays start at index 1, so index 2 is the file's second row, 0.3 and 0.55, read
        ' despite the culture.
        Assert.Equal(0.3, CDbl(Member(f, "Sw")(2)), 6)
        Assert.Equal(0.55, CDbl(Member(f, "kro")(2)), 6)
    End Sub

    <Fact>
    Sub SingleLayerHalfYearReportKeepsTheLastHalfYear()
        Dim f As Form = SingleLayer()
        Member(f, "dtSStartDate").Value = New Date(2020, 6, 1)
        Member(f, "dtSEndDate").Value = New Date(2021, 7, 1)
        ' Report index 1 gives half-yearly rows in place of monthly ones.
        Member(f, "cboReport").SelectedIndex = 1
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalculate_Click")))
        ' Jan-2020, Jul-2020, Jan-2021 and Jul-2021, in both profiles.
        For Each grid In {"gridDiffuseProfile", "gridSegregatedProfile"}
            Dim g As Object = Member(f, grid)
            ' Five rows: a header row and the four half-years.
            Assert.Equal(5, CInt(g.Rows.Count))
            Assert.Equal("Jul-2021", CStr(g(4, 0)))
        Next
    End Sub

    <Fact>
    Sub SingleLayerRelativePermeabilityGridDropsClearedAndWrongRows()
        Dim f As Form = SingleLayer()
        Member(f, "rdoRelPerm2").Checked = True
        Dim table As String = Csv("relperm_rows.csv", "0.2,0.8,0", "0.3,0.55,0.02", "0.4,0.33,0.06", "0.5,0.17,0.13", "0.75,0,0.3")
        Assert.Empty(Answer(f, "odlgTextFile", table, "btnImportCSV_Click"))
        Dim g As Object = Member(f, "gridRelPerms")
        ' A row cleared in the middle is gone when the grid is left.
        g(2, 0) = "" : g(2, 1) = "" : g(2, 2) = ""
        CallPrivate(f, "gridRelPerms_Leave", g, EventArgs.Empty)
        ' Five points become four, and the 0.4 row moves up into grid row 2.
        Assert.Equal(4, CInt(Member(f, "NoPoints")))
        Assert.Equal(0.4, Double.Parse(CStr(g(2, 0))), 6)
        ' A row that is no number is left out, and the form carries on.
        g(3, 1) = "abc"
        CallPrivate(f, "gridRelPerms_Leave", g, EventArgs.Empty)
        ' After the shift row 3 is the 0.5 row; its bad kro drops it, and 0.75 moves up into row
        ' 3.
        Assert.Equal(3, CInt(Member(f, "NoPoints")))
        Assert.Equal(0.75, Double.Parse(CStr(g(3, 0))), 6)
    End Sub

    <Fact>
    Sub SingleLayerMarkerSizeThatIsNoNumberKeepsTheSize()
        Dim f As Form = SingleLayer()
        Dim before As Integer = WaterDrive.My.MySettings.Default.MarkerSize
        Try
            ' "big" is not a number, so the chart keeps the marker size it already had.
            AnswerInputBox("big", Sub() Click(f, "btnMarkerSizeWelge_Click"))
            Assert.Equal(before, Series(f, "chartDiffuseWelge", "fw").MarkerSize)
        Finally
            WaterDrive.My.MySettings.Default.MarkerSize = before
            _Shared.MarkerSize = before
        End Try
    End Sub

    <Fact>
    Sub SingleLayerExcelReportHoldsEverySegregatedRow()
        Dim f As Form = SingleLayer()
        Dim xls As String = TempFile("single_seg.xls")
        Assert.Equal({"Microsoft Excel Report saved successfully"}, Answer(f, "sdlgTextFile", xls, "btnExcel_Click"))
        ' 200 segregated rows under the header in row 5 (index 4), against 100 Corey points.
        Assert.Equal(4 + 200, Book(xls).GetSheet("Segregated Results").LastRowNum)
    End Sub

End Class
