' Builds the series for the form's two charts from arrays and counts shared across the partial
' class. One routine draws a chosen view of the computed flowing profiles: pressure or temperature
' against depth, end-point pressure against liquid rate, or the well trajectory. The other puts
' measured rate–pressure points, a 20-point inflow curve and the same rate–pressure curve together
' on a second chart. Both routines clear the chart, rebuild the series from 1-based arrays, and
' convert to metric units when AppUnits is "Metric". They then set axis titles and scaling, reset
' auto-scaling and repaint. Neither routine computes anything, so the arrays and counts must
' already be filled before either is called.
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class frmQuickVLPIPR
    Inherits System.Windows.Forms.Form

#Region " Private Variables"

#End Region

#Region "Series Add"
    ''' <summary>
    ''' Redraws chartVLP for the view chosen by ListSelect, 0 to 5 as named in each branch comment.
    ''' Any other value leaves the existing series in place, but the chart is still repainted and
    ''' shown by the closing block.
    ''' </summary>
    Private Sub Series_AddXYVLP(ByVal ListSelect As Integer)
        Dim i, j As Integer
        Dim LiquidRateLabel As String

        ' View 0 draws a single curve. For each liquid rate it takes the pressure at the last
        ' calculation point (index NumCalcPoints) of that rate's profile.
        If ListSelect = 0 Then 'Pressure vs Liquid Rate

            With chartVLP
                .Series.Clear()
                ' SeriesCollection.Add rejects a name that is already present, so any leftover
                ' "Series1" is removed before it is added again.
                If .Series.IndexOf("Series1") > -1 Then .Series.RemoveAt(.Series.IndexOf("Series1"))
                .Series.Add("Series1")
                .Series("Series1").EmptyPointStyle.BorderWidth = 0
                .Series("Series1").ChartType = SeriesChartType.Line
                .Series("Series1").Color = LiquidColor
                .Series("Series1").BorderWidth = 2
                ' Rates are read from index 1 up to LiqPoints. If LiqPoints is zero or less, the
                ' loop adds nothing and the series stays empty.
                For i = 1 To LiqPoints
                    If AppUnits = "Metric" Then
                        ' Converts stb/d to sm³/d and psi to bar to match the metric axis titles.
                        ' For example, 1000 stb/d becomes about 159.0 sm³/d and 2000 psi becomes
                        ' about 137.9 bar.
                        .Series("Series1").Points.AddXY(LiquidRate(i) * 0.15898730400000016, Pfl(i, NumCalcPoints) * 0.06894747)
                    Else
                        .Series("Series1").Points.AddXY(LiquidRate(i), Pfl(i, NumCalcPoints))
                    End If
                Next
                If AppUnits = "Metric" Then
                    .ChartAreas("ChartArea1").AxisX.Title = "Liquid Rate [sm³/d]"
                Else
                    .ChartAreas("ChartArea1").AxisX.Title = "Liquid Rate [stb/d]"
                End If
                If AppUnits = "Metric" Then
                    .ChartAreas("ChartArea1").AxisY.Title = "Pressure [bar]"
                Else
                    .ChartAreas("ChartArea1").AxisY.Title = "Pressure [psi]"
                End If
                .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F1"
                .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F1"
                .ChartAreas("ChartArea1").CursorY.Interval = 0.1
                ' NaN hands the Y minimum back to automatic scaling, so a fixed minimum left over
                ' from an earlier view does not carry over.
                .ChartAreas("ChartArea1").AxisY.Minimum = Double.NaN
                ' The rate axis may start at the smallest rate rather than at zero, while the
                ' pressure axis is anchored at zero.
                .ChartAreas("ChartArea1").AxisX.IsStartedFromZero = False
                .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = True
                .ChartAreas("ChartArea1").AxisY.IsReversed = False
                ' Only one curve is drawn, so the legend is hidden.
                .Legends("Legend1").Enabled = False
            End With

        ElseIf ListSelect = 1 Then 'Pressure vs Measured Depth

            ' The depth views draw one series per liquid rate, named by the rate formatted to one
            ' decimal, so 1250 gives "1250.0" and that text appears in the legend. Two rates that
            ' format to the same text would produce the same series name, so rates must differ at
            ' one decimal.
            With chartVLP
                .Series.Clear()
                For i = 1 To LiqPoints
                    LiquidRateLabel = Format(LiquidRate(i), "0.0")
                    .Series.Add(LiquidRateLabel)
                    .Series(LiquidRateLabel).EmptyPointStyle.BorderWidth = 0
                    .Series(LiquidRateLabel).ChartType = SeriesChartType.Line
                    .Series(LiquidRateLabel).BorderWidth = 2
                    ' Each point pairs the value at calculation point j with the depth at j.
                    ' Pressure goes on X and depth on Y, so each curve traces pressure down the
                    ' well for one rate.
                    For j = 1 To NumCalcPoints
                        If AppUnits = "Metric" Then
                            ' Depth is converted from feet to metres, so 5000 ft becomes 1524 m.
                            .Series(LiquidRateLabel).Points.AddXY(Pfl(i, j) * 0.06894747, CalcMD(j) * 0.3048)
                        Else
                            .Series(LiquidRateLabel).Points.AddXY(Pfl(i, j), CalcMD(j))
                        End If

                    Next
                Next
                If AppUnits = "Metric" Then
                    .ChartAreas("ChartArea1").AxisY.Title = "Measured Depth [m]"
                Else
                    .ChartAreas("ChartArea1").AxisY.Title = "Measured Depth [ft]"
                End If
                If AppUnits = "Metric" Then
                    .ChartAreas("ChartArea1").AxisX.Title = "Pressure [bar]"
                Else
                    .ChartAreas("ChartArea1").AxisX.Title = "Pressure [psi]"
                End If
                .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F1"
                .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F1"
                .ChartAreas("ChartArea1").CursorY.Interval = 0.1
                .ChartAreas("ChartArea1").AxisY.Minimum = Double.NaN
                .ChartAreas("ChartArea1").AxisX.IsStartedFromZero = False
                .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = True
                ' Reversing the Y axis makes depth increase downward, with the shallowest point at
                ' the top.
                .ChartAreas("ChartArea1").AxisY.IsReversed = True
                ' Several rate curves share the chart, so the legend is shown to tell them apart
                ' by rate.
                .Legends("Legend1").Enabled = True
            End With

        ElseIf ListSelect = 2 Then 'Pressure vs True Vertical Depth

            ' Works like the measured-depth view, but depths come from CalcTVD, so curves plot
            ' against vertical rather than along-hole depth.
            With chartVLP
                .Series.Clear()
                For i = 1 To LiqPoints
                    LiquidRateLabel = Format(LiquidRate(i), "0.0")
                    .Series.Add(LiquidRateLabel)
                    .Series(LiquidRateLabel).EmptyPointStyle.BorderWidth = 0
                    .Series(LiquidRateLabel).ChartType = SeriesChartType.Line
                    .Series(LiquidRateLabel).BorderWidth = 2
                    ' Uses the same calculation-point index j for both the pressure and CalcTVD,
                    ' so the two arrays must line up point for point.
                    For j = 1 To NumCalcPoints
                        If AppUnits = "Metric" Then
                            .Series(LiquidRateLabel).Points.AddXY(Pfl(i, j) * 0.06894747, CalcTVD(j) * 0.3048)
                        Else
                            .Series(LiquidRateLabel).Points.AddXY(Pfl(i, j), CalcTVD(j))
                        End If
                    Next
                Next
                If AppUnits = "Metric" Then
                    .ChartAreas("ChartArea1").AxisY.Title = "True Vertical Depth [m]"
                Else
                    .ChartAreas("ChartArea1").AxisY.Title = "True Vertical Depth [ft]"
                End If
                If AppUnits = "Metric" Then
                    .ChartAreas("ChartArea1").AxisX.Title = "Pressure [bar]"
                Else
                    .ChartAreas("ChartArea1").AxisX.Title = "Pressure [psi]"
                End If
                .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F1"
                .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F1"
                .ChartAreas("ChartArea1").CursorY.Interval = 0.1
                .ChartAreas("ChartArea1").AxisY.Minimum = Double.NaN
                .ChartAreas("ChartArea1").AxisX.IsStartedFromZero = False
                .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = True
                .ChartAreas("ChartArea1").AxisY.IsReversed = True
                .Legends("Legend1").Enabled = True
            End With

        ElseIf ListSelect = 3 Then 'Temperature vs Measured Depth

            ' Same layout as the pressure-versus-depth views, with Tfl supplying the X values,
            ' indexed by rate i and calculation point j.
            With chartVLP
                .Series.Clear()
                For i = 1 To LiqPoints
                    LiquidRateLabel = Format(LiquidRate(i), "0.0")
                    .Series.Add(LiquidRateLabel)
                    .Series(LiquidRateLabel).EmptyPointStyle.BorderWidth = 0
                    .Series(LiquidRateLabel).ChartType = SeriesChartType.Line
                    .Series(LiquidRateLabel).BorderWidth = 2
                    For j = 1 To NumCalcPoints
                        If AppUnits = "Metric" Then
                            ' In metric mode temperatures pass through DegFtoDegC to match the
                            ' "deg C" axis title, while depths get the same foot-to-metre factor
                            ' as before.
                            .Series(LiquidRateLabel).Points.AddXY(DegFtoDegC(Tfl(i, j)), CalcMD(j) * 0.3048)
                        Else
                            .Series(LiquidRateLabel).Points.AddXY(Tfl(i, j), CalcMD(j))
                        End If

                    Next
                Next
                If AppUnits = "Metric" Then
                    .ChartAreas("ChartArea1").AxisY.Title = "Measured Depth [m]"
                Else
                    .ChartAreas("ChartArea1").AxisY.Title = "Measured Depth [ft]"
                End If
                If AppUnits = "Metric" Then
                    .ChartAreas("ChartArea1").AxisX.Title = "Temperature [deg C]"
                Else
                    .ChartAreas("ChartArea1").AxisX.Title = "Temperature [deg F]"
                End If
                .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F1"
                .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F1"
                .ChartAreas("ChartArea1").CursorY.Interval = 0.1
                .ChartAreas("ChartArea1").AxisY.Minimum = Double.NaN
                .ChartAreas("ChartArea1").AxisX.IsStartedFromZero = False
                .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = True
                .ChartAreas("ChartArea1").AxisY.IsReversed = True
                .Legends("Legend1").Enabled = True
            End With

        ElseIf ListSelect = 4 Then 'Temperature vs True Vertical Depth

            With chartVLP
                .Series.Clear()
                For i = 1 To LiqPoints
                    LiquidRateLabel = Format(LiquidRate(i), "0.0")
                    .Series.Add(LiquidRateLabel)
                    .Series(LiquidRateLabel).EmptyPointStyle.BorderWidth = 0
                    .Series(LiquidRateLabel).ChartType = SeriesChartType.Line
                    .Series(LiquidRateLabel).BorderWidth = 2
                    For j = 1 To NumCalcPoints
                        If AppUnits = "Metric" Then
                            ' Temperature against vertical depth pairs Tfl with CalcTVD at the
                            ' same index j.
                            .Series(LiquidRateLabel).Points.AddXY(DegFtoDegC(Tfl(i, j)), CalcTVD(j) * 0.3048)
                        Else
                            .Series(LiquidRateLabel).Points.AddXY(Tfl(i, j), CalcTVD(j))
                        End If
                    Next
                Next
                If AppUnits = "Metric" Then
                    .ChartAreas("ChartArea1").AxisY.Title = "True Vertical Depth [m]"
                Else
                    .ChartAreas("ChartArea1").AxisY.Title = "True Vertical Depth [ft]"
                End If
                If AppUnits = "Metric" Then
                    .ChartAreas("ChartArea1").AxisX.Title = "Temperature [deg C]"
                Else
                    .ChartAreas("ChartArea1").AxisX.Title = "Temperature [deg F]"
                End If
                .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F1"
                .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F1"
                .ChartAreas("ChartArea1").CursorY.Interval = 0.1
                .ChartAreas("ChartArea1").AxisY.Minimum = Double.NaN
                .ChartAreas("ChartArea1").AxisX.IsStartedFromZero = False
                .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = True
                .ChartAreas("ChartArea1").AxisY.IsReversed = True
                .Legends("Legend1").Enabled = True
            End With

        ElseIf ListSelect = 5 Then 'Plot Trajectory TVD vs. MD

            ' The trajectory view does not depend on rate. It reads the node arrays MD and TVD up
            ' to NoNodePoints rather than the calculation grid used by the other views.
            With chartVLP
                .Series.Clear()
                If .Series.IndexOf("Series1") > -1 Then .Series.RemoveAt(.Series.IndexOf("Series1"))
                .Series.Add("Series1")
                .Series("Series1").EmptyPointStyle.BorderWidth = 0
                .Series("Series1").ChartType = SeriesChartType.Line
                .Series("Series1").Color = LiquidColor
                .Series("Series1").BorderWidth = 2
                For i = 1 To NoNodePoints
                    If AppUnits = "Metric" Then
                        ' Both coordinates are lengths, so both get the foot-to-metre factor.
                        .Series("Series1").Points.AddXY(MD(i) * 0.3048, TVD(i) * 0.3048)
                    Else
                        .Series("Series1").Points.AddXY(MD(i), TVD(i))
                    End If
                Next
                If AppUnits = "Metric" Then
                    .ChartAreas("ChartArea1").AxisX.Title = "Measured Depth [m]"
                Else
                    .ChartAreas("ChartArea1").AxisX.Title = "Measured Depth [ft]"
                End If
                If AppUnits = "Metric" Then
                    .ChartAreas("ChartArea1").AxisY.Title = "True Vertical Depth [m]"
                Else
                    .ChartAreas("ChartArea1").AxisY.Title = "True Vertical Depth [ft]"
                End If
                .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F1"
                .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F1"
                .ChartAreas("ChartArea1").CursorY.Interval = 0.1
                .ChartAreas("ChartArea1").AxisY.Minimum = Double.NaN
                ' Both axes start at zero, so the path is drawn from the origin of both axes
                ' rather than from the first node's depth.
                .ChartAreas("ChartArea1").AxisX.IsStartedFromZero = True
                .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = True
                .ChartAreas("ChartArea1").AxisY.IsReversed = True
                .Legends("Legend1").Enabled = False
            End With

        End If
        ' Runs after every branch. ResetAutoValues recalculates the automatic axis ranges from the
        ' new points, and Invalidate with Refresh repaints at once instead of waiting for the next
        ' paint cycle.
        With chartVLP
            .Invalidate()
            .ResetAutoValues()
            .Refresh()
            .Visible = True
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds chartIPR with up to three series: measured rate–pressure points, an inflow curve,
    ''' and the rate–pressure curve also drawn by view 0 of chartVLP. Plotting them together on one
    ''' chart and axis lets their crossing be read.
    ''' </summary>
    Private Sub Series_AddXYIPR()
        Dim i As Integer

        With chartIPR
            .Series.Clear()
            ' Measured points are drawn only when RateBHP_Points is positive, so with no data the
            ' chart carries just the two curves.
            If RateBHP_Points > 0 Then
                If .Series.IndexOf("Actual Data") > -1 Then .Series.RemoveAt(.Series.IndexOf("Actual Data"))
                .Series.Add("Actual Data")
                .Series("Actual Data").EmptyPointStyle.BorderWidth = 0
                ' The measured data are drawn as cross markers with no connecting line, and marker
                ' size comes from the user settings.
                .Series("Actual Data").ChartType = SeriesChartType.Point
                .Series("Actual Data").Color = OilColor
                .Series("Actual Data").MarkerStyle = MarkerStyle.Cross
                .Series("Actual Data").MarkerSize = My.Settings.MarkerSize
                For i = 1 To RateBHP_Points
                    If AppUnits = "Metric" Then
                        ' Uses the same unit factors as the rate–pressure curves, so measured
                        ' points and curves share one axis scale.
                        .Series("Actual Data").Points.AddXY(iRate(i) * 0.15898730400000016, iBHP(i) * 0.06894747)
                    Else
                        .Series("Actual Data").Points.AddXY(iRate(i), iBHP(i))
                    End If
                Next
            End If
            If .Series.IndexOf("IPR") > -1 Then .Series.RemoveAt(.Series.IndexOf("IPR"))
            .Series.Add("IPR")
            .Series("IPR").EmptyPointStyle.BorderWidth = 0
            .Series("IPR").ChartType = SeriesChartType.Line
            .Series("IPR").Color = OilColor
            .Series("IPR").BorderWidth = 2
            ' The inflow curve always takes exactly 20 points, indices 1 through 20, so cRate and
            ' cPwf must hold at least that many filled entries.
            For i = 1 To 20
                If AppUnits = "Metric" Then
                    .Series("IPR").Points.AddXY(cRate(i) * 0.15898730400000016, cPwf(i) * 0.06894747)
                Else
                    .Series("IPR").Points.AddXY(cRate(i), cPwf(i))
                End If
            Next
            If .Series.IndexOf("VLP") > -1 Then .Series.RemoveAt(.Series.IndexOf("VLP"))
            .Series.Add("VLP")
            .Series("VLP").EmptyPointStyle.BorderWidth = 0
            .Series("VLP").ChartType = SeriesChartType.Line
            .Series("VLP").Color = LiquidColor
            .Series("VLP").BorderWidth = 2
            ' Repeats the view-0 data from Series_AddXYVLP: pressure at the last calculation point
            ' for each liquid rate.
            For i = 1 To LiqPoints
                If AppUnits = "Metric" Then
                    .Series("VLP").Points.AddXY(LiquidRate(i) * 0.15898730400000016, Pfl(i, NumCalcPoints) * 0.06894747)
                Else
                    .Series("VLP").Points.AddXY(LiquidRate(i), Pfl(i, NumCalcPoints))
                End If
            Next
            If AppUnits = "Metric" Then
                .ChartAreas("ChartArea1").AxisX.Title = "Liquid Rate [sm³/d]"
            Else
                .ChartAreas("ChartArea1").AxisX.Title = "Liquid Rate [stb/d]"
            End If
            If AppUnits = "Metric" Then
                .ChartAreas("ChartArea1").AxisY.Title = "Pressure [bar]"
            Else
                .ChartAreas("ChartArea1").AxisY.Title = "Pressure [psi]"
            End If
            .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F1"
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F1"
            .ChartAreas("ChartArea1").CursorY.Interval = 0.1
            ' The rate axis is pinned at zero here. Unlike chartVLP, the Y minimum is not reset to
            ' NaN, so the pressure axis scale relies on IsStartedFromZero.
            .ChartAreas("ChartArea1").AxisX.Minimum = 0
            .ChartAreas("ChartArea1").AxisX.IsStartedFromZero = True
            .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = True
            ' With two or three series sharing the chart, the legend is shown to tell them apart.
            .Legends("Legend1").Enabled = True
        End With
        ' Recalculates the automatic axis ranges and repaints, mirroring the closing step of
        ' Series_AddXYVLP.
        With chartIPR
            .Invalidate()
            .ResetAutoValues()
            .Refresh()
            .Visible = True
        End With
    End Sub

#End Region

End Class
