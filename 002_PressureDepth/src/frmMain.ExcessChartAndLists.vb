' Draws an excess-pressure chart and keeps the chart series and shared arrays in step with the
' form's list controls. For the selected well and reference fluid gradient, each measured pressure
' minus the pressure that gradient predicts at the same depth is plotted against depth. Other
' fluid gradients, intersection points, layer lines and an optional log are drawn on the same
' depth axis. The calculation works in feet and psi: values are converted, computed and converted
' back, so the shared arrays stay in display units between calls. The checked-list handlers enable
' or disable series by the names held in WellName, LayerSeriesName and IntersectName, and the
' Leave handlers write edited fields into arrays indexed by the list selection plus one.
Option Explicit On
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports C1.C1Pdf
Imports C1.Win.C1Ribbon
Imports C1.Win.C1FlexGrid

Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm


    'Implements intersection events on the New Excess Pressure Chart
    Private Sub lstWellName2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstWellName2.SelectedIndexChanged, lstPVTName2.SelectedIndexChanged, lstLogName2.SelectedIndexChanged

        ' The chart is hidden when the well or fluid list is empty or has no selection; the log
        ' list may be empty, which leaves ExcessLog at zero.
        If lstWellName2.Items.Count = 0 Or lstPVTName2.Items.Count = 0 Then
            Me.chartExcess.Visible = False
            Exit Sub
        End If

        If lstWellName2.SelectedIndex = -1 Or lstPVTName2.SelectedIndex = -1 Then
            Me.chartExcess.Visible = False
            Exit Sub
        Else
            Me.chartExcess.Visible = True
        End If


        Dim i As Integer
        Dim j As Integer
        Dim TempGradientArray() As Double

        ' ReDim clears earlier results for every well, so only the selected well's rows hold
        ' excess values after this call.
        ReDim ExcessPressureCalc(300, 300)
        ReDim ExcessPressure(300, 300)
        ReDim MinExPressure(300)
        ReDim MaxExPressure(300)

        ' List indexes are zero-based while the shared arrays are one-based, hence the +1; with no
        ' log selected SelectedIndex is -1 and ExcessLog becomes 0.
        ExcessWell = lstWellName2.SelectedIndex + 1
        ExcessGradient = lstPVTName2.SelectedIndex + 1
        ExcessLog = lstLogName2.SelectedIndex + 1


        ' Every series on the excess chart is disabled first, and only the selected well, the
        ' checked fluids and intersections, its layers and the chosen log are enabled again at the
        ' end.
        For j = 1 To NoWells
            Me.chartExcess.Series(WellName(j)).Enabled = False
            For i = 1 To Shared_Variables.NoLayers
                Me.chartExcess.Series(LayerSeriesName(j, i)).Enabled = False
            Next
        Next

        For j = 1 To Shared_Variables.NoPVTFluids
            Me.chartExcess.Series(PVTSeriesName(j)).Enabled = False
        Next


        For j = 1 To NoLogs
            Me.chartExcess.Series(LogSeriesName(j)).Enabled = False
        Next

        For j = 1 To Shared_Variables.NoIntersects
            Me.chartExcess.Series(IntersectName(j)).Enabled = False
        Next

        ' Val returns 0 for a setting that does not start with a number.
        SMarkerSize = Val(My.Settings.MarkerSize)

        'Plots NOVA Points
        Me.chartExcess.Series(WellName(ExcessWell)).Points.Clear()
        ' The well series is rebuilt from scratch so point indexes j - 1 match data indexes j in
        ' the loop below.
        Me.chartExcess.Series(WellName(ExcessWell)).MarkerSize = WellSeriesMarkerSize(ExcessWell)

        For j = 1 To NoPoints_PD(ExcessWell)
            'this converts the depths to feet if needed to
            If Shared_Variables.DepthUnits = 1 Then
                Depth(ExcessWell, j) = Depth(ExcessWell, j) * metretofeet
            End If
            'this converts pressures to psi if needed to
            If Shared_Variables.PressureUnits = 1 Then
                Pressure(ExcessWell, j) = Pressure(ExcessWell, j) * bartopsi
            End If
            ' Dividing by 1/G is the same as multiplying by G, so this is the pressure the
            ' reference gradient gives at this depth. Example: depth 5000, CConstant 1000,
            ' gradient 0.433 gives 4000 * 0.433 = 1732; a measured 2000 then has an excess of 268.
            ExcessPressureCalc(ExcessWell, j) = (Depth(ExcessWell, j) - CConstant(ExcessGradient)) / (1.0 / WellPVTGradient(ExcessGradient))
            ExcessPressure(ExcessWell, j) = Pressure(ExcessWell, j) - ExcessPressureCalc(ExcessWell, j)
            'Converts the depths back to meters if it is in feet
            If Shared_Variables.DepthUnits = 1 Then
                ' Depth and pressure were converted in place, so they must be converted back here
                ' or the next call would convert them a second time.
                Depth(ExcessWell, j) = Depth(ExcessWell, j) * feettometre
            End If
            'Convert the pressure back to kpa if needed
            If Shared_Variables.PressureUnits = 1 Then
                Pressure(ExcessWell, j) = Pressure(ExcessWell, j) * psitobar
                ' The excess is turned back into the display pressure unit so it shares an axis
                ' with the stored pressures.
                ExcessPressure(ExcessWell, j) = ExcessPressure(ExcessWell, j) * psitobar
            End If
            Me.chartExcess.Series(WellName(ExcessWell)).Points.AddXY(ExcessPressure(ExcessWell, j), Depth(ExcessWell, j))
            If LinkPDMobility Then
                ' MinMax_Mobility sets MinMobility and MaxMobility for the well before they are
                ' used in the scaling below.
                Call MinMax_Mobility(ExcessWell)
                If MinMobility <> MaxMobility And Mobility(ExcessWell, j) > 0.0 Then
                    ' Marker size is interpolated linearly between MinMarkerSize and MaxMarkerSize
                    ' by mobility. Example: sizes 5 and 15 with mobility halfway between the
                    ' extremes gives 5 + CInt(0.5 * 10) = 10.
                    Me.chartExcess.Series(WellName(ExcessWell)).Points(j - 1).MarkerSize = MinMarkerSize + CInt(((Mobility(ExcessWell, j) - MinMobility) / (MaxMobility - MinMobility)) * (MaxMarkerSize - MinMarkerSize))
                Else
                    ' Equal extremes would divide by zero, and non-positive mobility has no place
                    ' on the scale, so both cases keep the well's normal marker size.
                    Me.chartExcess.Series(WellName(ExcessWell)).Points(j - 1).MarkerSize = WellSeriesMarkerSize(ExcessWell)
                End If
            End If
            ' Unchecked points stay in the series so later indexes stay aligned, but they are
            ' hidden with size zero and a transparent color.
            If Checked(ExcessWell, j) = False Then
                Me.chartExcess.Series(WellName(ExcessWell)).Points(j - 1).MarkerSize = 0
                Me.chartExcess.Series(WellName(ExcessWell)).Points(j - 1).Color = Color.Transparent
            End If
        Next

        'Plots PVT Fluids
        ReDim ExcessPVTPressureCalc(Shared_Variables.NoPVTFluids, 3)
        ' Each fluid has three depth points in DepthPVT, which are set by the gradient depth
        ' fields handled further down.
        For j = 1 To Shared_Variables.NoPVTFluids
            Me.chartExcess.Series(PVTSeriesName(j)).Points.Clear()
            Me.chartExcess.Series("Ghost" + PVTSeriesName(j)).Points.Clear()
            For i = 1 To 3
                If Shared_Variables.DepthUnits = 1 Then
                    DepthPVT(j, i) = DepthPVT(j, i) * metretofeet
                End If
                ' Each fluid's line is plotted as its gradient pressure minus the reference
                ' gradient's pressure at the same depth, so the reference fluid itself comes out
                ' as zero excess at every depth.
                ExcessPVTPressureCalc(j, i) = ((DepthPVT(j, i) - CConstant(j)) / (1 / WellPVTGradient(j))) - ((DepthPVT(j, i) - CConstant(ExcessGradient)) / (1 / WellPVTGradient(ExcessGradient)))
                If Shared_Variables.DepthUnits = 1 Then
                    DepthPVT(j, i) = DepthPVT(j, i) * feettometre
                End If
                If Shared_Variables.PressureUnits = 1 Then
                    ExcessPVTPressureCalc(j, i) = ExcessPVTPressureCalc(j, i) * psitobar
                End If
                Me.chartExcess.Series(PVTSeriesName(j)).Points.AddXY(ExcessPVTPressureCalc(j, i), DepthPVT(j, i))
                ' A companion series named "Ghost" plus the fluid's series name gets the same
                ' three depths at a fixed x of 0.1.
                Me.chartExcess.Series("Ghost" + PVTSeriesName(j)).Points.AddXY(0.1, DepthPVT(j, i))
            Next
            ' Index 1 is the middle of the three points, so the label sits at the middle depth.
            Me.chartExcess.Series(PVTSeriesName(j)).Points(1).Label = PVTName(j) & vbCrLf & "Gradient = " & Format(WellPVTGradient(j), "0.0000") & " psi/ft"
            Me.chartExcess.Series(PVTSeriesName(j))("LabelStyle") = "Right"
            Me.chartExcess.Series(PVTSeriesName(j)).SmartLabelStyle.Enabled = True
            Me.chartExcess.Series(PVTSeriesName(j)).Points(1).LabelForeColor = ChartLabelColor
        Next

        For j = 1 To Shared_Variables.NoIntersects
            Me.chartExcess.Series(IntersectName(j)).Points.Clear()
            ' Local copies are converted so XInter and YInter keep their display units.
            Dim XInterPsi As Double = XInter(j)
            Dim YInterFt As Double = YInter(j)
            If Shared_Variables.PressureUnits = 1 Then
                XInterPsi = XInter(j) * bartopsi
            End If
            If Shared_Variables.DepthUnits = 1 Then
                YInterFt = YInter(j) * metretofeet
            End If
            ' The intersection's excess is its pressure minus the reference gradient's pressure at
            ' its depth, computed in feet and psi like the well points.
            ExcessInterPressure(j) = XInterPsi - ((YInterFt - CConstant(ExcessGradient)) / (1 / WellPVTGradient(ExcessGradient)))
            If Shared_Variables.PressureUnits = 1 Then
                ExcessInterPressure(j) = ExcessInterPressure(j) * psitobar
            End If
            ' The point is placed at the unconverted YInter so it lines up with the depths of the
            ' other series.
            Me.chartExcess.Series(IntersectName(j)).Points.AddXY(ExcessInterPressure(j), YInter(j))
            Me.chartExcess.Series(IntersectName(j)).Points(0).Label = IntersectLabel(j)
            Me.chartExcess.Series(IntersectName(j)).SmartLabelStyle.Enabled = True
            Me.chartExcess.Series(IntersectName(j))("LabelStyle") = "Right"
        Next

        'Plots the one gradient selected by the user
        Me.chartExcess.Series(PVTSeriesName(ExcessGradient)).Points.Clear()
        ' The reference fluid is redrawn as zeros at its three depths, a vertical line at zero
        ' excess that replaces the points the loop above added for it.
        ReDim TempGradientArray(3)
        TempGradientArray(1) = 0
        TempGradientArray(2) = 0
        TempGradientArray(3) = 0
        For i = 1 To 3
            Me.chartExcess.Series(PVTSeriesName(ExcessGradient)).Points.AddXY(TempGradientArray(i), DepthPVT(ExcessGradient, i))
        Next
        Me.chartExcess.Series(PVTSeriesName(ExcessGradient)).Points(1).Label = PVTName(ExcessGradient) & vbCrLf & "Gradient = " & Format(WellPVTGradient(ExcessGradient), "0.0000") & " psi/ft"
        Me.chartExcess.Series(PVTSeriesName(ExcessGradient))("LabelStyle") = "Right"
        Me.chartExcess.Series(PVTSeriesName(ExcessGradient)).SmartLabelStyle.Enabled = True
        Me.chartExcess.Series(PVTSeriesName(ExcessGradient)).Points(1).LabelForeColor = ChartLabelColor

        'This grabs the minimum and maximum pressures to set the minimum and maximum x-axis values in the Excess Pressure Chart
        'Finds the minimum pressure
        MinExPressure(ExcessWell) = ExcessPressure(ExcessWell, 1)
        MaxExPressure(ExcessWell) = ExcessPressure(ExcessWell, 1)
        ' The loop starts from point 1 and scans every point of the well, so MinExPressure and
        ' MaxExPressure end as the lowest and highest excess values.
        For i = 1 To NoPoints_PD(ExcessWell)
            If ExcessPressure(ExcessWell, i) < MinExPressure(ExcessWell) Then
                MinExPressure(ExcessWell) = ExcessPressure(ExcessWell, i)
            End If
            If ExcessPressure(ExcessWell, i) > MaxExPressure(ExcessWell) Then
                MaxExPressure(ExcessWell) = ExcessPressure(ExcessWell, i)
            End If
        Next

        'Find the interval between the minimum and maximum pressure
        Dim PStep As Double
        ' The range is widened on both sides by LayerXTolerance times its width. Example: min -50,
        ' max 150 and tolerance 0.1 give a width of 200 and a range of -70 to 170.
        PStep = Math.Abs(MaxExPressure(ExcessWell) - MinExPressure(ExcessWell))
        MinExPressure(ExcessWell) = MinExPressure(ExcessWell) - (PStep * LayerXTolerance)
        MaxExPressure(ExcessWell) = MaxExPressure(ExcessWell) + (PStep * LayerXTolerance)

        ' Each layer becomes a horizontal line across the widened excess range at its depth.
        If Shared_Variables.NoLayers > 0 Then
            'This plots out the layer series points for the well in question that has layers with them into the chart 
            'Clears the series for the layers to prepare it to plot the points and prepare it for formatting later on
            For i = 1 To Shared_Variables.NoLayers
                With Me.chartExcess
                    .Series(LayerSeriesName(ExcessWell, i)).Points.Clear()
                    .Series(LayerSeriesName(ExcessWell, i)).ChartType = DataVisualization.Charting.SeriesChartType.Line
                    .Series(LayerSeriesName(ExcessWell, i)).MarkerStyle = DataVisualization.Charting.MarkerStyle.None
                    .Series(LayerSeriesName(ExcessWell, i)).IsVisibleInLegend = False
                    .Series(LayerSeriesName(ExcessWell, i)).BorderWidth = LayerLineThickness
                End With
            Next
            'Add in layer points
            For j = 1 To Shared_Variables.NoLayers
                ' Layers with a depth of zero or less get no points.
                If LDepth(ExcessWell, j) > 0.0 Then
                    With Me.chartExcess
                        .Series(LayerSeriesName(ExcessWell, j)).Points.AddXY(MinExPressure(ExcessWell), LDepth(ExcessWell, j))
                        .Series(LayerSeriesName(ExcessWell, j)).Points.AddXY(MaxExPressure(ExcessWell), LDepth(ExcessWell, j))
                        ' DisplayLayerPosition decides which end of the line carries the layer
                        ' name; "None" leaves both ends blank.
                        If DisplayLayerPosition = "Right" Then
                            .Series(LayerSeriesName(ExcessWell, j)).Points(0).Label = ""
                            .Series(LayerSeriesName(ExcessWell, j)).Points(1).Label = LayerSeriesName(ExcessWell, j)
                            .Series(LayerSeriesName(ExcessWell, j)).Points(1).LabelForeColor = ChartLabelColor
                            .Series(LayerSeriesName(ExcessWell, j))("LabelStyle") = "Right"
                        ElseIf DisplayLayerPosition = "Left" Then
                            .Series(LayerSeriesName(ExcessWell, j)).Points(0).Label = LayerSeriesName(ExcessWell, j)
                            .Series(LayerSeriesName(ExcessWell, j)).Points(1).Label = ""
                            .Series(LayerSeriesName(ExcessWell, j)).Points(0).LabelForeColor = ChartLabelColor
                            .Series(LayerSeriesName(ExcessWell, j))("LabelStyle") = "Left"
                        ElseIf DisplayLayerPosition = "None" Then
                            .Series(LayerSeriesName(ExcessWell, j)).Points(0).Label = ""
                            .Series(LayerSeriesName(ExcessWell, j)).Points(1).Label = ""
                        End If
                        .Series(LayerSeriesName(ExcessWell, j)).SmartLabelStyle.Enabled = True
                        ' Layer series are left disabled here and enabled together near the end of
                        ' the method.
                        .Series(LayerSeriesName(ExcessWell, j)).Enabled = False
                    End With
                End If
            Next

        End If
        ' ExcessLog is positive only when a log is selected in lstLogName2.
        If ExcessLog > 0 Then
            'Set Default Tolerance
            If LogsXTolerance = 0 Then
                ' A tolerance of zero is treated as unset and loaded from the settings, so a zero
                ' there has the same effect as no setting.
                LogsXTolerance = Val(My.Settings.LogsXRangeTol)
            End If
            ' The minimum and maximum log values set the input range for scaling the log onto the
            ' pressure axis.
            MinLogValue(ExcessLog) = LogValue(ExcessLog, 1)
            MaxLogValue(ExcessLog) = LogValue(ExcessLog, 1)
            For j = 1 To NoPoints_Logs(ExcessLog)
                If LogValue(ExcessLog, j) < MinLogValue(ExcessLog) Then
                    MinLogValue(ExcessLog) = LogValue(ExcessLog, j)
                End If
                If LogValue(ExcessLog, j) > MaxLogValue(ExcessLog) Then
                    MaxLogValue(ExcessLog) = LogValue(ExcessLog, j)
                End If
            Next

            'change log to be on pressure scale
            MinExPressure(ExcessWell) = ExcessPressure(ExcessWell, 1)
            ' The excess range is found again without the layer padding, so the log is scaled onto
            ' the unpadded range and the arrays keep these unpadded values.
            MaxExPressure(ExcessWell) = ExcessPressure(ExcessWell, 1)
            For i = 1 To NoPoints_PD(ExcessWell)
                If ExcessPressure(ExcessWell, i) < MinExPressure(ExcessWell) Then
                    MinExPressure(ExcessWell) = ExcessPressure(ExcessWell, i)
                End If
                If ExcessPressure(ExcessWell, i) > MaxExPressure(ExcessWell) Then
                    MaxExPressure(ExcessWell) = ExcessPressure(ExcessWell, i)
                End If
            Next
            If LogScale = False Then
                For j = 1 To NoPoints_Logs(ExcessLog)
                    ' Linear mapping of the log range onto the excess range, stretched by
                    ' LogsXTolerance. Example: log range 0 to 150, value 75, excess range -50 to
                    ' 150 and tolerance 1 give -50 + 0.5 * 200 = 50.
                    NLogValue2(ExcessLog, j) = MinExPressure(ExcessWell) + (LogValue(ExcessLog, j) - MinLogValue(ExcessLog)) / (MaxLogValue(ExcessLog) - MinLogValue(ExcessLog)) * (MaxExPressure(ExcessWell) - MinExPressure(ExcessWell)) * LogsXTolerance
                Next
            ElseIf LogScale = True Then
                For j = 1 To NoPoints_Logs(ExcessLog)
                    ' The same mapping on log10 values, which only works for positive log values.
                    ' Example: log range 1 to 100 and value 10 give a fraction of 0.5, the middle
                    ' of the excess range.
                    NLogValue2(ExcessLog, j) = MinExPressure(ExcessWell) + (Log10(LogValue(ExcessLog, j)) - Log10(MinLogValue(ExcessLog))) / (Log10(MaxLogValue(ExcessLog)) - Log10(MinLogValue(ExcessLog))) * (MaxExPressure(ExcessWell) - MinExPressure(ExcessWell)) * LogsXTolerance
                Next
            End If

            With Me.chartExcess
                'Creates logs to be input into the charts with Labels, new code
                .Series(LogSeriesName(ExcessLog)).Points.Clear()
                .Series(LogSeriesName(ExcessLog)).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                .Series(LogSeriesName(ExcessLog)).MarkerStyle = DataVisualization.Charting.MarkerStyle.None
                ' BeginInit and EndInit wrap the point loading so the chart is not redrawn for
                ' every point.
                .BeginInit()
                ' In a separate chart area the log keeps its raw values; on the shared area it
                ' uses the rescaled values so it fits the excess axis.
                If SeperateLogChart = True Then
                    .Series(LogSeriesName(ExcessLog)).ChartArea = "ChartArea1"
                    'This code puts the points into a series to create a log
                    For j = 1 To NoPoints_Logs(ExcessLog)
                        .Series(LogSeriesName(ExcessLog)).Points.AddXY(LogValue(ExcessLog, j), LogDepth(ExcessLog, j))
                    Next
                ElseIf SeperateLogChart = False Then          'This code puts the points into the series in order to create a log
                    .Series(LogSeriesName(ExcessLog)).ChartArea = "Default"
                    For j = 1 To NoPoints_Logs(ExcessLog)
                        .Series(LogSeriesName(ExcessLog)).Points.AddXY(NLogValue2(ExcessLog, j), LogDepth(ExcessLog, j))
                    Next
                End If
                .EndInit()
                .Refresh()
            End With

        End If

        Me.chartExcess.Series(WellName(ExcessWell)).Enabled = True
        'Sets initial chart visibility
        'If there are PVT Fluids
        For i = 1 To Shared_Variables.NoPVTFluids
            ' Checklist item i - 1 corresponds to fluid i, so the checklist must list the fluids
            ' in the same order as PVTSeriesName.
            If chkListPVTDisplay.GetItemChecked(i - 1) = True Then
                Me.chartExcess.Series(PVTSeriesName(i)).Enabled = True
            End If
        Next
        For i = 1 To Shared_Variables.NoIntersects
            If chkListIntersections.GetItemChecked(i - 1) = True Then
                Me.chartExcess.Series(IntersectName(i)).Enabled = True
            End If
        Next

        If lstLogName2.Items.Count > 0 And lstLogName2.SelectedIndex <> -1 Then
            Me.chartExcess.Series(LogSeriesName(ExcessLog)).Enabled = DisplayLogs
        End If

        'Layer Series Charts
        If Shared_Variables.NoLayers > 0 Then
            For i = 1 To Shared_Variables.NoLayers
                ' All of the well's layer series are enabled here, whatever the layer checklist
                ' shows.
                Me.chartExcess.Series(LayerSeriesName(ExcessWell, i)).Enabled = True
            Next
        End If

        If ExcessLog > 0 Then
            ' The log series is enabled whenever a log is selected, which overrides the
            ' DisplayLogs setting applied just above.
            Me.chartExcess.Series(LogSeriesName(ExcessLog)).Enabled = True
        End If

        Me.chartExcess.Invalidate()
        ' ResetAutoValues makes the chart recompute its automatic axis ranges for the new points.
        Me.chartExcess.ResetAutoValues()
        Me.chartExcess.Refresh()
    End Sub

    'This code deals with freeing up the other charts if the user clicks an intersection on the first chart
    Private Sub chkListIntersections_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkListIntersections.SelectedIndexChanged
        Dim i As Integer

        With Me.chkListIntersections
            ' Checklist item i maps to intersection i + 1, and its state is applied to the same
            ' series on both charts.
            For i = 0 To .Items.Count - 1
                If Not .GetItemChecked(i) Then
                    Me.chartMain.Series(IntersectName(i + 1)).Enabled = False
                    Me.chartExcess.Series(IntersectName(i + 1)).Enabled = False
                ElseIf .GetItemChecked(i) Then
                    Me.chartMain.Series(IntersectName(i + 1)).Enabled = True
                    Me.chartExcess.Series(IntersectName(i + 1)).Enabled = True
                End If
            Next
        End With
        chartMain.Refresh()
        chartExcess.Refresh()
    End Sub

    'This handles the well selectors on the chart
    Private Sub chkListWellDisplay_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkListWellDisplay.SelectedIndexChanged
        Dim i As Integer
        Dim k As Integer                                        'added to make work on the Excess Pressure Chart
        Dim j As Integer
        With Me.chkListWellDisplay
            For i = 0 To .Items.Count - 1
                ' Unchecking a well hides the well and all of its layer series on both charts.
                If Not .GetItemChecked(i) Then
                    Me.chartMain.Series(WellName(i + 1)).Enabled = False
                    Me.chartExcess.Series(WellName(i + 1)).Enabled = False              'added to make work on the Excess Pressure Chart
                    If Shared_Variables.NoLayers > 0 Then
                        For j = 1 To Shared_Variables.NoLayers
                            Me.chartMain.Series(LayerSeriesName(i + 1, j)).Enabled = False
                            Me.chartExcess.Series(LayerSeriesName(i + 1, j)).Enabled = False    'added to make work on the Excess Pressure Chart
                        Next
                    End If
                ' Checking a well shows it again, but restores only the layers whose entry in the
                ' layer checklist is checked.
                ElseIf .GetItemChecked(i) Then
                    Me.chartMain.Series(WellName(i + 1)).Enabled = True
                    Me.chartExcess.Series(WellName(i + 1)).Enabled = True               'added to make work on the Excess Pressure Chart
                    If Shared_Variables.NoLayers > 0 Then
                        For k = 1 To Shared_Variables.NoLayers
                            If Me.chkListLayerDisplay.GetItemChecked(k - 1) = True Then
                                Me.chartMain.Series(LayerSeriesName(i + 1, k)).Enabled = True
                                Me.chartExcess.Series(LayerSeriesName(i + 1, k)).Enabled = True
                            End If
                        Next
                    End If
                End If
            Next
        End With
        chartMain.Refresh()
        chartExcess.Refresh()
    End Sub

    'Handles layer options on the chart
    Private Sub chkListLayerDisplay_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkListLayerDisplay.SelectedIndexChanged
        Dim i As Integer
        Dim j As Integer

        With Me.chkListLayerDisplay
            For i = 0 To .Items.Count - 1
                ' Unchecking a layer hides it for every well on all three charts.
                If Not .GetItemChecked(i) Then
                    For j = 1 To NoWells
                        Me.chartMain.Series(LayerSeriesName(j, i + 1)).Enabled = False
                        Me.chartExcess.Series(LayerSeriesName(j, i + 1)).Enabled = False
                        Me.chartMobility.Series(LayerSeriesName(j, i + 1)).Enabled = False
                    Next

                ElseIf .GetItemChecked(i) Then
                    For j = 1 To NoWells
                        ' A checked layer is shown on the main and excess charts only for wells
                        ' whose series is enabled there, but on the mobility chart it is shown for
                        ' every well.
                        If Me.chartMain.Series(WellName(j)).Enabled = True Then
                            Me.chartMain.Series(LayerSeriesName(j, i + 1)).Enabled = True
                        End If
                        If Me.chartExcess.Series(WellName(j)).Enabled = True Then
                            Me.chartExcess.Series(LayerSeriesName(j, i + 1)).Enabled = True
                        End If
                        Me.chartMobility.Series(LayerSeriesName(j, i + 1)).Enabled = True
                    Next
                End If
            Next
        End With
        chartMain.Refresh()
        chartExcess.Refresh()
        chartMobility.Refresh()
    End Sub


    Private Sub dtWellDate_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtWellDate.Leave
        ' The date picker's value is stored for the well selected in lstWellName, which uses the
        ' same one-based well index.
        WellSelect = Val(Me.lstWellName.SelectedIndex) + 1
        WellDate(WellSelect) = dtWellDate.Value
    End Sub

    Private Sub txtSalinityPVT_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSalinityPVT.Validating
        If Val(Me.txtSalinityPVT.Text) >= 0 And Val(Me.txtSalinityPVT.Text) <= 300000 Then

        End If

    End Sub

    Private Sub txtPressurePVT_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPressurePVT.Leave
        ' Index 2 is the middle of the fluid's three points, matching the middle depth set by
        ' txtDepthPVT.
        PVTSelect = Me.lstPVTName.SelectedIndex + 1
        PressurePVT(PVTSelect, 2) = Val(Me.txtPressurePVT.Text)
    End Sub

    Private Sub txtDepthPVT_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDepthPVT.Leave
        PVTSelect = Me.lstPVTName.SelectedIndex + 1
        DepthPVT(PVTSelect, 2) = Val(Me.txtDepthPVT.Text)
    End Sub

    Private Sub txtGradMinDepth_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGradMinDepth.Leave
        PVTSelect = Me.lstPVTName.SelectedIndex + 1
        ' Index 1 holds the fluid's minimum gradient depth and index 3 its maximum; these three
        ' depths are the points plotted for each fluid on the excess chart.
        DepthPVT(PVTSelect, 1) = Val(txtGradMinDepth.Text)
    End Sub

    Private Sub txtGradMaxDepth_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGradMaxDepth.Leave
        PVTSelect = Me.lstPVTName.SelectedIndex + 1
        DepthPVT(PVTSelect, 3) = Val(txtGradMaxDepth.Text)
    End Sub

    Function Rhow(ByVal Salinity As Double) As Double

        ' A quadratic in salinity. Example: salinity 0 gives 62.368, and salinity 10 gives 62.368
        ' + 4.38603 + 0.160074 = 66.914.
        Rhow = 62.368 + (0.438603 * Salinity) + (0.00160074 * (Salinity ^ 2))
    End Function

    Private Sub lstWellName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstWellName.SelectedIndexChanged
        ' WellSelect is set first so the date read below and the grid calls use the newly selected
        ' well.
        WellSelect = Me.lstWellName.SelectedIndex + 1
        ' Only controls placed directly on the pressure tab panel are reset: every text box is
        ' cleared and every check box is checked.
        For Each ctrl As Object In Me.TabPanelPressure.Controls
            If TypeOf (ctrl) Is TextBox Then
                Dim txt As TextBox = ctrl
                txt.Text = ""
            End If
            If TypeOf (ctrl) Is CheckBox Then
                Dim chk As CheckBox = ctrl
                chk.Checked = True
            End If
        Next
        dtWellDate.Value = WellDate(WellSelect)
        Call Move_Grid()
        Call Move_Grid_Layer()
    End Sub
End Class
