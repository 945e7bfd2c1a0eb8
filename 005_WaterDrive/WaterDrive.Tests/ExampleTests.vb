Imports WaterDrive
Imports System.Windows.Forms.DataVisualization.Charting

' The example cases of the Log(WOR) and reverse Welge tools, run as a user runs them.
<Collection("Forms")>
Public Class ExampleTests

    <Fact>
    Sub LogWORExampleFitsItsTrendAndPredicts()
        Dim f As Form = Opened(GetType(frmLogWOR))
        Click(f, "btnExample_Click")
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalculate_Click")))
        Assert.Equal(24, CInt(Member(f, "NoHistoryPoints")))
        ' The Mid trend is picked on the last year of the WOR chart and fitted.
        Click(f, "btnFitMidSelect_Click")
        Dim history As Series = CType(Member(f, "chartMain"), Chart).Series("History WOR")
        For Each p As DataPoint In history.Points.Skip(12).ToList()
            CallPrivate(f, "AddTrendPoint", 1, p.XValue, p.YValues(0))
        Next
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnFitMidTrend_Click")))
        Assert.InRange(Number(f, "txtMidGradient"), 0.9, 1.1)
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalcPred_Click")))
        ' From WOR 1.45 at 1.18 MMbbls to WOR 20 at about 2.3 MMbbls.
        Assert.InRange(Number(f, "txtMid_RemRec"), 1.0, 1.3)
        Dim g = CType(Member(f, "gridMidPrediction"), C1.Win.C1FlexGrid.C1FlexGrid)
        Assert.NotEqual("", CStr(g(1, 1)))
        f.Close()
    End Sub

    <Fact>
    Sub ReverseWelgeExampleCalculatesAndForecasts()
        Dim f As Form = Opened(GetType(frmRevWelge))
        Click(f, "btnExample_Click")
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalculate_Click")))
        Assert.Equal(36, CInt(Member(f, "NoHistoryPoints")))
        Dim swe() As Double = CType(Member(f, "HistSwe"), Double()), fwe() As Double = CType(Member(f, "Histfwe"), Double())
        Assert.Equal(0.2, swe(1), 3)
        Assert.InRange(swe(36), 0.3, 0.4)
        Assert.True(fwe(36) > fwe(1))
        ' Points picked along the history on the Welge chart, then the forecast on the example's
        ' dates and liquid constraint.
        Dim Sw() As Double = CType(Member(f, "SelectSw"), Double()), fw() As Double = CType(Member(f, "Selectfw"), Double())
        For k As Integer = 1 To 4
            Sw(k) = swe(9 * k) : fw(k) = fwe(9 * k)
        Next
        SetMember(f, "SelectNumberPoints", 4)
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalcPred_Click")))
        Assert.Equal(6000, CType(Member(f, "LiquidRate"), Double())(1), 0)
        Dim g = CType(Member(f, "gridWelgePrediction"), C1.Win.C1FlexGrid.C1FlexGrid)
        Assert.Equal(61, g.Rows.Count)
        ' Oil goes on being produced, short of the movable oil (1 - Swc - Sor) / (1 - Swc) of 8 MMstb.
        Assert.InRange(CDbl(g(60, 10)), CDbl(g(1, 10)) + 1, 8 * 0.55 / 0.8)
        f.Close()
    End Sub

    <Fact>
    Sub ReverseWelgeHistoryRatesUseTheDaysOfEachMonth()
        Dim f As Form = Opened(GetType(frmRevWelge))
        Dim csv As String = IO.Path.Combine(IO.Path.GetTempPath(), "p005welgedays.csv")
        IO.File.WriteAllLines(csv, {"01/01/2005,3100,0,0", "01/02/2005,2800,0,0"})
        Assert.Empty(Answer(f, "odlgTextFile", csv, "btnImportCSVH_Click"))
        ' 3100 bbls over the 31 days of January and 2800 over the 28 of February are 100 bbls/d each.
        Dim rate() As Double = CType(Member(f, "HistOilRate"), Double())
        Assert.Equal(100, rate(1), 6)
        Assert.Equal(100, rate(2), 6)
        f.Close()
    End Sub

    <Fact>
    Sub ReverseWelgeHistoryGridLeavesOutARowThatIsNotANumber()
        Dim f As Form = Opened(GetType(frmRevWelge))
        Click(f, "btnExample_Click")
        Dim g = CType(Member(f, "GridHistory"), C1.Win.C1FlexGrid.C1FlexGrid)
        g(2, 1) = "abc"
        CallPrivate(f, "GridHistory_Leave", g, EventArgs.Empty)
        Assert.Equal(35, CInt(Member(f, "NoHistoryPoints")))
        f.Close()
    End Sub

    <Fact>
    Sub ReverseWelgeHalfYearReportCoversTheLastMonth()
        Dim f As Form = Opened(GetType(frmRevWelge))
        Click(f, "btnExample_Click")
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalculate_Click")))
        Dim swe() As Double = CType(Member(f, "HistSwe"), Double()), fwe() As Double = CType(Member(f, "Histfwe"), Double())
        Dim Sw() As Double = CType(Member(f, "SelectSw"), Double()), fw() As Double = CType(Member(f, "Selectfw"), Double())
        For k As Integer = 1 To 4
            Sw(k) = swe(9 * k) : fw(k) = fwe(9 * k)
        Next
        SetMember(f, "SelectNumberPoints", 4)
        ' June 2008 to July 2009 touches four half-years; July 2009 is the fourth.
        Member(f, "dtSStartDate").Value = New Date(2008, 6, 1)
        Member(f, "dtSEndDate").Value = New Date(2009, 7, 31)
        Member(f, "lstFrequency").SelectedIndex = 1
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalcPred_Click")))
        Dim g = CType(Member(f, "gridWelgePrediction"), C1.Win.C1FlexGrid.C1FlexGrid)
        Assert.Equal(5, g.Rows.Count)
        f.Close()
    End Sub

End Class
