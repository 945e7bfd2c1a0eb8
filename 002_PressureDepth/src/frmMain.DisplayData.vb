Imports System.Drawing.Drawing2D
Imports System.Windows.Forms.DataVisualization.Charting
Imports DevComponents.DotNetBar
Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    Sub Display_PVT_Data(ByVal PVTSelect)

        With chartMain

            'Clear the respective Series for the PVT selected
            .Series.Item(PVTSeriesName(PVTSelect)).Points.Clear()
            .Series.Item(PVTSeriesName(PVTSelect)).ChartType = DataVisualization.Charting.SeriesChartType.Line
            For cn As Integer = 1 To 3 'Cycle thru the PVT points, extracting the chart XY data
                .Series.Item(PVTSeriesName(PVTSelect)).Points.AddXY(PressurePVT(PVTSelect, cn), DepthPVT(PVTSelect, cn))
            Next cn
            'Add label to first point showing PVT name and Gradient
            .Series.Item(PVTSeriesName(PVTSelect)).Points.Item(1).Label = PVTName(PVTSelect) & vbCrLf & "Gradient = " & Format(WellPVTGradient(PVTSelect), "0.0000") & " psi/ft"
            .Series.Item(PVTSeriesName(PVTSelect)).Item("LabelStyle") = "Right"
            .Series.Item(PVTSeriesName(PVTSelect)).SmartLabelStyle.Enabled = True
            ' Index 1 is the second of the three points, because chart points are zero-based. This
            ' matches the point that got the label.
            .Series.Item(PVTSeriesName(PVTSelect)).Points(1).LabelForeColor = ChartLabelColor
        End With

    End Sub

    Sub Display_Log_Data(ByVal WellSelect, ByVal LogSelect)
        'Routine Find the min/max values for the Logs then plots the data

        'Set Min/Max Layer Depth
        'Set Min/Max Log Depth
        'Set Min/Max Log Value

        If NoLayers > 0 Then 'Only do this if there are layers entered
            ' Seeds come from the first and last slots, but only positive depths can replace them.
            ' A depth of zero counts as an empty layer.
            MinLayerDepth(LogSelect) = LDepth(WellSelect, 1)
            MaxLayerDepth(LogSelect) = LDepth(WellSelect, NoLayers)
            For cnt As Integer = 1 To NoLayers
                If LDepth(WellSelect, cnt) > 0 Then
                    If LDepth(WellSelect, cnt) < MinLayerDepth(LogSelect) OrElse MinLayerDepth(LogSelect) <= 0 Then MinLayerDepth(LogSelect) = LDepth(WellSelect, cnt)
                    If LDepth(WellSelect, cnt) > MaxLayerDepth(LogSelect) Then MaxLayerDepth(LogSelect) = LDepth(WellSelect, cnt)
                End If
            Next cnt
        End If

        '************ Logs ***********************************

        'STEP 1: find min/max values for log data
        MinLogDepth(LogSelect) = LogDepth(LogSelect, 1)
        MaxLogDepth(LogSelect) = LogDepth(LogSelect, 1)
        MinLogValue(LogSelect) = LogValue(LogSelect, 1)
        MaxLogValue(LogSelect) = LogValue(LogSelect, 1)
        ' Min and max start from point 1. With no points they keep point 1's values.
        For cnt As Integer = 1 To NoPoints_Logs(LogSelect)
            If LogDepth(LogSelect, cnt) < MinLogDepth(LogSelect) Then MinLogDepth(LogSelect) = LogDepth(LogSelect, cnt)
            If LogDepth(LogSelect, cnt) > MaxLogDepth(LogSelect) Then MaxLogDepth(LogSelect) = LogDepth(LogSelect, cnt)
            If LogValue(LogSelect, cnt) < MinLogValue(LogSelect) Then MinLogValue(LogSelect) = LogValue(LogSelect, cnt)
            If LogValue(LogSelect, cnt) > MaxLogValue(LogSelect) Then MaxLogValue(LogSelect) = LogValue(LogSelect, cnt)
        Next cnt

        ' Zero means no well is selected. Scaling, and the depth boxes below, are then skipped and
        ' NLogValue keeps its earlier values.
        If WellSelect > 0 Then
            PD_MinMax(WellSelect)

            'STEP 2:- calculate new XValue for Chart
            If LogScale = False Then
                'NLog values if using normal scale (not log scale)
                For cnt As Integer = 1 To NoPoints_Logs(LogSelect)
                    ' Linear mapping of the log value onto the well's pressure range.
                    ' LogsXTolerance scales only the offset, not MinPressure.
                    ' Example: pressures 1000 to 3000, log values 0 to 150, value 75 gives
                    ' fraction 0.5, so 1000 + 1000 × LogsXTolerance. Equal min and max log values
                    ' divide by zero and give NaN rather than an error.
                    NLogValue(LogSelect, cnt) = (MinPressure(WellSelect) + (((LogValue(LogSelect, cnt) - MinLogValue(LogSelect)) / (MaxLogValue(LogSelect) - MinLogValue(LogSelect))) * (MaxPressure(WellSelect) - MinPressure(WellSelect))) * LogsXTolerance)
                Next cnt
            ElseIf LogScale = True Then
                'NLog values if using Log scale (NOT normal scale)
                For cnt As Integer = 1 To NoPoints_Logs(LogSelect)
                    ' Same mapping done on Log10 values, LogsXTolerance again scaling only the
                    ' offset, not MinPressure. Example: log values 1 to 100, value 10 gives (1 -
                    ' 0) / (2 - 0) = 0.5 of the range. Zero or negative log values give -Infinity
                    ' or NaN.
                    NLogValue(LogSelect, cnt) = MinPressure(WellSelect) + (((Math.Log10(LogValue(LogSelect, cnt)) - Math.Log10(MinLogValue(LogSelect))) / (Math.Log10(MaxLogValue(LogSelect)) - Math.Log10(MinLogValue(LogSelect)))) * (MaxPressure(WellSelect) - MinPressure(WellSelect)) * LogsXTolerance)
                Next cnt
            End If

            ' Zero or negative depths are shown as an empty box.
            If MinLogDepth(LogSelect) > 0 Then
                txtMinLogDepth.Text = MinLogDepth(LogSelect)
            Else
                txtMinLogDepth.Text = ""
            End If

            If MaxLogDepth(LogSelect) > 0 Then
                txtMaxLogDepth.Text = MaxLogDepth(LogSelect)
            Else
                txtMaxLogDepth.Text = ""
            End If

            If MinLayerDepth(LogSelect) > 0 Then
                txtMinLayerDepth.Text = MinLayerDepth(LogSelect)
            Else
                txtMinLayerDepth.Text = ""
            End If

            If MaxLayerDepth(LogSelect) > 0 Then
                txtMaxLayerDepth.Text = MaxLayerDepth(LogSelect)
            Else
                txtMaxLayerDepth.Text = ""
            End If
        End If

        'STEP 3:- Delete and Repopulate Chart
        Series_AddXY_Logs(LogWell(LogSelect), LogSelect) 'Add Log data for both Chart controls
        Move_Grid_Logs(LogSelect)

    End Sub


    ''' <summary>
    ''' WellSelect here is the well the log is linked to through LogWell, not the well picked in the
    ''' list.
    ''' </summary>
    Sub Series_AddXY_Logs(ByVal WellSelect, ByVal LogSelect)
        Dim cnt As Integer = 1
        Dim cnt2 As Integer = 1
        ' Zero means no log is selected, so nothing is cleared or drawn.
        If LogSelect = 0 Then Exit Sub

        If NoPoints_Logs(LogSelect) > 0 Then

            With ChartLog
                ' ChartLog only ever uses the first series name, so it shows just the selected
                ' log.
                .Series.Item(ChartLogSeriesName(1)).Points.Clear() 'Clear the Chart for the selected Log
                .BeginInit()
                For cnt = 1 To NoPoints_Logs(LogSelect)
                    .Series.Item(ChartLogSeriesName(1)).Points.AddXY(LogValue(LogSelect, cnt), LogDepth(LogSelect, cnt))
                Next cnt
                If LogScale = True Then
                    .ChartAreas.Item("Default").AxisX.IsLogarithmic = True
                Else
                    .ChartAreas.Item("Default").AxisX.IsLogarithmic = False
                End If

                .EndInit()
                .Refresh()
            End With
            ChartLog.Visible = True

            With chartMain
                .Series.Item(LogSeriesName(LogSelect)).Points.Clear() 'Clear the Chart for the selected Log
                .Series.Item(LogSeriesName(LogSelect)).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                .Series.Item(LogSeriesName(LogSelect)).MarkerStyle = MarkerStyle.None
                .BeginInit()
                ' A separate chart plots raw log values in ChartArea1 with its own log-axis
                ' setting. Otherwise the pressure-scaled values go in Default alongside the PVT
                ' lines.
                If SeperateLogChart = True Then
                    .Series.Item(LogSeriesName(LogSelect)).ChartArea = "ChartArea1" 'Ensure that each Series display within respective Chart Area
                    For cnt = 1 To NoPoints_Logs(LogSelect)
                        .Series.Item(LogSeriesName(LogSelect)).Points.AddXY(LogValue(LogSelect, cnt), LogDepth(LogSelect, cnt))
                    Next cnt
                    If LogScale = True Then
                        .ChartAreas.Item("ChartArea1").AxisX.IsLogarithmic = True
                    Else
                        .ChartAreas.Item("ChartArea1").AxisX.IsLogarithmic = False
                    End If
                ElseIf SeperateLogChart = False Then
                    .Series.Item(LogSeriesName(LogSelect)).ChartArea = "Default" 'Ensure that each Series display within respective Chart Area
                    For cnt = 1 To NoPoints_Logs(LogSelect)
                        .Series.Item(LogSeriesName(LogSelect)).Points.AddXY(NLogValue(LogSelect, cnt), LogDepth(LogSelect, cnt))
                    Next cnt
                End If

                .Series.Item(LogSeriesName(LogSelect)).Enabled = DisplayLogs
                .EndInit()
                .Refresh()
            End With

            With chartExcess
                .Series.Item(LogSeriesName(LogSelect)).Points.Clear() 'Clear the Chart for the selected Log
                .Series.Item(LogSeriesName(LogSelect)).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                .Series.Item(LogSeriesName(LogSelect)).MarkerStyle = MarkerStyle.None
                .BeginInit()
                If SeperateLogChart = True Then
                    .Series.Item(LogSeriesName(LogSelect)).ChartArea = "ChartArea1" 'Ensure that each Series display within respective Chart Area
                    For cnt = 1 To NoPoints_Logs(LogSelect)
                        .Series.Item(LogSeriesName(LogSelect)).Points.AddXY(LogValue(LogSelect, cnt), LogDepth(LogSelect, cnt))
                    Next cnt
                    If LogScale = True Then
                        .ChartAreas.Item("ChartArea1").AxisX.IsLogarithmic = True
                    Else
                        .ChartAreas.Item("ChartArea1").AxisX.IsLogarithmic = False
                    End If
                ElseIf SeperateLogChart = False Then
                    .Series.Item(LogSeriesName(LogSelect)).ChartArea = "Default" 'Ensure that each Series display within respective Chart Area
                    For cnt = 1 To NoPoints_Logs(LogSelect)
                        ' chartExcess plots NLogValue2, which is not calculated in
                        ' Display_Log_Data.
                        .Series.Item(LogSeriesName(LogSelect)).Points.AddXY(NLogValue2(LogSelect, cnt), LogDepth(LogSelect, cnt))
                    Next cnt
                End If

                .Series.Item(LogSeriesName(LogSelect)).Enabled = DisplayLogs
                .EndInit()
                .Refresh()
            End With


        End If
        ' Layer tops of every well are cleared first, so switching wells leaves no stale tops on
        ' ChartLog. This runs even when the log has no points.
        For cnt2 = 1 To NoWells 'Delete all Layer Data for all the wells
            For cnt = 1 To NoLayers
                ChartLog.Series.Item(LayerSeriesName(cnt2, cnt)).Points.Clear() 'Clear the Chart for the selected Layer Data
            Next cnt
        Next cnt2
        ChartLog.Invalidate()

        ' Zero means the overview with no well, so the chart is left with the layers cleared and
        ' none redrawn.
        If WellSelect = 0 Then Exit Sub 'No layer data for the Log OverView Chart so exit from here

        'Set the Layer Tops for the selected Log
        For cnt = 1 To NoLayers
            If LDepth(WellSelect, cnt) > 0 Then
                ' Each layer top is a horizontal line at its depth, spanning the log's value
                ' range.
                ChartLog.Series.Item(LayerSeriesName(WellSelect, cnt)).Points.AddXY(MinLogValue(LogSelect), LDepth(WellSelect, cnt)) 'Add data point to define the start of the Layer
                ChartLog.Series.Item(LayerSeriesName(WellSelect, cnt)).Points.AddXY(MaxLogValue(LogSelect), LDepth(WellSelect, cnt)) 'Add data point to define the end of the Layer

                ' The points were cleared above, so index 0 is the start and index 1 the end. The
                ' name is shown only at the end.
                ChartLog.Series.Item(LayerSeriesName(WellSelect, cnt)).Points(0).Label = ""
                ChartLog.Series.Item(LayerSeriesName(WellSelect, cnt)).Points(1).Label = LayerSeriesName(WellSelect, cnt)
                ChartLog.Series.Item(LayerSeriesName(WellSelect, cnt)).SmartLabelStyle.Enabled = True
                ChartLog.Series.Item(LayerSeriesName(WellSelect, cnt)).Points(1).LabelForeColor = ChartLabelColor
            End If
        Next cnt

        For cnt = 1 To NoLayers
            ChartLog.Series.Item(LayerSeriesName(WellSelect, cnt)).ChartType = DataVisualization.Charting.SeriesChartType.Line
            ChartLog.Series.Item(LayerSeriesName(WellSelect, cnt)).MarkerStyle = MarkerStyle.None
            ChartLog.Series.Item(LayerSeriesName(WellSelect, cnt)).IsVisibleInLegend = False
            ' Copies the colour from chartMain's series of the same name, so layer lines match
            ' across both charts. That series must exist in chartMain.
            ChartLog.Series.Item(LayerSeriesName(WellSelect, cnt)).BorderColor = chartMain.Series.Item(LayerSeriesName(WellSelect, cnt)).BorderColor
        Next cnt

    End Sub

    Private Sub btnClearAll2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearAll2.Click
        Dim cn As Integer = 1

        ' No selection gives SelectedIndex -1, so WellSelect becomes 0.
        WellSelect = Val(lstWellName.SelectedIndex) + 1
        ' Clears a fixed 300 slots whatever NoLayers is, so LDepth must hold at least 300 layers
        ' per well.
        For cn = 1 To 300
            LDepth(WellSelect, cn) = 0@
        Next cn
        ' Redraws the layer grid so the cleared depths show.
        Move_Grid_Layer()

    End Sub

End Class
