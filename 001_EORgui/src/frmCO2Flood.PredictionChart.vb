' Styles and fills the form's prediction chart from shared appearance settings and from the report
' arrays. InitChartSettings copies colors, fonts, borders and legend layout from the shared
' _Shared object onto a chart's "Default" chart area and legend. chartPrediction_AddXY first calls
' InitChartPrediction, which sets a date-based axis layout and reloads the series colors from
' application settings into _Shared. It then rebuilds the "Rate" and "Cumulative" series and fills
' them for one chosen quantity. InitChartPrediction2 sets up a numeric-X layout and reloads the
' same colors, so both init methods overwrite those _Shared color values each time they run.
Imports System.Windows.Forms.DataVisualization.Charting

Partial Friend Class frmCO2Flood
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Initialize Chart Settings
    ''' </summary>
    Private Sub InitChartSettings(ByVal ChartName As Chart)
        ' Every chart-area lookup uses the name "Default", so the chart passed in must contain an
        ' area with that name; only the legend is checked for existence before it is styled.
        With ChartName
            'Chart Back Color
            .BackColor = _Shared.ChartBackColor
            .BackSecondaryColor = _Shared.ChartBackGradientEndColor
            .BackGradientStyle = _Shared.ChartBackGradientType

            'Main Chart (Chart Area)
            If _Shared.Transparent Then
                ' When Transparent is set, the plot-area background and gradient are cleared so
                ' the outer chart background shows through; otherwise the plot area takes its own
                ' shared colors and gradient.
                .ChartAreas("Default").BackColor = Color.Transparent
                .ChartAreas("Default").BackSecondaryColor = Color.Transparent
                .ChartAreas("Default").BackGradientStyle = GradientStyle.None
            Else
                .ChartAreas("Default").BackColor = _Shared.ChartChartBackColor
                .ChartAreas("Default").BackSecondaryColor = _Shared.ChartChartBackGradientEndColor
                .ChartAreas("Default").BackGradientStyle = _Shared.ChartChartBackGradientType
            End If

            'Axis Label Color
            .ChartAreas("Default").AxisX.TitleForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("Default").AxisY.TitleForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("Default").AxisX.LabelStyle.ForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("Default").AxisY.LabelStyle.ForeColor = _Shared.ChartAxisLabelColor

            'Axis Line Color
            .ChartAreas("Default").AxisX.LineColor = _Shared.ChartAxisXLineColor
            .ChartAreas("Default").AxisY.LineColor = _Shared.ChartAxisYLineColor
            .ChartAreas("Default").AxisX.MajorGrid.LineColor = _Shared.ChartAxisXMajorGridLineColor
            .ChartAreas("Default").AxisY.MajorGrid.LineColor = _Shared.ChartAxisYMajorGridLineColor

            'Axis Line Style
            .ChartAreas("Default").AxisX.LineDashStyle = _Shared.ChartAxisXLineStyle
            .ChartAreas("Default").AxisY.LineDashStyle = _Shared.ChartAxisYLineStyle
            .ChartAreas("Default").AxisX.MajorGrid.LineDashStyle = _Shared.ChartAxisXMajorGridLineStyle
            .ChartAreas("Default").AxisY.MajorGrid.LineDashStyle = _Shared.ChartAxisYMajorGridLineStyle

            'Axis Line Width
            .ChartAreas("Default").AxisX.LineWidth = _Shared.ChartAxisXLineWidth
            .ChartAreas("Default").AxisY.LineWidth = _Shared.ChartAxisYLineWidth
            .ChartAreas("Default").AxisX.MajorGrid.LineWidth = _Shared.ChartAxisXMajorGridLineWidth
            .ChartAreas("Default").AxisY.MajorGrid.LineWidth = _Shared.ChartAxisYMajorGridLineWidth
            ' AxisY2 reuses the primary Y axis width, color and dash values, so both vertical axes
            ' always look alike; the secondary axis has no settings of its own in _Shared.
            .ChartAreas("Default").AxisY2.LineWidth = _Shared.ChartAxisYLineWidth
            .ChartAreas("Default").AxisY2.MajorGrid.LineWidth = _Shared.ChartAxisYMajorGridLineWidth

            'Axis Line Color
            .ChartAreas("Default").AxisY2.TitleForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("Default").AxisY2.LabelStyle.ForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("Default").AxisY2.LineColor = _Shared.ChartAxisYLineColor
            .ChartAreas("Default").AxisY2.MajorGrid.LineColor = _Shared.ChartAxisYMajorGridLineColor

            'Axis Line Style
            .ChartAreas("Default").AxisY2.LineDashStyle = _Shared.ChartAxisYLineStyle
            .ChartAreas("Default").AxisY2.MajorGrid.LineDashStyle = _Shared.ChartAxisYMajorGridLineStyle

            'Axis Line Width
            .ChartAreas("Default").AxisY2.LineWidth = _Shared.ChartAxisYLineWidth
            .ChartAreas("Default").AxisY2.MajorGrid.LineWidth = _Shared.ChartAxisYMajorGridLineWidth

            'Axis Font
            .ChartAreas("Default").AxisX.TitleFont = New System.Drawing.Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("Default").AxisY.TitleFont = New System.Drawing.Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("Default").AxisY2.TitleFont = New System.Drawing.Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("Default").AxisX.LabelStyle.Font = New System.Drawing.Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("Default").AxisY.LabelStyle.Font = New System.Drawing.Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("Default").AxisY2.LabelStyle.Font = New System.Drawing.Font(_Shared.AxisFont, _Shared.AxisFontSize)

            'Outer Border of Chart
            .BorderColor = _Shared.ChartBorderColor
            .BorderlineDashStyle = _Shared.ChartBorderStyle
            .BorderWidth = _Shared.ChartBorderWidth

            'Shadow Offset
            .ChartAreas("Default").ShadowOffset = _Shared.ChartShadowOffset


            'Legend Settings
            If .Legends.IndexOf("Default") > -1 Then         'to check if this chart has legend or not
                If _Shared.Transparent Then
                    .Legends("Default").BackColor = Color.Transparent
                    .Legends("Default").BackSecondaryColor = Color.Transparent
                    .Legends("Default").BackGradientStyle = GradientStyle.None
                Else
                    .Legends("Default").BackColor = _Shared.ChartChartBackColor
                    .Legends("Default").BackSecondaryColor = _Shared.ChartChartBackGradientEndColor
                    .Legends("Default").BackGradientStyle = _Shared.ChartChartBackGradientType
                End If

                .Legends("Default").ShadowOffset = _Shared.ChartShadowOffset
                ' The legend border is fixed at solid black, 1 pixel wide, whatever the shared
                ' chart border settings are.
                .Legends("Default").BorderColor = Color.Black
                .Legends("Default").BorderWidth = 1
                .Legends("Default").BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid

                .Legends("Default").Font = New System.Drawing.Font(_Shared.LegendFont, _Shared.LegendFontSize)
                .Legends("Default").IsEquallySpacedItems = True
                ' With auto-fit off, the chart does not shrink the legend text, so it keeps the
                ' shared legend font size set just above.
                .Legends("Default").IsTextAutoFit = False       '(Bug fix, when "False" it will fit the text)
                .Legends("Default").Position.Auto = True

                ' Only the exact values "Row" and "Column" are matched; any other value, including
                ' an empty one, falls through to the Table layout.
                If _Shared.LegendType = "Row" Then
                    .Legends("Default").LegendStyle = LegendStyle.Row
                ElseIf _Shared.LegendType = "Column" Then
                    .Legends("Default").LegendStyle = LegendStyle.Column
                Else                 'Table
                    .Legends("Default").LegendStyle = LegendStyle.Table
                End If

                ' Any dock value other than "Top", "Bottom" or "Left" places the legend on the
                ' right.
                If _Shared.LegendDock = "Top" Then
                    .Legends("Default").Docking = DataVisualization.Charting.Docking.Top
                ElseIf _Shared.LegendDock = "Bottom" Then
                    .Legends("Default").Docking = DataVisualization.Charting.Docking.Bottom
                ElseIf _Shared.LegendDock = "Left" Then
                    .Legends("Default").Docking = DataVisualization.Charting.Docking.Left
                Else                 'Right
                    .Legends("Default").Docking = DataVisualization.Charting.Docking.Right
                End If

                ' Any alignment value other than "Near" or "Center" gives Far alignment.
                If _Shared.LegendAlign = "Near" Then
                    .Legends("Default").Alignment = StringAlignment.Near
                ElseIf _Shared.LegendAlign = "Center" Then
                    .Legends("Default").Alignment = StringAlignment.Center
                Else
                    .Legends("Default").Alignment = StringAlignment.Far
                End If

                ' Naming the chart area here draws the legend over the plot; an empty string puts
                ' it back outside, in the chart's own space.
                If _Shared.LegendPlace = "Inside" Then
                    .Legends("Default").InsideChartArea = "Default"            'toggle
                Else
                    .Legends("Default").InsideChartArea = ""            'toggle
                End If
            End If

            ' Automatic area and inner-plot positions let the chart fit the plot around the legend
            ' and axis labels; the zero-start flags set here are later overridden per axis by the
            ' prediction init methods.
            .ChartAreas("Default").Position.Auto = True
            .ChartAreas("Default").InnerPlotPosition.Auto = True
            .ChartAreas("Default").AxisX.IsStartedFromZero = True
            .ChartAreas("Default").AxisY.IsStartedFromZero = True
            .ChartAreas("Default").AxisX.IsMarginVisible = True
            .AntiAliasing = DataVisualization.Charting.AntiAliasingStyles.All
        End With
    End Sub


    ''' <summary>
    ''' Initialize Chart Prediction Rate Settings
    ''' </summary>
    Private Sub InitChartPrediction()
        ' Runs at the start of every chartPrediction_AddXY call and layers the prediction-specific
        ' axis setup on top of the shared styling.
        With ChartPrediction
            ' RoundAxisValues makes the automatic minimum, maximum and interval land on rounded
            ' numbers.
            .ChartAreas("Default").AxisX.RoundAxisValues()
            .ChartAreas("Default").AxisY.RoundAxisValues()

            ' The X values are dates, so starting from zero would stretch the axis back to the
            ' zero date value; turning it off keeps the axis around the report dates, while rates
            ' still start from zero.
            .ChartAreas("Default").AxisX.IsStartedFromZero = False
            .ChartAreas("Default").AxisY.IsStartedFromZero = True
            .ChartAreas("Default").AxisY2.IsStartedFromZero = False

            'Axis Text Format
            .ChartAreas("Default").AxisX.LabelStyle.Format = "MMM-yyyy"
            'Axis Display
            .ChartAreas("Default").AxisX.MajorGrid.IntervalType = DataVisualization.Charting.DateTimeIntervalType.Months
            .ChartAreas("Default").AxisX.MajorTickMark.IntervalType = DataVisualization.Charting.DateTimeIntervalType.Months

            .Legends("Default").LegendStyle = DataVisualization.Charting.LegendStyle.Row

            ' These generic titles stay only if chartPrediction_AddXY gets a series name it does
            ' not recognise; otherwise it replaces them.
            .ChartAreas("Default").AxisY.Title = "Production / Injection Rate"
            .ChartAreas("Default").AxisY2.Title = "Cumulative"
        End With

        'Default values for Forecasting chart series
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
    ''' Add data points to Forecasting chart Rate
    ''' </summary>
    Private Sub chartPrediction_AddXY(ByVal SeriesName As String)

        'Initialize Chart
        InitChartPrediction()

        Dim i As Integer
        With ChartPrediction
            ' When ReportPoints is zero or negative, nothing is removed or drawn, and the chart
            ' keeps its previous series and visibility.
            If ReportPoints > 0 Then

                ' Removing the old series by name before re-adding avoids a duplicate-name error
                ' from Series.Add and drops the points of the previously shown quantity.
                If .Series.IndexOf("Rate") > -1 Then         'first remove the old series (if any)
                    .Series.RemoveAt(.Series.IndexOf("Rate"))
                End If
                If .Series.IndexOf("Cumulative") > -1 Then         'first remove the old series (if any)
                    .Series.RemoveAt(.Series.IndexOf("Cumulative"))
                End If

                'Add two new series for Chart 
                .Series.Add("Rate")
                .Series.Add("Cumulative")

                ' A CalcFrequency of zero gives plain columns with only a shadow; any other value
                ' adds a 1-pixel border, a gradient fill and a border color from the shared series
                ' settings.
                If CalcFrequency = 0 Then
                    .Series("Rate").IsVisibleInLegend = True
                    .Series("Rate").ChartType = DataVisualization.Charting.SeriesChartType.Column
                    .Series("Rate").XValueType = DataVisualization.Charting.ChartValueType.Date
                    .Series("Rate").YAxisType = AxisType.Primary
                    .Series("Rate").ShadowOffset = _Shared.SeriesShadowOffset
                Else
                    .Series("Rate").IsVisibleInLegend = True
                    .Series("Rate").ChartType = DataVisualization.Charting.SeriesChartType.Column
                    .Series("Rate").BorderWidth = 1
                    .Series("Rate").XValueType = DataVisualization.Charting.ChartValueType.Date
                    .Series("Rate").YAxisType = AxisType.Primary
                    .Series("Rate").BackSecondaryColor = _Shared.SeriesEndColor
                    .Series("Rate").BackGradientStyle = _Shared.SeriesBackGradientType
                    .Series("Rate").BorderColor = _Shared.SeriesBorderColor
                    .Series("Rate").ShadowOffset = _Shared.SeriesShadowOffset
                End If

                ' The cumulative values are drawn as a 2-pixel line on the secondary Y axis, so
                ' they scale independently of the rate columns on the primary axis.
                .Series("Cumulative").IsVisibleInLegend = True
                .Series("Cumulative").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Cumulative").BorderWidth = 2
                .Series("Cumulative").MarkerSize = CInt(_Shared.MarkerSize)
                .Series("Cumulative").XValueType = DataVisualization.Charting.ChartValueType.Date
                .Series("Cumulative").YAxisType = AxisType.Secondary
                .Series("Cumulative").ShadowOffset = _Shared.SeriesShadowOffset


                'Populate the Chart with Rate value based on Series Name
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

                ElseIf SeriesName = "CO2" Then
                    .Series("Rate").Color = _Shared.SelectColorCO2Rate
                    .Series("Cumulative").Color = _Shared.SelectColorCum
                    .ChartAreas("Default").AxisY.Title = "CO2 Production Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative CO2 Production"

                ElseIf SeriesName = "WaterInjection" Then
                    .Series("Rate").Color = _Shared.SelectColorWatInjRate
                    .Series("Cumulative").Color = _Shared.SelectColorCum
                    .ChartAreas("Default").AxisY.Title = "Water Injection Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Water Injection"

                ElseIf SeriesName = "CO2Inj" Then
                    .Series("Rate").Color = _Shared.SelectColorCO2InjRate
                    .Series("Cumulative").Color = _Shared.SelectColorCum
                    .ChartAreas("Default").AxisY.Title = "CO2 Injection Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative CO2 Injection"

                End If

                ' The report arrays are read from index 1 through ReportPoints, so they are
                ' treated as one-based and element 0 is never plotted. Rates are plotted as stored
                ' while cumulatives are divided by 1000, e.g. a cumulative of 250000 plots as 250.
                ' An unknown SeriesName adds no points, so both series stay empty.
                For i = 1 To ReportPoints
                    If SeriesName = "Oil" Then
                        .Series("Rate").Points.AddXY(ReportDates(i), ReportOilRate(i))  'add data series
                        .Series("Cumulative").Points.AddXY(ReportDates(i), ReportOilCum(i) / 1000)  'add data series
                    ElseIf SeriesName = "Water" Then
                        .Series("Rate").Points.AddXY(ReportDates(i), ReportWaterRate(i))  'add data series
                        .Series("Cumulative").Points.AddXY(ReportDates(i), ReportWaterCum(i) / 1000)  'add data series
                    ElseIf SeriesName = "Liquid" Then
                        ' Liquid has no arrays of its own and is summed from oil and water, e.g.
                        ' rates of 120 and 80 plot as 200, and cumulatives of 5000 and 3000 plot
                        ' as 8.
                        .Series("Rate").Points.AddXY(ReportDates(i), ReportOilRate(i) + ReportWaterRate(i))  'add data series
                        .Series("Cumulative").Points.AddXY(ReportDates(i), (ReportOilCum(i) + ReportWaterCum(i)) / 1000)  'add data series
                    ElseIf SeriesName = "CO2" Then
                        .Series("Rate").Points.AddXY(ReportDates(i), ReportCO2Rate(i))  'add data series
                        .Series("Cumulative").Points.AddXY(ReportDates(i), ReportCO2Cum(i) / 1000)  'add data series
                    ElseIf SeriesName = "WaterInjection" Then
                        .Series("Rate").Points.AddXY(ReportDates(i), ReportWIRate(i))  'add data series
                        .Series("Cumulative").Points.AddXY(ReportDates(i), ReportWICum(i) / 1000)  'add data series
                    ElseIf SeriesName = "CO2Inj" Then
                        .Series("Rate").Points.AddXY(ReportDates(i), ReportCO2IRate(i))  'add data series
                        .Series("Cumulative").Points.AddXY(ReportDates(i), ReportCO2ICum(i) / 1000)  'add data series
                    End If
                Next i

                'UPDATE THE CHART AND SHOW
                .Invalidate()
                .ResetAutoValues()
                .Refresh()
                ' Setting the minimum to NaN returns the X axis to an automatic minimum, so it
                ' follows the first report date rather than a minimum left from an earlier plot.
                .ChartAreas("Default").AxisX.IsStartedFromZero = False
                .ChartAreas("Default").AxisX.Minimum = Double.NaN   'Reset Minimum value

                ' This turns the cumulative axis's zero start back on after the redraw, overriding
                ' the False set in InitChartPrediction; it takes effect on the next paint.
                .ChartAreas("Default").AxisY2.IsStartedFromZero = True
                .Visible = True
            End If
        End With

    End Sub


    ''' <summary>
    ''' Set Forecasting Chart Settings
    ''' </summary>
    Private Sub InitChartPrediction2()
        ' This layout differs from InitChartPrediction: the X axis starts from zero and shows
        ' numbers, and the rate axis does not start from zero.
        With ChartPrediction
            .ChartAreas("Default").AxisX.RoundAxisValues()
            .ChartAreas("Default").AxisY.RoundAxisValues()

            .ChartAreas("Default").AxisX.IsStartedFromZero = True
            .ChartAreas("Default").AxisY.IsStartedFromZero = False
            .ChartAreas("Default").AxisY2.IsStartedFromZero = False

            ' "F2" formats X labels as fixed-point numbers with two decimals, e.g. 3.5 shows as
            ' 3.50, so this layout suits numeric rather than date X values.
            .ChartAreas("Default").AxisX.LabelStyle.Format = "F2"
            .Legends("Default").LegendStyle = DataVisualization.Charting.LegendStyle.Row

            'Chart Title
            .ChartAreas("Default").AxisY.Title = "Production / Injection Rate"
            .ChartAreas("Default").AxisY2.Title = "Cumulative"
        End With

        'Default values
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

End Class
