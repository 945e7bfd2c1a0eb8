' Styles and fills the form's prediction chart, which shows one rate series and one cumulative
' series for a chosen fluid. A general styling routine copies look-and-feel values from _Shared
' onto any chart that has a chart area and a legend named "Default". Two plot paths share the same
' "Rate" and "Cumulative" series names and differ in their X axis. The first plots report arrays
' against dates (ReportPoints, ReportDates). The second plots calculated arrays against time in
' years (NoCalcPoints, TimeYRS). Each plot method calls its own init routine first, which sets
' axis formats and reloads series colors from My.Settings into _Shared, so the source arrays and
' point counts must be filled before plotting.
Partial Friend Class frmSteamFlood

    Inherits System.Windows.Forms.Form
    Implements DocumentInterface
#Region " Chart Setups"

#End Region

#Region " Chart setup subroutine "

    ''' <summary>
    ''' Every lookup uses the name "Default", so the passed chart must already contain a chart area
    ''' and a legend with that name, or the chart library's name indexer throws.
    ''' </summary>
    Private Sub InitChartSettings(ByVal ChartName As System.Windows.Forms.DataVisualization.Charting.Chart)
        With ChartName
            .BackColor = _Shared.ChartBackColor
            .BackSecondaryColor = _Shared.ChartBackGradientEndColor
            .BackGradientStyle = _Shared.ChartBackGradientType
            ' In transparent mode the chart area and legend lose both fill colors and the
            ' gradient, so the outer chart background shows through. Otherwise the legend gets the
            ' same chart-area colors and gradient, so the two share one fill.
            If _Shared.Transparent = True Then
                .ChartAreas("Default").BackColor = Color.Transparent
                .ChartAreas("Default").BackSecondaryColor = Color.Transparent
                .ChartAreas("Default").BackGradientStyle = DataVisualization.Charting.GradientStyle.None
                .Legends("Default").BackColor = Color.Transparent
                .Legends("Default").BackSecondaryColor = Color.Transparent
                .Legends("Default").BackGradientStyle = DataVisualization.Charting.GradientStyle.None
            Else
                .ChartAreas("Default").BackColor = _Shared.ChartChartBackColor
                .ChartAreas("Default").BackSecondaryColor = _Shared.ChartChartBackGradientEndColor
                .ChartAreas("Default").BackGradientStyle = _Shared.ChartChartBackGradientType
                .Legends("Default").BackColor = _Shared.ChartChartBackColor
                .Legends("Default").BackSecondaryColor = _Shared.ChartChartBackGradientEndColor
                .Legends("Default").BackGradientStyle = _Shared.ChartChartBackGradientType
            End If
            .ChartAreas("Default").AxisX.TitleForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("Default").AxisY.TitleForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("Default").AxisX.LabelStyle.ForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("Default").AxisY.LabelStyle.ForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("Default").AxisX.LineColor = _Shared.ChartAxisXLineColor
            .ChartAreas("Default").AxisY.LineColor = _Shared.ChartAxisYLineColor
            .ChartAreas("Default").AxisX.MajorGrid.LineColor = _Shared.ChartAxisXMajorGridLineColor
            .ChartAreas("Default").AxisY.MajorGrid.LineColor = _Shared.ChartAxisYMajorGridLineColor
            .ChartAreas("Default").AxisX.LineDashStyle = _Shared.ChartAxisXLineStyle
            .ChartAreas("Default").AxisY.LineDashStyle = _Shared.ChartAxisYLineStyle
            .ChartAreas("Default").AxisX.MajorGrid.LineDashStyle = _Shared.ChartAxisXMajorGridLineStyle
            .ChartAreas("Default").AxisY.MajorGrid.LineDashStyle = _Shared.ChartAxisYMajorGridLineStyle
            .ChartAreas("Default").AxisX.LineWidth = _Shared.ChartAxisXLineWidth
            .ChartAreas("Default").AxisY.LineWidth = _Shared.ChartAxisYLineWidth
            .ChartAreas("Default").AxisX.MajorGrid.LineWidth = _Shared.ChartAxisXMajorGridLineWidth
            .ChartAreas("Default").AxisY.MajorGrid.LineWidth = _Shared.ChartAxisYMajorGridLineWidth
            ' The secondary Y axis reuses every primary Y setting for width, color, dash style and
            ' grid, so both value axes look alike.
            .ChartAreas("Default").AxisY2.LineWidth = _Shared.ChartAxisYLineWidth
            .ChartAreas("Default").AxisY2.MajorGrid.LineWidth = _Shared.ChartAxisYMajorGridLineWidth
            .ChartAreas("Default").AxisY2.TitleForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("Default").AxisY2.LabelStyle.ForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("Default").AxisY2.LineColor = _Shared.ChartAxisYLineColor
            .ChartAreas("Default").AxisY2.MajorGrid.LineColor = _Shared.ChartAxisYMajorGridLineColor
            .ChartAreas("Default").AxisY2.LineDashStyle = _Shared.ChartAxisYLineStyle
            .ChartAreas("Default").AxisY2.MajorGrid.LineDashStyle = _Shared.ChartAxisYMajorGridLineStyle
            .ChartAreas("Default").AxisY2.LineWidth = _Shared.ChartAxisYLineWidth
            .ChartAreas("Default").AxisY2.MajorGrid.LineWidth = _Shared.ChartAxisYMajorGridLineWidth
            ' Each axis title and label style gets its own Font object, built from the shared
            ' family name and size.
            .ChartAreas("Default").AxisX.TitleFont = New Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("Default").AxisY.TitleFont = New Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("Default").AxisY2.TitleFont = New Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("Default").AxisX.LabelStyle.Font = New Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("Default").AxisY.LabelStyle.Font = New Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("Default").AxisY2.LabelStyle.Font = New Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .BorderColor = _Shared.ChartBorderColor
            .BorderlineDashStyle = _Shared.ChartBorderStyle
            .BorderWidth = _Shared.ChartBorderWidth
            .ChartAreas("Default").ShadowOffset = _Shared.ChartShadowOffset
            .Legends("Default").ShadowOffset = _Shared.ChartShadowOffset
            ' The legend border is fixed at one pixel, solid and black, whatever the shared border
            ' settings say.
            .Legends("Default").BorderColor = Color.Black
            .Legends("Default").BorderWidth = 1
            .Legends("Default").BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid
            .Legends("Default").Font = New Font(_Shared.LegendFont, _Shared.LegendFontSize)
            .Legends("Default").IsEquallySpacedItems = True
            .Legends("Default").IsTextAutoFit = False
            .Legends("Default").Position.Auto = True
            ' Any LegendType other than "Row" or "Column", including an empty string, falls
            ' through to Table.
            If _Shared.LegendType = "Row" Then
                .Legends("Default").LegendStyle = DataVisualization.Charting.LegendStyle.Row
            ElseIf _Shared.LegendType = "Column" Then
                .Legends("Default").LegendStyle = DataVisualization.Charting.LegendStyle.Column
            Else
                .Legends("Default").LegendStyle = DataVisualization.Charting.LegendStyle.Table
            End If
            ' Any LegendDock value other than "Top", "Bottom" or "Left" docks the legend on the
            ' right.
            If _Shared.LegendDock = "Top" Then
                .Legends("Default").Docking = DataVisualization.Charting.Docking.Top
            ElseIf _Shared.LegendDock = "Bottom" Then
                .Legends("Default").Docking = DataVisualization.Charting.Docking.Bottom
            ElseIf _Shared.LegendDock = "Left" Then
                .Legends("Default").Docking = DataVisualization.Charting.Docking.Left
            Else
                .Legends("Default").Docking = DataVisualization.Charting.Docking.Right
            End If
            ' Any LegendAlign value other than "Near" or "Center" gives Far alignment.
            If _Shared.LegendAlign = "Near" Then
                .Legends("Default").Alignment = StringAlignment.Near
            ElseIf _Shared.LegendAlign = "Center" Then
                .Legends("Default").Alignment = StringAlignment.Center
            Else
                .Legends("Default").Alignment = StringAlignment.Far
            End If
            ' "Inside" draws the legend over the plot area named "Default". The empty string keeps
            ' it outside, placed by the docking chosen above.
            If _Shared.LegendPlace = "Inside" Then
                .Legends("Default").InsideChartArea = "Default"
            Else
                .Legends("Default").InsideChartArea = ""
            End If
            ' Automatic positions discard any manual layout. The zero-start flags set here are
            ' later overridden by both prediction init routines.
            .ChartAreas("Default").Position.Auto = True
            .ChartAreas("Default").InnerPlotPosition.Auto = True
            .ChartAreas("Default").AxisX.IsStartedFromZero = True
            .ChartAreas("Default").AxisY.IsStartedFromZero = True
            .ChartAreas("Default").AxisX.IsMarginVisible = True
            .AntiAliasing = DataVisualization.Charting.AntiAliasingStyles.All
        End With
    End Sub

    ''' <summary>
    ''' Prepares the chart for date-based plotting and reloads series styling from My.Settings on
    ''' every call, so a changed setting takes effect at the next plot. Steam and polymer rate
    ''' colors are not reloaded here; they keep whatever _Shared already holds.
    ''' </summary>
    Private Sub InitChartPrediction()
        With ChartPrediction
            .ChartAreas("Default").AxisX.RoundAxisValues()
            .ChartAreas("Default").AxisY.RoundAxisValues()
            ' Dates are stored as large numeric day values, so forcing the X axis to start at zero
            ' would squeeze all points against the right edge.
            .ChartAreas("Default").AxisX.IsStartedFromZero = False
            .ChartAreas("Default").AxisY.IsStartedFromZero = True
            .ChartAreas("Default").AxisY2.IsStartedFromZero = False
            ' X labels show an abbreviated month and a four-digit year, and the grid lines and
            ' tick marks step in months to match.
            .ChartAreas("Default").AxisX.LabelStyle.Format = "MMM-yyyy"
            .ChartAreas("Default").AxisX.MajorGrid.IntervalType = DataVisualization.Charting.DateTimeIntervalType.Months
            .ChartAreas("Default").AxisX.MajorTickMark.IntervalType = DataVisualization.Charting.DateTimeIntervalType.Months
            ' This overrides whatever legend style InitChartSettings derived from
            ' _Shared.LegendType.
            .Legends("Default").LegendStyle = DataVisualization.Charting.LegendStyle.Row
            .ChartAreas("Default").AxisY.Title = "Production / Injection Rate"
            .ChartAreas("Default").AxisY2.Title = "Cumulative"
        End With
        _Shared.SelectColorOilRate = My.Settings.ColorOilRate
        _Shared.SelectColorWaterRate = My.Settings.ColorWaterRate
        _Shared.SelectColorLiquidRate = My.Settings.ColorLiquidRate
        _Shared.SelectColorWatInjRate = My.Settings.ColorWatInjRate
        _Shared.SelectColorCum = My.Settings.ColorCum
        _Shared.SeriesBackGradientType = My.Settings.SeriesBackGradientType
        _Shared.SeriesShadowOffset = My.Settings.SeriesShadowOffset
        _Shared.SeriesEndColor = My.Settings.SeriesEndColor
        _Shared.SeriesBorderColor = My.Settings.SeriesBorderColor
    End Sub

    ''' <summary>
    ''' Plots report data for one fluid, chosen by SeriesName. If ReportPoints is zero or negative,
    ''' only the init runs and any series already on the chart stay as they were.
    ''' </summary>
    Private Sub chartPrediction_AddXY(ByVal SeriesName As String)
        Call InitChartPrediction()
        Dim i As Integer
        If ReportPoints > 0 Then
            With ChartPrediction
                ' Existing series are removed before being added again, because the series
                ' collection rejects a second series with the same name.
                If .Series.IndexOf("Rate") > -1 Then .Series.RemoveAt(.Series.IndexOf("Rate"))
                If .Series.IndexOf("Cumulative") > -1 Then .Series.RemoveAt(.Series.IndexOf("Cumulative"))
                .Series.Add("Rate")
                .Series.Add("Cumulative")
                ' A CalcFrequency of 0 gives plain columns. Any other value adds a one-pixel
                ' border in SeriesBorderColor and a gradient toward SeriesEndColor.
                If CalcFrequency = 0 Then
                    .Series("Rate").IsVisibleInLegend = True
                    .Series("Rate").ChartType = DataVisualization.Charting.SeriesChartType.Column
                    .Series("Rate").XValueType = DataVisualization.Charting.ChartValueType.Date
                    .Series("Rate").YAxisType = DataVisualization.Charting.AxisType.Primary
                    .Series("Rate").ShadowOffset = _Shared.SeriesShadowOffset
                Else
                    .Series("Rate").IsVisibleInLegend = True
                    .Series("Rate").ChartType = DataVisualization.Charting.SeriesChartType.Column
                    .Series("Rate").BorderWidth = 1
                    .Series("Rate").XValueType = DataVisualization.Charting.ChartValueType.Date
                    .Series("Rate").YAxisType = DataVisualization.Charting.AxisType.Primary
                    .Series("Rate").BackSecondaryColor = _Shared.SeriesEndColor
                    .Series("Rate").BackGradientStyle = _Shared.SeriesBackGradientType
                    .Series("Rate").BorderColor = _Shared.SeriesBorderColor
                    .Series("Rate").ShadowOffset = _Shared.SeriesShadowOffset
                End If
                ' The cumulative line sits on the secondary axis, so its scale is set apart from
                ' the rate columns on the primary axis.
                .Series("Cumulative").IsVisibleInLegend = True
                .Series("Cumulative").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Cumulative").BorderWidth = 2
                ' CInt rounds to the nearest integer with ties going to even, so a MarkerSize of
                ' 2.5 becomes 2 and 3.5 becomes 4.
                .Series("Cumulative").MarkerSize = CInt(_Shared.MarkerSize)
                .Series("Cumulative").XValueType = DataVisualization.Charting.ChartValueType.Date
                .Series("Cumulative").YAxisType = DataVisualization.Charting.AxisType.Secondary
                .Series("Cumulative").ShadowOffset = _Shared.SeriesShadowOffset
                ' An unmatched SeriesName leaves the generic titles set by InitChartPrediction and
                ' the series' default colors. "PolymerInjection" sets colors and titles, but the
                ' loop below has no branch for it, so both series stay empty.
                If SeriesName = "Oil" Then
                    .Series("Rate").Color = _Shared.SelectColorOilRate
                    .Series("Cumulative").Color = _Shared.SelectColorCum
                    .ChartAreas("Default").AxisY.Title = "Oil Production Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Oil Production"
                ElseIf SeriesName = "Water" Then
                    .Series("Rate").Color = _Shared.SelectColorWaterRate
                    .Series("Cumulative").Color = _Shared.SelectColorCum
                    .ChartAreas("Default").AxisY.Title = "Water Production Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Water Production"
                ElseIf SeriesName = "Liquid" Then
                    .Series("Rate").Color = _Shared.SelectColorLiquidRate
                    .Series("Cumulative").Color = _Shared.SelectColorCum
                    .ChartAreas("Default").AxisY.Title = "Liquid Production Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Liquid Production"
                ElseIf SeriesName = "SteamInjection" Then
                    .Series("Rate").Color = _Shared.SelectColorSteamRate
                    .Series("Cumulative").Color = _Shared.SelectColorCum
                    .ChartAreas("Default").AxisY.Title = "Steam Injection Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Steam Injection"
                ElseIf SeriesName = "PolymerInjection" Then
                    .Series("Rate").Color = _Shared.SelectColorPolymerRate
                    .Series("Cumulative").Color = _Shared.SelectColorCum
                    .ChartAreas("Default").AxisY.Title = "Polymer Injection Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Polymer Injection"
                End If
                ' The arrays are read from index 1 through ReportPoints, so index 0 is never
                ' plotted. Cumulatives are divided by 1000. For example, ReportOilCum(i) = 250000
                ' plots as 250. For Liquid, oil rate 120 plus water rate 80 gives 200, and
                ' cumulatives of 250000 and 150000 plot as 400.
                For i = 1 To ReportPoints
                    If SeriesName = "Oil" Then
                        .Series("Rate").Points.AddXY(ReportDates(i), ReportOilRate(i))
                        .Series("Cumulative").Points.AddXY(ReportDates(i), ReportOilCum(i) / 1000)
                    ElseIf SeriesName = "Water" Then
                        .Series("Rate").Points.AddXY(ReportDates(i), ReportWaterRate(i))
                        .Series("Cumulative").Points.AddXY(ReportDates(i), ReportWaterCum(i) / 1000)
                    ElseIf SeriesName = "Liquid" Then
                        .Series("Rate").Points.AddXY(ReportDates(i), ReportOilRate(i) + ReportWaterRate(i))
                        .Series("Cumulative").Points.AddXY(ReportDates(i), (ReportOilCum(i) + ReportWaterCum(i)) / 1000)
                    ElseIf SeriesName = "SteamInjection" Then
                        .Series("Rate").Points.AddXY(ReportDates(i), ReportSteamRate(i))
                        .Series("Cumulative").Points.AddXY(ReportDates(i), ReportSteamCum(i) / 1000)
                    End If
                Next
                ' ResetAutoValues recomputes the automatic axis ranges from the new points, and
                ' Refresh redraws at once rather than waiting for the queued repaint.
                .Invalidate()
                .ResetAutoValues()
                .Refresh()
                ' Setting the X minimum to NaN returns that axis to automatic scaling, so it fits
                ' the dates even after the year-based plot pinned it to 0. The cumulative axis is
                ' then forced to begin at zero.
                .ChartAreas("Default").AxisX.IsStartedFromZero = False
                .ChartAreas("Default").AxisX.Minimum = Double.NaN
                .ChartAreas("Default").AxisY2.IsStartedFromZero = True
                .Visible = True
            End With
        End If
    End Sub

    ''' <summary>
    ''' Prepares the chart for numeric time-in-years plotting, with X labels in two-decimal fixed
    ''' format; for example, 1.5 shows as "1.50". The month interval types set by
    ''' InitChartPrediction are not reset here, so they remain on the axis if that routine ran
    ''' earlier.
    ''' </summary>
    Private Sub InitChartPrediction2()
        With ChartPrediction
            .ChartAreas("Default").AxisX.RoundAxisValues()
            .ChartAreas("Default").AxisY.RoundAxisValues()
            .ChartAreas("Default").AxisX.IsStartedFromZero = True
            ' Here the rate axis may start above zero, while the X axis starts at zero years.
            .ChartAreas("Default").AxisY.IsStartedFromZero = False
            .ChartAreas("Default").AxisY2.IsStartedFromZero = False
            .ChartAreas("Default").AxisX.LabelStyle.Format = "F2"
            .Legends("Default").LegendStyle = DataVisualization.Charting.LegendStyle.Row
            .ChartAreas("Default").AxisY.Title = "Production / Injection Rate"
            .ChartAreas("Default").AxisY2.Title = "Cumulative"
        End With
        _Shared.SelectColorOilRate = My.Settings.ColorOilRate
        _Shared.SelectColorWaterRate = My.Settings.ColorWaterRate
        _Shared.SelectColorLiquidRate = My.Settings.ColorLiquidRate
        _Shared.SelectColorWatInjRate = My.Settings.ColorWatInjRate
        _Shared.SelectColorCum = My.Settings.ColorCum
        _Shared.SeriesBackGradientType = My.Settings.SeriesBackGradientType
        _Shared.SeriesShadowOffset = My.Settings.SeriesShadowOffset
        _Shared.SeriesEndColor = My.Settings.SeriesEndColor
        _Shared.SeriesBorderColor = My.Settings.SeriesBorderColor
    End Sub

    ''' <summary>
    ''' Plots calculated data for one fluid against TimeYRS. Unlike the report path, it does not
    ''' depend on CalcFrequency and draws both series as lines. If NoCalcPoints is zero or negative,
    ''' only the init runs and the previous series remain.
    ''' </summary>
    Private Sub chartPrediction_AddXY2(ByVal SeriesName As String)
        Call InitChartPrediction2()
        Dim i As Integer
        If NoCalcPoints > 0 Then
            With ChartPrediction
                ' Removal comes first for the same duplicate-name reason as in the date plot, so
                ' switching between the two plots never stacks series.
                If .Series.IndexOf("Rate") > -1 Then .Series.RemoveAt(.Series.IndexOf("Rate"))
                If .Series.IndexOf("Cumulative") > -1 Then .Series.RemoveAt(.Series.IndexOf("Cumulative"))
                .Series.Add("Rate")
                .Series.Add("Cumulative")
                .Series("Rate").IsVisibleInLegend = True
                ' The rate is drawn as a two-pixel line, so the gradient and border settings below
                ' only affect its line and markers, not a column fill.
                .Series("Rate").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Rate").BorderWidth = 2
                .Series("Rate").XValueType = DataVisualization.Charting.ChartValueType.Double
                .Series("Rate").YAxisType = DataVisualization.Charting.AxisType.Primary
                .Series("Rate").BackSecondaryColor = _Shared.SeriesEndColor
                .Series("Rate").BackGradientStyle = _Shared.SeriesBackGradientType
                .Series("Rate").BorderColor = _Shared.SeriesBorderColor
                .Series("Rate").ShadowOffset = _Shared.SeriesShadowOffset
                .Series("Cumulative").IsVisibleInLegend = True
                .Series("Cumulative").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Cumulative").BorderWidth = 2
                .Series("Cumulative").XValueType = DataVisualization.Charting.ChartValueType.Double
                .Series("Cumulative").YAxisType = DataVisualization.Charting.AxisType.Secondary
                .Series("Cumulative").ShadowOffset = _Shared.SeriesShadowOffset
                ' As in the date plot, an unknown SeriesName keeps the generic titles, and
                ' "PolymerInjection" gets titles and colors but no points from the loop below.
                If SeriesName = "Oil" Then
                    .Series("Rate").Color = _Shared.SelectColorOilRate
                    .Series("Cumulative").Color = _Shared.SelectColorCum
                    .ChartAreas("Default").AxisY.Title = "Oil Production Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Oil Production"
                ElseIf SeriesName = "Water" Then
                    .Series("Rate").Color = _Shared.SelectColorWaterRate
                    .Series("Cumulative").Color = _Shared.SelectColorCum
                    .ChartAreas("Default").AxisY.Title = "Water Production Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Water Production"
                ElseIf SeriesName = "Liquid" Then
                    .Series("Rate").Color = _Shared.SelectColorLiquidRate
                    .Series("Cumulative").Color = _Shared.SelectColorCum
                    .ChartAreas("Default").AxisY.Title = "Liquid Production Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Liquid Production"
                ElseIf SeriesName = "SteamInjection" Then
                    .Series("Rate").Color = _Shared.SelectColorSteamRate
                    .Series("Cumulative").Color = _Shared.SelectColorCum
                    .ChartAreas("Default").AxisY.Title = "Steam Injection Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Steam Injection"
                ElseIf SeriesName = "PolymerInjection" Then
                    .Series("Rate").Color = _Shared.SelectColorPolymerRate
                    .Series("Cumulative").Color = _Shared.SelectColorCum
                    .ChartAreas("Default").AxisY.Title = "Polymer Injection Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Polymer Injection"
                End If
                ' Indexes run from 1 through NoCalcPoints across TimeYRS and each fluid array, so
                ' all of them must hold at least that many entries. Cumulatives are again divided
                ' by 1000; for example, CumSteam(i) = 48000 plots as 48.
                For i = 1 To NoCalcPoints
                    If SeriesName = "Oil" Then
                        .Series("Rate").Points.AddXY(TimeYRS(i), OilRate(i))
                        .Series("Cumulative").Points.AddXY(TimeYRS(i), CumOil(i) / 1000)
                    ElseIf SeriesName = "Water" Then
                        .Series("Rate").Points.AddXY(TimeYRS(i), WaterRate(i))
                        .Series("Cumulative").Points.AddXY(TimeYRS(i), CumWater(i) / 1000)
                    ElseIf SeriesName = "Liquid" Then
                        .Series("Rate").Points.AddXY(TimeYRS(i), OilRate(i) + WaterRate(i))
                        .Series("Cumulative").Points.AddXY(TimeYRS(i), (CumOil(i) + CumWater(i)) / 1000)
                    ElseIf SeriesName = "SteamInjection" Then
                        .Series("Rate").Points.AddXY(TimeYRS(i), SteamRate(i))
                        .Series("Cumulative").Points.AddXY(TimeYRS(i), CumSteam(i) / 1000)
                    End If
                Next
                ' Axis ranges are recalculated from the new points before the X minimum is pinned
                ' below.
                .Invalidate()
                .ResetAutoValues()
                .Refresh()
                ' Pinning the X minimum to 0 overrides automatic scaling, so the year axis always
                ' starts at zero. The date plot undoes this by setting the minimum back to NaN.
                .ChartAreas("Default").AxisX.IsStartedFromZero = True
                .ChartAreas("Default").AxisX.Minimum = 0
                .Visible = True
            End With
        End If
    End Sub

#End Region

End Class
