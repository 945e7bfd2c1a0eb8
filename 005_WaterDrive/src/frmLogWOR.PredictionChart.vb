' Rebuilds the prediction chart: the historical oil, water and liquid rates go in as step lines,
' and the low, mid and high predicted rates go in as plain lines, all plotted against dates. Each
' call first removes the twelve named series, then adds them again with a fixed style. Next it
' fills the history series for the time window chosen in cboHistory. It then shows only the one
' quantity chosen in cboPredictionChart and fills its prediction series from the calculated
' arrays. Form state is read directly and none of it is changed: the Hist* and calc* arrays,
' CalcDates, the Calc_LOW/Calc_MID/Calc_HIGH flags, the marker and colour choices, YAxisType and
' AppUnits.
Imports System.Windows.Forms.DataVisualization.Charting
Imports DevComponents.DotNetBar
Imports System.Math
Imports System.Drawing.Printing
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid
Imports alglib

Partial Class frmLogWOR
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

#Region "Declarations used for create grid & chart"

    'Declarations used for prediction

#End Region

#Region "Charts"
    ''' <summary>
    ''' NoHistoryPoints is the last index used in the 1-based
    ''' HistMonth/HistOilRate/HistWaterRate/HistLiquidRate arrays. NumCalcPeriods is the last index
    ''' used in CalcDates and the calc* rate arrays. Both must fit within those arrays, because the
    ''' loops below index them directly from 1 (or from an earlier offset) up to these counts.
    ''' Calling the sub again with new data is safe: all series are removed and rebuilt each time,
    ''' so old points never pile up.
    ''' </summary>
    Private Sub chartPrediction_AddXY(ByVal NoHistoryPoints As Integer, ByVal NumCalcPeriods As Integer)
        Dim i As Integer

        'First, remove the series from the chart
        If ChartPrediction.Series.IndexOf("Oil Rate History") > -1 Then ChartPrediction.Series.RemoveAt(ChartPrediction.Series.IndexOf("Oil Rate History"))
        ' Each name is looked up and removed only if the chart holds it, so the first call, with
        ' no series yet, does nothing here. Removing them lets the Series.Add calls below reuse
        ' the same names, since the chart's series collection does not accept two series with one
        ' name. It also throws away every point plotted by the previous call.
        If ChartPrediction.Series.IndexOf("Water Rate History") > -1 Then ChartPrediction.Series.RemoveAt(ChartPrediction.Series.IndexOf("Water Rate History"))
        If ChartPrediction.Series.IndexOf("Liquid Rate History") > -1 Then ChartPrediction.Series.RemoveAt(ChartPrediction.Series.IndexOf("Liquid Rate History"))

        ' The nine prediction series are cleared the same way. Together with the three history
        ' series above, this covers every series the code below adds, so each rebuild starts from
        ' an empty set.
        If ChartPrediction.Series.IndexOf("Low Oil Rate") > -1 Then ChartPrediction.Series.RemoveAt(ChartPrediction.Series.IndexOf("Low Oil Rate"))
        If ChartPrediction.Series.IndexOf("Mid Oil Rate") > -1 Then ChartPrediction.Series.RemoveAt(ChartPrediction.Series.IndexOf("Mid Oil Rate"))
        If ChartPrediction.Series.IndexOf("High Oil Rate") > -1 Then ChartPrediction.Series.RemoveAt(ChartPrediction.Series.IndexOf("High Oil Rate"))

        If ChartPrediction.Series.IndexOf("Low Water Rate") > -1 Then ChartPrediction.Series.RemoveAt(ChartPrediction.Series.IndexOf("Low Water Rate"))
        If ChartPrediction.Series.IndexOf("Mid Water Rate") > -1 Then ChartPrediction.Series.RemoveAt(ChartPrediction.Series.IndexOf("Mid Water Rate"))
        If ChartPrediction.Series.IndexOf("High Water Rate") > -1 Then ChartPrediction.Series.RemoveAt(ChartPrediction.Series.IndexOf("High Water Rate"))

        If ChartPrediction.Series.IndexOf("Low Liquid Rate") > -1 Then ChartPrediction.Series.RemoveAt(ChartPrediction.Series.IndexOf("Low Liquid Rate"))
        If ChartPrediction.Series.IndexOf("Mid Liquid Rate") > -1 Then ChartPrediction.Series.RemoveAt(ChartPrediction.Series.IndexOf("Mid Liquid Rate"))
        If ChartPrediction.Series.IndexOf("High Liquid Rate") > -1 Then ChartPrediction.Series.RemoveAt(ChartPrediction.Series.IndexOf("High Liquid Rate"))

        'Now, add the series to the chart
        With ChartPrediction
            ' - select if linear or logarithmic axis type
            If YAxisType = "Linear" Then
                ' Only the exact strings "Linear" and "Log" are handled. Any other YAxisType
                ' leaves the axis in whatever mode the last call or the designer set.
                .ChartAreas("ChartArea1").AxisY.IsLogarithmic = False
            ElseIf YAxisType = "Log" Then
                .ChartAreas("ChartArea1").AxisY.IsLogarithmic = True
            End If

            ' History series are drawn as step lines, so each monthly rate holds flat until the
            ' next month. Their marker shape and colour come from the user's selections, shared
            ' with the rest of the form, and MarkerSize is shared by all twelve series.
            .Series.Add("Oil Rate History")
            .Series("Oil Rate History").XValueType = DataVisualization.Charting.ChartValueType.Date
            .Series("Oil Rate History").IsVisibleInLegend = True
            .Series("Oil Rate History").ChartType = DataVisualization.Charting.SeriesChartType.StepLine
            .Series("Oil Rate History").MarkerStyle = SelectMarkerHOilRate
            .Series("Oil Rate History").BorderWidth = 2
            .Series("Oil Rate History").MarkerSize = MarkerSize
            .Series("Oil Rate History").Color = SelectColorHOilRate

            .Series.Add("Water Rate History")
            .Series("Water Rate History").XValueType = DataVisualization.Charting.ChartValueType.Date
            .Series("Water Rate History").IsVisibleInLegend = True
            .Series("Water Rate History").ChartType = DataVisualization.Charting.SeriesChartType.StepLine
            .Series("Water Rate History").MarkerStyle = SelectMarkerHWatercut
            .Series("Water Rate History").BorderWidth = 2
            .Series("Water Rate History").MarkerSize = MarkerSize
            .Series("Water Rate History").Color = SelectColorHWatercut

            .Series.Add("Liquid Rate History")
            .Series("Liquid Rate History").XValueType = DataVisualization.Charting.ChartValueType.Date
            .Series("Liquid Rate History").IsVisibleInLegend = True
            .Series("Liquid Rate History").ChartType = DataVisualization.Charting.SeriesChartType.StepLine
            .Series("Liquid Rate History").MarkerStyle = SelectMarkerHLiquidRate
            .Series("Liquid Rate History").BorderWidth = 2
            .Series("Liquid Rate History").MarkerSize = MarkerSize
            .Series("Liquid Rate History").Color = SelectColorHLiquidRate

            ' All nine prediction series get fixed colours: red for low, orange for mid, green for
            ' high, whatever the quantity. Each one borrows the marker of the history series for
            ' the same quantity, so a prediction curve and its history share a marker shape. They
            ' are plain lines, so points are joined directly rather than stepped.
            .Series.Add("Low Oil Rate")
            With .Series("Low Oil Rate")
                .XValueType = DataVisualization.Charting.ChartValueType.Date
                .IsVisibleInLegend = True
                .ChartType = DataVisualization.Charting.SeriesChartType.Line
                .MarkerStyle = SelectMarkerHOilRate
                .BorderWidth = 2
                .MarkerSize = MarkerSize
                .Color = Color.Red
            End With

            .Series.Add("Mid Oil Rate")
            With .Series("Mid Oil Rate")
                .XValueType = DataVisualization.Charting.ChartValueType.Date
                .IsVisibleInLegend = True
                .ChartType = DataVisualization.Charting.SeriesChartType.Line
                .MarkerStyle = SelectMarkerHOilRate
                .BorderWidth = 2
                .MarkerSize = MarkerSize
                .Color = Color.Orange
            End With

            .Series.Add("High Oil Rate")
            With .Series("High Oil Rate")
                .XValueType = DataVisualization.Charting.ChartValueType.Date
                .IsVisibleInLegend = True
                .ChartType = DataVisualization.Charting.SeriesChartType.Line
                .MarkerStyle = SelectMarkerHOilRate
                .BorderWidth = 2
                .MarkerSize = MarkerSize
                .Color = Color.Green
            End With

            .Series.Add("Low Water Rate")
            With .Series("Low Water Rate")
                .XValueType = DataVisualization.Charting.ChartValueType.Date
                .IsVisibleInLegend = True
                .ChartType = DataVisualization.Charting.SeriesChartType.Line
                .MarkerStyle = SelectMarkerHWatercut
                .BorderWidth = 2
                .MarkerSize = MarkerSize
                .Color = Color.Red
            End With

            .Series.Add("Mid Water Rate")
            With .Series("Mid Water Rate")
                .XValueType = DataVisualization.Charting.ChartValueType.Date
                .IsVisibleInLegend = True
                .ChartType = DataVisualization.Charting.SeriesChartType.Line
                .MarkerStyle = SelectMarkerHWatercut
                .BorderWidth = 2
                .MarkerSize = MarkerSize
                .Color = Color.Orange
            End With

            .Series.Add("High Water Rate")
            With .Series("High Water Rate")
                .XValueType = DataVisualization.Charting.ChartValueType.Date
                .IsVisibleInLegend = True
                .ChartType = DataVisualization.Charting.SeriesChartType.Line
                .MarkerStyle = SelectMarkerHWatercut
                .BorderWidth = 2
                .MarkerSize = MarkerSize
                .Color = Color.Green
            End With

            .Series.Add("Low Liquid Rate")
            With .Series("Low Liquid Rate")
                .XValueType = DataVisualization.Charting.ChartValueType.Date
                .IsVisibleInLegend = True
                .ChartType = DataVisualization.Charting.SeriesChartType.Line
                .MarkerStyle = SelectMarkerHLiquidRate
                .BorderWidth = 2
                .MarkerSize = MarkerSize
                .Color = Color.Red
            End With

            .Series.Add("Mid Liquid Rate")
            With .Series("Mid Liquid Rate")
                .XValueType = DataVisualization.Charting.ChartValueType.Date
                .IsVisibleInLegend = True
                .ChartType = DataVisualization.Charting.SeriesChartType.Line
                .MarkerStyle = SelectMarkerHLiquidRate
                .BorderWidth = 2
                .MarkerSize = MarkerSize
                .Color = Color.Orange
            End With

            .Series.Add("High Liquid Rate")
            With .Series("High Liquid Rate")
                .XValueType = DataVisualization.Charting.ChartValueType.Date
                .IsVisibleInLegend = True
                .ChartType = DataVisualization.Charting.SeriesChartType.Line
                .MarkerStyle = SelectMarkerHLiquidRate
                .BorderWidth = 2
                .MarkerSize = MarkerSize
                .Color = Color.Green
            End With

        End With

        'Add the history data to the history graph Series
        If cboHistory.SelectedIndex = 0 Then
            ' Index 0 means no history. The Enabled = False set here is overwritten by the
            ' prediction-chart branch further down, which switches one history series back on. No
            ' points are added in this case, so that series stays empty on the chart.
            ChartPrediction.Series("Oil Rate History").Enabled = False
            ChartPrediction.Series("Water Rate History").Enabled = False
            ChartPrediction.Series("Liquid Rate History").Enabled = False
        ElseIf cboHistory.SelectedIndex = 1 Then
            ' The window runs from NoHistoryPoints - 6 to NoHistoryPoints inclusive, so it holds
            ' seven entries. For example, NoHistoryPoints = 20 plots indices 14 to 20. When
            ' NoHistoryPoints is exactly 6, the loop starts at index 0.
            If NoHistoryPoints > 0 And NoHistoryPoints >= 6 Then
                For i = NoHistoryPoints - 6 To NoHistoryPoints
                    ' Only strictly positive rates become points. A month with zero or negative
                    ' rate is skipped, so the line jumps over it instead of dropping to zero. This
                    ' also keeps non-positive values off a logarithmic axis, where they cannot be
                    ' drawn. Each quantity is filtered on its own, so the three series can hold
                    ' different numbers of points.
                    If HistOilRate(i) > 0 Then
                        ChartPrediction.Series("Oil Rate History").Points.AddXY(HistMonth(i), HistOilRate(i))
                    End If
                    If HistWaterRate(i) > 0 Then
                        ChartPrediction.Series("Water Rate History").Points.AddXY(HistMonth(i), HistWaterRate(i))
                    End If
                    If HistLiquidRate(i) > 0 Then
                        ChartPrediction.Series("Liquid Rate History").Points.AddXY(HistMonth(i), HistLiquidRate(i))
                    End If
                Next
            ElseIf NoHistoryPoints > 0 And NoHistoryPoints < 6 Then
                ' With fewer history entries than the window length, every entry from index 1 to
                ' NoHistoryPoints is plotted. A count of zero or less plots nothing in either
                ' branch.
                For i = 1 To NoHistoryPoints
                    If HistOilRate(i) > 0 Then
                        ChartPrediction.Series("Oil Rate History").Points.AddXY(HistMonth(i), HistOilRate(i))
                    End If
                    If HistWaterRate(i) > 0 Then
                        ChartPrediction.Series("Water Rate History").Points.AddXY(HistMonth(i), HistWaterRate(i))
                    End If
                    If HistLiquidRate(i) > 0 Then
                        ChartPrediction.Series("Liquid Rate History").Points.AddXY(HistMonth(i), HistLiquidRate(i))
                    End If
                Next
            End If
        ElseIf cboHistory.SelectedIndex = 2 Then
            If NoHistoryPoints > 0 And NoHistoryPoints >= 12 Then
                ' The same window rule applies with 12. NoHistoryPoints = 30 plots indices 18 to
                ' 30, which is thirteen entries, and a count under 12 falls through to plotting
                ' all of them.
                For i = NoHistoryPoints - 12 To NoHistoryPoints
                    If HistOilRate(i) > 0 Then
                        ChartPrediction.Series("Oil Rate History").Points.AddXY(HistMonth(i), HistOilRate(i))
                    End If
                    If HistWaterRate(i) > 0 Then
                        ChartPrediction.Series("Water Rate History").Points.AddXY(HistMonth(i), HistWaterRate(i))
                    End If
                    If HistLiquidRate(i) > 0 Then
                        ChartPrediction.Series("Liquid Rate History").Points.AddXY(HistMonth(i), HistLiquidRate(i))
                    End If
                Next
            ElseIf NoHistoryPoints > 0 And NoHistoryPoints < 12 Then
                For i = 1 To NoHistoryPoints
                    If HistOilRate(i) > 0 Then
                        ChartPrediction.Series("Oil Rate History").Points.AddXY(HistMonth(i), HistOilRate(i))
                    End If
                    If HistWaterRate(i) > 0 Then
                        ChartPrediction.Series("Water Rate History").Points.AddXY(HistMonth(i), HistWaterRate(i))
                    End If
                    If HistLiquidRate(i) > 0 Then
                        ChartPrediction.Series("Liquid Rate History").Points.AddXY(HistMonth(i), HistLiquidRate(i))
                    End If
                Next
            End If
        ElseIf cboHistory.SelectedIndex = 3 Then
            If NoHistoryPoints > 0 And NoHistoryPoints >= 24 Then
                ' The same window rule applies with 24. NoHistoryPoints = 40 plots indices 16 to
                ' 40, which is twenty-five entries, and a count under 24 falls through to plotting
                ' all of them.
                For i = NoHistoryPoints - 24 To NoHistoryPoints
                    If HistOilRate(i) > 0 Then
                        ChartPrediction.Series("Oil Rate History").Points.AddXY(HistMonth(i), HistOilRate(i))
                    End If
                    If HistWaterRate(i) > 0 Then
                        ChartPrediction.Series("Water Rate History").Points.AddXY(HistMonth(i), HistWaterRate(i))
                    End If
                    If HistLiquidRate(i) > 0 Then
                        ChartPrediction.Series("Liquid Rate History").Points.AddXY(HistMonth(i), HistLiquidRate(i))
                    End If
                Next
            ElseIf NoHistoryPoints > 0 And NoHistoryPoints < 24 Then
                For i = 1 To NoHistoryPoints
                    If HistOilRate(i) > 0 Then
                        ChartPrediction.Series("Oil Rate History").Points.AddXY(HistMonth(i), HistOilRate(i))
                    End If
                    If HistWaterRate(i) > 0 Then
                        ChartPrediction.Series("Water Rate History").Points.AddXY(HistMonth(i), HistWaterRate(i))
                    End If
                    If HistLiquidRate(i) > 0 Then
                        ChartPrediction.Series("Liquid Rate History").Points.AddXY(HistMonth(i), HistLiquidRate(i))
                    End If
                Next
            End If

        ElseIf cboHistory.SelectedIndex = 4 Then
            ' Index 4 plots the whole history, from index 1 to NoHistoryPoints, with the same
            ' positive-value filter. Any other cboHistory index adds no history points at all.
            If NoHistoryPoints > 0 Then
                For i = 1 To NoHistoryPoints
                    If HistOilRate(i) > 0 Then
                        ChartPrediction.Series("Oil Rate History").Points.AddXY(HistMonth(i), HistOilRate(i))
                    End If
                    If HistWaterRate(i) > 0 Then
                        ChartPrediction.Series("Water Rate History").Points.AddXY(HistMonth(i), HistWaterRate(i))
                    End If
                    If HistLiquidRate(i) > 0 Then
                        ChartPrediction.Series("Liquid Rate History").Points.AddXY(HistMonth(i), HistLiquidRate(i))
                    End If
                Next
            End If
        End If


        'Display the calculated data in the Calculation graph from calculated data
        If cboPredictionChart.SelectedIndex = 0 Then
            ' The axis title depends only on AppUnits. The exact string "Oilfield" gives barrels
            ' per day, and every other value gives cubic metres per day. No values are converted,
            ' so the arrays must already be in the unit shown.
            If AppUnits = "Oilfield" Then
                ChartPrediction.ChartAreas("ChartArea1").AxisY.Title = "Oil Production Rates [bbls/d]"
            Else
                ChartPrediction.ChartAreas("ChartArea1").AxisY.Title = "Oil Production Rates [m³/d]"
            End If

            ' Each prediction-chart choice shows exactly one history series and hides the other
            ' two, whatever cboHistory chose. If cboPredictionChart has an index outside 0 to 2,
            ' none of these branches run. All twelve series then keep their default enabled state
            ' (apart from the history series disabled above) and show no prediction points.
            ChartPrediction.Series("Oil Rate History").Enabled = True
            ChartPrediction.Series("Water Rate History").Enabled = False
            ChartPrediction.Series("Liquid Rate History").Enabled = False

            ' Each of the three prediction cases is shown only when its calculation flag is set.
            ' Points are still added below for a hidden case, so switching a flag does not change
            ' what data the series holds, only whether it is drawn.
            ChartPrediction.Series("Low Oil Rate").Enabled = Calc_LOW
            ChartPrediction.Series("Mid Oil Rate").Enabled = Calc_MID
            ChartPrediction.Series("High Oil Rate").Enabled = Calc_HIGH

            ChartPrediction.Series("Low Water Rate").Enabled = False
            ChartPrediction.Series("Mid Water Rate").Enabled = False
            ChartPrediction.Series("High Water Rate").Enabled = False

            ChartPrediction.Series("Low Liquid Rate").Enabled = False
            ChartPrediction.Series("Mid Liquid Rate").Enabled = False
            ChartPrediction.Series("High Liquid Rate").Enabled = False

            ' Prediction points run from index 1 to NumCalcPeriods, paired with CalcDates, so a
            ' count of zero leaves the prediction series empty while they may still be enabled.
            ' All three cases share the same dates, so they line up in time.
            If NumCalcPeriods > 0 Then
                For i = 1 To NumCalcPeriods
                    ' As with history, a zero or negative predicted rate gives no point. A case
                    ' whose rates all reach zero therefore stops early on the chart instead of
                    ' running along the axis.
                    If calcMid_OilRate(i) > 0.0 Then
                        ChartPrediction.Series("Mid Oil Rate").Points.AddXY(CalcDates(i), calcMid_OilRate(i))
                    End If
                    If calcLow_OilRate(i) > 0.0 Then
                        ChartPrediction.Series("Low Oil Rate").Points.AddXY(CalcDates(i), calcLow_OilRate(i))
                    End If
                    If calcHigh_OilRate(i) > 0.0 Then
                        ChartPrediction.Series("High Oil Rate").Points.AddXY(CalcDates(i), calcHigh_OilRate(i))
                    End If
                Next
            End If
        ElseIf cboPredictionChart.SelectedIndex = 1 Then
            If AppUnits = "Oilfield" Then
                ChartPrediction.ChartAreas("ChartArea1").AxisY.Title = "Water Production Rates [bbls/d]"
            Else
                ChartPrediction.ChartAreas("ChartArea1").AxisY.Title = "Water Production Rates [m³/d]"
            End If

            ChartPrediction.Series("Oil Rate History").Enabled = False
            ChartPrediction.Series("Water Rate History").Enabled = True
            ChartPrediction.Series("Liquid Rate History").Enabled = False

            ChartPrediction.Series("Low Oil Rate").Enabled = False
            ChartPrediction.Series("Mid Oil Rate").Enabled = False
            ChartPrediction.Series("High Oil Rate").Enabled = False

            ChartPrediction.Series("Low Water Rate").Enabled = Calc_LOW
            ChartPrediction.Series("Mid Water Rate").Enabled = Calc_MID
            ChartPrediction.Series("High Water Rate").Enabled = Calc_HIGH

            ChartPrediction.Series("Low Liquid Rate").Enabled = False
            ChartPrediction.Series("Mid Liquid Rate").Enabled = False
            ChartPrediction.Series("High Liquid Rate").Enabled = False

            If NumCalcPeriods > 0 Then
                For i = 1 To NumCalcPeriods
                    ' Water predictions follow the same rule. Each of low, mid and high is added
                    ' only where its own water rate is strictly positive.
                    If calcMid_WaterRate(i) > 0.0 Then
                        ChartPrediction.Series("Mid Water Rate").Points.AddXY(CalcDates(i), calcMid_WaterRate(i))
                    End If
                    If calcLow_WaterRate(i) > 0.0 Then
                        ChartPrediction.Series("Low Water Rate").Points.AddXY(CalcDates(i), calcLow_WaterRate(i))
                    End If
                    If calcHigh_WaterRate(i) > 0.0 Then
                        ChartPrediction.Series("High Water Rate").Points.AddXY(CalcDates(i), calcHigh_WaterRate(i))
                    End If
                Next
            End If
        ElseIf cboPredictionChart.SelectedIndex = 2 Then
            If AppUnits = "Oilfield" Then
                ChartPrediction.ChartAreas("ChartArea1").AxisY.Title = "Liquid Production Rates [bbls/d]"
            Else
                ChartPrediction.ChartAreas("ChartArea1").AxisY.Title = "Liquid Production Rates [m³/d]"
            End If

            ChartPrediction.Series("Oil Rate History").Enabled = False
            ChartPrediction.Series("Water Rate History").Enabled = False
            ChartPrediction.Series("Liquid Rate History").Enabled = True

            ChartPrediction.Series("Low Oil Rate").Enabled = False
            ChartPrediction.Series("Mid Oil Rate").Enabled = False
            ChartPrediction.Series("High Oil Rate").Enabled = False

            ChartPrediction.Series("Low Water Rate").Enabled = False
            ChartPrediction.Series("Mid Water Rate").Enabled = False
            ChartPrediction.Series("High Water Rate").Enabled = False

            ChartPrediction.Series("Low Liquid Rate").Enabled = Calc_LOW
            ChartPrediction.Series("Mid Liquid Rate").Enabled = Calc_MID
            ChartPrediction.Series("High Liquid Rate").Enabled = Calc_HIGH

            ' Predicted liquid rate is not stored. It is formed here as oil plus water for the
            ' same case and period.
            If NumCalcPeriods > 0 Then
                For i = 1 To NumCalcPeriods
                    ' A liquid point is added only when the oil rate is positive, and the water
                    ' rate is not checked. For example, mid oil 0 with mid water 50 adds no point,
                    ' while mid oil 10 with mid water 50 plots 60.
                    If calcMid_OilRate(i) > 0.0 Then
                        ChartPrediction.Series("Mid Liquid Rate").Points.AddXY(CalcDates(i), calcMid_OilRate(i) + calcMid_WaterRate(i))
                    End If
                    If calcLow_OilRate(i) > 0.0 Then
                        ChartPrediction.Series("Low Liquid Rate").Points.AddXY(CalcDates(i), calcLow_OilRate(i) + calcLow_WaterRate(i))
                    End If
                    If calcHigh_OilRate(i) > 0.0 Then
                        ChartPrediction.Series("High Liquid Rate").Points.AddXY(CalcDates(i), calcHigh_OilRate(i) + calcHigh_WaterRate(i))
                    End If
                Next
            End If
        End If

        'Refresh the chart
        With ChartPrediction
            ' Invalidate marks the chart for repainting. ResetAutoValues clears the cached
            ' automatic axis limits, so the scale is worked out again from the new points rather
            ' than from the previous series. Refresh then redraws at once. Visible is set last, so
            ' the chart appears only after it has been filled.
            .Invalidate()
            .ResetAutoValues()
            .Refresh()
            .Visible = True
        End With

    End Sub


#End Region

End Class
