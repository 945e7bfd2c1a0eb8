Imports PressureDepth

' The Excess chart: the intersection in metres and bar, the logs after Import and
' Delete Log, and the Ghost series after a units switch.
Public Class ExcessChartTests

    ''' <summary>
    ''' Each test class instance gets its own folder under the temp path, named with a fresh GUID,
    ''' so files written by one test never meet another's.
    ''' </summary>
    Private ReadOnly tmp As String = Path.Combine(Path.GetTempPath(), "pdtests-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(tmp)
    End Sub

    <Fact>
    Public Sub Intersection_InMetresAndBar_StandsAtTheOilfieldExcessInBar()
        Using f = Example()
            f.lstWellName2.SelectedIndex = 0 : f.lstPVTName2.SelectedIndex = 2
            ' The intersection is read first in psi and feet, then again after both unit boxes
            ' switch to index 1, which gives metres and bar.
            Dim psi As Double = f.chartExcess.Series(IntersectName(1)).Points(0).XValue
            f.cboUnitsDepth.SelectedIndex = 1 : f.cboUnitsPressure.SelectedIndex = 1
            Dim bar As Double = f.chartExcess.Series(IntersectName(1)).Points(0).XValue
            f.cboUnitsDepth.SelectedIndex = 0 : f.cboUnitsPressure.SelectedIndex = 0
            ' There are 0.06894747 bar per psi, so for example an intersection at 3000 psi should
            ' read about 206.84 bar.
            Assert.Equal(psi * 0.06894747, bar, 3)
        End Using
    End Sub

    <Fact>
    Public Sub ImportThenDeleteLog_ExcessChartDrawsTheRemainingLogFromItsOwnValues()
        Dim file As String = Path.Combine(tmp, "log.las")
        ' This writes fifty depth-value lines, with depths 7400 to 7449 and values cycling from 50
        ' to 79, so the drawn log cannot be flat.
        IO.File.WriteAllLines(file, Enumerable.Range(0, 50).Select(Function(i) (7400 + i).ToString() & " " & (50 + i Mod 30).ToString()))
        Using f = Example()
            Answer(Sub() Press(f.btnAddLog), Steps(Clicking("Yes"), Typing("GR2")))
            f.lstWellName2.SelectedIndex = 0 : f.lstPVTName2.SelectedIndex = 0 : f.lstLogName2.SelectedIndex = 1
            Answer(Sub() Press(f.btnImportCSV3), Typing(file))
            Dim drawn = f.chartExcess.Series(f.LogSeriesName(2)).Points.Select(Function(p) p.XValue).ToArray()
            Assert.True(drawn.Distinct().Count() > 1)
            ' Deleting the first log moves GR2 into slot 1, and its series must keep the points
            ' drawn from its own values rather than the deleted log's.
            f.lstLogName.SelectedIndex = 0
            Answer(Sub() Press(f.btnDelLog), Clicking("Yes"))
            Assert.Equal(drawn, f.chartExcess.Series(f.LogSeriesName(1)).Points.Select(Function(p) p.XValue).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub DepthInMetres_GhostSeriesHoldOnlyTheMetrePoints()
        Using f = Example()
            f.lstWellName2.SelectedIndex = 0 : f.lstPVTName2.SelectedIndex = 0
            f.cboUnitsDepth.SelectedIndex = 1
            Dim ghost = f.chartExcess.Series("Ghost" & f.PVTSeriesName(1)).Points.Select(Function(p) p.YValues(0)).ToArray()
            Dim metres = Enumerable.Range(1, 3).Select(Function(i) f.DepthPVT(1, i)).ToArray()
            ' Feet are restored before the assertion, so the window is back in feet even when the
            ' check fails.
            f.cboUnitsDepth.SelectedIndex = 0
            ' Only the first gradient's three metre depths may be in the ghost series; any feet
            ' points left over would change the array.
            Assert.Equal(metres, ghost)
        End Using
    End Sub

End Class
