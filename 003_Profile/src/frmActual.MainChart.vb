' Rebuilds chartMain for the view picked in cboMainChart and fills it from per-period arrays that
' are read from index 1 to NoPoints, such as CalcDates, the PD, CD and cumulative volume arrays,
' CalcWatercut, CalcGOR and CalcCGR. Each call removes the named series, adds them back, and sets
' the X axis to dates or numbers depending on CalcFrequency and the view. It then styles the
' series, enables only those for the view, seeds an invisible first point and plots the data. Last
' it picks a linear or logarithmic Y axis from ActualYAxisUnits and repaints. These arrays,
' InPlace, NoNpPoints, NpN and FW are shared form state and must be filled before the call.
#Region "Imports"

Imports System
Imports System.Drawing.Color
Imports System.Data.OleDb
Imports Profile.Utilities
Imports Profile.Calculations
Imports Profile.ModGraph
Imports Profile.Statistics
Imports DevComponents.DotNetBar
Imports System.Windows.Forms.DataVisualization.Charting

#End Region

Partial Public Class frmActual
    Inherits System.Windows.Forms.Form

#Region "Graph History Charts"

    ''' <summary>
    ''' Builds every series afresh on each call, so nothing plotted by an earlier call survives.
    ''' Views 0 to 3 plot rate and cumulative volume against CalcDates. Views 4 to 7 plot a ratio
    ''' against cumulative volume or recovery.
    ''' </summary>
    Private Sub chartMain_AddXY(ByVal NoPoints As Int32, ByVal CalcFrequency As String)

        ' When NoPoints is zero or negative nothing runs. The chart keeps whatever series and
        ' points it already had and is not cleared.
        If NoPoints > 0 Then

            With Me.chartMain

                ' Each named series is removed before it is added again, because Series.Add with a
                ' name that already exists throws an ArgumentException. A series added fresh also
                ' starts with default settings, which is why all the styling below is repeated on
                ' every call.
                If .Series.IndexOf("PD Rate") > -1 Then .Series.RemoveAt(.Series.IndexOf("PD Rate"))
                If .Series.IndexOf("CD Rate") > -1 Then .Series.RemoveAt(.Series.IndexOf("CD Rate"))
                If .Series.IndexOf("Cumulative") > -1 Then .Series.RemoveAt(.Series.IndexOf("Cumulative"))
                If .Series.IndexOf("GOR") > -1 Then .Series.RemoveAt(.Series.IndexOf("GOR"))
                If .Series.IndexOf("CGR") > -1 Then .Series.RemoveAt(.Series.IndexOf("CGR"))
                If .Series.IndexOf("Watercut") > -1 Then .Series.RemoveAt(.Series.IndexOf("Watercut"))
                ' The fitted curve is removed here for every view, but only view 5 adds it back.
                ' Switching to any other view therefore drops it.
                If .Series.IndexOf("Fitted Curve") > -1 Then .Series.RemoveAt(.Series.IndexOf("Fitted Curve"))

                ' Only these six series are created here. "Fitted Curve" is created later and only
                ' under view 5 when NoNpPoints is above zero.
                .Series.Add("PD Rate")
                .Series.Add("CD Rate")
                .Series.Add("Cumulative")
                .Series.Add("GOR")
                .Series.Add("CGR")
                .Series.Add("Watercut")

                ' Only these five frequency strings can give a date X axis. Any other value always
                ' takes the numeric branch below. The rate loops for views 0 to 3 are guarded by
                ' the same test, so with another frequency those views get only their seed points.
                If CalcFrequency = "CalendarMonthly" Or CalcFrequency = "CalendarSemiAnnual" Or CalcFrequency = "CalendarAnnual" Or CalcFrequency = "NormSemiAnnual" Or CalcFrequency = "NormAnnual" Then

                    ' Indexes 0 to 3 are the rate views, which use time on X. Indexes 4 to 7 use
                    ' cumulative volume or recovery on X and so need a numeric axis. A
                    ' SelectedIndex of -1, meaning nothing is selected, also passes this test.
                    If Me.cboMainChart.SelectedIndex <= 3 Then

                        .Series("PD Rate").XValueType = DataVisualization.Charting.ChartValueType.Date
                        .Series("CD Rate").XValueType = DataVisualization.Charting.ChartValueType.Date
                        .Series("Cumulative").XValueType = DataVisualization.Charting.ChartValueType.Date
                        .Series("GOR").XValueType = DataVisualization.Charting.ChartValueType.Date
                        .Series("CGR").XValueType = DataVisualization.Charting.ChartValueType.Date
                        .Series("Watercut").XValueType = DataVisualization.Charting.ChartValueType.Date
                        ' RoundAxisValues asks the chart to round the automatic axis minimum,
                        ' maximum and interval to tidy numbers.
                        .ChartAreas("ChartArea1").AxisX.RoundAxisValues()
                        .ChartAreas("ChartArea1").AxisY.RoundAxisValues()

                        ' On a date axis a zero start would reach back to the OLE automation date
                        ' zero, so the X axis is left free to begin near the first date. Both Y
                        ' axes still start at zero.
                        .ChartAreas("ChartArea1").AxisX.IsStartedFromZero = False
                        .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = True
                        .ChartAreas("ChartArea1").AxisY2.IsStartedFromZero = True
                        .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F2"
                        .ChartAreas("ChartArea1").AxisY2.LabelStyle.Format = "F2"
                        ' Label spacing stays automatic, while the grid lines and tick marks use
                        ' month units. Labels show a three-letter month and a four-digit year.
                        .ChartAreas("ChartArea1").AxisX.IntervalType = DateTimeIntervalType.Auto
                        .ChartAreas("ChartArea1").AxisX.MajorGrid.IntervalType = DateTimeIntervalType.Months
                        .ChartAreas("ChartArea1").AxisX.MajorTickMark.IntervalType = DateTimeIntervalType.Months
                        .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "MMM-yyyy"
                    
                    Else

                        ' Numeric X for views 4 to 7 under a calendar frequency. These views plot
                        ' cumulative volume in millions or a recovery fraction on X, so the X
                        ' labels also use two decimals.
                        .Series("PD Rate").XValueType = DataVisualization.Charting.ChartValueType.Double
                        .Series("CD Rate").XValueType = DataVisualization.Charting.ChartValueType.Double
                        .Series("Cumulative").XValueType = DataVisualization.Charting.ChartValueType.Double
                        .Series("GOR").XValueType = DataVisualization.Charting.ChartValueType.Double
                        .Series("CGR").XValueType = DataVisualization.Charting.ChartValueType.Double
                        .Series("Watercut").XValueType = DataVisualization.Charting.ChartValueType.Double
                        .ChartAreas("ChartArea1").AxisX.RoundAxisValues()
                        .ChartAreas("ChartArea1").AxisY.RoundAxisValues()

                        .ChartAreas("ChartArea1").AxisX.IsStartedFromZero = True
                        .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = True
                        .ChartAreas("ChartArea1").AxisY2.IsStartedFromZero = True
                        .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F2"
                        .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F2"
                        .ChartAreas("ChartArea1").AxisY2.LabelStyle.Format = "F2"

                    End If

                Else

                    ' Any frequency outside the five listed gets a numeric X axis in every view.
                    ' This is the same setup as the branch for views 4 to 7 above.
                    .Series("PD Rate").XValueType = DataVisualization.Charting.ChartValueType.Double
                    .Series("CD Rate").XValueType = DataVisualization.Charting.ChartValueType.Double
                    .Series("Cumulative").XValueType = DataVisualization.Charting.ChartValueType.Double
                    .Series("GOR").XValueType = DataVisualization.Charting.ChartValueType.Double
                    .Series("CGR").XValueType = DataVisualization.Charting.ChartValueType.Double
                    .Series("Watercut").XValueType = DataVisualization.Charting.ChartValueType.Double
                    .ChartAreas("ChartArea1").AxisX.RoundAxisValues()
                    .ChartAreas("ChartArea1").AxisY.RoundAxisValues()
                    .ChartAreas("ChartArea1").AxisX.IsStartedFromZero = True
                    .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = True
                    .ChartAreas("ChartArea1").AxisY2.IsStartedFromZero = True
                    .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F2"
                    .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F2"
                    .ChartAreas("ChartArea1").AxisY2.LabelStyle.Format = "F2"

                End If

                ' The PD Rate style does not depend on the view. Its colour always comes from
                ' SelectPDRateColor rather than from the fluid colours used for CD Rate and
                ' Cumulative.
                .Series("PD Rate").IsVisibleInLegend = True
                .Series("PD Rate").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("PD Rate").MarkerStyle = DataVisualization.Charting.MarkerStyle.Diamond
                .Series("PD Rate").BorderWidth = 1
                .Series("PD Rate").MarkerSize = MarkerSize
                .Series("PD Rate").Color = SelectPDRateColor
                .Series("PD Rate").ShadowOffset = 1

                .Series("CD Rate").IsVisibleInLegend = True

                ' CD Rate is drawn as a line with cross markers only for CalendarMonthly. Every
                ' other frequency draws it as black-bordered columns with a gradient fill and
                ' shadow taken from the form's Series* settings.
                If CalcFrequency = "CalendarMonthly" Then

                    .Series("CD Rate").ChartType = DataVisualization.Charting.SeriesChartType.Line
                    .Series("CD Rate").MarkerStyle = DataVisualization.Charting.MarkerStyle.Cross
                    .Series("CD Rate").BorderWidth = 2
                    .Series("CD Rate").MarkerSize = MarkerSize
                    .Series("CD Rate").ShadowOffset = 1
                    .Series("Cumulative").ShadowOffset = 1

                Else
                    .Series("CD Rate").ChartType = DataVisualization.Charting.SeriesChartType.Column
                    .Series("CD Rate").BorderWidth = 1
                    .Series("CD Rate").BorderColor = System.Drawing.Color.Black
                    .Series("CD Rate").BackSecondaryColor = SeriesEndColor
                    .Series("CD Rate").BackGradientStyle = SeriesBackGradientType
                    ' This assignment comes after the black border set above, so SeriesBorderColor
                    ' is the border colour that remains.
                    .Series("CD Rate").BorderColor = SeriesBorderColor
                    .Series("CD Rate").ShadowOffset = SeriesShadowOffset
                    .Series("Cumulative").ShadowOffset = SeriesShadowOffset
                End If

                ' Each view gives the CD Rate and Cumulative series the colour of its fluid and
                ' enables exactly the series it plots. An index outside 0 to 7, such as -1,
                ' matches no branch, so every series keeps the default Enabled value of True.
                If Me.cboMainChart.SelectedIndex = 0 Then 'Oil
                    .Series("CD Rate").Color = OilColor
                    .Series("Cumulative").Color = OilColor
                    .Series("PD Rate").Enabled = True
                    .Series("CD Rate").Enabled = True
                    .Series("Cumulative").Enabled = True
                    .Series("GOR").Enabled = False
                    .Series("CGR").Enabled = False
                    .Series("Watercut").Enabled = False
                ElseIf Me.cboMainChart.SelectedIndex = 1 Then 'Gas
                    .Series("CD Rate").Color = GasColor
                    .Series("Cumulative").Color = GasColor
                    .Series("PD Rate").Enabled = True
                    .Series("CD Rate").Enabled = True
                    .Series("Cumulative").Enabled = True
                    .Series("GOR").Enabled = False
                    .Series("CGR").Enabled = False
                    .Series("Watercut").Enabled = False
                ElseIf Me.cboMainChart.SelectedIndex = 2 Then 'Water
                    .Series("CD Rate").Color = WaterProdColor
                    .Series("Cumulative").Color = WaterProdColor
                    .Series("PD Rate").Enabled = True
                    .Series("CD Rate").Enabled = True
                    .Series("Cumulative").Enabled = True
                    .Series("GOR").Enabled = False
                    .Series("CGR").Enabled = False
                    .Series("Watercut").Enabled = False
                ElseIf Me.cboMainChart.SelectedIndex = 3 Then 'Liquid
                    .Series("CD Rate").Color = LiquidColor
                    .Series("Cumulative").Color = LiquidColor
                    .Series("PD Rate").Enabled = True
                    .Series("CD Rate").Enabled = True
                    .Series("Cumulative").Enabled = True
                    .Series("GOR").Enabled = False
                    .Series("CGR").Enabled = False
                    .Series("Watercut").Enabled = False
                ElseIf Me.cboMainChart.SelectedIndex = 4 Or Me.cboMainChart.SelectedIndex = 5 Then 'Watercut
                    .Series("Watercut").Color = WaterProdColor
                    .Series("PD Rate").Enabled = False
                    .Series("CD Rate").Enabled = False
                    .Series("Cumulative").Enabled = False
                    .Series("GOR").Enabled = False
                    .Series("CGR").Enabled = False
                    .Series("Watercut").Enabled = True
                ElseIf Me.cboMainChart.SelectedIndex = 6 Then 'GOR
                    .Series("GOR").Color = GasColor
                    .Series("PD Rate").Enabled = False
                    .Series("CD Rate").Enabled = False
                    .Series("Cumulative").Enabled = False
                    .Series("GOR").Enabled = True
                    .Series("CGR").Enabled = False
                    .Series("Watercut").Enabled = False
                ElseIf Me.cboMainChart.SelectedIndex = 7 Then 'CGR
                    .Series("CGR").Color = GasColor
                    .Series("PD Rate").Enabled = False
                    .Series("CD Rate").Enabled = False
                    .Series("Cumulative").Enabled = False
                    .Series("GOR").Enabled = False
                    .Series("CGR").Enabled = True
                    .Series("Watercut").Enabled = False
                End If

                ' Cumulative goes on the secondary Y axis so its values, in millions, get their
                ' own scale. Otherwise they would share one axis with the rates and flatten them.
                .Series("Cumulative").IsVisibleInLegend = True
                .Series("Cumulative").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Cumulative").MarkerStyle = DataVisualization.Charting.MarkerStyle.None
                .Series("Cumulative").BorderWidth = 2
                .Series("Cumulative").MarkerSize = MarkerSize
                .Series("Cumulative").YAxisType = DataVisualization.Charting.AxisType.Secondary
                .Series("Cumulative").ShadowOffset = 1

                ' The ratio series are left out of the legend, while PD Rate, CD Rate and
                ' Cumulative stay in it.
                .Series("Watercut").IsVisibleInLegend = False
                .Series("Watercut").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Watercut").MarkerStyle = DataVisualization.Charting.MarkerStyle.Cross
                .Series("Watercut").BorderWidth = 2
                .Series("Watercut").MarkerSize = MarkerSize
                .Series("Watercut").ShadowOffset = 1

                .Series("GOR").IsVisibleInLegend = False
                .Series("GOR").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("GOR").MarkerStyle = DataVisualization.Charting.MarkerStyle.Cross
                .Series("GOR").BorderWidth = 2
                .Series("GOR").MarkerSize = MarkerSize
                .Series("GOR").ShadowOffset = 1

                .Series("CGR").IsVisibleInLegend = False
                .Series("CGR").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("CGR").MarkerStyle = DataVisualization.Charting.MarkerStyle.Cross
                .Series("CGR").BorderWidth = 2
                .Series("CGR").MarkerSize = MarkerSize
                .Series("CGR").ShadowOffset = 1

                '-----First Point to make sure Series X axis begins from 0.0

                .Series("PD Rate").Points.AddXY(CalcDates(1), New Object() {0.001})
                Dim dp1 As DataVisualization.Charting.DataPoint = .Series("PD Rate").Points(0)
                dp1.MarkerStyle = DataVisualization.Charting.MarkerStyle.None
                dp1.MarkerSize = 0
                dp1.MarkerColor = System.Drawing.Color.Transparent
                dp1.BorderWidth = 0
                ' Setting the local to Nothing only drops this variable's reference. The point
                ' itself stays in the series.
                dp1 = Nothing

                ' Cumulative gets the same seed point as PD Rate. CD Rate gets none, so its first
                ' data point is at index 0.
                .Series("Cumulative").Points.AddXY(CalcDates(1), New Object() {0.001})
                Dim dp2 As DataVisualization.Charting.DataPoint = .Series("Cumulative").Points(0)
                dp2.MarkerStyle = DataVisualization.Charting.MarkerStyle.None
                dp2.MarkerSize = 0
                dp2.MarkerColor = System.Drawing.Color.Transparent
                dp2.BorderWidth = 0
                dp2 = Nothing

                ' The ratio series use a numeric seed at X = 0.001 because their X is cumulative
                ' volume or recovery, not a date. These seeds are added in every view, even when
                ' the series is disabled.
                .Series("Watercut").Points.AddXY(0.001, 0.001)
                Dim dp3 As DataVisualization.Charting.DataPoint = .Series("Watercut").Points(0)
                dp3.MarkerStyle = DataVisualization.Charting.MarkerStyle.None
                dp3.MarkerSize = 0
                dp3.MarkerColor = System.Drawing.Color.Transparent
                dp3.BorderWidth = 0
                dp3 = Nothing

                .Series("GOR").Points.AddXY(0.001, 0.001)
                Dim dp4 As DataVisualization.Charting.DataPoint = .Series("GOR").Points(0)
                dp4.MarkerStyle = DataVisualization.Charting.MarkerStyle.None
                dp4.MarkerSize = 0
                dp4.MarkerColor = System.Drawing.Color.Transparent
                dp4.BorderWidth = 0
                dp4 = Nothing

                .Series("CGR").Points.AddXY(0.001, 0.001)
                Dim dp5 As DataVisualization.Charting.DataPoint = .Series("CGR").Points(0)
                dp5.MarkerStyle = DataVisualization.Charting.MarkerStyle.None
                dp5.MarkerSize = 0
                dp5.MarkerColor = System.Drawing.Color.Transparent
                dp5.BorderWidth = 0
                dp5 = Nothing

                '-----End of First Point to make sure Series X axis begins from 0.0
                'Now add points

                .ChartAreas("ChartArea1").AxisX.Title = ""

                ' Views 0 to 3 share one pattern. Each period adds one point to PD Rate, one to CD
                ' Rate and one to Cumulative at CalcDates(I), so the three series stay aligned
                ' point for point.
                If Me.cboMainChart.SelectedIndex = 0 Then 'Oil

                    .ChartAreas("ChartArea1").AxisY.Title = "Oil Production Rate"
                    .ChartAreas("ChartArea1").AxisY2.Title = "Cumulative Oil Production"

                    If CalcFrequency = "CalendarMonthly" Or CalcFrequency = "CalendarSemiAnnual" Or CalcFrequency = "CalendarAnnual" Or CalcFrequency = "NormSemiAnnual" Or CalcFrequency = "NormAnnual" Then
                        For I As Int32 = 1 To NoPoints

                            ' A rate of zero or below is plotted as NaN instead of its value. The
                            ' chart treats this as an empty point, and it never lands on a
                            ' logarithmic axis. This happens whether the axis is linear or
                            ' logarithmic.
                            If CalcPDOilRate(I) > 0 Then
                                .Series("PD Rate").Points.AddXY(CalcDates(I), New Object() {CalcPDOilRate(I)})
                            Else
                                .Series("PD Rate").Points.AddXY(CalcDates(I), New Object() {Double.NaN})
                            End If

                            If CalcCDOilRate(I) > 0 Then
                                .Series("CD Rate").Points.AddXY(CalcDates(I), New Object() {CalcCDOilRate(I)})
                            Else
                                .Series("CD Rate").Points.AddXY(CalcDates(I), New Object() {Double.NaN})
                            End If

                            If CalcCumOilVolume(I) > 0 Then
                                ' Cumulative volume is shown in millions. For example, 2,500,000
                                ' becomes 2.5 on the secondary axis, and a cumulative of zero
                                ' becomes NaN.
                                .Series("Cumulative").Points.AddXY(CalcDates(I), New Object() {CalcCumOilVolume(I) / 1000000})
                            Else
                                .Series("Cumulative").Points.AddXY(CalcDates(I), New Object() {Double.NaN})
                            End If

                        Next I
                    End If

                ElseIf Me.cboMainChart.SelectedIndex = 1 Then ' Gas

                    .ChartAreas("ChartArea1").AxisY.Title = "Gas Production Rate"
                    .ChartAreas("ChartArea1").AxisY2.Title = "Cumulative Gas Production"

                    If CalcFrequency = "CalendarMonthly" Or CalcFrequency = "CalendarSemiAnnual" Or CalcFrequency = "CalendarAnnual" Or CalcFrequency = "NormSemiAnnual" Or CalcFrequency = "NormAnnual" Then
                        For I As Int32 = 1 To NoPoints

                            If CalcPDGasRate(I) > 0 Then
                                .Series("PD Rate").Points.AddXY(CalcDates(I), New Object() {CalcPDGasRate(I)})
                            Else
                                .Series("PD Rate").Points.AddXY(CalcDates(I), New Object() {Double.NaN})
                            End If

                            If CalcCDGasRate(I) > 0 Then
                                .Series("CD Rate").Points.AddXY(CalcDates(I), New Object() {CalcCDGasRate(I)})
                            Else
                                .Series("CD Rate").Points.AddXY(CalcDates(I), New Object() {Double.NaN})
                            End If

                            If CalcCumGasVolume(I) > 0 Then
                                .Series("Cumulative").Points.AddXY(CalcDates(I), New Object() {CalcCumGasVolume(I) / 1000000})
                            Else
                                .Series("Cumulative").Points.AddXY(CalcDates(I), New Object() {Double.NaN})
                            End If

                        Next I
                    End If

                ElseIf Me.cboMainChart.SelectedIndex = 2 Then ' Water

                    .ChartAreas("ChartArea1").AxisY.Title = "Water Production Rate"
                    .ChartAreas("ChartArea1").AxisY2.Title = "Cumulative Water Production"

                    If CalcFrequency = "CalendarMonthly" Or CalcFrequency = "CalendarSemiAnnual" Or CalcFrequency = "CalendarAnnual" Or CalcFrequency = "NormSemiAnnual" Or CalcFrequency = "NormAnnual" Then
                        For I As Int32 = 1 To NoPoints

                            If CalcPDWaterRate(I) > 0 Then
                                .Series("PD Rate").Points.AddXY(CalcDates(I), New Object() {CalcPDWaterRate(I)})
                            Else
                                .Series("PD Rate").Points.AddXY(CalcDates(I), New Object() {Double.NaN})
                            End If

                            If CalcCDWaterRate(I) > 0 Then
                                .Series("CD Rate").Points.AddXY(CalcDates(I), New Object() {CalcCDWaterRate(I)})
                            Else
                                .Series("CD Rate").Points.AddXY(CalcDates(I), New Object() {Double.NaN})
                            End If

                            If CalcCumWaterVolume(I) > 0 Then
                                .Series("Cumulative").Points.AddXY(CalcDates(I), New Object() {CalcCumWaterVolume(I) / 1000000})
                            Else
                                .Series("Cumulative").Points.AddXY(CalcDates(I), New Object() {Double.NaN})
                            End If

                        Next I
                    End If

                ElseIf Me.cboMainChart.SelectedIndex = 3 Then ' Liquid

                    .ChartAreas("ChartArea1").AxisY.Title = "Liquid Production Rate"
                    .ChartAreas("ChartArea1").AxisY2.Title = "Cumulative Liquid Production"

                    If CalcFrequency = "CalendarMonthly" Or CalcFrequency = "CalendarSemiAnnual" Or CalcFrequency = "CalendarAnnual" Or CalcFrequency = "NormSemiAnnual" Or CalcFrequency = "NormAnnual" Then
                        For I As Int32 = 1 To NoPoints

                            If CalcPDLiquidRate(I) > 0 Then
                                .Series("PD Rate").Points.AddXY(CalcDates(I), New Object() {CalcPDLiquidRate(I)})
                            Else
                                .Series("PD Rate").Points.AddXY(CalcDates(I), New Object() {Double.NaN})
                            End If

                            If CalcCDLiquidRate(I) > 0 Then
                                .Series("CD Rate").Points.AddXY(CalcDates(I), New Object() {CalcCDLiquidRate(I)})
                            Else
                                .Series("CD Rate").Points.AddXY(CalcDates(I), New Object() {Double.NaN})
                            End If

                            If CalcCumLiquidVolume(I) > 0 Then
                                .Series("Cumulative").Points.AddXY(CalcDates(I), New Object() {CalcCumLiquidVolume(I) / 1000000})
                            Else
                                .Series("Cumulative").Points.AddXY(CalcDates(I), New Object() {Double.NaN})
                            End If

                        Next I
                    End If

                ElseIf Me.cboMainChart.SelectedIndex = 4 Then ' Watercut

                    ' The X axis title is cleared before the views and set only in views 4 to 7.
                    ' The rate views keep it blank.
                    .ChartAreas("ChartArea1").AxisX.Title = "Cumulative Oil"
                    .ChartAreas("ChartArea1").AxisY.Title = "Watercut"
                    .ChartAreas("ChartArea1").AxisY2.Title = ""

                    For I As Int32 = 1 To NoPoints
                        ' Unlike the rate views, watercut values are plotted as they are on a linear
                        ' axis. Non-positive values become NaN only on a logarithmic axis.
                        .Series("Watercut").Points.AddXY(CalcCumOilVolume(I) / 1000000, If(CalcWatercut(I) > 0 Or ActualYAxisUnits = "Linear", CalcWatercut(I), Double.NaN))
                    Next I

                ElseIf Me.cboMainChart.SelectedIndex = 5 Then ' Oil Recovery vs. Watercut

                    .ChartAreas("ChartArea1").AxisX.Title = "Oil Recovery"
                    .ChartAreas("ChartArea1").AxisY.Title = "Watercut"
                    .ChartAreas("ChartArea1").AxisY2.Title = ""

                    For I As Int32 = 1 To NoPoints
                        ' X is cumulative oil in millions divided by InPlace, so InPlace must be
                        ' in the same millions unit to give a fraction. For example, 3,000,000
                        ' cumulative with InPlace = 30 gives 3 / 30 = 0.1.
                        .Series("Watercut").Points.AddXY(CalcCumOilVolume(I) / 1000000 / InPlace, If(CalcWatercut(I) > 0 Or ActualYAxisUnits = "Linear", CalcWatercut(I), Double.NaN))
                    Next I

                    ' The fitted curve is drawn only when NoNpPoints is above zero. Its points are
                    ' read from NpN and FW at indexes 1 to NoNpPoints, and it gets no seed point.
                    ' It is a spline with cross markers in the liquid colour, plotted over the
                    ' watercut points.
                    If NoNpPoints > 0 Then

                        If .Series.IndexOf("Fitted Curve") > -1 Then .Series.RemoveAt(.Series.IndexOf("Fitted Curve"))
                        .Series.Add("Fitted Curve")
                        .Series("Fitted Curve").ChartType = DataVisualization.Charting.SeriesChartType.Spline

                        .Series("Fitted Curve").MarkerStyle = DataVisualization.Charting.MarkerStyle.Cross
                        .Series("Fitted Curve").BorderWidth = 2
                        .Series("Fitted Curve").MarkerSize = MarkerSize
                        .Series("Fitted Curve").Color = LiquidColor

                        For I As Int32 = 1 To NoNpPoints
                            .Series("Fitted Curve").Points.AddXY(NpN(I), FW(I))
                        Next I

                    End If

                ElseIf Me.cboMainChart.SelectedIndex = 6 Then ' GOR

                    .ChartAreas("ChartArea1").AxisX.Title = "Cumulative Oil"
                    .ChartAreas("ChartArea1").AxisY.Title = "Gas Oil Ratio"
                    .ChartAreas("ChartArea1").AxisY2.Title = ""

                    For I As Int32 = 1 To NoPoints
                        ' GOR is plotted against cumulative oil in millions. As with watercut, a
                        ' non-positive ratio is kept on a linear axis and becomes NaN otherwise.
                        .Series("GOR").Points.AddXY(CalcCumOilVolume(I) / 1000000, If(CalcGOR(I) > 0 Or ActualYAxisUnits = "Linear", CalcGOR(I), Double.NaN))
                    Next I

                ElseIf Me.cboMainChart.SelectedIndex = 7 Then ' CGR

                    ' CGR differs from the other ratio views: its X is cumulative gas in millions,
                    ' read from CalcCumGasVolume.
                    .ChartAreas("ChartArea1").AxisX.Title = "Cumulative Gas"
                    .ChartAreas("ChartArea1").AxisY.Title = "Condensate Oil Ratio"
                    .ChartAreas("ChartArea1").AxisY2.Title = ""

                    For I As Int32 = 1 To NoPoints
                        .Series("CGR").Points.AddXY(CalcCumGasVolume(I) / 1000000, If(CalcCGR(I) > 0 Or ActualYAxisUnits = "Linear", CalcCGR(I), Double.NaN))
                    Next I

                End If

                ' Only the exact string "Linear" gives a linear primary Y axis. Any other value,
                ' including an empty one, makes it logarithmic. The secondary axis used by
                ' Cumulative is not changed here. This is set after the points are added, and the
                ' seed values of 0.001 and the NaN substitutions above let the log axis accept the
                ' data.
                If ActualYAxisUnits = "Linear" Then
                    .ChartAreas("ChartArea1").AxisY.IsLogarithmic = False
                Else
                    .ChartAreas("ChartArea1").AxisY.IsLogarithmic = True
                End If

                ' Invalidate marks the chart for repainting. ResetAutoValues makes the chart
                ' recompute its automatic axis ranges and intervals from the new points instead of
                ' keeping those from the previous data. Refresh then repaints at once.
                .Invalidate()
                .ResetAutoValues()
                .Refresh()

                ' The chart is shown after a call has filled it with points. A call with NoPoints
                ' of zero returns early and never reaches this step.
                If .Visible = False Then
                    .Visible = True
                End If

                ' Repaints the whole form so the controls around the chart redraw with the new
                ' chart.
                Me.Refresh()

            End With

        End If

    End Sub

#End Region

End Class
