Imports EORgui

' Calculate on each model form: the form writes its input file, runs its simulator (the
' stand-ins of stubs/Simulators, put where the forms start them) and loads the report into its
' results box, grids and charts.
Public Class CalculateTests

    ''' <summary>
    ''' Runs once, before the first test in the class. It copies the six simulator programs from
    ''' their build folders under stubs/Simulators into CommonApplicationData\Petroleum
    ''' Solutions\EORgui, each named with an upper-case .EXE. The folder is created first because
    ''' File.Copy fails when the target folder is missing. Overwrite is True, so a second run
    ''' replaces the earlier copies.
    ''' </summary>
    Shared Sub New()
        Dim data As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "Petroleum Solutions", "EORgui")
        Directory.CreateDirectory(data)
        ' Climbs five levels up from the test build output folder. If the build layout changes,
        ' File.Copy throws here and every test in the class fails when the type is first
        ' initialised.
        Dim root As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", ".."))
        For Each n In New String() {"CO2", "CHEM", "POLY", "INSITU", "STEAM", "IDPM"}
            File.Copy(Path.Combine(root, "stubs", "Simulators", n, "bin", "Debug", "net48", n & ".exe"), Path.Combine(data, n & ".EXE"), True)
        Next
    End Sub

    ''' <summary>
    ''' Casts to Control rather than TextBox, so the same helper also reaches combo boxes such as
    ''' cboLayers through their Text.
    ''' </summary>
    Private Shared Function Text(ByVal f As Form, ByVal name As String) As Control
        Return CType(Member(f, name), Control)
    End Function

    ''' <summary>
    ''' Pins the start date to 1 January 2008, so the report's dates do not depend on what the date
    ''' picker holds. It then presses Calculate inside AnswerDialogs and returns that list; tests
    ''' treat an empty list as a run that raised no dialog.
    ''' </summary>
    Private Shared Function Run(ByVal f As Form) As List(Of String)
        SetOwn(Member(f, "dtSStartDate"), "Value", New Date(2008, 1, 1))
        Return AnswerDialogs(Sub() Press(f, "btnCalculate"))
    End Function

    <Theory>
    <InlineData(GetType(frmCO2Flood), "CO2 MISCIBLE")>
    <InlineData(GetType(frmChemicalFlood), "CHEMICAL FLOOD")>
    <InlineData(GetType(frmCombustion), "IN-SITU COMBUSTION")>
    <InlineData(GetType(frmPolymer), "POLYMER FLOOD")>
    Sub TheExampleRunsThroughItsSimulatorIntoResultsGridsAndCharts(ByVal t As Type, ByVal report As String)
        Dim f As Form = ModelFormTests.Opened(t)
        ' Handlers are called directly with a Nothing sender, so the form's example case fills
        ' every input before the run.
        CallPrivate(f, "btnExample_Click", Nothing, EventArgs.Empty)
        Run(f)
        Assert.Contains(report, Text(f, "txtboxResults").Text)
        Dim profiles As Object = Member(f, "gridProfiles")
        Assert.True(profiles.Rows.Count > 3)
        ' Reads the cell at row 2, column 2 as a number. A blank or non-numeric cell makes CDbl
        ' throw, so the test fails as well as when the value is zero or less.
        Assert.True(CDbl(profiles(2, 2)) > 0)
        Assert.True(Member(f, "ChartPrediction").Series.Count > 0)
        ' The examples ask for economics: one row a project year and the summary filled.
        Dim years As Integer = CInt(Text(f, "txtM").Text)
        ' Expects one row more than the years typed in txtM; for example, a txtM of 10 expects 11
        ' rows in gridEconomicResults.
        Assert.Equal(years + 1, Member(f, "gridEconomicResults").Rows.Count)
        Assert.True(CDbl(Member(f, "gridEconomicSummary")(1, 2)) > 0)
        f.Close()
    End Sub

    ' A steam flood with its required inputs typed and every Reset button pressed.
    Private Shared Function SteamFloodFromItsDefaults() As Form
        Dim f As Form = ModelFormTests.Opened(GetType(frmSteamFlood))
        For Each kv In New Dictionary(Of String, String) From {{"txtDepth", "3000"}, {"txtTNET", "50"}, {"txtPERM", "100"},
                {"txtPOROS", "0.3"}, {"txtArea", "40"}, {"txtEHTI", "0.3"}, {"txtDIP", "1"}, {"txtAPI", "15"}}
            Text(f, kv.Key).Text = kv.Value
        Next
        ' Presses btnReset1 through btnReset6 in turn. This happens after the required boxes are
        ' typed, so those values are already in place when each default set is filled.
        For i As Integer = 1 To 6
            Press(f, "btnReset" & i)
        Next
        Return f
    End Function

    <Fact>
    Sub SteamFloodRunsFromItsDefaults()
        Dim f As Form = SteamFloodFromItsDefaults()
        ' Unlike the example runs, this run must raise no dialog at all, because an empty list is
        ' asserted.
        Assert.Empty(Run(f))
        Assert.Contains("STEAM FLOOD", Text(f, "txtboxResults").Text)
        Assert.True(CDbl(Member(f, "gridProfiles")(2, 1)) > 0)
        f.Close()
    End Sub

    <Fact>
    Sub InfillRunsWithAndWithoutTheInfillWells()
        Dim f As Form = ModelFormTests.Opened(GetType(frmInfill))
        For Each kv In New Dictionary(Of String, String) From {{"txtArea", "40"}, {"txtVDW100", "500"}, {"txtVCONEC", "0.8"},
                {"txtVRATE", "500"}, {"txtVCUT", "0.9"}, {"txtVTOP", "3000"}, {"txtAPI", "30"}, {"txtDYKST", "0.5"}}
            Text(f, kv.Key).Text = kv.Value
        Next
        Dim layers As Object = Member(f, "gridLayers")
        ' Fills row 1, columns 1 to 3, which gridLayers_Leave stores into VH1, VPHI and VKX only
        ' when all three are present (see LayerGridAndCaseFileTests). The handler is called by
        ' hand because the grid never loses focus in a test.
        layers(1, 1) = "30" : layers(1, 2) = "0.2" : layers(1, 3) = "100"
        CallPrivate(f, "gridLayers_Leave", Nothing, EventArgs.Empty)
        Press(f, "btnResetDefaults1")
        Press(f, "btnResetDefaults2")
        Assert.Empty(Run(f))
        Assert.Contains("INFILL DRILLING", Text(f, "txtboxResults").Text)
        Dim profiles As Object = Member(f, "gridProfiles")
        Assert.True(CDbl(profiles(2, 1)) > 0)
        f.Close()
    End Sub

    <Fact>
    Sub ChemicalFloodAsksForAnEmptyRequiredFieldAndRunsNothing()
        Dim f As Form = ModelFormTests.Opened(GetType(frmChemicalFlood))
        CallPrivate(f, "btnExample_Click", Nothing, EventArgs.Empty)
        ' Clears one required box after the example has filled the rest, so the depth is the only
        ' missing input.
        Text(f, "txtDEPTH").Text = ""
        Dim dialogs = Run(f)
        Assert.Equal({"Please input a value"}, dialogs.ToArray)
        ' Messages(0) holds the text of the first dialog, which names the empty field and its
        ' unit.
        Assert.Equal("Please input a value for Reservoir Depth [ft]", Messages(0))
        ' The results box must stay empty, which shows that the simulator was never run.
        Assert.Equal("", Text(f, "txtboxResults").Text)
        f.Close()
    End Sub

    <Fact>
    Sub TheProfileTableIsCopiedAsText()
        Dim f As Form = ModelFormTests.Opened(GetType(frmPolymer))
        CallPrivate(f, "btnExample_Click", Nothing, EventArgs.Empty)
        Run(f)
        ' Clears the clipboard first, so any matching text found afterwards can only have come
        ' from this copy.
        Clipboard.Clear()
        AnswerDialogs(Sub() Press(f, "ctmnuCopyProfile"))
        Dim copied As String = Clipboard.GetText()
        Dim profiles As Object = Member(f, "gridProfiles")
        ' The profile cell's text, as the grid shows it, must appear somewhere in the copied text.
        Assert.Contains(CStr(profiles(2, 2)), copied)
        f.Close()
    End Sub

    <Fact>
    Sub TheChartIsCopiedAndSavedAsAPicture()
        Dim f As Form = ModelFormTests.Opened(GetType(frmCO2Flood))
        CallPrivate(f, "btnExample_Click", Nothing, EventArgs.Empty)
        Run(f)
        AnswerDialogs(Sub() Press(f, "ctmnuCopyChartPrediction"))
        ' Messages holds only the latest answered call's text: after the save below, it again
        ' holds exactly one entry.
        Assert.Equal({"Chart copied to clipboard successfully"}, Messages.ToArray)
        Dim file As String = Path.Combine(Path.GetTempPath(), "p001chart.png")
        ' Deletes any earlier file, so the image read back below can only come from this save.
        IO.File.Delete(file)
        AnswerFileDialog(CType(Member(f, "sdlgTextFile"), FileDialog), file, Sub() Press(f, "ctmnuSaveChartPrediction"))
        Assert.Equal({"Saved Chart successfully"}, Messages.ToArray)
        ' Checks the image's raw format GUID, so the file must really be PNG data and not just
        ' carry the .png name. The Using block releases the file afterwards.
        Using img As Image = Image.FromFile(file)
            Assert.Equal(Imaging.ImageFormat.Png.Guid, img.RawFormat.Guid)
        End Using
        f.Close()
    End Sub

    <Fact>
    Sub TheEconomicTablesAreCopiedAsText()
        Dim f As Form = ModelFormTests.Opened(GetType(frmChemicalFlood))
        CallPrivate(f, "btnExample_Click", Nothing, EventArgs.Empty)
        Run(f)
        ' Pairs each copy command with the grid it copies, and checks each one with a cleared
        ' clipboard.
        For Each kv In New Dictionary(Of String, String) From {{"ctmnuCopyEconomics1", "gridEconomicResults"}, {"ctmnuCopyEconomics2", "gridEconomicSummary"}}
            Clipboard.Clear()
            AnswerDialogs(Sub() Press(f, kv.Key))
            Assert.Contains(CStr(Member(f, kv.Value)(1, 2)), Clipboard.GetText())
        Next
        f.Close()
    End Sub

    <Fact>
    Sub CO2FloodReportsAnUnreadableInputAndRunsNothing()
        Dim f As Form = ModelFormTests.Opened(GetType(frmCO2Flood))
        CallPrivate(f, "btnExample_Click", Nothing, EventArgs.Empty)
        ' Breaks one box at a time with a letter O between digits. The box's old text is put back
        ' before the next one is tried, so each run has exactly one unreadable input.
        For Each box In New String() {"txtPERM", "txtM", "cboLayers"}
            Dim old As String = Text(f, box).Text
            Text(f, box).Text = "1O0"
            ' Exactly one dialog is expected, and the results box must stay empty.
            Assert.Single(Run(f))
            Assert.Equal("", Text(f, "txtboxResults").Text)
            Text(f, box).Text = old
        Next
        f.Close()
    End Sub

    <Theory>
    <InlineData(GetType(frmChemicalFlood), "txtPERM")>
    <InlineData(GetType(frmCombustion), "txtPERM")>
    <InlineData(GetType(frmPolymer), "txtAPI")>
    <InlineData(GetType(frmInfill), "txtVANIS")>
    <InlineData(GetType(frmSteamFlood), "txtDepth")>
    Sub AnUnreadableInputIsReportedAndRunsNothing(ByVal t As Type, ByVal box As String)
        Dim f As Form = ModelFormTests.Opened(t)
        ' Only the first three forms load their example. Infill and Steam Flood are run from the
        ' state they open in, with the one unreadable box added.
        If t IsNot GetType(frmInfill) AndAlso t IsNot GetType(frmSteamFlood) Then CallPrivate(f, "btnExample_Click", Nothing, EventArgs.Empty)
        Text(f, box).Text = "1O0"
        Assert.Single(Run(f))
        Assert.Equal("", Text(f, "txtboxResults").Text)
        f.Close()
    End Sub

    <Theory>
    <InlineData(GetType(frmChemicalFlood), "CHEMOUT.DAT")>
    <InlineData(GetType(frmCombustion), "INSITUOUT.DAT")>
    Sub ASimulatorThatWritesNoReportIsReported(ByVal t As Type, ByVal report As String)
        Dim f As Form = ModelFormTests.Opened(t)
        CallPrivate(f, "btnExample_Click", Nothing, EventArgs.Empty)
        ' A folder in the report's place: the simulator fails and leaves no report.
        Dim blocked As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "Petroleum Solutions", "EORgui", report)
        ' File.Delete raises no error when the file is missing, so this clears any report left by
        ' an earlier run before the folder takes its name.
        File.Delete(blocked)
        Directory.CreateDirectory(blocked)
        Try
            Assert.Single(Run(f))
        Finally
            ' Directory.Delete without recursion needs the folder to be empty. The Finally block
            ' removes it even when the assert fails, so later runs can write their report again.
            Directory.Delete(blocked)
        End Try
        ' The form's cursor must be back to Default even on this failing path.
        Assert.Equal(Cursors.Default, f.Cursor)
        f.Close()
    End Sub

    <Fact>
    Sub TheYearlyChemicalFloodReportEndsOnTheLastMonthsCumulative()
        Dim f As Form = ModelFormTests.Opened(GetType(frmChemicalFlood))
        CallPrivate(f, "btnExample_Click", Nothing, EventArgs.Empty)
        ' Index 2 is the yearly report, as the test name says.
        Member(f, "lstFrequency").SelectedIndex = 2
        Run(f)
        ' cCumOil is indexed by NumCalcPeriods, and ReportOilCum by ReportPoints. The last yearly
        ' point must equal the last month's cumulative to 6 decimal places.
        Dim last As Double = Member(f, "cCumOil")(Member(f, "NumCalcPeriods"))
        Assert.Equal(last, Member(f, "ReportOilCum")(Member(f, "ReportPoints")), 6)
        f.Close()
    End Sub

    <Fact>
    Sub SteamFloodYearlyReportEndsOnTheLastMonthsTotals()
        Dim f As Form = SteamFloodFromItsDefaults()
        ' A start in July: the last year's months run on past the last whole calendar year.
        SetOwn(Member(f, "dtSStartDate"), "Value", New Date(2008, 7, 1))
        ' The grid is fetched once; both runs write into this same object, so the indexer reads
        ' each run's values.
        Dim profiles As Object = Member(f, "gridProfiles")
        Assert.Empty(AnswerDialogs(Sub() Press(f, "btnCalculate")))
        ' Reads column 5 of the last row from the monthly run.
        Dim monthly As String = CStr(profiles(profiles.Rows.Count - 1, 5))
        Member(f, "lstFrequency").SelectedIndex = 2
        Assert.Empty(AnswerDialogs(Sub() Press(f, "btnCalculate")))
        ' Compares the texts as shown, so the yearly total must match the monthly one digit for
        ' digit.
        Assert.Equal(monthly, CStr(profiles(profiles.Rows.Count - 1, 5)))
        f.Close()
    End Sub

    <Theory>
    <InlineData(GetType(frmCO2Flood))>
    <InlineData(GetType(frmChemicalFlood))>
    <InlineData(GetType(frmCombustion))>
    <InlineData(GetType(frmPolymer))>
    Sub ARatePointShowsTheMonthItIsDrawnForAfterAnotherFrequencyIsSaved(ByVal t As Type)
        Dim f As Form = ModelFormTests.Opened(t)
        CallPrivate(f, "btnExample_Click", Nothing, EventArgs.Empty)
        Member(f, "lstFrequency").SelectedIndex = 0
        Run(f)
        Member(f, "lstFrequency").SelectedIndex = 3
        ' Saves under a file named after the form type, so each theory row writes its own case.
        ' The frequency is changed to index 3 first, so the save follows a frequency other than
        ' the one the chart was drawn with.
        CallPrivate(f, "SaveData", Path.Combine(Path.GetTempPath(), "p001tip." & t.Name))
        Dim chart As Object = Member(f, "ChartPrediction")
        ' Takes the second-to-last point of the Rate series.
        Dim p As Object = chart.Series("Rate").Points(chart.Series("Rate").Points.Count - 2)
        ' The tooltip must begin with that point's own date, turned from its OLE Automation X
        ' value into dd-MMM-yyyy.
        Assert.StartsWith("Date : " & Format(Date.FromOADate(p.XValue), "dd-MMM-yyyy"), Hover(f, p))
        f.Close()
    End Sub

    <Fact>
    Sub AnInfillRatePointShowsTheInfillRateItIsDrawnFor()
        Dim f As Form = ModelFormTests.Opened(GetType(frmInfill))
        For Each kv In New Dictionary(Of String, String) From {{"txtArea", "40"}, {"txtVDW100", "500"}, {"txtVCONEC", "0.8"},
                {"txtVRATE", "500"}, {"txtVCUT", "0.9"}, {"txtVTOP", "3000"}, {"txtAPI", "30"}, {"txtDYKST", "0.5"}}
            Text(f, kv.Key).Text = kv.Value
        Next
        Press(f, "btnResetDefaults1")
        Press(f, "btnResetDefaults2")
        Assert.Empty(Run(f))
        Member(f, "cboPredictionChart").SelectedIndex = 3      ' Infill Oil
        Dim chart As Object = Member(f, "ChartPrediction")
        Dim p As Object = chart.Series("Rate").Points(1)
        ' The trailing vbCrLf pins the end of the number, so a tip showing a longer number that
        ' merely starts with the same digits does not match.
        Assert.Contains("Oil Rate: " & Format(p.YValues(0), "0.0") & vbCrLf, Hover(f, p))
        f.Close()
    End Sub

    ''' <summary>The tooltip that ChartPrediction shows with the mouse halfway up a point's column.</summary>
    Private Shared Function Hover(ByVal f As Form, ByVal p As Object) As String
        ' The chart's tabs are brought to the front, so that it is laid out as a user sees it.
        Dim c As Control = CType(Member(f, "ChartPrediction"), Control)
        ' Walks up from the chart. Each control with a TabItem property has that item made its
        ' parent's SelectedTab, through late binding.
        Do While c.Parent IsNot Nothing
            Dim tab = c.GetType().GetProperty("TabItem")
            If tab IsNot Nothing Then CObj(c.Parent).SelectedTab = tab.GetValue(c, Nothing)
            c = c.Parent
        Loop
        ' Lets layout run, so the axes' pixel mapping matches the shown chart.
        Application.DoEvents()
        Dim chart As Object = Member(f, "ChartPrediction")
        Dim x As Integer = CInt(chart.ChartAreas(0).AxisX.ValueToPixelPosition(p.XValue))
        ' Half the point's Y value puts the mouse inside the column rather than on its top edge or
        ' the axis.
        Dim y As Integer = CInt(chart.ChartAreas(0).AxisY.ValueToPixelPosition(p.YValues(0) / 2))
        ' Calls OnMouseMove directly with the computed pixel position; the chart's _tipText is
        ' then read back as the tooltip.
        CallPrivate(chart, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, x, y, 0))
        Return CStr(Member(chart, "_tipText"))
    End Function

End Class
