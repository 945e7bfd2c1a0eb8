Imports WaterDrive

' The example cases of the single-layer and layered fractional flow tools, each loaded by its
' button and run by the form's own calculation.
<Collection("Forms")>
Public Class FracFlowExampleTests

    <Fact>
    Sub SingleLayerExampleCalculates()
        Dim f As Form = Opened(GetType(frmHomoFracFlow))
        Click(f, "btnExample_Click")
        Dim msgs = AnswerDialogs(Sub() Click(f, "btnCalculate_Click"))
        Assert.True(msgs.Count = 0, String.Join(" | ", msgs))
        Assert.Equal(New Date(2020, 1, 1), Member(f, "dtSStartDate").Value)
        Assert.InRange(Number(f, "txtSwbt"), 0.2, 0.75)
        Assert.True(Number(f, "txtNpdbt") > 0)
        Assert.True(Member(f, "chartProductionProfile").Series("Diffuse Y1").Points.Count > 0)
    End Sub

    <Fact>
    Sub LayeredExampleCalculatesFractionalFlowAndWelge()
        Dim f As Form = Opened(GetType(frmLayeredFracFlow))
        Click(f, "btnExample_Click")
        Dim msgs = AnswerDialogs(Sub()
                                     Click(f, "btnCalcFracFlow_Click")
                                     Click(f, "btnCalcWelgeDisp_Click")
                                 End Sub)
        Assert.True(msgs.Count = 0, String.Join(" | ", msgs))
        Assert.Equal(5, CInt(Member(f, "NoLayers")))
        ' The five layers' thicknesses, 12 + 8 + 15 + 10 + 6 ft.
        Assert.Equal(51, Number(f, "txthThickness"), 4)
        Assert.InRange(Number(f, "txthSwc"), 0.15, 0.3)
        Assert.True(Member(f, "chartWelge").Series("Layer Calculation").Points.Count > 0)
    End Sub

    ' The layered tool's history, STOOIP interval and prediction, on plain input.

    Private Shared ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "p005layeredfracflow")

    Private Shared Function Csv(ByVal name As String, ByVal ParamArray lines() As String) As String
        IO.Directory.CreateDirectory(Folder)
        Dim file As String = IO.Path.Combine(Folder, name)
        IO.File.WriteAllLines(file, lines)
        Return file
    End Function

    ' The layered example calculated and the history lines (date, oil, water, WI) imported.
    Private Shared Function LayeredWithHistory(ByVal ParamArray history() As String) As Form
        Dim f As Form = Opened(GetType(frmLayeredFracFlow))
        Click(f, "btnExample_Click")
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalcFracFlow_Click")))
        Assert.Empty(Answer(f, "odlgTextFile", Csv("history.csv", history), "btnImportCSVH_Click"))
        Return f
    End Function

    ' Three years of monthly history from Jan-2015, a STOOIP of 5 MMstb and one constraint row;
    ' the prediction runs from the first month to the last one given.
    Private Shared Function LayeredPrediction(ByVal first As Date, ByVal last As Date, ByVal frequency As Integer) As Form
        Dim lines As New List(Of String)
        For i As Integer = 0 To 35
            Dim oil As Double = 30000 * Math.Exp(-i / 40.0), water As Double = 300 + 800 * i
            lines.Add(New Date(2015, 1, 1).AddMonths(i).ToString("dd-MMM-yyyy") & "," & oil & "," & water & "," & (1.2 * oil + water))
        Next
        Dim f As Form = LayeredWithHistory(lines.ToArray())
        Member(f, "udIterate").Maximum = 1000
        Member(f, "udIterate").Value = 5
        SetText(f, "txtSTOOIPInter", "0.5")
        SetText(f, "txtPredictionSTOOIP", "5")
        Member(f, "lstFrequency").SelectedIndex = frequency
        Member(f, "dtSStartDate").Value = first
        Member(f, "dtSEndDate").Value = last
        Dim g As Object = Member(f, "gridFacCon")
        For Each cell In {"0=" & first.ToString("MMM-yyyy"), "1=20000", "2=60000", "3=80000", "4=90000"}
            g(1, CInt(cell.Split("="c)(0))) = cell.Split("="c)(1)
        Next
        CallPrivate(f, "gridFacCon_Leave", g, EventArgs.Empty)
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalcPrediction_Click")))
        Return f
    End Function

    <Fact>
    Sub LayeredHistoryRatesUseEachMonthsOwnDays()
        ' One month, saved and opened again: 31,000 bbl over January's 31 days is 1,000 bbl/d.
        Dim f As Form = LayeredWithHistory("01-Jan-2015,31000,0,31000")
        Dim file As String = IO.Path.Combine(Folder, "history.lfm")
        Answer(f, "sdlgTextFile", file, "btnSave_Click")
        Click(f, "btnNew_Click")
        Answer(f, "odlgTextFile", file, "btnOpen_Click")
        Assert.Equal(1, Double.Parse(CStr(Member(f, "gridHistoryCalc")(1, 1))), 4)
        ' February after January: 28,000 bbl over February's 28 days.
        Assert.Empty(Answer(f, "odlgTextFile", Csv("history.csv", "01-Jan-2015,31000,0,31000", "01-Feb-2015,28000,0,28000"), "btnImportCSVH_Click"))
        Assert.Equal(1, Double.Parse(CStr(Member(f, "gridHistoryCalc")(2, 1))), 4)
        f.Close()
    End Sub

    <Fact>
    Sub LayeredHistoryGridSkipsAVolumeTypedAsAWord()
        Dim f As Form = LayeredWithHistory("01-Jan-2015,31000,0,31000", "01-Feb-2015,28000,0,28000", "01-Mar-2015,31000,0,31000")
        Dim g As Object = Member(f, "gridHistory")
        g(2, 1) = "lots"
        CallPrivate(f, "GridHistory_Leave", g, EventArgs.Empty)
        Assert.Equal(2, CInt(Member(f, "NoHistoryPoints")))
        Assert.Equal(New Date(2015, 3, 1), CType(Member(f, "HistMonth"), Date())(2))
        f.Close()
    End Sub

    <Fact>
    Sub LayeredStooipIntervalIsTypedKeyByKey()
        Dim f As Form = LayeredWithHistory("01-Jan-2015,31000,0,31000", "01-Feb-2015,28000,0,28000")
        Dim ud As NumericUpDown = CType(Member(f, "udIterate"), NumericUpDown)
        ud.Maximum = 1000
        ud.Value = 5
        ' Each key typed, ending with an interval larger than the STOOIP shown.
        For Each typed In {"-", "", ".", ".5", "2", "20"}
            SetText(f, "txtSTOOIPInter", typed)
        Next
        Assert.Equal(5D, ud.Value)
        CallPrivate(f, "udIterate_MouseDown", ud, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Assert.Equal(5D, ud.Value)
        ' The case saved so opens again in full, its history included.
        Dim file As String = IO.Path.Combine(Folder, "interval.lfm")
        Answer(f, "sdlgTextFile", file, "btnSave_Click")
        Click(f, "btnNew_Click")
        Assert.Empty(Answer(f, "odlgTextFile", file, "btnOpen_Click"))
        Assert.Equal(2, CInt(Member(f, "NoHistoryPoints")))
        f.Close()
    End Sub

    <Fact>
    Sub LayeredPredictionOfOneMonthAndOfHalfYears()
        Dim f As Form = LayeredPrediction(New Date(2018, 1, 1), New Date(2018, 1, 1), 0)
        Dim pred As Object = Member(f, "gridWelgePrediction")
        Assert.Equal("Jan-2018", CStr(pred(1, 0)))
        ' January's oil is added to the cumulative at the history's end.
        Dim histCum As Double = Double.Parse(CStr(Member(f, "gridHistoryCalc")(36, 5)))
        Assert.True(Double.Parse(CStr(pred(1, 10))) > histCum, CStr(pred(1, 10)) & " vs " & histCum)
        f.Close()
        ' January to December in two half-years, each with its own days.
        f = LayeredPrediction(New Date(2018, 1, 1), New Date(2018, 12, 1), 1)
        pred = Member(f, "gridWelgePrediction")
        Assert.Equal(2, CInt(Member(f, "ReportPoints")))
        Assert.Equal("Jul-2018", CStr(pred(2, 0)))
        Assert.True(Double.Parse(CStr(pred(2, 5))) > 0, CStr(pred(2, 5)))
        f.Close()
    End Sub

End Class
