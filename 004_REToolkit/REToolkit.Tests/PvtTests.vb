Imports REToolkit

' The PVT form's jobs through its own buttons, then the rules they rest on.
Public Class PvtTests

    ''' <summary>The main window, whose start copies the saved chart settings the charts are drawn with.</summary>
    Private Shared Main As frmMain

    ''' <summary>The form as the side bar opens it, a child of the main window.</summary>
    Private Function ShownPvt() As frmPVT
        ' One main window is kept for all these tests and built again only when it is missing or
        ' has been disposed.
        If Main Is Nothing OrElse Main.IsDisposed Then
            Main = New frmMain
            Main.Show()
        End If
        ' Each call opens a new PVT child and returns it as the active one.
        Press(Main, "btnPVTCorrelate")
        Return Main.ActiveMdiChild
    End Function

    ''' <summary>
    ''' The pairs are name then text; an odd count runs past the end of the array.
    ''' </summary>
    Private Sub SetText(ByVal f As frmPVT, ByVal ParamArray pairs() As String)
        For i As Integer = 0 To pairs.Length - 1 Step 2
            Member(f, pairs(i)).Text = pairs(i + 1)
        Next
    End Sub

    Private Function Num(ByVal text As String) As Double
        ' Val stops at the first character it can't read, so "2,500.3" would give 2; dropping the
        ' commas gives 2500.3.
        Return Val(text.Replace(",", ""))
    End Function

    ''' <summary>The mean of the values the grid shows in its ticked rows.</summary>
    Private Function TickedMean(ByVal grid As Object, ByVal rows As Integer) As Double
        ' Rows are read from 1, since row 0 holds no value; column 0 is the tick and column 4 the
        ' value.
        Dim values As New List(Of Double)
        For i As Integer = 1 To rows
            If grid(i, 0) = True Then values.Add(CDbl(grid(i, 4)))
        Next
        ' Average throws when no row is ticked.
        Return values.Average()
    End Function

    <Fact>
    Sub BubblePointAveragesTheTickedCorrelations()
        Dim f As frmPVT = ShownPvt()
        SetText(f, "txtAPIGravity1", "35", "txtGasGravity1", "0.75", "txtResT1", "200", "txtGOR1", "600")
        Dim grid = Member(f, "gridPbCorrelation")
        ' With the first rows unticked, the average is still that of the ticked rows.
        grid(1, 0) = False
        grid(2, 0) = False
        ' The press must raise no message box.
        Assert.Empty(AnswerDialogs(Sub() Press(f, "btnCalculatePb")))
        ' An unticked row gets no value at all.
        Assert.Null(grid(1, 4))
        Dim mean As Double = TickedMean(grid, 14)
        Assert.InRange(mean, 1500, 4000)
        ' The form's average must agree with the mean of the ticked rows to one decimal.
        Assert.Equal(mean, Num(Member(f, "txtAvgPb").Text), 1)
        f.Close()
    End Sub

    <Fact>
    Sub SolutionGorAveragesTheTickedCorrelations()
        Dim f As frmPVT = ShownPvt()
        SetText(f, "txtAPIGravity2", "35", "txtGasGravity2", "0.75", "txtResT2", "200", "txtPb2", "2500")
        Dim grid = Member(f, "gridRsCorrelation")
        grid(1, 0) = False
        ' Only the first correlation is left out here.
        Press(f, "btnCalculateGOR")
        Dim mean As Double = TickedMean(grid, 14)
        Assert.InRange(mean, 300, 1200)
        Assert.Equal(mean, Num(Member(f, "txtAvgGOR").Text), 1)
        f.Close()
    End Sub

    <Fact>
    Sub OilFvfGivesEachCorrelationAndTheAverage()
        Dim f As frmPVT = ShownPvt()
        SetText(f, "txtAPIGravity3", "35", "txtGasGravity3", "0.75", "txtResT3", "200", "txtGOR3", "600", "txtResP3", "3000")
        Press(f, "btnCalculateFVF")
        Dim avg As Double = Num(Member(f, "txtAvgBo").Text)
        Assert.InRange(avg, 1.2, 1.5)
        ' The Bo grid has 13 rows, and the average must match to three decimals.
        Assert.Equal(TickedMean(Member(f, "gridBoCorrelation"), 13), avg, 3)
        f.Close()
    End Sub

    <Fact>
    Sub OilViscosityAboveTheBubblePointRisesInEveryCorrelation()
        Dim f As frmPVT = ShownPvt()
        SetText(f, "txtAPIGravity4", "35", "txtGasGravity4", "0.75", "txtResT4", "200", "txtGOR4", "600", "txtResP4", "4000", "txtPb4", "2500")
        Press(f, "btnCalculateUo")
        Dim grid = Member(f, "gridUoCorrelation")
        ' Index 0 is unused so that rows 1 to 6 map to the same index.
        Dim saturated(6) As Double
        For i As Integer = 1 To 6
            saturated(i) = Val(grid(i, 4))
            Assert.InRange(saturated(i), 0.1, 5)
        Next
        ' The bubble-point entry stays disabled until the undersaturated box is ticked.
        Assert.False(Member(f, "txtPb4").Enabled)
        Member(f, "chkUndersaturated2").Checked = True
        Assert.True(Member(f, "txtPb4").Enabled)
        Press(f, "btnCalculateUo")
        ' Compressed above its bubble point the oil is more viscous; DeGhetto (row 5) needs its
        ' dead-oil viscosity under the same name for that.
        For i As Integer = 1 To 6
            ' The correlation's name in column 1 labels a failure.
            Assert.True(Val(grid(i, 4)) > saturated(i), CStr(grid(i, 1)))
        Next
        Assert.InRange(Val(Member(f, "txtAvgUo").Text), 0.1, 5)
        f.Close()
    End Sub

    <Fact>
    Sub OilCompressibilityIsShownInTheFormsUnits()
        Dim f As frmPVT = ShownPvt()
        SetText(f, "txtAPIGravity5", "35", "txtGasGravity5", "0.75", "txtResT5", "200", "txtGOR5", "600", "txtResP5", "3000")
        Press(f, "btnCalculateCo")
        ' The box shows the value, a space and the unit; only the number is read.
        Dim perPsi As Double = Val(Member(f, "txtAvgCo").Text.Split(" "c)(0))
        Assert.InRange(perPsi, 0.000001, 0.0001)
        ' Metric: the same oil entered in bar, deg C and sm³/sm³ gives the value per bar.
        Member(f, "cboAppUnits").SelectedIndex = 1
        ' 200 °F is 93.33 °C, 600 scf/stb is 106.9 sm³/sm³, and 3000 psi is 206.84 bar.
        SetText(f, "txtResT5", CStr((200 - 32) / 1.8), "txtGOR5", CStr(600 / 5.614583653707997), "txtResP5", CStr(3000 * 0.06894747))
        Press(f, "btnCalculateCo")
        ' One bar is 14.5038 psi, so a change per psi is 14.5038 times larger per bar; it must
        ' agree to six decimals.
        Assert.Equal(perPsi * 14.503795425705976, Val(Member(f, "txtAvgCo").Text.Split(" "c)(0)), 6)
        Assert.EndsWith("1/bar", Member(f, "txtAvgCo").Text)
        Assert.Equal("Reservoir P [bar]", Member(f, "lblResP5").Text)
        f.Close()
    End Sub

    <Fact>
    Sub GasFromCompositionAndFromGravity()
        Dim f As frmPVT = ShownPvt()
        ' Methane at standard conditions is an ideal gas of gravity 16.04 / 28.97.
        SetText(f, "txtC1", "100", "txtPressure", "14.7", "txtTemperature", "60", "txtgMinPress", "5", "txtgPSteps", "4")
        Press(f, "btnCalculateGas")
        Assert.Equal(1.0, Val(Member(f, "lblZfactor").Text), 2)
        ' 16.04 / 28.97 is 0.5537, checked to three decimals.
        Assert.Equal(16.04 / 28.97, Val(Member(f, "lblGasGravity").Text), 3)
        ' Rounded to one decimal, the label must read 1010.0.
        Assert.Equal(1010.0, Val(Member(f, "lblGHV").Text), 1)
        ' Four steps give five rows; the count leaves out row 0.
        Assert.Equal(5, Member(f, "gridGas").Rows.Count - 1)
        ' The context menu copies the chart as a picture.
        Clipboard.Clear()
        ' The clipboard was cleared first, so an image can only come from this press.
        Press(f, "mnuCopyChartGas")
        Assert.True(Clipboard.ContainsImage())
        ' The gravity tab, at reservoir conditions.
        Member(f, "TabGasInput").SelectedTab = Member(f, "TabItem15")
        SetText(f, "txtGasGravity", "0.7", "txtPressure", "3000", "txtTemperature", "200")
        Press(f, "btnCalculateGas")
        Assert.InRange(Val(Member(f, "lblZfactor").Text), 0.8, 0.95)
        ' At 3000 and 200, a gravity of 0.7 gives Bg between 0.004 and 0.007.
        Assert.InRange(Val(Member(f, "lblGasFVF").Text), 0.004, 0.007)
        f.Close()
    End Sub

    <Fact>
    Sub WaterPropertiesAndTable()
        Dim f As frmPVT = ShownPvt()
        SetText(f, "txtPressureW", "3000", "txtTemperatureW", "200", "txtSalinity", "30000", "txtwMinPress", "1000", "txtwPSteps", "4")
        Press(f, "btnCalculateWater")
        Assert.InRange(Val(Member(f, "lblBw").Text), 1.0, 1.1)
        Assert.InRange(Val(Member(f, "lblUw").Text), 0.2, 0.5)
        Dim grid = Member(f, "gridWater")
        ' From 1000 to 3000 in 4 steps gives the rows 1000, 1500, 2000, 2500 and 3000, so row 5
        ' shows 3000 with four decimals.
        Assert.Equal(5, grid.Rows.Count - 1)
        Assert.Equal("3000.0000", grid(5, 0))
        ' More gas dissolves in the water at a higher pressure.
        Assert.True(Val(grid(5, 1)) > Val(grid(1, 1)) + 5)
        ' The context menu copies the table, captions first.
        Press(f, "mnuCopyTableWater")
        ' The copied table is tab-separated, with the column captions on its first line.
        Assert.StartsWith("Pressure" & vbTab & "Solution Gas Water Ratio", Clipboard.GetText())
        f.Close()
    End Sub

    <Fact>
    Sub OilPressureTableHoldsTheGorAboveTheBubblePoint()
        Dim f As frmPVT = ShownPvt()
        ' 500 to 5000 in 9 steps gives ten rows, 500 apart.
        SetText(f, "txtAPIGravity6", "35", "txtGasGravity6", "0.75", "txtResT6", "200", "txtGOR6", "600", "txtResP6", "5000", "txtMinPress", "500", "txtPSteps", "9")
        Press(f, "btnOilCalculate")
        Dim grid = Member(f, "gridOil")
        Assert.Equal(10, grid.Rows.Count - 1)
        ' At 5000 the oil is above its bubble point, so the GOR in column 2 equals the 600
        ' entered, while at 500 it is lower.
        Assert.Equal(600.0, Val(grid(10, 2)), 3)
        Assert.True(Val(grid(1, 2)) < 600)
        ' The chart has one point for each of the ten rows.
        Assert.True(Member(f, "chartOil").Series(0).Points.Count = 10)
        f.Close()
    End Sub

    <Fact>
    Sub SeparatorTemperatureIsReadFromTheBubblePointTab()
        Dim f As frmPVT = ShownPvt()
        SetText(f, "txtAPIGravity1", "35", "txtGasGravity1", "0.75", "txtResT1", "200", "txtGOR1", "600")
        Press(f, "btnCalculatePb")
        Dim plain As Double = Num(Member(f, "txtAvgPb").Text)
        ' The separator pressure and temperature on the bubble-point tab must change the result.
        SetText(f, "txtSepP1", "300", "txtSepT1", "100")
        Press(f, "btnCalculatePb")
        Assert.NotEqual(plain, Num(Member(f, "txtAvgPb").Text))
        f.Close()
    End Sub

    <Fact>
    Sub LeaveRejectsANonNumericEntryAndCopiesANumberAcrossTheTabs()
        Dim f As frmPVT = ShownPvt()
        Dim api1 As Control = Member(f, "txtAPIGravity1")
        api1.Text = "3x5"
        ' Leaving "3x5" raises one message, and nothing is copied to the other tabs.
        Assert.Equal({"Please input a numeric value"}, AnswerDialogs(Sub() LeaveBox(api1)).ToArray())
        Assert.Equal("", Member(f, "txtAPIGravity3").Text)
        api1.Text = "35"
        ' A number is copied on leaving, to the API boxes of tabs 3 and 6.
        Assert.Empty(AnswerDialogs(Sub() LeaveBox(api1)))
        Assert.Equal("35", Member(f, "txtAPIGravity3").Text)
        Assert.Equal("35", Member(f, "txtAPIGravity6").Text)
        ' A composition box also brings the mole total up to date.
        Member(f, "txtC1").Text = "90"
        LeaveBox(Member(f, "txtC1"))
        ' 90 mole % entered leaves 100 − 90 = 10.00.
        Assert.Equal("10.00", Member(f, "lblRemainder").Text)
        f.Close()
    End Sub

    <Fact>
    Sub CalculateAsksForAnEmptyRequiredEntry()
        Dim f As frmPVT = ShownPvt()
        SetText(f, "txtAPIGravity5", "35", "txtGasGravity5", "0.75", "txtResT5", "200", "txtGOR5", "600")
        ' Reservoir pressure was left empty; the message names it, and no result is written.
        Assert.Equal({"Please input a value for Reservoir Pressure"}, AnswerDialogs(Sub() Press(f, "btnCalculateCo")).ToArray())
        Assert.Equal("", Member(f, "txtAvgCo").Text)
        f.Close()
    End Sub

    <Fact>
    Sub SavedEntriesOpenAgainAndNewEmptiesThem()
        Dim f As frmPVT = ShownPvt()
        SetText(f, "txtAPIGravity1", "35", "txtC1", "90", "txtSalinity", "30000")
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "retoolkit-test.pvt")
        ' SavePVT and OpenPVT are private and are reached by name.
        CallPrivate(f, "SavePVT", file)
        ' New empties the entries, so the values read after OpenPVT can only come from the file.
        Press(f, "btnNew")
        Assert.Equal("", Member(f, "txtAPIGravity1").Text)
        CallPrivate(f, "OpenPVT", file)
        Assert.Equal("35", Member(f, "txtAPIGravity1").Text)
        Assert.Equal("30000", Member(f, "txtSalinity").Text)
        ' The remainder is worked out again on opening, from the 90 read back.
        Assert.Equal("10.00", Member(f, "lblRemainder").Text)
        ' The form keeps the opened file's path as its document name.
        Assert.Equal(file, f.FilePathAndOrName(DocumentInterface.FilePathAndOrNameEnum.FilePathAndName))
        IO.File.Delete(file)
        f.Close()
    End Sub

    <Fact>
    Sub CompressibilityAndFvfFollowTheirCorrelations()
        Dim f As frmPVT = ShownPvt()
        ' API 30 instead of 35, for DeGhetto's medium-oil case.
        SetText(f, "txtAPIGravity5", "30", "txtGasGravity5", "0.75", "txtResT5", "200", "txtGOR5", "600", "txtResP5", "3000")
        Press(f, "btnCalculateCo")
        Dim co = Member(f, "gridCoCorrelation")
        ' McCain's compressibility is the Vasquez-Beggs one; Farshad's log term takes L squared;
        ' DeGhetto's medium oil subtracts its gas gravity term.
        Assert.Equal(co(1, 4), co(2, 4))
        Assert.Equal(0.00001162, Val(co(3, 4)), 7)
        Assert.Equal(0.0000133, Val(co(4, 4)), 7)
        ' Dindoruk-Christman raises the gas gravity to its coefficient.
        SetText(f, "txtAPIGravity3", "35", "txtGasGravity3", "0.75", "txtResT3", "200", "txtGOR3", "600", "txtResP3", "3000")
        Press(f, "btnCalculateFVF")
        ' Row 13 (Dindoruk-Christman) must give 1.3247 to three decimals.
        Assert.Equal(1.3247, CDbl(Member(f, "gridBoCorrelation")(13, 4)), 3)
        f.Close()
    End Sub

    <Fact>
    Sub EmptiedSeparatorEntriesAreNoLongerUsed()
        Dim f As frmPVT = ShownPvt()
        ' Each tuple holds the tab's suffix, its button, its average box, and the one further
        ' entry it needs with its value.
        For Each t In {Tuple.Create("1", "btnCalculatePb", "txtAvgPb", "txtGOR1", "600"),
                       Tuple.Create("2", "btnCalculateGOR", "txtAvgGOR", "txtPb2", "2500"),
                       Tuple.Create("3", "btnCalculateFVF", "txtAvgBo", "txtGOR3", "600")}
            SetText(f, "txtAPIGravity" & t.Item1, "35", "txtGasGravity" & t.Item1, "0.75", "txtResT" & t.Item1, "200", "txtResP3", "3000", t.Item4, t.Item5)
            Press(f, t.Item2)
            Dim plain As String = Member(f, t.Item3).Text
            SetText(f, "txtSepP" & t.Item1, "300", "txtSepT" & t.Item1, "100")
            Press(f, t.Item2)
            Assert.NotEqual(plain, Member(f, t.Item3).Text)
            ' Emptying the separator entries must give back the first result's exact text.
            SetText(f, "txtSepP" & t.Item1, "", "txtSepT" & t.Item1, "")
            Press(f, t.Item2)
            Assert.Equal(plain, Member(f, t.Item3).Text)
        Next
        f.Close()
    End Sub

    <Fact>
    Sub FarshadGorInvertsItsBubblePointAndCo2ScalesBothCriticals()
        Dim f As frmPVT = ShownPvt()
        SetText(f, "txtAPIGravity1", "35", "txtGasGravity1", "0.75", "txtResT1", "200", "txtGOR1", "600")
        Press(f, "btnCalculatePb")
        ' Farshad's bubble point from row 8 is fed back as the bubble point on the GOR tab.
        Dim pb As Double = CDbl(Member(f, "gridPbCorrelation")(8, 4))
        SetText(f, "txtAPIGravity2", "35", "txtGasGravity2", "0.75", "txtResT2", "200", "txtPb2", CStr(pb))
        Press(f, "btnCalculateGOR")
        ' Row 8 must return the 600 that went in, to one decimal.
        Assert.Equal(600.0, CDbl(Member(f, "gridRsCorrelation")(8, 4)), 1)
        ' Without H2S the Wichert-Aziz correction scales Ppc as it scales Tpc, so Ppr / Tpr stays.
        Member(f, "TabGasInput").SelectedTab = Member(f, "TabItem15")
        SetText(f, "txtGasGravity", "0.7", "txtCO2b", "", "txtH2Sb", "", "txtPressure", "3000", "txtTemperature", "200")
        Press(f, "btnCalculateGas")
        ' Ppr / Tpr = (P / Ppc)·(Tpc / T), so scaling Ppc and Tpc by the same factor leaves the
        ' ratio unchanged.
        Dim sweet As Double = Val(Member(f, "lblPsPr").Text) / Val(Member(f, "lblPsTr").Text)
        Member(f, "txtCO2b").Text = "10"
        Press(f, "btnCalculateGas")
        ' With 10% CO2 the ratio must stay the same to four decimals.
        Assert.Equal(sweet, Val(Member(f, "lblPsPr").Text) / Val(Member(f, "lblPsTr").Text), 4)
        f.Close()
    End Sub

End Class
