' Styles the prediction chart on this form and fills it with one fluid's rate and cumulative
' curves. InitChartSettings applies the shared appearance values in _Shared to a chart's "Default"
' chart area and "Default" legend. There are two plotting paths. chartPrediction_AddXY plots the
' Report* arrays against calendar dates with a monthly grid. chartPrediction_AddXY2 plots the
' calculated arrays against TimeYRS on a numeric axis. Each path first runs its own Init routine
' and then rebuilds the "Rate" series on the primary Y axis and the "Cumulative" series on the
' secondary Y axis.
Imports System.Windows.Forms.DataVisualization.Charting


Partial Friend Class frmPolymer
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

#Region "Face Plate - Local Variables"

#End Region


#Region " Field Data"

#End Region


#Region "Chart Public Subs"

    ''' <summary>
    ''' Copies every appearance value from _Shared onto the chart passed in, so any chart on the
    ''' form can share one look. Every lookup is by name, so the chart must already contain a chart
    ''' area and a legend both called "Default".
    ''' </summary>
    Private Sub InitChartSettings(ByVal ChartName As Chart)

        With ChartName

            .BackColor = _Shared.ChartBackColor
            .BackSecondaryColor = _Shared.ChartBackGradientEndColor
            .BackGradientStyle = _Shared.ChartBackGradientType

            ' When Transparent is set, the plot area and the legend drop their own fill and
            ' gradient, so the chart's background gradient from the lines above shows through
            ' them. Otherwise both take the separate chart-area colours and gradient.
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


            ' The axis title and label colours use one shared label colour, while the line and
            ' grid colours below are set per axis.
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

            ' The secondary Y axis, used by the cumulative series, takes the primary Y axis width,
            ' colour and dash settings, so both vertical axes match.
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


            ' Each assignment builds its own Font from the shared family name and point size, so
            ' the title and label fonts are distinct objects.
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

            ' The legend border is fixed at one-pixel solid black whatever the shared border
            ' settings hold. Only the legend shadow follows the shared value.
            .Legends("Default").ShadowOffset = _Shared.ChartShadowOffset
            .Legends("Default").BorderColor = Color.Black
            .Legends("Default").BorderWidth = 1
            .Legends("Default").BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid

            .Legends("Default").Font = New Font(_Shared.LegendFont, _Shared.LegendFontSize)

            .Legends("Default").IsEquallySpacedItems = True
            .Legends("Default").IsTextAutoFit = False
            .Legends("Default").Position.Auto = True

            ' LegendType is compared as text: "Row" and "Column" map directly and any other value,
            ' including an empty string, gives a table-style legend.
            If _Shared.LegendType = "Row" Then
                .Legends("Default").LegendStyle = DataVisualization.Charting.LegendStyle.Row
            Else
                If _Shared.LegendType = "Column" Then
                    .Legends("Default").LegendStyle = DataVisualization.Charting.LegendStyle.Column
                Else
                    .Legends("Default").LegendStyle = DataVisualization.Charting.LegendStyle.Table
                End If
            End If

            ' Docking falls through the same way: any LegendDock value other than "Top", "Bottom"
            ' or "Left" docks the legend on the right.
            If _Shared.LegendDock = "Top" Then
                .Legends("Default").Docking = DataVisualization.Charting.Docking.Top
            Else
                If _Shared.LegendDock = "Bottom" Then
                    .Legends("Default").Docking = DataVisualization.Charting.Docking.Bottom
                Else
                    If _Shared.LegendDock = "Left" Then
                        .Legends("Default").Docking = DataVisualization.Charting.Docking.Left
                    Else
                        .Legends("Default").Docking = DataVisualization.Charting.Docking.Right
                    End If
                End If
            End If
            ' An alignment other than "Near" or "Center" yields Far, so an unset value aligns the
            ' legend to the far edge.
            If _Shared.LegendAlign = "Near" Then
                .Legends("Default").Alignment = StringAlignment.Near
            Else
                If _Shared.LegendAlign = "Center" Then
                    .Legends("Default").Alignment = StringAlignment.Center
                Else
                    .Legends("Default").Alignment = StringAlignment.Far
                End If
            End If
            ' "Inside" draws the legend over the "Default" plot area. An empty InsideChartArea
            ' keeps it outside, in the space the docking reserves.
            If _Shared.LegendPlace = "Inside" Then
                .Legends("Default").InsideChartArea = "Default"
            Else
                .Legends("Default").InsideChartArea = ""
            End If
            .ChartAreas("Default").Position.Auto = True
            .ChartAreas("Default").InnerPlotPosition.Auto = True

            ' Both axes start from zero here. The prediction Init routines later overwrite these
            ' flags to suit their own X-axis type.
            .ChartAreas("Default").AxisX.IsStartedFromZero = True
            .ChartAreas("Default").AxisY.IsStartedFromZero = True
            .ChartAreas("Default").AxisX.IsMarginVisible = True
            .AntiAliasing = DataVisualization.Charting.AntiAliasingStyles.All
        End With


    End Sub
    ''' <summary>
    ''' Prepares the chart for the date-based plot and is called at the start of every
    ''' chartPrediction_AddXY run. It overrides the zero-start flags from InitChartSettings and
    ''' reloads series colours and styling from My.Settings into _Shared, so a settings change takes
    ''' effect on the next redraw.
    ''' </summary>
    Private Sub InitChartPrediction()
        ' Controls the style of the chart

        With ChartPrediction

            ' RoundAxisValues asks the chart to round the automatic axis range to tidy values on
            ' both main axes.
            .ChartAreas("Default").AxisX.RoundAxisValues()
            .ChartAreas("Default").AxisY.RoundAxisValues()
            ' X values here are dates, so starting the X axis at zero would stretch it back to the
            ' earliest possible date. The rate axis starts at zero so rate columns are drawn from
            ' a zero baseline.
            .ChartAreas("Default").AxisX.IsStartedFromZero = False
            .ChartAreas("Default").AxisY.IsStartedFromZero = True
            .ChartAreas("Default").AxisY2.IsStartedFromZero = False


            ' Labels show a short month name and a four-digit year, and the grid lines and tick
            ' marks are spaced in month intervals to match monthly report dates.
            .ChartAreas("Default").AxisX.LabelStyle.Format = "MMM-yyyy"
            .ChartAreas("Default").AxisX.MajorGrid.IntervalType = DataVisualization.Charting.DateTimeIntervalType.Months
            .ChartAreas("Default").AxisX.MajorTickMark.IntervalType = DataVisualization.Charting.DateTimeIntervalType.Months

            .Legends("Default").LegendStyle = DataVisualization.Charting.LegendStyle.Row

            ' These generic titles stay only if the series name passed to chartPrediction_AddXY
            ' matches none of its known names.
            .ChartAreas("Default").AxisY.Title = "Production / Injection Rate"
            .ChartAreas("Default").AxisY2.Title = "Cumulative"

        End With

        _Shared.SelectColorOilRate = My.Settings.ColorOilRate
        _Shared.SelectColorWaterRate = My.Settings.ColorWaterRate
        _Shared.SelectColorLiquidRate = My.Settings.ColorLiquidRate
        _Shared.SelectColorWatInjRate = My.Settings.ColorWatInjRate
        _Shared.SelectColorCum = My.Settings.ColorCum

        ' Gradient, shadow, end colour and border colour are read here and applied to the "Rate"
        ' series when CalcFrequency is nonzero.
        _Shared.SeriesBackGradientType = My.Settings.SeriesBackGradientType
        _Shared.SeriesShadowOffset = My.Settings.SeriesShadowOffset
        _Shared.SeriesEndColor = My.Settings.SeriesEndColor
        _Shared.SeriesBorderColor = My.Settings.SeriesBorderColor

    End Sub


    ''' <summary>
    ''' Redraws the chart from the report arrays for one fluid, chosen by SeriesName. When
    ''' ReportPoints is zero or less, the series are not rebuilt and the chart keeps its previous
    ''' points, although InitChartPrediction has already restyled the axes. An unrecognised name
    ''' still creates both series, but they stay empty and keep the generic titles.
    ''' </summary>
    Private Sub chartPrediction_AddXY(ByVal SeriesName As String)

        InitChartPrediction()


        Dim I As Integer

        If ReportPoints > 0 Then
            With ChartPrediction

                ' Old series are removed by name before being re-added, so the names are free
                ' again and no points from an earlier fluid or path remain.
                If .Series.IndexOf("Rate") > -1 Then .Series.RemoveAt(.Series.IndexOf("Rate"))
                If .Series.IndexOf("Cumulative") > -1 Then .Series.RemoveAt(.Series.IndexOf("Cumulative"))

                .Series.Add("Rate")
                .Series.Add("Cumulative")


                ' Both branches draw rates as columns on the primary axis. A nonzero CalcFrequency
                ' also gives each column a one-pixel border, a gradient fill and the shared border
                ' colour.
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

                ' The cumulative curve is a two-pixel line on the secondary Y axis, so its much
                ' larger totals get their own scale beside the rates. MarkerSize is converted to
                ' an integer before use.
                .Series("Cumulative").IsVisibleInLegend = True
                .Series("Cumulative").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Cumulative").BorderWidth = 2
                .Series("Cumulative").MarkerSize = CInt(_Shared.MarkerSize)
                .Series("Cumulative").XValueType = DataVisualization.Charting.ChartValueType.Date
                .Series("Cumulative").YAxisType = DataVisualization.Charting.AxisType.Secondary
                .Series("Cumulative").ShadowOffset = _Shared.SeriesShadowOffset

                ' SeriesName chooses the rate colour and both axis titles. Every fluid uses the
                ' same cumulative colour.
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
                ElseIf SeriesName = "WaterInjection" Then
                    .Series("Rate").Color = _Shared.SelectColorWatInjRate
                    .Series("Cumulative").Color = _Shared.SelectColorCum
                    .ChartAreas("Default").AxisY.Title = "Water Injection Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Water Injection"
                ElseIf SeriesName = "PolymerInjection" Then
                    .Series("Rate").Color = _Shared.SelectColorPolymerRate
                    .Series("Cumulative").Color = _Shared.SelectColorCum
                    .ChartAreas("Default").AxisY.Title = "Polymer Injection Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Polymer Injection"
                End If

                ' The report arrays are read from index 1 through ReportPoints, so each must hold
                ' at least ReportPoints + 1 elements. Element 0 is never plotted.
                For I = 1 To ReportPoints

                    If SeriesName = "Oil" Then
                        .Series("Rate").Points.AddXY(ReportDates(I), ReportOilRate(I))
                        ' Cumulatives are plotted in thousands: a cumulative of 250000 appears as
                        ' 250 on the secondary axis, while rates are plotted unscaled.
                        .Series("Cumulative").Points.AddXY(ReportDates(I), (ReportOilCum(I) / 1000))

                    ElseIf SeriesName = "Water" Then
                        .Series("Rate").Points.AddXY(ReportDates(I), ReportWaterRate(I))
                        .Series("Cumulative").Points.AddXY(ReportDates(I), (ReportWaterCum(I) / 1000))

                    ElseIf SeriesName = "Liquid" Then
                        ' Liquid is the point-by-point sum of oil and water. For example, rates of
                        ' 120 and 380 plot as 500, and cumulatives of 40000 and 60000 plot as
                        ' (40000 + 60000) / 1000 = 100.
                        .Series("Rate").Points.AddXY(ReportDates(I), ReportOilRate(I) + ReportWaterRate(I))
                        .Series("Cumulative").Points.AddXY(ReportDates(I), (ReportOilCum(I) + ReportWaterCum(I)) / 1000)
                    ElseIf SeriesName = "WaterInjection" Then
                        .Series("Rate").Points.AddXY(ReportDates(I), ReportWIRate(I))
                        .Series("Cumulative").Points.AddXY(ReportDates(I), (ReportWICum(I) / 1000))

                    ElseIf SeriesName = "PolymerInjection" Then
                        .Series("Rate").Points.AddXY(ReportDates(I), ReportPolyRate(I))
                        .Series("Cumulative").Points.AddXY(ReportDates(I), (ReportPolyCum(I) / 1000))
                    End If

                Next I

                ' ResetAutoValues recomputes the automatic axis ranges from the new points.
                ' Setting the X minimum to NaN restores automatic scaling, which clears the fixed
                ' minimum of 0 that chartPrediction_AddXY2 leaves on the axis.
                .Invalidate()
                .ResetAutoValues()
                .Refresh()
                .ChartAreas("Default").AxisX.IsStartedFromZero = False
                .ChartAreas("Default").AxisX.Minimum = Double.NaN
                ' The cumulative axis is set to start at zero only after the series are filled.
                ' This differs from the False value that InitChartPrediction sets.
                .ChartAreas("Default").AxisY2.IsStartedFromZero = True
                .Visible = True
            End With
        End If


    End Sub

    ''' <summary>
    ''' Prepares the chart for the time-in-years plot run by chartPrediction_AddXY2. X values are
    ''' plain doubles, so the X axis may start at zero. The N2 format shows two decimals, for
    ''' example 1.5 years as "1.50".
    ''' </summary>
    Private Sub InitChartPrediction2()
        ' Controls the style of the chart

        With ChartPrediction

            .ChartAreas("Default").AxisX.RoundAxisValues()
            .ChartAreas("Default").AxisY.RoundAxisValues()
            .ChartAreas("Default").AxisX.IsStartedFromZero = True
            ' Here neither Y axis is forced to zero, so the automatic range can tighten around the
            ' plotted rates and cumulatives.
            .ChartAreas("Default").AxisY.IsStartedFromZero = False
            .ChartAreas("Default").AxisY2.IsStartedFromZero = False


            .ChartAreas("Default").AxisX.LabelStyle.Format = "N2"

            .Legends("Default").LegendStyle = DataVisualization.Charting.LegendStyle.Row

            .ChartAreas("Default").AxisY.Title = "Production / Injection Rate"
            .ChartAreas("Default").AxisY2.Title = "Cumulative"

        End With

        ' Colours and series styling are reloaded from My.Settings on each call, exactly as in
        ' InitChartPrediction.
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
    ''' Redraws the chart from the calculated arrays, with one point per calculation step from 1 to
    ''' NoCalcPoints, each placed at its TimeYRS value. If NoCalcPoints is zero or less, the
    ''' existing series are left untouched.
    ''' </summary>
    Private Sub chartPrediction_AddXY2(ByVal SeriesName As String)

        InitChartPrediction2()

        Dim I As Integer

        If NoCalcPoints > 0 Then
            With ChartPrediction

                If .Series.IndexOf("Rate") > -1 Then .Series.RemoveAt(.Series.IndexOf("Rate"))
                If .Series.IndexOf("Cumulative") > -1 Then .Series.RemoveAt(.Series.IndexOf("Cumulative"))

                .Series.Add("Rate")
                .Series.Add("Cumulative")

                ' In this path the rate is a continuous two-pixel line rather than columns, and it
                ' always receives the shared gradient, border and shadow settings. No
                ' CalcFrequency check is made here.
                .Series("Rate").IsVisibleInLegend = True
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
                ' Both series use Double X values so the chart treats TimeYRS as numbers rather
                ' than dates.
                .Series("Cumulative").XValueType = DataVisualization.Charting.ChartValueType.Double
                .Series("Cumulative").YAxisType = DataVisualization.Charting.AxisType.Secondary
                .Series("Cumulative").ShadowOffset = _Shared.SeriesShadowOffset

                ' The name-to-colour and title mapping is the same as in chartPrediction_AddXY, so
                ' both paths label a fluid the same way.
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
                ElseIf SeriesName = "WaterInjection" Then
                    .Series("Rate").Color = _Shared.SelectColorWatInjRate
                    .Series("Cumulative").Color = _Shared.SelectColorCum
                    .ChartAreas("Default").AxisY.Title = "Water Injection Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Water Injection"
                ElseIf SeriesName = "PolymerInjection" Then
                    .Series("Rate").Color = _Shared.SelectColorPolymerRate
                    .Series("Cumulative").Color = _Shared.SelectColorCum
                    .ChartAreas("Default").AxisY.Title = "Polymer Injection Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Polymer Injection"
                End If

                ' TimeYRS and every calculated array are indexed from 1 through NoCalcPoints, so
                ' each needs at least NoCalcPoints + 1 elements.
                For I = 1 To NoCalcPoints

                    If SeriesName = "Oil" Then
                        .Series("Rate").Points.AddXY(TimeYRS(I), OilRate(I))
                        .Series("Cumulative").Points.AddXY(TimeYRS(I), (CumOil(I) / 1000))

                    ElseIf SeriesName = "Water" Then
                        .Series("Rate").Points.AddXY(TimeYRS(I), WaterRate(I))
                        .Series("Cumulative").Points.AddXY(TimeYRS(I), (CumWater(I) / 1000))

                    ElseIf SeriesName = "Liquid" Then
                        .Series("Rate").Points.AddXY(TimeYRS(I), OilRate(I) + WaterRate(I))
                        ' Liquid cumulative is the sum of oil and water cumulatives scaled to
                        ' thousands, matching the date path.
                        .Series("Cumulative").Points.AddXY(TimeYRS(I), (CumOil(I) + CumWater(I)) / 1000)
                    ElseIf SeriesName = "WaterInjection" Then
                        .Series("Rate").Points.AddXY(TimeYRS(I), WIRate(I))
                        .Series("Cumulative").Points.AddXY(TimeYRS(I), (CumWI(I) / 1000))

                    ElseIf SeriesName = "PolymerInjection" Then
                        .Series("Rate").Points.AddXY(TimeYRS(I), PolyRate(I))
                        .Series("Cumulative").Points.AddXY(TimeYRS(I), (CumPoly(I) / 1000))
                    End If

                Next I

                ' After the axes are recomputed, the X minimum is pinned at 0 so the time axis
                ' always starts at year zero. For example, if the first step is at 0.25 years, the
                ' axis still begins at 0.
                .Invalidate()
                .ResetAutoValues()
                .Refresh()
                .ChartAreas("Default").AxisX.IsStartedFromZero = True
                .ChartAreas("Default").AxisX.Minimum = 0
                .Visible = True
            End With
        End If


    End Sub

#End Region

End Class
