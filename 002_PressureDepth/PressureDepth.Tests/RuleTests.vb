Imports PressureDepth

' The rules and error paths the jobs rest on.
Public Class RuleTests

    <Fact>
    Public Sub FileTitle_TakesTheNameAfterEitherSeparator()
        ' Both the backslash and the slash count as separators.
        Assert.Equal("a.pdp", FileTitle("C:\cases\a.pdp"))
        Assert.Equal("a.pdp", FileTitle("/home/u/cases/a.pdp"))
        ' Nothing gives an empty title instead of failing.
        Assert.Equal("", FileTitle(Nothing))
    End Sub

    <Fact>
    Public Sub Open_BadFile_ReportsAndKeepsRunning()
        Dim file As String = Path.GetTempFileName()
        ' NoWells holds text that is not a number, so the load cannot complete.
        IO.File.WriteAllText(file, "<PressureDepth_Data><NoWells>x</NoWells></PressureDepth_Data>")
        Using f = Started()
            ' LoadData is not public and is reached by reflection; Answer returns the captions of
            ' the windows it closed.
            Dim seen = Answer(Sub() CallPrivate(f, "LoadData", file))
            ' The failure is reported in exactly one window.
            Assert.Single(seen)
            Assert.Equal(0, f.NoWells)
        End Using
    End Sub

    <Fact>
    Public Sub FileNew_ResetsEveryPointArrayAtItsDeclaredSize()
        Using f = Example()
            Press(f.NewDocumentButton)
            ' GetUpperBound(1) is the last index of the second dimension, so 3000 means 3001 slots
            ' per row.
            Assert.Equal(3000, f.Pressure.GetUpperBound(1))
            Assert.Equal(3000, f.Checked.GetUpperBound(1))
            Assert.Equal(0.0, f.DepthMD(1, 1))
            Assert.Equal(0.0, f.Temperature(1, 1))
        End Using
    End Sub

    <Fact>
    Public Sub ExcessChart_InBarLeavesTheStoredIntersectionAlone()
        Using f = Example()
            f.cboUnitsPressure.SelectedIndex = 1
            Dim x As Double = f.XInter(1)
            ' Moving the gradient list from 0 to 1 makes its selection change, so the excess chart
            ' is drawn for the picked well.
            f.lstWellName2.SelectedIndex = 0 : f.lstPVTName2.SelectedIndex = 0
            f.lstPVTName2.SelectedIndex = 1
            ' The intersection kept in psi must not be rewritten by drawing in bar.
            Assert.Equal(x, f.XInter(1))
            Assert.True(f.chartExcess.Series(f.WellName(1)).Points.Count = 25)
            f.cboUnitsPressure.SelectedIndex = 0
        End Using
    End Sub

    <Fact>
    Public Sub DeleteWellGradientAndLog_EachLeavesTheCase()
        Using f = Example()
            f.lstPVTName.SelectedIndex = 2
            Answer(Sub() Press(f.btnDelFluid), Clicking("Yes"))
            ' The example's three gradients drop to two once the third is deleted.
            Assert.Equal(2, NoPVTFluids)
            Assert.Equal(-1, f.chartMain.Series.IndexOf(f.PVTSeriesName(3)))
            f.lstLogName.SelectedIndex = 0
            Answer(Sub() Press(f.btnDelLog), Clicking("Yes"))
            Assert.Equal(0, f.NoLogs)
            f.lstWellName.SelectedIndex = 0
            Answer(Sub() Press(f.btnDelWell), Clicking("Yes"))
            Assert.Equal(0, f.NoWells)
            Assert.Equal(-1, f.chartMain.Series.IndexOf("Well A"))
        End Using
    End Sub

    <Fact>
    Public Sub Delete_WithNothingLeft_SaysSo()
        Using f = Started()
            ' With no answer given, Answer closes the message box itself.
            Answer(Sub() Press(f.btnDelWell))
            ' Answer clears Messages on each call, so only this delete's text is present.
            Assert.Equal({"No Wells left to delete"}, Messages)
            Answer(Sub() Press(f.btnDelFluid))
            Assert.Equal({"No PVT Gradients left to delete"}, Messages)
        End Using
    End Sub

    <Fact>
    Public Sub GasCalc_InMetricStoresPressureAndTemperatureAsEntered()
        ' The module globals are set before the form exists, so it can read them when it is shown.
        PVTSelect = 1 : PressureUnits = 1
        Using g As New frmGasCalc
            g.Show() : Application.DoEvents()
            ' Every box is emptied, so only the three values typed below feed the calculation.
            For Each t In All(g).OfType(Of TextBox)()
                t.Text = ""
            Next
            ' The lists follow the Integer unit code.
            Assert.Equal(1, g.lstPressure.SelectedIndex)
            Assert.Equal(1, g.lstTemperature.SelectedIndex)
            g.txtC1.Text = "100" : g.txtPressure.Text = "200" : g.txtTemperature.Text = "80"
            Answer(Sub() Press(g.btnCalculate))
            ' The 200 entered in bar must be stored as typed, to six decimals.
            Assert.Equal(200.0, PressurePVT(1, 2), 6)
            Assert.Equal(80.0, TempPVT(1), 6)
            Assert.InRange(Zfact(1), 0.8, 1.0)
        End Using
        ' The pressure unit code is reset so later tests start in the first unit.
        PressureUnits = 0
    End Sub

    <Fact>
    Public Sub FitGradient_InMetresAndBar_GivesTheSameGradientAsInFeetAndPsi()
        Dim fit = Function(metric As Boolean) As Double
                      Using f = Example()
                          ' In a one-line If, both statements after Then run only when metric is
                          ' True.
                          If metric Then f.cboUnitsDepth.SelectedIndex = 1 : f.cboUnitsPressure.SelectedIndex = 1
                          f.TabControlMain.SelectedTabIndex = 0
                          ' The chart is shown and refreshed so its axes have a scale before
                          ' values are turned into pixels.
                          f.chartMain.Refresh()
                          Press(f.mbtnSelectPoints)
                          ' Points 20 to 24 are clicked at the pixel of their own pressure and
                          ' depth.
                          For j = 20 To 24
                              Mouse(f.chartMain, "OnMouseDown", f.Pressure(1, j), f.Depth(1, j))
                              Mouse(f.chartMain, "OnMouseUp", f.Pressure(1, j), f.Depth(1, j))
                          Next
                          Answer(Sub() Press(f.mbtnEndSelectionFit), Typing("Fit"))
                          ' The fitted gradient is the newest one, at index NoPVTFluids.
                          Dim g As Double = f.WellPVTGradient(NoPVTFluids)
                          f.cboUnitsDepth.SelectedIndex = 0 : f.cboUnitsPressure.SelectedIndex = 0
                          Return g
                      End Using
                  End Function
        ' Both unit systems must agree to four decimals.
        Assert.Equal(fit(False), fit(True), 4)
    End Sub

End Class
