Imports WaterDrive

' The waterflood tools of the first version, each through the routines its buttons call.
<Collection("Forms")>
Public Class ToolTests

    ''' <summary>
    ''' Grid fetches a form member by name through Member and casts it to the C1FlexGrid type, so a
    ''' test can index its cells as g(row, column); the cast throws if the member is of another
    ''' type.
    ''' </summary>
    Private Shared Function Grid(ByVal f As Form, ByVal name As String) As C1.Win.C1FlexGrid.C1FlexGrid
        Return CType(Member(f, name), C1.Win.C1FlexGrid.C1FlexGrid)
    End Function

    <Fact>
    Sub VerticalConingCriticalRatesAndBreakthrough()
        ' Opened shows the tool as a child of the shared main window and closes any message box
        ' raised while it opens.
        Dim f As Form = Opened(GetType(frmWConing))
        ' The example inputs come from the handler the Example button calls, so each test starts
        ' from the same case.
        Click(f, "btnExample_Click")
        Member(f, "optCalculate1").Checked = True
        ' An empty list from AnswerDialogs means the calculation raised no message box or other
        ' modal window.
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalculate_Click")))
        For i As Integer = 1 To 5
            ' Number strips thousands commas before parsing, so a box showing "1,250.5" reads as
            ' 1250.5; an empty box makes Double.Parse throw.
            Assert.True(Number(f, "txtCritRate" & i) > 0, "critical rate " & i)
        Next
        Dim tSC As Double = Number(f, "txtBreakthroughSC"), tBJ As Double = Number(f, "txtBreakthroughBJ")
        Assert.True(tSC > 0 AndAlso tBJ > 0)
        Dim g = Grid(f, "C1FlexGridResults")
        ' Column 3 of the results grid must be larger at row 40 than at row 10, so the values grow
        ' down the table.
        Assert.True(CDbl(g(40, 3)) > CDbl(g(10, 3)))
        ' Below the critical rate the cone never breaks through.
        SetText(f, "txtOilFlowRate", "1")
        ' The messages of this run are not checked; only the emptied breakthrough box is.
        AnswerDialogs(Sub() Click(f, "btnCalculate_Click"))
        Assert.Equal("", Text(f, "txtBreakthroughSC"))
    End Sub

    <Fact>
    Sub HorizontalConingCalculatesAndKeepsItsCaseFile()
        Dim f As Form = Opened(GetType(frmHConing))
        Click(f, "btnExample_Click")
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalculate_Click")))
        Assert.True(Number(f, "txtCritRate1") > 0)
        ' The fixed temp path is reused on every run, and SaveData writes over it.
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "p005case.cnh")
        ' The order is save, clear, load, so the values checked next must have been read back from
        ' the file and not left over from the example.
        CallPrivate(f, "SaveData", file)
        CallPrivate(f, "NewFile")
        CallPrivate(f, "LoadData", file)
        Assert.Equal(92, Number(f, "txtOilZone"))
        ' The density is compared to 4 decimal places, so a rounded value in the box still passes.
        Assert.Equal(0.76, Number(f, "txtOilDens"), 4)
    End Sub

    <Fact>
    Sub CraigGeffenMorsePrediction()
        Dim f As Form = Opened(GetType(frmCGMPreds))
        Click(f, "btnExample_Click")
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalculate_Click")))
        ' InRange includes its bounds, so txtEaBT may be exactly 0.3 or 1.
        Assert.InRange(Number(f, "txtEaBT"), 0.3, 1)
        Assert.True(Number(f, "txtNpBreakthrough") > 0)
    End Sub

    ''' <summary>
    ''' Text that is no number gets a message, not an end; each semi-annual report period
    ''' keeps its own rates; the metric table shows the dimensionless pore volumes unscaled.
    ''' </summary>
    <Fact>
    Sub CraigGeffenMorseTypedTextReportPeriodsAndMetricTable()
        Dim f As Form = Opened(GetType(frmCGMPreds))
        Click(f, "btnExample_Click")
        ' Each box is given a word and then restored, so only one box is unreadable at a time and
        ' the next box is tested against otherwise valid inputs.
        For Each box As String In {"txtUo", "txtCoreyNo"}
            Dim was As String = Text(f, box)
            SetText(f, box, "two")
            ' Assert.Contains on the list needs one message equal to this text in full, not merely
            ' containing it.
            Assert.Contains("Please input numeric values only", AnswerDialogs(Sub() Click(f, "btnCalculate_Click")))
            SetText(f, box, was)
        Next
        Member(f, "cboReport").SelectedIndex = 1
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalculate_Click")))
        Dim rates() As Double = CType(Member(f, "ReportOilRate"), Double())
        ' ReportOilRate is read from index 1 up to ReportPoints, so its first and last report
        ' points must differ.
        Assert.NotEqual(rates(1), rates(CInt(Member(f, "ReportPoints"))))
        ' The cell is kept as displayed text, so the check after the unit switch compares the
        ' strings the grid shows.
        Dim qi As String = CStr(Grid(f, "gridPostBreakthrough")(1, 4))
        Member(f, "cboAppUnits").SelectedIndex = 1
        AnswerDialogs(Sub() Click(f, "btnCalculate_Click"))
        Assert.Equal(qi, CStr(Grid(f, "gridPostBreakthrough")(1, 4)))
        Member(f, "cboAppUnits").SelectedIndex = 0
        f.Close()
    End Sub

    ''' <summary>
    ''' Without initial gas the fill-up table runs from no injection to the breakthrough
    ''' volume, its first row at the base rate.
    ''' </summary>
    <Fact>
    Sub CraigGeffenMorseWithoutGasEndsTheFillupTableAtBreakthrough()
        Dim f As Form = Opened(GetType(frmCGMPreds))
        Click(f, "btnExample_Click")
        ' A gas saturation of 0 is the no-initial-gas case that the summary describes.
        SetText(f, "txtSg", "0")
        AnswerDialogs(Sub() Click(f, "btnCalculate_Click"))
        Dim g = Grid(f, "gridBreakthrough")
        ' Row 1, column 0 of the fill-up table must be exactly 0 injected.
        Assert.Equal(0, CDbl(g(1, 0)))
        ' Row 20 of the fill-up table must show the same text as the first row of the
        ' post-breakthrough grid, so the table ends where that grid begins.
        Assert.Equal(CStr(Grid(f, "gridPostBreakthrough")(1, 1)), CStr(g(20, 0)))
        ' Column 3 of the first row is the base rate, which must lie between 1 and 1,000,000.
        Assert.InRange(CDbl(g(1, 3)), 1, 1000000)
        f.Close()
    End Sub

    ''' <summary>An empty or unreadable value leaves the result as it was.</summary>
    <Fact>
    Sub UnitConverterIgnoresTextThatIsNoNumber()
        Dim f As Form = Opened(GetType(frmConvert))
        SetText(f, "txtLength1", "")
        SetText(f, "txtLength2", "7")
        Click(f, "btnCalculate_Click")
        ' With the source box empty, the calculation must leave the 7 already in the result box.
        Assert.Equal("7", Text(f, "txtLength2"))
        SetText(f, "txtTemp1", "abc")
        SetText(f, "txtTemp2", "7")
        ' OnDoubleClick is the protected method that raises DoubleClick, so the list's
        ' double-click handlers run as if a user had double-clicked it.
        CallPrivate(Member(f, "lstTemp2"), "OnDoubleClick", EventArgs.Empty)
        Assert.Equal("7", Text(f, "txtTemp2"))
        f.Close()
    End Sub

    <Fact>
    Sub DykstraParsonsRecoveryPrediction()
        Dim f As Form = Opened(GetType(frmDPRecPreds))
        Click(f, "btnExample_Click")
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalculate_Click")))
        ' Member ignores case but not spelling, so the name must be spelled exactly as the form's
        ' field is, txtBreakthoughTime.
        Assert.NotEqual("", Text(f, "txtBreakthoughTime"))
    End Sub

    <Fact>
    Sub HeterogeneityCoefficientsAndTheirCaseFile()
        Dim f As Form = Opened(GetType(frmHeterogeneity))
        Click(f, "btnExample_Click")
        Dim lorenz As Double = Number(f, "txtLorenz"), V As Double = Number(f, "txtDykstra")
        Assert.InRange(lorenz, 0.1, 1)
        Assert.InRange(V, 0.3, 1)
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "p005case.het")
        CallPrivate(f, "SaveData", file)
        Click(f, "btnNew_Click")
        ' NoPoints at 0 after New shows the case was cleared, so the reload below must come from
        ' the file.
        Assert.Equal(0, CInt(Member(f, "NoPoints")))
        CallPrivate(f, "LoadData", file)
        ' The reloaded coefficient must match the one shown before saving, to 4 decimals.
        Assert.Equal(lorenz, Number(f, "txtLorenz"), 4)
    End Sub

    <Fact>
    Sub LayerAssistantZonesTheExampleLog()
        Dim f As Form = Opened(GetType(frmLayerAssist))
        Click(f, "btnExample_Click")
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalculate_Click")))
        Assert.True(Number(f, "txtNoLayers") >= 1)
    End Sub

    <Fact>
    Sub VerticalSweepFallsAsHeterogeneityRises()
        Dim f As Form = Opened(GetType(frmVertSweep))
        ' Every input except txtDykstra stays fixed across the two runs, so the change in txtEv
        ' comes from heterogeneity alone.
        SetText(f, "txtMobility", "2") : SetText(f, "txtfw", "0.8") : SetText(f, "txtSwc", "0.2")
        SetText(f, "txtDykstra", "0.3")
        Click(f, "btnCalculate_Click")
        Dim evLow As Double = Number(f, "txtEv")
        SetText(f, "txtDykstra", "0.8")
        Click(f, "btnCalculate_Click")
        ' The first result is range-checked only after the second run, because it was read into
        ' evLow before txtDykstra changed.
        Assert.InRange(evLow, 0.05, 1)
        Assert.True(Number(f, "txtEv") < evLow)
    End Sub

    <Fact>
    Sub UnitConverterMetresToFeet()
        Dim f As Form = Opened(GetType(frmConvert))
        Member(f, "lstLength1").SelectedIndex = 2
        Member(f, "lstLength2").SelectedIndex = 5
        SetText(f, "txtLength1", "1")
        Click(f, "btnCalculate_Click")
        ' Indices 2 and 5 are taken as metres and feet, so 1 metre must give 3.28084 feet to 4
        ' decimals.
        Assert.Equal(3.28084, Number(f, "txtLength2"), 4)
    End Sub

    <Fact>
    Sub LogWORHistoryAndTrendFit()
        Dim f As Form = Opened(GetType(frmLogWOR))
        Dim g = Grid(f, "GridHistory")
        ' Monthly history whose WOR grows tenfold for each million barrels produced.
        Dim cum As Double = 0
        For i As Integer = 1 To 24
            Dim oil As Double = 50000
            ' For example, at cum 0 the WOR is 10^-1 = 0.1 and the water is 5,000; after 20 months
            ' cum is 1,000,000, the WOR is 1 and the water is 50,000.
            Dim wor As Double = 10 ^ (-1 + cum / 1000000.0)
            ' Dates are written as short-date text in the current culture, as a user would type
            ' them.
            g(i, 0) = New Date(2010, 1, 1).AddMonths(i - 1).ToString("d")
            g(i, 1) = oil
            g(i, 2) = oil * wor
            cum += oil
        Next
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalculate_Click")))
        ' All 24 history rows must be counted.
        Assert.Equal(24, CInt(Member(f, "NoHistoryPoints")))
        For i As Integer = 1 To 4
            ' The four points (0.2, 10^-0.8) to (0.8, 10^-0.2) lie exactly on log10 y = x - 1, so
            ' the fit must give a gradient of 1 and an intercept of -1.
            CallPrivate(f, "AddTrendPoint", 1, i * 0.2, 10 ^ (-1 + i * 0.2))
        Next
        CallPrivate(f, "BestFit_MID")
        Assert.Equal(1, Number(f, "txtMidGradient"), 4)
        Assert.Equal(-1, Number(f, "txtMidIntercept"), 4)
    End Sub

    <Fact>
    Sub ReverseWelgeCurveFromPickedPoints()
        Dim f As Form = Opened(GetType(frmRevWelge))
        SetText(f, "txtSwc", "0.2") : SetText(f, "txtSor", "0.25") : SetText(f, "txtBo", "1.2") : SetText(f, "txtBw", "1")
        Dim Sw() As Double = CType(Member(f, "SelectSw"), Double()), fw() As Double = CType(Member(f, "Selectfw"), Double())
        Dim pts(,) As Double = {{0.45, 0.6}, {0.55, 0.8}, {0.65, 0.92}, {0.7, 0.96}}
        For i As Integer = 0 To 3
            ' The arrays are filled from index 1 and index 0 is left unused, as if four points had
            ' been picked.
            Sw(i + 1) = pts(i, 0) : fw(i + 1) = pts(i, 1)
        Next
        ' The count is set directly, because the points were written into the arrays rather than
        ' picked on a chart.
        SetMember(f, "SelectNumberPoints", 4)
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnBestFit_Click")))
        Dim Npd() As Double = CType(Member(f, "polyWelgeNpd"), Double())
        Dim cut() As Double = CType(Member(f, "polyWelgeWatercut"), Double())
        For j As Integer = 2 To 100
            ' Npd must never fall from one index to the next across indices 1 to 100.
            Assert.True(Npd(j) >= Npd(j - 1))
        Next
        Assert.True(cut(100) > cut(1))
        ' Too few points: the fit is refused.
        SetMember(f, "SelectNumberPoints", 2)
        ' Lowering the count to 2 must raise exactly one message.
        Assert.Single(AnswerDialogs(Sub() Click(f, "btnBestFit_Click")))
        Assert.False(CBool(Member(f, "CalcSuccess")))
    End Sub

    <Fact>
    Sub SingleLayerFractionalFlowBreakthrough()
        Dim f As Form = Opened(GetType(frmHomoFracFlow))
        For Each kv In {"txtThickness=50", "txtLength=2000", "txtWidth=1000", "txtDip=0", "txtPorosity=0.2", "txtPermeability=200",
                        "txtSwc=0.2", "txtSor=0.25", "txtkro=0.8", "txtkrw=0.3", "txtUo=2", "txtUw=0.5", "txtBoi=1.2", "txtBo=1.2",
                        "txtBw=1", "txtOilDens=0.8", "txtWatDens=1.0", "txtQi=1", "txtCoreyNo=2", "txtCoreyNw=2"}
            ' Each entry is split at its one "=" into box name and text; none of the values
            ' contains "=".
            SetText(f, kv.Split("="c)(0), kv.Split("="c)(1))
        Next
        Member(f, "dtSStartDate").Value = New Date(2020, 1, 1)
        Member(f, "dtSEndDate").Value = New Date(2030, 1, 1)
        Dim msgs = AnswerDialogs(Sub() Click(f, "btnCalculate_Click"))
        ' The messages are joined into the failure text, so a failing run shows what the form
        ' said.
        Assert.True(msgs.Count = 0, String.Join(" | ", msgs))
        Assert.InRange(Number(f, "txtSwbt"), 0.2, 0.75)
        Assert.InRange(Number(f, "txtFwbt"), 0.01, 1)
        Assert.True(Number(f, "txtNpdbt") > 0)
        Assert.True(Member(f, "chartProductionProfile").Series("Diffuse Y1").Points.Count > 0)
        ' Mobility ratio 0.5 on a level bed: segregated flow is piston-like, all movable oil at breakthrough.
        SetText(f, "txtkrw", "0.4") : SetText(f, "txtUo", "1") : SetText(f, "txtUw", "1")
        msgs = AnswerDialogs(Sub() Click(f, "btnCalculate_Click"))
        Assert.True(msgs.Count = 0, String.Join(" | ", msgs))
        Assert.Equal("Stable", Text(f, "txtDisplacement"))
        ' The movable oil is 1 - Swc - Sor = 1 - 0.2 - 0.25 = 0.55, recovered in full at
        ' breakthrough and at the end.
        Assert.Equal(0.55, Number(f, "txtNpdbtS"), 4)
        Assert.Equal(0.55, Number(f, "txtNpdS"), 4)
    End Sub

    <Fact>
    Sub LayeredFractionalFlowWritesItsPdfReport()
        Dim f As Form = Opened(GetType(frmLayeredFracFlow))
        SetText(f, "txtMuo", "2")
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "p005layered.pdf")
        ' Deleting the old file first means the header check can only pass on a file that
        ' WriteReport has just written.
        If IO.File.Exists(file) Then IO.File.Delete(file)
        CallPrivate(f, "WriteReport", file)
        ' Substring throws if the file holds fewer than four characters, so an empty report fails
        ' here too.
        Assert.StartsWith("%PDF", IO.File.ReadAllText(file).Substring(0, 4))
    End Sub

End Class
