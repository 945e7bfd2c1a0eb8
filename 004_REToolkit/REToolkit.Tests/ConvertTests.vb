Imports REToolkit
Imports System.Globalization

' The unit converter (005's frmConvert, built into REToolkit): each of its nine quantities.
Public Class ConvertTests

    <Fact>
    Sub EachQuantityConvertsThroughCalculate()
        Dim f As New frmConvert
        f.Show()
        Application.DoEvents()
        ' tab, value, from, to, expected: km to m, hectares to m², m³ to litres, tonne to kg,
        ' g/cm³ to kg/m³, m/s to cm/s, bar to kPa, 100 Celsius to Fahrenheit, therm to Btu.
        Dim cases = {Tuple.Create("Length", 1.0, 3, 2, 1000.0), Tuple.Create("Area", 1.0, 3, 1, 10000.0),
                     Tuple.Create("Volume", 1.0, 1, 3, 1000.0), Tuple.Create("Mass", 1.0, 2, 1, 1000.0),
                     Tuple.Create("Density", 1.0, 1, 0, 1000.0), Tuple.Create("Velocity", 1.0, 1, 0, 100.0),
                     Tuple.Create("Pressure", 1.0, 1, 2, 100.0), Tuple.Create("Temp", 100.0, 0, 1, 212.0),
                     Tuple.Create("Energy", 1.0, 1, 0, 100000.0)}
        For tab As Integer = 0 To 8
            Dim c = cases(tab)
            Member(f, "tabConvert").SelectedTabIndex = tab
            Member(f, "txt" & c.Item1 & "1").Text = c.Item2.ToString(CultureInfo.CurrentCulture)
            Member(f, "lst" & c.Item1 & "1").SelectedIndex = c.Item3
            Member(f, "lst" & c.Item1 & "2").SelectedIndex = c.Item4
            Press(f, "btnCalculate")
            Dim result As Double = Double.Parse(Member(f, "txt" & c.Item1 & "2").Text, NumberStyles.Any, CultureInfo.CurrentCulture)
            Assert.InRange(result, c.Item5 * 0.995, c.Item5 * 1.005)
        Next
        f.Close()
    End Sub

    ' One knot is 1852 m an hour, 0.514444 m/s.
    <Fact>
    Sub KnotsToMetresPerSecond()
        Dim f As New frmConvert
        f.Show()
        Application.DoEvents()
        Member(f, "tabConvert").SelectedTabIndex = 5
        Member(f, "txtVelocity1").Text = (1.0).ToString(CultureInfo.CurrentCulture)
        Member(f, "lstVelocity1").SelectedIndex = 7
        Member(f, "lstVelocity2").SelectedIndex = 1
        Press(f, "btnCalculate")
        Assert.Equal(0.514444, Double.Parse(Member(f, "txtVelocity2").Text, NumberStyles.Any, CultureInfo.CurrentCulture), 5)
        f.Close()
    End Sub

End Class
