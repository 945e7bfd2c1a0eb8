' Builds three charts on the form from arrays filled elsewhere: a date-based prediction chart of
' rates and cumulatives, a fractional-flow chart that is either a double plot or a Welge plot, and
' a layer profile chart. Each builder first deletes any series with the names it is about to use
' and then adds them again, so it can be called repeatedly without throwing on duplicate names.
' Series are then styled from shared colour, marker, size and shadow settings and filled point by
' point from 1-based history and calculation arrays or 0-based layer arrays. Each builder finishes
' by recomputing axis ranges and redrawing the chart.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1FlexGrid.Classic
Imports C1.C1Excel
Imports C1.C1Pdf
Imports System.Windows.Forms.DataVisualization.Charting

Partial Friend Class frmLayeredFracFlow
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    'Zoom reset of the prediction chart
    Private Sub ChartPrediction_AxisScrollBarClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ScrollBarEventArgs) Handles ChartPrediction.AxisScrollBarClicked
        ' Only the zoom-reset button is intercepted; every other scroll bar button falls through
        ' to the chart's default scrolling behaviour.
        If e.ButtonType = ScrollBarButtonType.ZoomReset Then
            ' Marking the event handled stops the chart from running its own reset as well, so the
            ' two explicit resets below are the only ones applied, to the primary X and Y views.
            e.IsHandled = True
            Me.ChartPrediction.ChartAreas("ChartArea1").AxisX.ScaleView.ZoomReset()
            Me.ChartPrediction.ChartAreas("ChartArea1").AxisY.ScaleView.ZoomReset()
        End If
    End Sub

    'Insertion of the points for the History and C&P scenario
    Private Sub chartPrediction_AddXY(ByVal SeriesName As String)
        Dim i As Integer
        ' The history part and the calculated part are independent blocks, so either can be drawn
        ' without the other; the X values in both are dates from the history and calculation
        ' arrays.
        If NoHistoryPoints > 0 Then
            'Create two new series within the chart 
            With ChartPrediction
                ' Series names must be unique in the collection, so existing series are removed
                ' before being added again; otherwise Add would fail on the second call.
                If .Series.IndexOf("History") > -1 Then .Series.RemoveAt(.Series.IndexOf("History"))
                If .Series.IndexOf("Cumulative History") > -1 Then .Series.RemoveAt(.Series.IndexOf("Cumulative History"))

                .Series.Add("History")
                .Series.Add("Cumulative History")
                'Characteristic of the History series
                With .Series("History")
                    .IsVisibleInLegend = True
                    .ChartType = SeriesChartType.Line
                    .BorderWidth = 2
                    .MarkerSize = MarkerSize
                    .XValueType = ChartValueType.Date
                    .YAxisType = AxisType.Primary
                    .ShadowOffset = SeriesShadowOffset
                    .Color = SelectColorHRate
                    .MarkerStyle = SelectMarkerHRate
                End With
                'Characteristics of the cumulative History series
                With .Series("Cumulative History")
                    ' The cumulative history shares colour and marker with the rate history and
                    ' stays out of the legend, so the legend shows a single History entry for
                    ' both.
                    .IsVisibleInLegend = False
                    .ChartType = SeriesChartType.Line
                    .BorderWidth = 2
                    .MarkerSize = MarkerSize
                    .XValueType = ChartValueType.Date
                    ' Cumulative values go on the secondary Y axis so that rates and cumulatives
                    ' can share one date axis while keeping their own scales.
                    .YAxisType = AxisType.Secondary
                    .ShadowOffset = SeriesShadowOffset
                    .Color = SelectColorHRate
                    .MarkerStyle = SelectMarkerHRate
                End With

                ' History arrays are read from index 1 to NoHistoryPoints; SeriesName picks which
                ' pair of arrays is plotted, and a name matching none of the four branches leaves
                ' both series empty.
                For i = 1 To NoHistoryPoints
                    If SeriesName = "Oil" Then
                        .Series("History").Points.AddXY(HistMonth(i), HistOilRate(i))
                        ' Cumulative volumes are divided by one million before plotting, so a
                        ' cumulative of 2,500,000 appears as 2.5 on the secondary axis.
                        .Series("Cumulative History").Points.AddXY(HistMonth(i), HistCumOilVolume(i) / 1000000)
                    ElseIf SeriesName = "Water" Then
                        .Series("History").Points.AddXY(HistMonth(i), HistWaterRate(i))
                        .Series("Cumulative History").Points.AddXY(HistMonth(i), HistCumWaterVolume(i) / 1000000)
                    ElseIf SeriesName = "Liquid" Then
                        .Series("History").Points.AddXY(HistMonth(i), HistLiquidRate(i))
                        ' Liquid cumulative history is built here as the sum of water and oil
                        ' cumulatives, whereas the calculated liquid cumulative below comes
                        ' directly from its own array.
                        .Series("Cumulative History").Points.AddXY(HistMonth(i), (HistCumWaterVolume(i) + HistCumOilVolume(i)) / 1000000)
                    ElseIf SeriesName = "WaterInjection" Then
                        .Series("History").Points.AddXY(HistMonth(i), HistWIRate(i))
                        .Series("Cumulative History").Points.AddXY(HistMonth(i), HistCumWIVolume(i) / 1000000)
                    End If
                Next i
                ' DispHRate switches both history series on or off together without removing their
                ' points.
                .Series("History").Enabled = DispHRate
                .Series("Cumulative History").Enabled = DispHRate
                ' The secondary axis is forced to start at zero only while history is shown;
                ' otherwise its minimum is left to the automatic scale.
                .ChartAreas("ChartArea1").AxisY2.IsStartedFromZero = DispHRate
            End With
        End If

        ' Runs even when there is no history, so a prediction without history still produces the
        ' Rate, Capacity and Cumulative series.
        If NumCalcPeriods > 0 Then
            With ChartPrediction
                If .Series.IndexOf("Rate") > -1 Then .Series.RemoveAt(.Series.IndexOf("Rate"))
                If .Series.IndexOf("Cumulative") > -1 Then .Series.RemoveAt(.Series.IndexOf("Cumulative"))
                If .Series.IndexOf("Capacity") > -1 Then .Series.RemoveAt(.Series.IndexOf("Capacity"))

                ' Series are drawn and listed in the order they are added, so Capacity is drawn
                ' over Rate and Cumulative over both.
                .Series.Add("Rate")
                .Series.Add("Capacity")
                .Series.Add("Cumulative")
                'Characteristic of the Rate series
                With .Series("Rate")
                    .IsVisibleInLegend = True
                    .ChartType = SeriesChartType.Line
                    .BorderWidth = 2
                    .MarkerSize = MarkerSize
                    .XValueType = ChartValueType.Date
                    .YAxisType = AxisType.Primary
                    .ShadowOffset = SeriesShadowOffset
                End With
                'Characteristics of the Cumulative series
                With .Series("Cumulative")
                    .IsVisibleInLegend = True
                    .ChartType = SeriesChartType.Line
                    .BorderWidth = 2
                    .MarkerSize = MarkerSize
                    .XValueType = ChartValueType.Date
                    .YAxisType = AxisType.Secondary
                    .ShadowOffset = SeriesShadowOffset
                End With
                'Characteristics of the Capacity series
                With .Series("Capacity")
                    .IsVisibleInLegend = True
                    .ChartType = SeriesChartType.Line
                    .BorderWidth = 2
                    .MarkerSize = MarkerSize
                    .XValueType = ChartValueType.Date
                    .YAxisType = AxisType.Primary
                    .ShadowOffset = SeriesShadowOffset
                End With

                ' Colours, markers and axis titles depend on the selected fluid; for an
                ' unrecognised SeriesName the series keep default colours and the axis titles keep
                ' whatever a previous call set.
                If SeriesName = "Oil" Then
                    .Series("Rate").Color = SelectColorOilRate
                    .Series("Cumulative").Color = SelectColorOilCum
                    .Series("Capacity").Color = SelectColorCapacity
                    .Series("Rate").MarkerStyle = SelectMarkerOilRate
                    .Series("Cumulative").MarkerStyle = SelectMarkerOilCum
                    .Series("Capacity").MarkerStyle = SelectMarkerCapacity
                    .ChartAreas("ChartArea1").AxisY.Title = "Oil Production Rate"
                    .ChartAreas("ChartArea1").AxisY2.Title = "Cumulative Oil Production"
                ElseIf SeriesName = "Water" Then
                    .Series("Rate").Color = SelectColorWaterRate
                    .Series("Cumulative").Color = SelectColorWaterCum
                    .Series("Capacity").Color = SelectColorCapacity
                    .Series("Rate").MarkerStyle = SelectMarkerWaterRate
                    .Series("Cumulative").MarkerStyle = SelectMarkerWaterCum
                    .Series("Capacity").MarkerStyle = SelectMarkerCapacity
                    .ChartAreas("ChartArea1").AxisY.Title = "Water Production Rate"
                    .ChartAreas("ChartArea1").AxisY2.Title = "Cumulative Water Production"
                ElseIf SeriesName = "Liquid" Then
                    .Series("Rate").Color = SelectColorLiquidRate
                    .Series("Cumulative").Color = SelectColorLiquidCum
                    .Series("Capacity").Color = SelectColorCapacity
                    .Series("Rate").MarkerStyle = SelectMarkerLiquidRate
                    .Series("Cumulative").MarkerStyle = SelectMarkerLiquidCum
                    .Series("Capacity").MarkerStyle = SelectMarkerCapacity
                    .ChartAreas("ChartArea1").AxisY.Title = "Liquid Production Rate"
                    .ChartAreas("ChartArea1").AxisY2.Title = "Cumulative Liquid Production"
                ElseIf SeriesName = "WaterInjection" Then
                    .Series("Rate").Color = SelectColorWatInjRate
                    .Series("Cumulative").Color = SelectColorWatInjCum
                    .Series("Capacity").Color = SelectColorCapacity
                    .Series("Rate").MarkerStyle = SelectMarkerWatInjRate
                    .Series("Cumulative").MarkerStyle = SelectMarkerWatInjCum
                    .Series("Capacity").MarkerStyle = SelectMarkerCapacity
                    .ChartAreas("ChartArea1").AxisY.Title = "Water Injection Rate"
                    .ChartAreas("ChartArea1").AxisY2.Title = "Cumulative Water Injection"
                End If

                ' Each calculation period adds one point to each of the three series at the same
                ' date, so the three series always have NumCalcPeriods points each.
                For i = 1 To NumCalcPeriods
                    If SeriesName = "Oil" Then
                        .Series("Rate").Points.AddXY(CalcDates(i), OilRate(i))
                        .Series("Capacity").Points.AddXY(CalcDates(i), OilCap(i))
                        .Series("Cumulative").Points.AddXY(CalcDates(i), OilCum(i) / 1000000)
                    ElseIf SeriesName = "Water" Then
                        .Series("Rate").Points.AddXY(CalcDates(i), WaterRate(i))
                        .Series("Capacity").Points.AddXY(CalcDates(i), WaterCap(i))
                        .Series("Cumulative").Points.AddXY(CalcDates(i), WaterCum(i) / 1000000)
                    ElseIf SeriesName = "Liquid" Then
                        .Series("Rate").Points.AddXY(CalcDates(i), LiquidRate(i))
                        .Series("Capacity").Points.AddXY(CalcDates(i), LiquidCap(i))
                        .Series("Cumulative").Points.AddXY(CalcDates(i), LiquidCum(i) / 1000000)
                    ElseIf SeriesName = "WaterInjection" Then
                        .Series("Rate").Points.AddXY(CalcDates(i), WaterInj(i))
                        .Series("Capacity").Points.AddXY(CalcDates(i), WaterInjCap(i))
                        .Series("Cumulative").Points.AddXY(CalcDates(i), WaterInjCum(i) / 1000000)
                    End If
                Next i
                ' Date labels on the X axis show a three-letter month name and a four-digit year.
                .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "MMM-yyyy"
                .Invalidate()
                ' After the point collections change, the automatic axis minimum and maximum are
                ' recalculated so the new data is not clipped to the previous ranges.
                .ResetAutoValues()
                .Refresh()
                ' The chart is made visible only here, so it appears once calculated periods
                ' exist.
                .Visible = True
            End With
        End If
    End Sub

    'Pick up the points for the Welge graph
    Private Sub chartPredWelge_AddXY(ByVal NoLayers, ByVal NoHistoryPoints, ByVal NumCalcPeriods, ByVal ChartNumber)
        ' The parameters have no declared type and are read as Object under Option Strict Off;
        ' inside this method they take precedence over any member with the same name. ChartNumber
        ' 0 selects the double plot and 1 the Welge plot, and any other value leaves the axis
        ' titles unchanged and the three series empty.
        Dim i As Integer
        If ChartNumber = 1 Then 'Welge graph
            chartPredNpN.ChartAreas("ChartArea1").AxisY.Title = "fwe [fraction]"
            chartPredNpN.ChartAreas("ChartArea1").AxisX.Title = "Swe [fraction]"
        ElseIf ChartNumber = 0 Then 'Chart Double Plot
            chartPredNpN.ChartAreas("ChartArea1").AxisY.Title = "fws [fraction]"
            chartPredNpN.ChartAreas("ChartArea1").AxisX.Title = "Npd [fraction]"
        End If

        ' All three series are removed and recreated on each call, so switching between the double
        ' plot and the Welge plot never leaves points from the other mode behind.
        With chartPredNpN
            'Create three new series within the chart 
            If .Series.IndexOf("History") > -1 Then .Series.RemoveAt(.Series.IndexOf("History"))
            If .Series.IndexOf("Layer Calculation") > -1 Then .Series.RemoveAt(.Series.IndexOf("Layer Calculation"))
            If .Series.IndexOf("Prediction") > -1 Then .Series.RemoveAt(.Series.IndexOf("Prediction"))

            .Series.Add("History")
            .Series.Add("Layer Calculation")
            .Series.Add("Prediction")
            'Characteristic of the Layer History series
            With .Series("History")
                .IsVisibleInLegend = True
                .ChartType = SeriesChartType.Line
                .BorderWidth = 2
                .MarkerSize = MarkerSize
                .ShadowOffset = SeriesShadowOffset
                .Color = SelectColorHRate
                .MarkerStyle = SelectMarkerHRate
            End With
            'Characteristics of the Layer Calculation series
            With .Series("Layer Calculation")
                .IsVisibleInLegend = True
                ' Layer results are drawn as separate markers rather than a line, so they stand
                ' apart from the history and prediction curves.
                .ChartType = SeriesChartType.Point
                .MarkerStyle = SelectMarkerLayer
                .BorderWidth = 2
                .MarkerSize = MarkerSize
                .Color = SelectColorLayer
                .ShadowOffset = SeriesShadowOffset
            End With
            'Characteristics of the Prediction series
            With .Series("Prediction")
                .IsVisibleInLegend = True
                .ChartType = SeriesChartType.Line
                .MarkerStyle = SelectMarkerPoly
                .BorderWidth = 2
                .MarkerSize = MarkerSize
                .Color = SelectColorPoly
                .ShadowOffset = SeriesShadowOffset
            End With

            ' In the double plot, history uses its own recovery and watercut arrays, while
            ' prediction recovery is derived from cumulative oil.
            If ChartNumber = 0 Then 'Double Plot
                'Create the history data series
                If NoHistoryPoints > 0 Then
                    For i = 1 To CInt(NoHistoryPoints)
                        .Series("History").Points.AddXY(HistNp(i), HistWatercut(i))
                    Next i
                End If
                'Create the prediction series
                If NumCalcPeriods > 0 Then
                    For i = 1 To CInt(NumCalcPeriods)
                        ' The X value is cumulative oil in millions divided by PredictionSTOOIP;
                        ' for example, a cumulative of 2,500,000 with PredictionSTOOIP of 10 gives
                        ' 2.5 / 10 = 0.25.
                        .Series("Prediction").Points.AddXY(OilCum(i) / 1000000 / PredictionSTOOIP, fwcut(i))
                    Next i
                End If
                'Create the layer calculation series
                If NoLayers > 0 Then
                    ' With the areal sweep box checked, the layer recovery comes from Npd_Ea
                    ' instead of Npd, while the Y values are taken from fws in both cases.
                    If chkPArealSweep.Checked = False Then
                        ' Layer arrays are 0-based and hold NoLayers + 1 entries, so with NoLayers
                        ' = 3 the loop reads indices 0 to 3 and plots four points.
                        For i = 1 To CInt(NoLayers + 1)
                            .Series("Layer Calculation").Points.AddXY(Npd(i - 1), fws(i - 1))
                        Next i
                    ElseIf chkPArealSweep.Checked = True Then
                        For i = 1 To CInt(NoLayers + 1)
                            .Series("Layer Calculation").Points.AddXY(Npd_Ea(i - 1), fws(i - 1))
                        Next i
                    End If
                End If
            ElseIf ChartNumber = 1 Then 'Welge Graph
                'Create the history data series
                If NoHistoryPoints > 0 Then
                    For i = 1 To CInt(NoHistoryPoints)
                        .Series("History").Points.AddXY(HistSwe(i), Histfwe(i))
                    Next i
                End If
                'Create the prediction series
                If NumCalcPeriods > 0 Then
                    For i = 1 To CInt(NumCalcPeriods)
                        .Series("Prediction").Points.AddXY(PredSwe(i), Predfwe(i))
                    Next i
                End If
                'Create the layer calculation series
                If NoLayers > 0 Then
                    ' The Welge layer points pair Sw with fwe over the same 0 to NoLayers index
                    ' range used in the double plot.
                    For i = 1 To CInt(NoLayers + 1)
                        .Series("Layer Calculation").Points.AddXY(Sw(i - 1), fwe(i - 1))
                    Next i
                End If
            End If

            .Invalidate()
            .ResetAutoValues()
            .Refresh()
            ' Visibility is switched on only when prediction periods exist; with history or layers
            ' alone, the chart keeps its previous visibility.
            If NumCalcPeriods > 0 Then .Visible = True
        End With
    End Sub

    'Preparation of the PLT data chart 
    Private Sub chartPLT_AddXY(ByVal LayerValue As Integer)
        ' LayerValue selects the first index of the two-dimensional PLT arrays, while the loop
        ' walks the second index over the layers; Grid_PLT receives the same value at the end.
        Dim i As Integer
        If NoLayers > 0 Then
            With chartPLT
                ' Only the exact string "Oilfield" gives field-unit titles; any other AppUnits
                ' value gives the metric titles.
                If AppUnits = "Oilfield" Then
                    .ChartAreas("ChartArea1").AxisY.Title = "Cumulative Thickness [ft]"
                    .ChartAreas("ChartArea1").AxisX.Title = "Cumulative Layer Production [stb/d]"
                Else
                    .ChartAreas("ChartArea1").AxisY.Title = "Cumulative Thickness [m]"
                    .ChartAreas("ChartArea1").AxisX.Title = "Cumulative Layer Production [m³/d]"
                End If

                'Create three series within the chart
                If .Series.IndexOf("Oil Rate") > -1 Then .Series.RemoveAt(.Series.IndexOf("Oil Rate"))
                If .Series.IndexOf("Water Rate") > -1 Then .Series.RemoveAt(.Series.IndexOf("Water Rate"))
                If .Series.IndexOf("Liquid Rate") > -1 Then .Series.RemoveAt(.Series.IndexOf("Liquid Rate"))

                ' Liquid is added first and Oil last, so the oil curve is drawn on top of the
                ' water and liquid curves and the legend lists them in that order.
                .Series.Add("Liquid Rate")
                .Series.Add("Water Rate")
                .Series.Add("Oil Rate")
                'Characteristics of the Oil Rate series
                With .Series("Oil Rate")
                    .IsVisibleInLegend = True
                    .ChartType = SeriesChartType.Line
                    .BorderWidth = 3
                    .MarkerSize = MarkerSize
                    .YAxisType = AxisType.Primary
                    .ShadowOffset = SeriesShadowOffset
                    .Color = SelectColorOilRate
                    .MarkerStyle = SelectMarkerOilRate
                End With
                'Characteristics of the Water Rate series
                With .Series("Water Rate")
                    .IsVisibleInLegend = True
                    .ChartType = SeriesChartType.Line
                    .BorderWidth = 3
                    .MarkerSize = MarkerSize
                    .YAxisType = AxisType.Primary
                    .ShadowOffset = SeriesShadowOffset
                    .Color = SelectColorWaterRate
                    .MarkerStyle = SelectMarkerWaterRate
                End With
                'Characteristics of the Liquid Rate series
                With .Series("Liquid Rate")
                    .IsVisibleInLegend = True
                    .ChartType = SeriesChartType.Line
                    .BorderWidth = 3
                    .MarkerSize = MarkerSize
                    .YAxisType = AxisType.Primary
                    .ShadowOffset = SeriesShadowOffset
                    .Color = SelectColorLiquidRate
                    .MarkerStyle = SelectMarkerLiquidRate
                End With

                'Create the data series
                For i = 1 To NoLayers
                    ' Each layer adds one point per series, with the cumulative rate on X and
                    ' unSumh on Y, so the curves run down the thickness axis.
                    .Series("Liquid Rate").Points.AddXY(PLTCumLiquidRate(LayerValue, i), unSumh(i))
                    .Series("Water Rate").Points.AddXY(PLTCumWaterRate(LayerValue, i), unSumh(i))
                    .Series("Oil Rate").Points.AddXY(PLTCumOilRate(LayerValue, i), unSumh(i))
                Next i

                .Invalidate()
                .ResetAutoValues()
                .Refresh()
                .Visible = True
            End With
        End If
        ' Grid_PLT is called even when NoLayers is zero and the chart has been left unchanged.
        Grid_PLT(LayerValue)
    End Sub

End Class
