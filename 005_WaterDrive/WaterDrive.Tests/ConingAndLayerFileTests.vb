Imports WaterDrive
Imports NPOI.HSSF.UserModel

' The file jobs of the coning, heterogeneity and layer assistant tools (case files, recent files,
' imports, history match, PDF and Excel reports), each through its button's handler and the
' form's own file dialog.
<Collection("Forms")>
Public Class ConingAndLayerFileTests

    Private Shared ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "p005files")

    Private Shared Function TempFile(ByVal name As String) As String
        Directory.CreateDirectory(Folder)
        Return Path.Combine(Folder, name)
    End Function

    Private Shared Function Cell(ByVal book As HSSFWorkbook, ByVal r As Integer, ByVal c As Integer) As NPOI.SS.UserModel.ICell
        Return book.GetSheetAt(0).GetRow(r).GetCell(c)
    End Function

    Private Shared Sub AssertPdf(ByVal f As Form)
        Dim pdf As String = TempFile(f.GetType().Name & ".pdf")
        Answer(f, "sdlgTextFile", pdf, "btnPDF_Click")
        Assert.StartsWith("%PDF", IO.File.ReadAllText(pdf).Substring(0, 4))
    End Sub

    Private Shared Sub ClickRecentFile(ByVal f As Form)
        Dim recent As Object = Member(f, "btnRecentFile")
        AnswerDialogs(Sub() CallPrivate(recent.SubItems(0), "RaiseClick"))
    End Sub

    Private Shared Function History(ByVal name As String, ParamArray lines() As String) As String
        Dim csv As String = TempFile(name)
        IO.File.WriteAllLines(csv, lines)
        Return csv
    End Function

    ' Linear interpolation of the time at which the history's watercut reaches fw.
    Private Shared Function TimeAt(ByVal t() As Double, ByVal cut() As Double, ByVal fw As Double) As Double
        For i As Integer = 0 To t.Length - 2
            If cut(i + 1) >= fw Then Return t(i) + (fw - cut(i)) / (cut(i + 1) - cut(i)) * (t(i + 1) - t(i))
        Next
        Return Double.NaN
    End Function

    <Fact>
    Sub HorizontalConingReportsTheResultsOfTheModeRun()
        Dim f As Form = Opened(GetType(frmHConing))
        Click(f, "btnExample_Click")
        AnswerDialogs(Sub() Click(f, "btnCalculate_Click"))
        ' The critical-rate mode leaves the breakthrough and optimum-height boxes empty.
        Dim xls As String = TempFile("hconing.xls")
        Assert.Equal({"Microsoft Excel Report saved successfully"}, Answer(f, "sdlgTextFile", xls, "btnExcel_Click").ToArray())
        Dim b As HSSFWorkbook = Book(xls)
        Assert.Equal(92, Cell(b, 5, 3).NumericCellValue)
        Assert.Equal(Number(f, "txtCritRate1"), Cell(b, 30, 3).NumericCellValue, 4)
        Assert.Equal("", Cell(b, 36, 3).StringCellValue)
        AssertPdf(f)
        f.Close()
    End Sub

    <Fact>
    Sub HorizontalConingDensityUnitChangeKeepsTheDensity()
        Dim f As Form = Opened(GetType(frmHConing))
        Click(f, "btnExample_Click")
        AnswerDialogs(Sub() Click(f, "btnCalculate_Click"))
        Dim rate As Double = Number(f, "txtCritRate1")
        ' 0.76 g/cc is 47.445 lb/ft3.
        Member(f, "cboOilDensityRC").SelectedIndex = 0
        Assert.Equal(0.76 * 62.428, Number(f, "txtOilDens"), 6)
        AnswerDialogs(Sub() Click(f, "btnCalculate_Click"))
        Assert.Equal(rate, Number(f, "txtCritRate1"), 4)
        f.Close()
    End Sub

    <Fact>
    Sub HorizontalConingHistoryMatchFromImportedWatercut()
        Dim f As Form = Opened(GetType(frmHConing))
        Click(f, "btnExample_Click")
        Member(f, "cboCalculate").SelectedIndex = 5
        Dim t() As Double = {50, 100, 200, 400}, cut() As Double = {0.01, 0.03, 0.05, 0.2}
        Dim csv As String = History("hconing.csv", "50,0.01", "100,0.03", "200,0.05", "400,0.2")
        Answer(f, "odlgTextFile", csv, "btnImportCSV_Click")
        Assert.Equal(4, CInt(Member(f, "NoNpPoints")))
        AnswerDialogs(Sub() Click(f, "btnCalcActual_Click"))
        ' The time the history reaches the watercut of the fourth calculated point.
        Dim fw As Double = CType(Member(f, "fwcalc"), Double())(4)
        Assert.Equal(TimeAt(t, cut, fw), Number(f, "txtTimeBT5"), 1)
        f.Close()
    End Sub

    <Fact>
    Sub HorizontalConingVariableOilRimBreakthroughTimes()
        Dim f As Form = Opened(GetType(frmHConing))
        Click(f, "btnExample_Click")
        ' Te = 23 / 92 = 0.25 and log10(beta) = log10(184 / 184 * sqrt(20 / 200)) = -0.5 fall on a
        ' node of the table, whose value there is -0.97929269.
        SetText(f, "txtWellLength", "184")
        SetText(f, "txtOWC", "23")
        Member(f, "cboCalculate").SelectedIndex = 5
        AnswerDialogs(Sub() Click(f, "btnCalculate_Click"))
        Assert.Equal(0.2 * (1 - 0.25 - 0.27) * 92 ^ 3 * 10 ^ -0.97929269 / (5.615 * 5000 * 1.1) * (200 / 20), Number(f, "txtTimeBT1"), 3)
        ' The water breakthrough time is the one the above-OWC mode gives for the same inputs.
        Dim water As Double = Number(f, "txtTimeBT2")
        Member(f, "cboCalculate").SelectedIndex = 2
        AnswerDialogs(Sub() Click(f, "btnCalculate_Click"))
        Assert.Equal(Number(f, "txtTimeBT2"), water, 4)
        f.Close()
    End Sub

    <Fact>
    Sub HorizontalConingVerticalPermeabilityBelowOne()
        Dim f As Form = Opened(GetType(frmHConing))
        Click(f, "btnExample_Click")
        SetText(f, "txtVertPerm", "0.5")
        AnswerDialogs(Sub() Click(f, "btnCalculate_Click"))
        Assert.Equal(0.5 / 200, Number(f, "txtkvkh"), 6)
        Assert.NotEqual("", Text(f, "txtCritRate1"))
        f.Close()
    End Sub

    <Fact>
    Sub ConingHistoryRowLeftWithoutWatercutIsDropped()
        For Each t As Type In {GetType(frmHConing), GetType(frmWConing)}
            Dim f As Form = Opened(t)
            Click(f, "btnExample_Click")
            Answer(f, "odlgTextFile", History("rows.csv", "20,0.0", "60,0.02", "120,0.06", "400,0.3"), "btnImportCSV_Click")
            ' The last row keeps its time but loses its water cut; leaving the grid reads it back.
            Dim grid As Object = Member(f, "C1FlexHistory")
            grid(4, 1) = Nothing
            Click(f, "C1FlexHistory_Leave")
            Assert.Equal(3, CInt(Member(f, "NoNpPoints")))
            f.Close()
        Next
    End Sub

    <Fact>
    Sub VerticalConingDensityUnitChangeKeepsTheDensity()
        Dim f As Form = Opened(GetType(frmWConing))
        Click(f, "btnExample_Click")
        ' 0.78 g/cc to bar/m and on to lb/ft3.
        Member(f, "cboOilDensityRC").SelectedIndex = 4
        Member(f, "cboOilDensityRC").SelectedIndex = 0
        Assert.Equal(0.78 * 62.428, Number(f, "txtOilDens"), 2)
        Member(f, "cboWatDensityRC").SelectedIndex = 4
        Member(f, "cboWatDensityRC").SelectedIndex = 0
        Assert.Equal(1.03 * 62.428, Number(f, "txtWatDens"), 2)
        f.Close()
    End Sub

    <Fact>
    Sub VerticalConingReportsTheCriticalRates()
        Dim f As Form = Opened(GetType(frmWConing))
        Click(f, "btnExample_Click")
        Member(f, "optCalculate0").Checked = True
        AnswerDialogs(Sub() Click(f, "btnCalculate_Click"))
        ' Only the critical rates: the rows for production above the critical rate stay empty.
        Dim xls As String = TempFile("wconing.xls")
        Assert.Equal({"Microsoft Excel Report saved successfully"}, Answer(f, "sdlgTextFile", xls, "btnExcel_Click").ToArray())
        Dim b As HSSFWorkbook = Book(xls)
        Assert.Equal(Number(f, "txtOilZone"), Cell(b, 6, 3).NumericCellValue, 4)
        Assert.Equal(Number(f, "txtCritRate5"), Cell(b, 29, 3).NumericCellValue, 1)
        Assert.Equal("", Cell(b, 33, 4).StringCellValue)
        AssertPdf(f)
        f.Close()
    End Sub

    ' A report table row is as tall as its cell text wrapped in its column, not as the captions.
    <Fact>
    Sub VerticalConingReportRowTakesTheHeightOfItsWrappedCell()
        Dim f As Form = Opened(GetType(frmWConing))
        Using font As New Font("Arial", 8)
            Dim cell As String = " a note long enough to wrap in its column"
            Dim rc As RectangleF = CallPrivate(f, "RenderTableRow", font, font, New RectangleF(0, 0, 200, 700), New RectangleF(0, 0, 200, 0), {"A", "B"}, "1," & cell)
            Assert.Equal(Member(f, "_c1pdf").MeasureString(cell, font, 92).Height, rc.Y, 3)
        End Using
        f.Close()
    End Sub

    ' A time with a thousands separator stays one cell of its report row, whose cells the report
    ' joins with ", ": the row is as tall as that time wrapped in its narrow column.
    <Fact>
    Sub VerticalConingReportRowKeepsAThousandsSeparatorInItsCell()
        Dim f As Form = Opened(GetType(frmWConing))
        Using font As New Font("Arial", 8)
            Dim rc As RectangleF = CallPrivate(f, "RenderTableRow", font, font, New RectangleF(0, 0, 200, 700), New RectangleF(0, 0, 40, 0), {"A", "B"}, "1, 1,472.6")
            Assert.Equal(Member(f, "_c1pdf").MeasureString("1,472.6", font, 12).Height, rc.Y, 3)
        End Using
        f.Close()
    End Sub

    ' The chart copy and the screen capture put a picture on the clipboard.
    <Fact>
    Sub VerticalConingChartAndScreenCopiesHoldAPicture()
        Dim f As Form = Opened(GetType(frmWConing))
        Clipboard.Clear()
        Assert.Equal({"Copied Chart successfully"}, AnswerDialogs(Sub() Click(f, "btnCopyChart_Click")).ToArray())
        Assert.True(Clipboard.ContainsImage())
        ' The capture reads the screen, so the tool goes where none of it lies off the screen.
        f.Location = Point.Empty
        Clipboard.Clear()
        AnswerDialogs(Sub() Click(f, "btnScreen_Click"))
        Assert.True(Clipboard.ContainsImage())
        f.Close()
    End Sub

    <Fact>
    Sub VerticalConingHistoryMatchAndItsCaseFile()
        Dim f As Form = Opened(GetType(frmWConing))
        Click(f, "btnExample_Click")
        Dim t() As Double = {20, 60, 120, 400}, cut() As Double = {0.0, 0.02, 0.06, 0.3}
        Answer(f, "odlgTextFile", History("wconing.csv", "20,0.0", "60,0.02", "120,0.06", "400,0.3"), "btnImportCSV_Click")
        AnswerDialogs(Sub() Click(f, "btnCalcActual_Click"))
        Dim fw As Double = CType(Member(f, "fwcalc"), Double())(4)
        Assert.Equal(TimeAt(t, cut, fw), Number(f, "txtBreakthroughAct"), 1)

        ' Saved, cleared, opened again and opened from the recent files: inputs and history back.
        Dim oilZone As String = Text(f, "txtOilZone")
        Dim file As String = TempFile("wconing.cng")
        Answer(f, "sdlgTextFile", file, "btnSave_Click")
        Click(f, "btnNew_Click")
        Assert.Equal("", Text(f, "txtOilZone"))
        Assert.Equal(0, CInt(Member(f, "NoNpPoints")))
        Answer(f, "odlgTextFile", file, "btnOpen_Click")
        Assert.Equal(oilZone, Text(f, "txtOilZone"))
        Assert.Equal(4, CInt(Member(f, "NoNpPoints")))
        Click(f, "btnNew_Click")
        ClickRecentFile(f)
        Assert.Equal(oilZone, Text(f, "txtOilZone"))
        Assert.Contains("wconing.cng", f.Text)
        f.Close()
    End Sub

    <Fact>
    Sub HeterogeneityImportsSamplesAndReportsThem()
        Dim f As Form = Opened(GetType(frmHeterogeneity))
        ' The header and the line with too few fields are skipped.
        Dim csv As String = History("samples.csv", "Depth,Thickness,Porosity,Permeability", "1000,2,0.20,100", "1002,2,0.18,50",
                                    "1004,2", "1006,2,0.22,300", "1008,2,0.15,20")
        Answer(f, "odlgTextFile", csv, "btnImport_Click")
        Assert.Equal(4, CInt(Member(f, "NoPoints")))
        Assert.Equal(1006.0, CDbl(Member(f, "gridImport")(3, 0)))
        Assert.InRange(Number(f, "txtLorenz"), 0.01, 1)
        Dim xls As String = TempFile("heterogeneity.xls")
        Assert.Equal({"Microsoft Excel Report saved successfully"}, Answer(f, "sdlgTextFile", xls, "btnExcel_Click").ToArray())
        Assert.Equal(4, Cell(Book(xls), 5, 3).NumericCellValue)
        AssertPdf(f)
        f.Close()
    End Sub

    <Fact>
    Sub HeterogeneityPermeabilityAxisTurnsLogarithmicAndBack()
        Dim f As Form = Opened(GetType(frmHeterogeneity))
        Click(f, "btnExample_Click")
        Dim axis As Object = Member(f, "chartInput").ChartAreas("ChartArea2").AxisX
        ' The Log and Linear buttons share the handler that toggles the axis.
        Click(f, "btnYAxisLinear_Click")
        Assert.True(CBool(axis.IsLogarithmic))
        Click(f, "btnYAxisLinear_Click")
        Assert.False(CBool(axis.IsLogarithmic))
        f.Close()
    End Sub

    <Fact>
    Sub LayerAssistantCaseFileReportsAndRecentFiles()
        Dim f As Form = Opened(GetType(frmLayerAssist))
        Click(f, "btnExample_Click")
        AnswerDialogs(Sub() Click(f, "btnCalculate_Click"))
        Dim layers As Double = Number(f, "txtNoLayers")
        Dim file As String = TempFile("layers.lad")
        Answer(f, "sdlgTextFile", file, "btnSave_Click")
        Click(f, "btnNew_Click")
        Assert.Equal(0, CInt(Member(f, "ImpPoints")))
        Answer(f, "odlgTextFile", file, "btnOpen_Click")
        Assert.Equal(151, CInt(Member(f, "ImpPoints")))
        Click(f, "btnNew_Click")
        ClickRecentFile(f)
        Assert.Equal(151, CInt(Member(f, "ImpPoints")))
        AnswerDialogs(Sub() Click(f, "btnCalculate_Click"))

        Dim xls As String = TempFile("layers.xls")
        Assert.Equal({"Microsoft Excel Report saved successfully"}, Answer(f, "sdlgTextFile", xls, "btnExcel_Click").ToArray())
        Assert.Equal(layers, Cell(Book(xls), 7, 3).NumericCellValue)
        AssertPdf(f)
        f.Close()
    End Sub

    <Fact>
    Sub LayerAssistantImportsALogAndAveragesPermeabilityAsChosen()
        Dim f As Form = Opened(GetType(frmLayerAssist))
        ' Depth, GR, porosity, permeability, Sw: a clean sand over a shale, permeability varying
        ' within each; the header and a four-field line are skipped.
        Dim lines As New List(Of String) From {"Depth,GR,Poro,Perm,Sw", "999,20,0.2,100"}
        For i As Integer = 0 To 39
            lines.Add(String.Format(Globalization.CultureInfo.InvariantCulture, "{0},{1},{2},{3},{4}",
                                    1000 + i * 0.5, If(i < 20, 20, 90), If(i < 20, 0.22, 0.08), If(i Mod 2 = 0, 10, 1000), 0.3))
        Next
        Answer(f, "odlgTextFile", History("log.csv", lines.ToArray()), "btnImportCSV_Click")
        Assert.Equal(40, CInt(Member(f, "ImpPoints")))

        Dim averages As New List(Of Double())
        For Each button As String In {"btnPermArithmetic_Click", "btnPermGeometric_Click", "btnPermHarmonic_Click"}
            Click(f, button)
            AnswerDialogs(Sub() Click(f, "btnCalculate_Click"))
            Dim n As Integer = CInt(Member(f, "CalcLayers"))
            averages.Add(CType(Member(f, "CalcPerm"), Double()).Skip(1).Take(n).ToArray())
        Next
        ' Arithmetic >= geometric >= harmonic in every layer, and strictly where permeability varies.
        Assert.True(averages(0).Length >= 2)
        For k As Integer = 0 To averages(0).Length - 1
            Assert.True(averages(0)(k) > averages(1)(k) AndAlso averages(1)(k) > averages(2)(k), "layer " & (k + 1))
        Next
        f.Close()
    End Sub

End Class
