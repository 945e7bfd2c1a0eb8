Imports PressureDepth

' The Excess chart (issue 27): the intersection in metres and bar, the logs after Import and
' Delete Log, and the Ghost series after a units switch.
Public Class ExcessChartTests

    Private ReadOnly tmp As String = Path.Combine(Path.GetTempPath(), "pdtests-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(tmp)
    End Sub

    <Fact>
    Public Sub Intersection_InMetresAndBar_StandsAtTheOilfieldExcessInBar()
        Using f = Example()
            f.lstWellName2.SelectedIndex = 0 : f.lstPVTName2.SelectedIndex = 2
            Dim psi As Double = f.chartExcess.Series(IntersectName(1)).Points(0).XValue
            f.cboUnitsDepth.SelectedIndex = 1 : f.cboUnitsPressure.SelectedIndex = 1
            Dim bar As Double = f.chartExcess.Series(IntersectName(1)).Points(0).XValue
            f.cboUnitsDepth.SelectedIndex = 0 : f.cboUnitsPressure.SelectedIndex = 0
            Assert.Equal(psi * 0.06894747, bar, 3)
        End Using
    End Sub

End Class
