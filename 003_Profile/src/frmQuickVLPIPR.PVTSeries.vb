' Draws one PVT property curve against pressure on chartPVT, choosing the property from an integer
' index 0 to 10. Each branch removes and recreates a single series named "Series1" and fills it
' with 40 points. The points come from index 1 to 40 of cPressure paired with one property array.
' When AppUnits is "Metric" the values are converted to metric units. Each branch then sets the
' axis titles, label formats, cursor step and Y-axis floor for that property. The arrays and
' Pb_Calculated are form fields this method only reads, and the chart is redrawn and shown only
' once Pb_Calculated is positive.
Imports System.Math
Imports Profile.Beggs_and_Brill


Partial Public Class frmQuickVLPIPR
    Inherits System.Windows.Forms.Form

#Region "PVT Correlation Calculation: Variables"

    'PVT Properties Result
#End Region

    ''' <summary>
    ''' ListSelect maps to a property: 0 GOR, 1 Bo, 2 Co, 3 µo, 4 Z, 5 Bg, 6 Cg, 7 µg, 8 Bw, 9 Cw,
    ''' 10 µw. Any other value matches no branch, so the existing series and axes stay as they were.
    ''' The closing refresh block still runs. Every property array and cPressure must have an
    ''' element at index 40.
    ''' </summary>
    Private Sub Series_AddXYPVT(ListSelect As Integer)
        ' A single loop counter reused by whichever branch runs.
        Dim a As Integer
        If ListSelect = 0 Then
            With chartPVT
                ' Dropping the old series first lets this method run again and again without
                ' adding a second series under the same name. It also discards the previous
                ' property's points. IndexOf returns -1 when the series is absent, so the first
                ' call simply skips removal.
                If .Series.IndexOf("Series1") > -1 Then .Series.RemoveAt(.Series.IndexOf("Series1"))
                .Series.Add("Series1")
                ' A zero border width on empty points means any point marked empty draws no
                ' connecting segment.
                .Series("Series1").EmptyPointStyle.BorderWidth = 0
                .Series("Series1").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Series1").Color = OilColor
                .Series("Series1").BorderWidth = 2
                ' Plots 40 points from index 1 to 40. Index 0 of the arrays is never drawn.
                For a = 1 To 40
                    If AppUnits = "Metric" Then
                        ' Converts psi to bar with 0.06894747, so 1000 psi plots at about 68.95
                        ' bar. It converts scf/stb to sm³/sm³ by dividing cubic metres per cubic
                        ' foot by cubic metres per barrel, a factor of about 0.1781, so 500
                        ' scf/stb plots as about 89.05 sm³/sm³.
                        .Series("Series1").Points.AddXY(cPressure(a) * 0.06894747, cGOR(a) * 0.028316846591999994 / 0.15898730400000016)
                    Else
                        ' Any AppUnits value other than "Metric" plots the arrays exactly as
                        ' stored, matching the psi and scf/stb titles below.
                        .Series("Series1").Points.AddXY(cPressure(a), cGOR(a))
                    End If
                Next
                ' This test must stay in step with the one inside the loop, or the axis titles
                ' would name units the points were not converted to.
                If AppUnits = "Metric" Then
                    .ChartAreas("ChartArea1").AxisX.Title = "Pressure [bar]"
                    .ChartAreas("ChartArea1").AxisY.Title = "Oil GOR [sm³/sm³]"
                Else
                    .ChartAreas("ChartArea1").AxisX.Title = "Pressure [psi]"
                    .ChartAreas("ChartArea1").AxisY.Title = "Oil GOR [scf/stb]"
                End If
                ' Pressure labels show whole numbers and GOR labels show two decimals.
                .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F0"
                .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F2"
                ' Sets the step to which the Y cursor snaps when selecting on this axis.
                .ChartAreas("ChartArea1").CursorY.Interval = 0.1
                ' NaN hands the Y minimum back to automatic scaling. Each branch must set it
                ' explicitly, because the Bo and Bw branches pin it to 1.0 and that floor would
                ' otherwise carry over to the next property. With IsStartedFromZero True, the
                ' automatic range reaches down to zero.
                .ChartAreas("ChartArea1").AxisY.Minimum = Double.NaN
                .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = True
            End With
        ElseIf ListSelect = 1 Then
            With chartPVT
                If .Series.IndexOf("Series1") > -1 Then .Series.RemoveAt(.Series.IndexOf("Series1"))
                .Series.Add("Series1")
                .Series("Series1").EmptyPointStyle.BorderWidth = 0
                .Series("Series1").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Series1").Color = OilColor
                .Series("Series1").BorderWidth = 2
                For a = 1 To 40
                    If AppUnits = "Metric" Then
                        ' Bo is a volume ratio with the same value in rb/stb and rm³/sm³, so only
                        ' pressure is converted.
                        .Series("Series1").Points.AddXY(cPressure(a) * 0.06894747, cBo(a))
                    Else
                        .Series("Series1").Points.AddXY(cPressure(a), cBo(a))
                    End If
                Next
                If AppUnits = "Metric" Then
                    .ChartAreas("ChartArea1").AxisX.Title = "Pressure [bar]"
                    .ChartAreas("ChartArea1").AxisY.Title = "Oil Bo [rm³/sm³]"
                Else
                    .ChartAreas("ChartArea1").AxisX.Title = "Pressure [psi]"
                    .ChartAreas("ChartArea1").AxisY.Title = "Oil Bo [rb/stb]"
                End If
                .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F0"
                ' Four decimals and a 0.001 cursor step suit Bo, whose values differ only in small
                ' fractions.
                .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F4"
                .ChartAreas("ChartArea1").CursorY.Interval = 0.001
                ' The Y axis is pinned to start at 1.0 instead of zero, so the Bo curve spreads
                ' over the plot height.
                .ChartAreas("ChartArea1").AxisY.Minimum = 1.0
                .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = False
            End With
        ElseIf ListSelect = 2 Then
            With chartPVT
                If .Series.IndexOf("Series1") > -1 Then .Series.RemoveAt(.Series.IndexOf("Series1"))
                .Series.Add("Series1")
                .Series("Series1").EmptyPointStyle.BorderWidth = 0
                .Series("Series1").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Series1").Color = OilColor
                .Series("Series1").BorderWidth = 2
                For a = 1 To 40
                    If AppUnits = "Metric" Then
                        ' Multiplying by 14.5038 psi per bar turns a per-psi value into a per-bar
                        ' value, so 1.0E-5 1/psi plots as about 1.45E-4 1/bar.
                        .Series("Series1").Points.AddXY(cPressure(a) * 0.06894747, cCo(a) * 14.503795425705976) 'correct from psi-1 to bar-1
                    Else
                        .Series("Series1").Points.AddXY(cPressure(a), cCo(a))
                    End If
                Next
                If AppUnits = "Metric" Then
                    .ChartAreas("ChartArea1").AxisX.Title = "Pressure [bar]"
                    .ChartAreas("ChartArea1").AxisY.Title = "Oil Co [1/bar]"
                Else
                    .ChartAreas("ChartArea1").AxisX.Title = "Pressure [psi]"
                    .ChartAreas("ChartArea1").AxisY.Title = "Oil Co [1/psi]"
                End If
                .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F0"
                ' Scientific notation with two decimals keeps small compressibility values
                ' readable on the axis labels.
                .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "E2"
                ' A cursor step of 1.0E-6 matches the small size of oil compressibility values.
                .ChartAreas("ChartArea1").CursorY.Interval = 0.000001
                .ChartAreas("ChartArea1").AxisY.Minimum = Double.NaN
                .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = True
            End With
        ElseIf ListSelect = 3 Then
            With chartPVT
                If .Series.IndexOf("Series1") > -1 Then .Series.RemoveAt(.Series.IndexOf("Series1"))
                .Series.Add("Series1")
                .Series("Series1").EmptyPointStyle.BorderWidth = 0
                .Series("Series1").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Series1").Color = OilColor
                .Series("Series1").BorderWidth = 2
                For a = 1 To 40
                    If AppUnits = "Metric" Then
                        ' Viscosity in cP is the same in both unit systems, so only pressure is
                        ' converted.
                        .Series("Series1").Points.AddXY(cPressure(a) * 0.06894747, cUo(a))
                    Else
                        .Series("Series1").Points.AddXY(cPressure(a), cUo(a))
                    End If
                Next
                If AppUnits = "Metric" Then
                    .ChartAreas("ChartArea1").AxisX.Title = "Pressure [bar]"
                    .ChartAreas("ChartArea1").AxisY.Title = "Oil µo [cP]"
                Else
                    .ChartAreas("ChartArea1").AxisX.Title = "Pressure [psi]"
                    .ChartAreas("ChartArea1").AxisY.Title = "Oil µo [cP]"
                End If
                .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F0"
                .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F2"
                .ChartAreas("ChartArea1").CursorY.Interval = 0.1
                .ChartAreas("ChartArea1").AxisY.Minimum = Double.NaN
                .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = True
            End With
        ElseIf ListSelect = 4 Then
            With chartPVT
                If .Series.IndexOf("Series1") > -1 Then .Series.RemoveAt(.Series.IndexOf("Series1"))
                .Series.Add("Series1")
                .Series("Series1").EmptyPointStyle.BorderWidth = 0
                .Series("Series1").ChartType = DataVisualization.Charting.SeriesChartType.Line
                ' Branches 4 to 7 plot gas properties and use GasColor. The oil branches 0 to 3
                ' use OilColor.
                .Series("Series1").Color = GasColor
                .Series("Series1").BorderWidth = 2
                For a = 1 To 40
                    If AppUnits = "Metric" Then
                        ' Z factor is dimensionless and is plotted unchanged in both unit systems.
                        .Series("Series1").Points.AddXY(cPressure(a) * 0.06894747, cZfactor(a))
                    Else
                        .Series("Series1").Points.AddXY(cPressure(a), cZfactor(a))
                    End If
                Next
                If AppUnits = "Metric" Then
                    .ChartAreas("ChartArea1").AxisX.Title = "Pressure [bar]"
                    .ChartAreas("ChartArea1").AxisY.Title = "Z factor"
                Else
                    .ChartAreas("ChartArea1").AxisX.Title = "Pressure [psi]"
                    .ChartAreas("ChartArea1").AxisY.Title = "Z factor"
                End If
                .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F0"
                .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F4"
                .ChartAreas("ChartArea1").CursorY.Interval = 0.1
                .ChartAreas("ChartArea1").AxisY.Minimum = Double.NaN
                ' The axis minimum is automatic, but it is not forced down to zero, so the Z curve
                ' is not flattened near the top of the plot.
                .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = False
            End With
        ElseIf ListSelect = 5 Then
            With chartPVT
                If .Series.IndexOf("Series1") > -1 Then .Series.RemoveAt(.Series.IndexOf("Series1"))
                .Series.Add("Series1")
                .Series("Series1").EmptyPointStyle.BorderWidth = 0
                .Series("Series1").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Series1").Color = GasColor
                .Series("Series1").BorderWidth = 2
                For a = 1 To 40
                    If AppUnits = "Metric" Then
                        ' Bg is plotted unchanged in both unit systems; only the pressure axis is
                        ' converted.
                        .Series("Series1").Points.AddXY(cPressure(a) * 0.06894747, cBg(a))
                    Else
                        .Series("Series1").Points.AddXY(cPressure(a), cBg(a))
                    End If
                Next
                If AppUnits = "Metric" Then
                    .ChartAreas("ChartArea1").AxisX.Title = "Pressure [bar]"
                    .ChartAreas("ChartArea1").AxisY.Title = "Gas Bg [sm³/sm³]"
                Else
                    .ChartAreas("ChartArea1").AxisX.Title = "Pressure [psi]"
                    .ChartAreas("ChartArea1").AxisY.Title = "Gas Bg [rcf/scf]"
                End If
                .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F0"
                .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F4"
                .ChartAreas("ChartArea1").CursorY.Interval = 0.1
                .ChartAreas("ChartArea1").AxisY.Minimum = Double.NaN
                .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = True
            End With
        ElseIf ListSelect = 6 Then
            With chartPVT
                If .Series.IndexOf("Series1") > -1 Then .Series.RemoveAt(.Series.IndexOf("Series1"))
                .Series.Add("Series1")
                .Series("Series1").EmptyPointStyle.BorderWidth = 0
                .Series("Series1").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Series1").Color = GasColor
                .Series("Series1").BorderWidth = 2
                For a = 1 To 40
                    If AppUnits = "Metric" Then
                        ' Uses the same per-psi to per-bar factor as the oil and water
                        ' compressibility branches.
                        .Series("Series1").Points.AddXY(cPressure(a) * 0.06894747, cCg(a) * 14.503795425705976) 'correct from psi-1 to bar-1
                    Else
                        .Series("Series1").Points.AddXY(cPressure(a), cCg(a))
                    End If
                Next
                If AppUnits = "Metric" Then
                    .ChartAreas("ChartArea1").AxisX.Title = "Pressure [bar]"
                    .ChartAreas("ChartArea1").AxisY.Title = "Gas Cg [1/bar]"
                Else
                    .ChartAreas("ChartArea1").AxisX.Title = "Pressure [psi]"
                    .ChartAreas("ChartArea1").AxisY.Title = "Gas Cg [1/psi]"
                End If
                .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F0"
                ' Gas compressibility also uses scientific notation for its axis labels.
                .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "E2"
                .ChartAreas("ChartArea1").CursorY.Interval = 0.1
                .ChartAreas("ChartArea1").AxisY.Minimum = Double.NaN
                .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = True
            End With
        ElseIf ListSelect = 7 Then
            With chartPVT
                If .Series.IndexOf("Series1") > -1 Then .Series.RemoveAt(.Series.IndexOf("Series1"))
                .Series.Add("Series1")
                .Series("Series1").EmptyPointStyle.BorderWidth = 0
                .Series("Series1").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Series1").Color = GasColor
                .Series("Series1").BorderWidth = 2
                For a = 1 To 40
                    If AppUnits = "Metric" Then
                        ' Gas viscosity in cP needs no conversion; only pressure changes with the
                        ' unit system.
                        .Series("Series1").Points.AddXY(cPressure(a) * 0.06894747, cUg(a))
                    Else
                        .Series("Series1").Points.AddXY(cPressure(a), cUg(a))
                    End If
                Next
                If AppUnits = "Metric" Then
                    .ChartAreas("ChartArea1").AxisX.Title = "Pressure [bar]"
                    .ChartAreas("ChartArea1").AxisY.Title = "Gas µg [cP]"
                Else
                    .ChartAreas("ChartArea1").AxisX.Title = "Pressure [psi]"
                    .ChartAreas("ChartArea1").AxisY.Title = "Gas µg [cP]"
                End If
                .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F0"
                .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F4"
                .ChartAreas("ChartArea1").CursorY.Interval = 0.1
                .ChartAreas("ChartArea1").AxisY.Minimum = Double.NaN
                .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = True
            End With
        ElseIf ListSelect = 8 Then
            With chartPVT
                If .Series.IndexOf("Series1") > -1 Then .Series.RemoveAt(.Series.IndexOf("Series1"))
                .Series.Add("Series1")
                .Series("Series1").EmptyPointStyle.BorderWidth = 0
                .Series("Series1").ChartType = DataVisualization.Charting.SeriesChartType.Line
                ' Branches 8 to 10 plot water properties and use WaterProdColor.
                .Series("Series1").Color = WaterProdColor
                .Series("Series1").BorderWidth = 2
                For a = 1 To 40
                    If AppUnits = "Metric" Then
                        ' Bw is a volume ratio, so it is plotted unchanged and only pressure is
                        ' converted.
                        .Series("Series1").Points.AddXY(cPressure(a) * 0.06894747, cBw(a))
                    Else
                        .Series("Series1").Points.AddXY(cPressure(a), cBw(a))
                    End If
                Next
                If AppUnits = "Metric" Then
                    .ChartAreas("ChartArea1").AxisX.Title = "Pressure [bar]"
                    .ChartAreas("ChartArea1").AxisY.Title = "Water Bw [rm³/sm³]"
                Else
                    .ChartAreas("ChartArea1").AxisX.Title = "Pressure [psi]"
                    .ChartAreas("ChartArea1").AxisY.Title = "Water Bw [rb/stb]"
                End If
                .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F0"
                .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F4"
                .ChartAreas("ChartArea1").CursorY.Interval = 0.1
                ' Like Bo, the Bw axis is pinned to start at 1.0 with IsStartedFromZero False, so
                ' small changes in Bw remain visible.
                .ChartAreas("ChartArea1").AxisY.Minimum = 1.0
                .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = False
            End With
        ElseIf ListSelect = 9 Then
            With chartPVT
                If .Series.IndexOf("Series1") > -1 Then .Series.RemoveAt(.Series.IndexOf("Series1"))
                .Series.Add("Series1")
                .Series("Series1").EmptyPointStyle.BorderWidth = 0
                .Series("Series1").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Series1").Color = WaterProdColor
                .Series("Series1").BorderWidth = 2
                For a = 1 To 40
                    If AppUnits = "Metric" Then
                        ' Water compressibility is converted from per psi to per bar with the same
                        ' 14.5038 factor.
                        .Series("Series1").Points.AddXY(cPressure(a) * 0.06894747, cCw(a) * 14.503795425705976) 'correct from psi-1 to bar-1
                    Else
                        .Series("Series1").Points.AddXY(cPressure(a), cCw(a))
                    End If
                Next
                If AppUnits = "Metric" Then
                    .ChartAreas("ChartArea1").AxisX.Title = "Pressure [bar]"
                    .ChartAreas("ChartArea1").AxisY.Title = "Water Cw [1/bar]"
                Else
                    .ChartAreas("ChartArea1").AxisX.Title = "Pressure [psi]"
                    .ChartAreas("ChartArea1").AxisY.Title = "Water Cw [1/psi]"
                End If
                .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F0"
                ' Scientific notation is used here as for the other two compressibility branches.
                .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "E2"
                .ChartAreas("ChartArea1").CursorY.Interval = 0.1
                .ChartAreas("ChartArea1").AxisY.Minimum = Double.NaN
                .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = True
            End With
        ElseIf ListSelect = 10 Then
            With chartPVT
                If .Series.IndexOf("Series1") > -1 Then .Series.RemoveAt(.Series.IndexOf("Series1"))
                .Series.Add("Series1")
                .Series("Series1").EmptyPointStyle.BorderWidth = 0
                .Series("Series1").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Series1").Color = WaterProdColor
                .Series("Series1").BorderWidth = 2
                For a = 1 To 40
                    If AppUnits = "Metric" Then
                        ' Water viscosity in cP is plotted unchanged; only pressure is converted.
                        .Series("Series1").Points.AddXY(cPressure(a) * 0.06894747, cUw(a))
                    Else
                        .Series("Series1").Points.AddXY(cPressure(a), cUw(a))
                    End If
                Next
                If AppUnits = "Metric" Then
                    .ChartAreas("ChartArea1").AxisX.Title = "Pressure [bar]"
                    .ChartAreas("ChartArea1").AxisY.Title = "Water µw [cP]"
                Else
                    .ChartAreas("ChartArea1").AxisX.Title = "Pressure [psi]"
                    .ChartAreas("ChartArea1").AxisY.Title = "Water µw [cP]"
                End If
                .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F0"
                .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F4"
                .ChartAreas("ChartArea1").CursorY.Interval = 0.1
                .ChartAreas("ChartArea1").AxisY.Minimum = Double.NaN
                .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = True
            End With
        End If
        ' The chart is redrawn and shown only when Pb_Calculated is positive. Otherwise the series
        ' is still rebuilt, but the chart's visibility is left as it was, so the arrays should be
        ' computed before a call meant to display results.
        If Pb_Calculated > 0 Then
            With chartPVT
                ' Invalidate marks the control for repaint, so the new series and axis settings
                ' are drawn.
                .Invalidate()
                ' ResetAutoValues clears the automatic axis values left from the previous
                ' property, so the NaN minimums and automatic maximums are recomputed from the new
                ' points instead of the old range.
                .ResetAutoValues()
                .Refresh() 'Otherwise, pink-block shape update problem
                ' The chart is made visible only here, after its data and scaling are current.
                .Visible = True
            End With
        End If
    End Sub


End Class
