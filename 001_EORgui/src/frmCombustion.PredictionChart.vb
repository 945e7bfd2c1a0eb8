' Styles and fills the prediction chart on the combustion form. InitChartSettings copies shared
' colour, line, font, border and legend settings from form fields onto a chart that has a chart
' area and a legend both named "Default". InitChartPrediction sets up a month-based date X axis
' and reloads the series colours and styles from My.Settings. chartPrediction_AddXY calls it
' first, then rebuilds a "Rate" column series and a "Cumulative" line series from the 1-based
' report arrays for one named quantity. InitChartPrediction2 prepares the same colours with a
' numeric X axis instead.
Partial Friend Class frmCombustion
    Inherits Form
    Implements DocumentInterface

#Region "ChartSettings"
    ''' <summary>
    ''' Every lookup is by the name "Default", so the chart must already hold a chart area and a
    ''' legend with that name. Values are read from the form fields on each call, so calling it
    ''' again after those fields change restyles the chart.
    ''' </summary>
    Private Sub InitChartSettings(ByVal ChartName As DataVisualization.Charting.Chart)

        With ChartName

            .BackColor = ChartBackColor
            .BackSecondaryColor = ChartBackGradientEndColor
            .BackGradientStyle = ChartBackGradientType

            ' When Transparent is True, the area and legend gradients are switched off so the
            ' chart's own background shows through behind the plot. Otherwise they use the
            ' inner-chart colour set.
            If Transparent = True Then
                .ChartAreas("Default").BackColor = Color.Transparent
                .ChartAreas("Default").BackSecondaryColor = Color.Transparent
                .ChartAreas("Default").BackGradientStyle = DataVisualization.Charting.GradientStyle.None

                .Legends("Default").BackColor = Color.Transparent
                .Legends("Default").BackSecondaryColor = Color.Transparent
                .Legends("Default").BackGradientStyle = DataVisualization.Charting.GradientStyle.None
            Else
                .ChartAreas("Default").BackColor = ChartChartBackColor
                .ChartAreas("Default").BackSecondaryColor = ChartChartBackGradientEndColor
                .ChartAreas("Default").BackGradientStyle = ChartChartBackGradientType

                .Legends("Default").BackColor = ChartChartBackColor
                .Legends("Default").BackSecondaryColor = ChartChartBackGradientEndColor
                .Legends("Default").BackGradientStyle = ChartChartBackGradientType
            End If

            .ChartAreas("Default").AxisX.TitleForeColor = ChartAxisLabelColor
            .ChartAreas("Default").AxisY.TitleForeColor = ChartAxisLabelColor
            .ChartAreas("Default").AxisX.LabelStyle.ForeColor = ChartAxisLabelColor
            .ChartAreas("Default").AxisY.LabelStyle.ForeColor = ChartAxisLabelColor
            .ChartAreas("Default").AxisX.LineColor = ChartAxisXLineColor
            .ChartAreas("Default").AxisY.LineColor = ChartAxisYLineColor
            .ChartAreas("Default").AxisX.MajorGrid.LineColor = ChartAxisXMajorGridLineColor
            .ChartAreas("Default").AxisY.MajorGrid.LineColor = ChartAxisYMajorGridLineColor
            .ChartAreas("Default").AxisX.LineDashStyle = ChartAxisXLineStyle
            .ChartAreas("Default").AxisY.LineDashStyle = ChartAxisYLineStyle
            .ChartAreas("Default").AxisX.MajorGrid.LineDashStyle = ChartAxisXMajorGridLineStyle
            .ChartAreas("Default").AxisY.MajorGrid.LineDashStyle = ChartAxisYMajorGridLineStyle
            .ChartAreas("Default").AxisX.LineWidth = ChartAxisXLineWidth
            .ChartAreas("Default").AxisY.LineWidth = ChartAxisYLineWidth
            .ChartAreas("Default").AxisX.MajorGrid.LineWidth = ChartAxisXMajorGridLineWidth
            .ChartAreas("Default").AxisY.MajorGrid.LineWidth = ChartAxisYMajorGridLineWidth

            ' The secondary Y axis takes the primary Y axis settings, so the cumulative scale on
            ' the right matches the rate scale on the left.
            .ChartAreas("Default").AxisY2.LineWidth = ChartAxisYLineWidth
            .ChartAreas("Default").AxisY2.MajorGrid.LineWidth = ChartAxisYMajorGridLineWidth
            .ChartAreas("Default").AxisY2.TitleForeColor = ChartAxisLabelColor
            .ChartAreas("Default").AxisY2.LabelStyle.ForeColor = ChartAxisLabelColor
            .ChartAreas("Default").AxisY2.LineColor = ChartAxisYLineColor
            .ChartAreas("Default").AxisY2.MajorGrid.LineColor = ChartAxisYMajorGridLineColor
            .ChartAreas("Default").AxisY2.LineDashStyle = ChartAxisYLineStyle
            .ChartAreas("Default").AxisY2.MajorGrid.LineDashStyle = ChartAxisYMajorGridLineStyle
            .ChartAreas("Default").AxisY2.LineWidth = ChartAxisYLineWidth
            .ChartAreas("Default").AxisY2.MajorGrid.LineWidth = ChartAxisYMajorGridLineWidth

            ' Each property gets its own Font instance built from the same family name and size.
            .ChartAreas("Default").AxisX.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("Default").AxisY.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("Default").AxisY2.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("Default").AxisX.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
            .ChartAreas("Default").AxisY.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
            .ChartAreas("Default").AxisY2.LabelStyle.Font = New Font(AxisFont, AxisFontSize)

            .BorderColor = ChartBorderColor
            .BorderlineDashStyle = ChartBorderStyle
            .BorderWidth = ChartBorderWidth

            .ChartAreas("Default").ShadowOffset = ChartShadowOffset
            .Legends("Default").ShadowOffset = ChartShadowOffset

            ' The legend border is fixed at black, 1 pixel and solid, whatever the settings fields
            ' hold.
            .Legends("Default").BorderColor = Color.Black
            .Legends("Default").BorderWidth = 1
            .Legends("Default").BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid

            .Legends("Default").Font = New Font(LegendFont, LegendFontSize)
            .Legends("Default").IsEquallySpacedItems = True
            .Legends("Default").IsTextAutoFit = False

            .Legends("Default").Position.Auto = True

            ' Any LegendType other than "Row" or "Column" falls back to Table. The docking and
            ' alignment checks below fall back to Right and Far in the same way.
            If LegendType = "Row" Then
                .Legends("Default").LegendStyle = DataVisualization.Charting.LegendStyle.Row
            ElseIf LegendType = "Column" Then
                .Legends("Default").LegendStyle = DataVisualization.Charting.LegendStyle.Column
            Else
                .Legends("Default").LegendStyle = DataVisualization.Charting.LegendStyle.Table
            End If

            If LegendDock = "Top" Then
                .Legends("Default").Docking = DataVisualization.Charting.Docking.Top
            ElseIf LegendDock = "Bottom" Then
                .Legends("Default").Docking = DataVisualization.Charting.Docking.Bottom
            ElseIf LegendDock = "Left" Then
                .Legends("Default").Docking = DataVisualization.Charting.Docking.Left
            Else
                .Legends("Default").Docking = DataVisualization.Charting.Docking.Right
            End If

            If LegendAlign = "Near" Then
                .Legends("Default").Alignment = StringAlignment.Near
            ElseIf LegendAlign = "Center" Then
                .Legends("Default").Alignment = StringAlignment.Center
            Else
                .Legends("Default").Alignment = StringAlignment.Far
            End If

            ' Any LegendPlace other than "Inside" clears InsideChartArea, so the legend is drawn
            ' outside the plot area.
            If LegendPlace = "Inside" Then
                .Legends("Default").InsideChartArea = "Default"
            Else
                .Legends("Default").InsideChartArea = ""
            End If

            .ChartAreas("Default").Position.Auto = True
            .ChartAreas("Default").InnerPlotPosition.Auto = True

            ' Both axes start from zero by default. The prediction setup below overrides the X
            ' axis, because it holds dates.
            .ChartAreas("Default").AxisX.IsStartedFromZero = True
            .ChartAreas("Default").AxisY.IsStartedFromZero = True
            .ChartAreas("Default").AxisX.IsMarginVisible = True

            .AntiAliasing = DataVisualization.Charting.AntiAliasingStyles.All

        End With

    End Sub
#End Region

#Region "ChartPrediction"
    ''' <summary>
    ''' Prepares ChartPrediction for date-based data, with month-year labels and month grid and tick
    ''' intervals. It reloads the colours from My.Settings on every call, so a changed setting takes
    ''' effect on the next plot.
    ''' </summary>
    Private Sub InitChartPrediction()

        With ChartPrediction
            .ChartAreas("Default").AxisX.RoundAxisValues()
            .ChartAreas("Default").AxisY.RoundAxisValues()
            ' X values are dates stored as doubles, so starting at zero would push the data to the
            ' far right of a very long axis.
            .ChartAreas("Default").AxisX.IsStartedFromZero = False
            .ChartAreas("Default").AxisY.IsStartedFromZero = True
            .ChartAreas("Default").AxisY2.IsStartedFromZero = False

            ' "MMM-yyyy" gives an abbreviated month name, a dash and a four-digit year.
            .ChartAreas("Default").AxisX.LabelStyle.Format = "MMM-yyyy"
            .ChartAreas("Default").AxisX.MajorGrid.IntervalType = DataVisualization.Charting.DateTimeIntervalType.Months
            .ChartAreas("Default").AxisX.MajorTickMark.IntervalType = DataVisualization.Charting.DateTimeIntervalType.Months

            .Legends("Default").LegendStyle = DataVisualization.Charting.LegendStyle.Row

            ' These titles are generic, and chartPrediction_AddXY replaces them with ones for the
            ' chosen quantity.
            .ChartAreas("Default").AxisY.Title = "Production / Injection Rate"
            .ChartAreas("Default").AxisY2.Title = "Cumulative"
        End With

        SelectColorOilRate = My.Settings.ColorOilRate
        SelectColorWaterRate = My.Settings.ColorWaterRate
        SelectColorLiquidRate = My.Settings.ColorLiquidRate
        SelectColorWatInjRate = My.Settings.ColorWatInjRate
        SelectColorCum = My.Settings.ColorCum

        'Series Grafik
        SeriesBackGradientType = CType(My.Settings.SeriesBackGradientType, DataVisualization.Charting.GradientStyle)
        ' The gradient, end colour and border colour are used only in the non-zero CalcFrequency
        ' branch of chartPrediction_AddXY, while both branches apply the shadow offset.
        SeriesShadowOffset = My.Settings.SeriesShadowOffset
        SeriesEndColor = My.Settings.SeriesEndColor
        SeriesBorderColor = My.Settings.SeriesBorderColor

    End Sub

   ''' <summary>
   ''' Rebuilds the plot for one quantity named by SeriesName. When ReportPoints is zero or less,
   ''' only the axis setup runs and any existing series stay as they were. The report arrays are
   ''' read from index 1 to ReportPoints, so each one needs at least ReportPoints + 1 elements.
   ''' </summary>
   Private Sub chartPrediction_AddXY(ByVal SeriesName As String)

        InitChartPrediction()

        Dim Index As Integer

        If ReportPoints > 0 Then

            With ChartPrediction

                ' Existing series are removed first, because adding a series whose name is already
                ' in the collection throws. This lets repeated calls replace the previous plot.
                If .Series.IndexOf("Rate") > -1 Then .Series.RemoveAt(.Series.IndexOf("Rate"))
                If .Series.IndexOf("Cumulative") > -1 Then .Series.RemoveAt(.Series.IndexOf("Cumulative"))

                .Series.Add("Rate")
                .Series.Add("Cumulative")

                ' With CalcFrequency zero, the rate columns get only the shadow. Any other value
                ' adds a 1-pixel border, the gradient and the border colour from settings.
                If CalcFrequency = 0 Then
                    .Series("Rate").IsVisibleInLegend = True
                    .Series("Rate").ChartType = DataVisualization.Charting.SeriesChartType.Column
                    .Series("Rate").XValueType = DataVisualization.Charting.ChartValueType.Date
                    .Series("Rate").YAxisType = DataVisualization.Charting.AxisType.Primary
                    'series style
                    '----------------
                    .Series("Rate").ShadowOffset = SeriesShadowOffset
                Else
                    .Series("Rate").IsVisibleInLegend = True
                    .Series("Rate").ChartType = DataVisualization.Charting.SeriesChartType.Column
                    .Series("Rate").BorderWidth = 1
                    .Series("Rate").XValueType = DataVisualization.Charting.ChartValueType.Date
                    .Series("Rate").YAxisType = DataVisualization.Charting.AxisType.Primary

                    'series style
                    '----------------
                    .Series("Rate").BackSecondaryColor = SeriesEndColor
                    .Series("Rate").BackGradientStyle = SeriesBackGradientType
                    .Series("Rate").BorderColor = SeriesBorderColor
                    .Series("Rate").ShadowOffset = SeriesShadowOffset

                End If

                ' The cumulative line is tied to the secondary axis, so its much larger totals do
                ' not flatten the rate columns on the primary axis.
                .Series("Cumulative").IsVisibleInLegend = True
                .Series("Cumulative").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Cumulative").BorderWidth = 2
                ' CInt rounds MarkerSize to the nearest integer, for example 5.5 becomes 6 under
                ' banker's rounding.
                .Series("Cumulative").MarkerSize = CInt(MarkerSize)
                .Series("Cumulative").XValueType = DataVisualization.Charting.ChartValueType.Date
                .Series("Cumulative").YAxisType = DataVisualization.Charting.AxisType.Secondary

                .Series("Cumulative").ShadowOffset = SeriesShadowOffset

                ' SeriesName must match one of these strings exactly. An unmatched name leaves
                ' default series colours and the generic titles, and the loop below adds no
                ' points, so both series stay empty.
                If SeriesName = "Oil Production" Then

                    .Series("Rate").Color = SelectColorOilRate
                    .Series("Cumulative").Color = SelectColorCum

                    .ChartAreas("Default").AxisY.Title = "Oil Production Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Oil Production"

                ElseIf SeriesName = "Water Production" Then

                    .Series("Rate").Color = SelectColorWaterRate
                    .Series("Cumulative").Color = SelectColorCum

                    .ChartAreas("Default").AxisY.Title = "Water Production Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Water Production"

                ElseIf SeriesName = "Liquid Production" Then

                    .Series("Rate").Color = SelectColorLiquidRate
                    .Series("Cumulative").Color = SelectColorCum

                    .ChartAreas("Default").AxisY.Title = "Liquid Production Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Liquid Production"

                ElseIf SeriesName = "Waste Gas Production" Then

                    ' SelectColorCO2Rate, and SelectColorCO2InjRate below, are not reloaded by
                    ' InitChartPrediction. They keep whatever value the form last gave them.
                    .Series("Rate").Color = SelectColorCO2Rate
                    .Series("Cumulative").Color = SelectColorCum

                    .ChartAreas("Default").AxisY.Title = "Waste Gas Production Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Waste Gas Production"

                ElseIf SeriesName = "Air Injection" Then

                    .Series("Rate").Color = SelectColorCO2InjRate
                    .Series("Cumulative").Color = SelectColorCum

                    .ChartAreas("Default").AxisY.Title = "Air Injection Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Air Injection"

                ElseIf SeriesName = "Water Injection" Then

                    .Series("Rate").Color = SelectColorWatInjRate
                    .Series("Cumulative").Color = SelectColorCum

                    .ChartAreas("Default").AxisY.Title = "Water Injection Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Water Injection"

                End If

                ' With ReportPoints = 3, points are added for indices 1, 2 and 3 in that order, so
                ' the X dates follow the array order.
                For Index = 1 To ReportPoints
                    If SeriesName = "Oil Production" Then

                        .Series("Rate").Points.AddXY(ReportDates(Index), ReportOilRate(Index))
                        ' Cumulative values are divided by 1000 while rates are plotted unscaled.
                        ' For example, a cumulative of 250000 is drawn as 250 on the secondary
                        ' axis.
                        .Series("Cumulative").Points.AddXY(ReportDates(Index), ReportCumOil(Index) / 1000)

                    ElseIf SeriesName = "Water Production" Then

                        .Series("Rate").Points.AddXY(ReportDates(Index), ReportWaterRate(Index))
                        .Series("Cumulative").Points.AddXY(ReportDates(Index), ReportCumWater(Index) / 1000)

                    ElseIf SeriesName = "Liquid Production" Then

                        ' Liquid is derived as oil plus water. For example, an oil rate of 120 and
                        ' a water rate of 80 give 200, and cumulatives of 50000 and 30000 give
                        ' (50000 + 30000) / 1000 = 80.
                        .Series("Rate").Points.AddXY(ReportDates(Index), ReportOilRate(Index) + ReportWaterRate(Index))
                        .Series("Cumulative").Points.AddXY(ReportDates(Index), (ReportCumOil(Index) + ReportCumWater(Index)) / 1000)

                    ElseIf SeriesName = "Waste Gas Production" Then

                        .Series("Rate").Points.AddXY(ReportDates(Index), ReportWasteGas(Index))
                        .Series("Cumulative").Points.AddXY(ReportDates(Index), ReportCumWasteGas(Index) / 1000)

                    ElseIf SeriesName = "Air Injection" Then

                        .Series("Rate").Points.AddXY(ReportDates(Index), ReportAirInj(Index))
                        .Series("Cumulative").Points.AddXY(ReportDates(Index), ReportCumAirInj(Index) / 1000)

                    ElseIf SeriesName = "Water Injection" Then

                        .Series("Rate").Points.AddXY(ReportDates(Index), ReportWaterInj(Index))
                        .Series("Cumulative").Points.AddXY(ReportDates(Index), ReportCumWaterInj(Index) / 1000)

                    End If
                Next

                ' Resetting the auto values makes the axes recompute their ranges from the newly
                ' added points rather than keeping the previous plot's scale.
                .Invalidate()
                .ResetAutoValues()
                .Refresh()

                ' After the refresh, the X minimum is set back to NaN, meaning automatic, and the
                ' secondary axis is made to start from zero. This overrides the False that
                ' InitChartPrediction set.
                .ChartAreas("Default").AxisX.IsStartedFromZero = False
                .ChartAreas("Default").AxisY2.IsStartedFromZero = True
                .ChartAreas("Default").AxisX.Minimum = Double.NaN
                .ChartAreas("Default").AxisY2.IsStartedFromZero = True

                ' The chart is shown only once it has been filled with data.
                .Visible = True

            End With
        End If

    End Sub

   ''' <summary>
   ''' Prepares the same chart for a numeric X axis. X starts from zero, Y does not, and X labels
   ''' show two decimals. Colours and series styles are reloaded from My.Settings exactly as in
   ''' InitChartPrediction.
   ''' </summary>
   Private Sub InitChartPrediction2()

        With ChartPrediction
            .ChartAreas("Default").AxisX.RoundAxisValues()
            .ChartAreas("Default").AxisY.RoundAxisValues()
            .ChartAreas("Default").AxisX.IsStartedFromZero = True
            .ChartAreas("Default").AxisY.IsStartedFromZero = False
            .ChartAreas("Default").AxisY2.IsStartedFromZero = False

            ' "F2" formats X labels with two decimals, for example 3.14159 is shown as 3.14.
            .ChartAreas("Default").AxisX.LabelStyle.Format = "F2"

            .Legends("Default").LegendStyle = DataVisualization.Charting.LegendStyle.Row

            .ChartAreas("Default").AxisY.Title = "Production / Injection Rate"
            .ChartAreas("Default").AxisY2.Title = "Cumulative"
        End With

        SelectColorOilRate = My.Settings.ColorOilRate
        SelectColorWaterRate = My.Settings.ColorWaterRate
        SelectColorLiquidRate = My.Settings.ColorLiquidRate
        SelectColorWatInjRate = My.Settings.ColorWatInjRate
        SelectColorCum = My.Settings.ColorCum

        'Series Grafik
        SeriesBackGradientType = CType(My.Settings.SeriesBackGradientType, DataVisualization.Charting.GradientStyle)
        SeriesShadowOffset = My.Settings.SeriesShadowOffset
        SeriesEndColor = My.Settings.SeriesEndColor
        SeriesBorderColor = My.Settings.SeriesBorderColor

    End Sub

#End Region

End Class
