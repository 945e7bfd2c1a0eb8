Imports WaterDrive

' Log(WOR) decline: quick calculation, PDF report and case file, through the routines its buttons call.
<Collection("Forms")>
Public Class LogWORTests

    ' A typed history whose WOR grows tenfold for each million barrels, its Mid trend fitted on it
    ' (gradient 1, intercept -1) and a flatter Low trend, both checked for prediction (High not), the
    ' Low one anchored at the last history point.
    Private Shared Function Prepared(Optional ByVal stooip As String = "10") As Form
        Dim f As Form = Opened(GetType(frmLogWOR))
        ' Cast to the grid's own type so that cells can be set through its indexer.
        Dim g = CType(Member(f, "GridHistory"), C1.Win.C1FlexGrid.C1FlexGrid)
        Dim cum As Double = 0
        For i As Integer = 1 To 24
            ' Dates are written in the current culture's short date format, 24 months from
            ' Jan-2010.
            g(i, 0) = New Date(2010, 1, 1).AddMonths(i - 1).ToString("d")
            g(i, 1) = 50000
            ' cum is the oil produced before this month, so WOR = 10^(-1 + Np in MMbbl): 0.1 in
            ' the first month and 10^0.15 in the last, with 1.2 MMbbl produced in all.
            g(i, 2) = 50000 * 10 ^ (-1 + cum / 1000000.0)
            cum += 50000
        Next
        SetText(f, "txtSTOOIP", stooip)
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalculate_Click")))
        For i As Integer = 1 To 4
            ' Trend 1 gets points on log WOR = -1 + Np, which BestFit_MID turns into gradient 1
            ' and intercept -1; trend 0 gets log WOR = -0.8 + 0.5·Np, the flatter Low line.
            CallPrivate(f, "AddTrendPoint", 1, i * 0.2, 10 ^ (-1 + i * 0.2))
            CallPrivate(f, "AddTrendPoint", 0, i * 0.2, 10 ^ (-0.8 + i * 0.1))
        Next
        ' The fits run only after all eight points are in place.
        CallPrivate(f, "BestFit_MID")
        CallPrivate(f, "BestFit_LOW")
        Member(f, "chkMidPrediction").Checked = True
        Member(f, "chkLowPrediction").Checked = True
        Member(f, "chkHighPrediction").Checked = False
        Member(f, "cboLowInitialValue").SelectedIndex = 1
        ' Abandonment WORs of 10 for Mid and 20 for Low, each predicted at a rate of 4000.
        For Each kv In {"txtMidFinalValue=10", "txtMidPredRate=4000", "txtLowFinalValue=20", "txtLowPredRate=4000"}
            SetText(f, kv.Split("="c)(0), kv.Split("="c)(1))
        Next
        Member(f, "dtSStartDate").Value = New Date(2012, 1, 1)
        Member(f, "dtSEndDate").Value = New Date(2016, 12, 31)
        Return f
    End Function

    <Fact>
    Sub QuickCalculateGivesThePredictionsRecovery()
        Dim f As Form = Prepared()
        Dim msgs = AnswerDialogs(Sub() Click(f, "btnCalcPred_Click"))
        ' On failure the collected messages are joined into the assertion's message.
        Assert.True(msgs.Count = 0, String.Join(" | ", msgs))
        Dim boxes() As String = {"txtMid_UltRec", "txtMid_RemRec", "txtLow_UltRec", "txtLow_RemRec"}
        Dim full() As String = boxes.Select(Function(b) Text(f, b)).ToArray()
        ' Mid: log10(10) = -1 + Np, so Np = 2 MMbbls, 0.8 left after 1.2 produced, 20 % of 10.
        Assert.StartsWith("2.0000, 20", full(0))
        Assert.Equal(0.8, Number(f, "txtMid_RemRec"), 4)
        ' The four result boxes are blanked, so the quick prediction has to fill them again itself
        ' and match the full run.
        For Each b In boxes
            SetText(f, b, "")
        Next
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnQuickPrediction_Click")))
        Assert.Equal(full, boxes.Select(Function(b) Text(f, b)).ToArray())
        ' A checked trend without its abandonment WOR is refused, as the prediction refuses it.
        SetText(f, "txtMidFinalValue", "")
        SetText(f, "txtMid_UltRec", "")
        msgs = AnswerDialogs(Sub() Click(f, "btnQuickPrediction_Click"))
        Assert.Single(msgs)
        Assert.False(CBool(Member(f, "CalcSuccess")))
        Assert.Equal("", Text(f, "txtMid_UltRec"))
    End Sub

    <Fact>
    Sub PdfReportIsWritten()
        Dim f As Form = Prepared()
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalcPred_Click")))
        ' Any earlier report is deleted first, so the header check reads the file just written.
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "p005logwor.pdf")
        If IO.File.Exists(file) Then IO.File.Delete(file)
        CallPrivate(f, "WriteReport", file)
        Assert.StartsWith("%PDF", IO.File.ReadAllText(file).Substring(0, 4))
        ' Title page, two history tables, two trends' prediction tables, two history and three
        ' prediction charts.
        Assert.True(Member(f, "_c1pdf").Pages.Count >= 10)
    End Sub

    <Fact>
    Sub CaseFileKeepsHistoryTrendsAndSettings()
        Dim f As Form = Prepared()
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "p005case.wor")
        Dim save As FileDialog = CType(Member(f, "sdlgTextFile"), FileDialog)
        Dim open As FileDialog = CType(Member(f, "odlgTextFile"), FileDialog)
        ' The save and open dialogs are answered directly, with the path returned in each.
        Assert.Empty(AnswerFileDialog(save, file, Sub() Click(f, "btnSave_Click")))
        ' After saving, the title carries the case file name.
        Assert.Equal("Log WOR [p005case.wor]", f.Text)
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnNew_Click")))
        Assert.Equal(0, CInt(Member(f, "NoHistoryPoints")))
        Assert.Equal("", Text(f, "txtMidGradient"))
        Assert.Empty(AnswerFileDialog(open, file, Sub() Click(f, "btnOpen_Click")))
        Assert.Equal(24, CInt(Member(f, "NoHistoryPoints")))
        Assert.Equal(10, Number(f, "txtSTOOIP"))
        Assert.Equal(1, Number(f, "txtMidGradient"), 4)
        Assert.Equal(-1, Number(f, "txtMidIntercept"), 4)
        Assert.Equal(1, CInt(Member(f, "cboLowInitialValue").SelectedIndex))
        Assert.Equal("20", Text(f, "txtLowFinalValue"))
        Assert.True(CBool(Member(f, "chkMidPrediction").Checked))
        ' Only the date part is compared, because the picker's value may carry a time of day.
        Assert.Equal(New Date(2016, 12, 31), CDate(Member(f, "dtSEndDate").Value).Date)
        Dim recent = CType(Member(f, "btnRecentFile"), DevComponents.DotNetBar.ButtonItem)
        ' Saving adds the full path to the recent-file menu.
        Assert.Contains(recent.SubItems.Cast(Of DevComponents.DotNetBar.ButtonItem), Function(b) b.Text.EndsWith(file))
        ' The reopened case predicts the same recovery.
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnQuickPrediction_Click")))
        Assert.StartsWith("2.0000", Text(f, "txtMid_UltRec"))
    End Sub

    <Fact>
    Sub CaseFileKeepsATypedTrend()
        Dim f As Form = Opened(GetType(frmLogWOR))
        ' The example data fills the form, and the gradient and intercept are then typed by hand,
        ' without any fit.
        Click(f, "btnExample_Click")
        SetText(f, "txtMidGradient", "1.0")
        SetText(f, "txtMidIntercept", "-1.0")
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "p005typed.wor")
        Assert.Empty(Answer(f, "sdlgTextFile", file, "btnSave_Click"))
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnNew_Click")))
        Assert.Empty(Answer(f, "odlgTextFile", file, "btnOpen_Click"))
        Assert.Equal(1, Number(f, "txtMidGradient"), 6)
        Assert.Equal(-1, Number(f, "txtMidIntercept"), 6)
        f.Close()
    End Sub

    <Fact>
    Sub ExcelReportWithoutStooip()
        ' STOOIP is optional: the prediction runs without it and leaves the Npn column empty.
        Dim f As Form = Prepared("")
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalcPred_Click")))
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "p005logwor.xls")
        Dim msgs = AnswerFileDialog(CType(Member(f, "sdlgTextFile"), FileDialog), file, Sub() Click(f, "btnExcel_Click"))
        Assert.Equal({"Microsoft Excel Report saved successfully"}, msgs)
        ' Only a non-empty file is required, since without STOOIP the Npn column has nothing to
        ' show.
        Assert.True(New IO.FileInfo(file).Length > 0)
    End Sub

    ''' <summary>
    ''' A history row left blank or holding text that is no number is passed over when the
    ''' grid is left, and the rows after it follow on.
    ''' </summary>
    <Fact>
    Sub HistoryGridPassesOverRowsThatAreNotComplete()
        Dim f As Form = Opened(GetType(frmLogWOR))
        Dim g = CType(Member(f, "GridHistory"), C1.Win.C1FlexGrid.C1FlexGrid)
        For i As Integer = 1 To 4
            ' Four monthly rows with oil 1000 to 4000 and water 100.
            g(i, 0) = New Date(2010, i, 1).ToString("d")
            g(i, 1) = 1000 * i
            g(i, 2) = 100
        Next
        g(2, 1) = "abc"
        g(3, 2) = ""
        CallPrivate(f, "GridHistory_Leave", g, EventArgs.Empty)
        ' Rows 2 and 3 are dropped, leaving rows 1 and 4; row 4's oil of 4000 becomes the second
        ' point.
        Assert.Equal(2, CInt(Member(f, "NoHistoryPoints")))
        Assert.Equal(4000, CType(Member(f, "HistOilVolume"), Double())(2))
        f.Close()
    End Sub

    ''' <summary>An imported file's dot decimals are read as such where the comma is the decimal mark.</summary>
    <Fact>
    Sub ImportReadsDotDecimalsUnderACommaCulture()
        Dim f As Form = Opened(GetType(frmLogWOR))
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "p005history.csv")
        ' Dot decimals and LF line endings, a header line and one data row.
        IO.File.WriteAllText(file, "Month,Oil,Water,Gas,Days" & vbLf & "2010-01-01,1234.5,10.25,0,31" & vbLf)
        Dim was = Threading.Thread.CurrentThread.CurrentCulture
        Try
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
            Assert.Empty(Answer(f, "odlgTextFile", file, "btnImportCSVH_Click"))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = was
        End Try
        ' The first point is index 1, and its values are read with a dot even under de-DE.
        Assert.Equal(1234.5, CType(Member(f, "HistOilVolume"), Double())(1))
        Assert.Equal(10.25, CType(Member(f, "HistWaterVolume"), Double())(1))
        f.Close()
    End Sub

    <Fact>
    Sub UnreadableCaseFileLeavesTheRecentList()
        Dim f As Form = Opened(GetType(frmLogWOR))
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "p005broken.wor")
        ' The file claims three history points but holds a single month entry.
        IO.File.WriteAllText(file, "<LogWOR_Data><NoHistoryPoints>3</NoHistoryPoints><MonthHString>01 Jan 2010</MonthHString></LogWOR_Data>")
        ' Adding the path to the list puts it into the recent-file menu, as the next assertion
        ' shows.
        Member(f, "m_MruList").Add(file)
        Dim recent = CType(Member(f, "btnRecentFile"), DevComponents.DotNetBar.ButtonItem)
        Assert.Contains(recent.SubItems.Cast(Of DevComponents.DotNetBar.ButtonItem), Function(b) b.Text.EndsWith(file))
        ' Opening it raises one message, and the entry is then gone from the menu.
        Assert.Single(AnswerDialogs(Sub() CallPrivate(f, "m_MruList_OpenFile", file)))
        Assert.DoesNotContain(recent.SubItems.Cast(Of DevComponents.DotNetBar.ButtonItem), Function(b) b.Text.EndsWith(file))
    End Sub

End Class
