' Mouse handling for three charts on the main form: a press picks a data point, a drag moves it,
' and releasing the button writes the new position back to the shared well, PVT and layer arrays.
' Each chart follows the same cycle: MouseDown hit-tests the cursor, ignores scroll-bar parts and
' stores the hit point and its series in form-wide fields; MouseMove, while those fields are set
' and the matching mode flag is on, moves the point to the cursor's clamped axis value; MouseUp
' hides the value label, clears the point and commits the result. The selection fields are shared
' by all three charts, so a press on one chart replaces any point held from another. On the main
' chart, point-picking mode instead toggles points into a selection whose fitted pressure gradient
' is shown in the status label. Calculations run in feet and psi, so values are converted from
' metres or bar when the unit flags equal 1 and converted back before being stored.
Imports System
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Math
Imports PressureDepth.Shared_Variables
Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

#Region "Public Variables"
    ' Multi PVT 
    ' Zoom via mouse selection
#End Region
    ''' <summary>
    ''' Runs on every press over the main chart; a press on any scroll-bar element leaves all
    ''' selection state untouched (the empty first branch falls through to the end just as the Exit
    ''' Sub branches do), so scrolling never drops a held point.
    ''' </summary>
    Private Sub ChartMain_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles chartMain.MouseDown
        Dim HTR As HitTestResult = chartMain.HitTest(e.X, e.Y)
        If HTR.ChartElementType = DataVisualization.Charting.ChartElementType.ScrollBarLargeDecrement Then
        ElseIf HTR.ChartElementType = DataVisualization.Charting.ChartElementType.ScrollBarLargeIncrement Then
            Exit Sub
        ElseIf HTR.ChartElementType = DataVisualization.Charting.ChartElementType.ScrollBarSmallDecrement Then
            Exit Sub
        ElseIf HTR.ChartElementType = DataVisualization.Charting.ChartElementType.ScrollBarSmallIncrement Then
            Exit Sub
        ElseIf HTR.ChartElementType = DataVisualization.Charting.ChartElementType.ScrollBarThumbTracker Then
            Exit Sub
        ElseIf HTR.ChartElementType = DataVisualization.Charting.ChartElementType.ScrollBarZoomReset Then
            Exit Sub
        Else
            ' Any press outside the scroll bar first forgets the previous point and PVT series, so
            ' a press on empty plot area ends a stretch selection and MouseMove stops dragging.
            selectedDataPoint = Nothing
            selectedPVTSeries = 0
            If HTR.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint Then
                ' HTR.Object is the clicked DataPoint held by the chart, so later writes to its
                ' values move the plotted marker directly.
                selectedDataPoint = CType(HTR.Object, DataVisualization.Charting.DataPoint)
                SelectedSeries = HTR.Series.Name
            End If
            ' Point-picking mode: the click toggles the point in Selected for the well whose
            ' series was hit, then refits the gradient through that well's picked points.
            If (SelectPoints And HTR.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint) Then
                For i = 1 To NoWells
                    If WellName(i) = HTR.Series.Name Then
                        ' Selected is indexed from 1 while chart point indexes start at 0, hence
                        ' PointIndex + 1; a picked point is marked black and unpicking restores
                        ' the series' own marker colour.
                        If Selected(i, HTR.PointIndex + 1) = False Then
                            Selected(i, HTR.PointIndex + 1) = True
                            chartMain.Series(HTR.Series.Name).Points(HTR.PointIndex).MarkerColor = Color.Black
                        ElseIf Selected(i, HTR.PointIndex + 1) Then
                            Selected(i, HTR.PointIndex + 1) = False
                            chartMain.Series(HTR.Series.Name).Points(HTR.PointIndex).MarkerColor = chartMain.Series(WellName(i)).MarkerColor
                        End If
                        ' The picked list is rebuilt from scratch from the clicked well only, so
                        ' points picked earlier on another well drop out of the fit; for example,
                        ' picked points 2 and 5 of well 3 give SelectNumberPoints = 2 with
                        ' SelectDepth(1) = Depth(3,2) and SelectDepth(2) = Depth(3,5).
                        SelectNumberPoints = 0
                        For j = 1 To NoPoints_PD(i)
                            If Selected(i, j) Then
                                SelectNumberPoints = SelectNumberPoints + 1
                                SelectDepth(SelectNumberPoints) = Depth(i, j)
                                SelectPressure(SelectNumberPoints) = Pressure(i, j)
                                SelectSigValue(SelectNumberPoints) = 0.0
                            End If
                        Next
                    End If
                Next
                ' The fit is done in feet and psi, so metre depths and bar pressures are converted
                ' in place here and divided back after the label is built.
                If DepthUnits = 1 Then
                    For i = 1 To SelectNumberPoints
                        SelectDepth(i) = SelectDepth(i) * metretofeet
                    Next i
                End If
                If PressureUnits = 1 Then
                    For i = 1 To SelectNumberPoints
                        SelectPressure(i) = SelectPressure(i) * bartopsi
                    Next i
                End If
                ' Zeroing the outputs first means that with fewer than two picked points FIT is
                ' skipped, BGrad stays 0 and the label shows only the count.
                BGrad = 0.0
                AConst = 0.0
                ABDEVD = 0.0
                If SelectNumberPoints > 1 Then FIT(SelectPressure, SelectDepth, SelectNumberPoints, SelectSigValue, 0.0, AConst, BGrad, ABDEVD)
                ' The gradient shown is the reciprocal of BGrad; for example BGrad = 2.5 is shown
                ' as "Pressure Gradient = 0.400000 psi/ft".
                If BGrad <> 0.0 Then
                    DocumentModifiedLabel.Text = "Pressure Gradient = " & Format(1 / BGrad, "0.000000") & " psi/ft"
                Else
                    DocumentModifiedLabel.Text = ""
                End If
                DocumentModifiedLabel.Text &= "  Number of selected points = " & Format(SelectNumberPoints, "0")
                ' Undo the conversion so the Select arrays hold values in the same units as the
                ' Depth and Pressure arrays they were copied from.
                If DepthUnits = 1 Then
                    For i = 1 To SelectNumberPoints
                        SelectDepth(i) = SelectDepth(i) / metretofeet
                    Next i
                End If
                If PressureUnits = 1 Then
                    For i = 1 To SelectNumberPoints
                        SelectPressure(i) = SelectPressure(i) / bartopsi
                    Next i
                End If
            End If
            ' Stretch mode: selectedPVTSeries becomes the index of the last PVTSeriesName equal to
            ' the hit series and stays 0 for any other series, which keeps MouseMove and MouseUp
            ' from acting.
            If (SelectStretch And HTR.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint) Then
                For j = 1 To NoPVTFluids
                    If PVTSeriesName(j) = SelectedSeries Then selectedPVTSeries = j
                Next j
                For i = 1 To NoPVTFluids
                    If PVTSeriesName(i) = HTR.Series.Name Then
                        ' The held point shows its value with two decimals while dragged; MouseUp
                        ' hides the label again.
                        selectedDataPoint.IsValueShownAsLabel = True
                        selectedDataPoint.LabelFormat = "F2"
                        chartMain.Cursor = Cursors.SizeNWSE
                    End If
                Next i
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same press handling as the main chart but for stretch mode 2, with no point picking and a
    ''' vertical-only resize cursor, since MouseMove on this chart changes only the Y value.
    ''' </summary>
    Private Sub chartExcess_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles chartExcess.MouseDown
        Dim HTR As HitTestResult = chartExcess.HitTest(e.X, e.Y)
        If HTR.ChartElementType = DataVisualization.Charting.ChartElementType.ScrollBarLargeDecrement Then
        ElseIf HTR.ChartElementType = DataVisualization.Charting.ChartElementType.ScrollBarLargeIncrement Then
            Exit Sub
        ElseIf HTR.ChartElementType = DataVisualization.Charting.ChartElementType.ScrollBarSmallDecrement Then
            Exit Sub
        ElseIf HTR.ChartElementType = DataVisualization.Charting.ChartElementType.ScrollBarSmallIncrement Then
            Exit Sub
        ElseIf HTR.ChartElementType = DataVisualization.Charting.ChartElementType.ScrollBarThumbTracker Then
            Exit Sub
        ElseIf HTR.ChartElementType = DataVisualization.Charting.ChartElementType.ScrollBarZoomReset Then
            Exit Sub
        Else
            selectedDataPoint = Nothing
            selectedPVTSeries = 0
            If HTR.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint Then
                selectedDataPoint = CType(HTR.Object, DataVisualization.Charting.DataPoint)
                SelectedSeries = HTR.Series.Name
            End If
            If (SelectStretch2 And HTR.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint) Then
                For j = 1 To NoPVTFluids
                    If PVTSeriesName(j) = SelectedSeries Then selectedPVTSeries = j
                Next j
                For i = 1 To NoPVTFluids
                    If PVTSeriesName(i) = HTR.Series.Name Then
                        selectedDataPoint.IsValueShownAsLabel = True
                        selectedDataPoint.LabelFormat = "F2"
                        chartExcess.Cursor = Cursors.SizeNS
                    End If
                Next i
            End If
        End If
    End Sub
    ''' <summary>
    ''' Press handling for the log chart, where layer series are dragged; unlike the other charts it
    ''' also clears SelectedSeries, so a press off any point leaves no series name from an earlier
    ''' press to match.
    ''' </summary>
    Private Sub ChartLog_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ChartLog.MouseDown
        Dim HTR As HitTestResult = ChartLog.HitTest(e.X, e.Y)
        If HTR.ChartElementType = DataVisualization.Charting.ChartElementType.ScrollBarLargeDecrement Then
        ElseIf HTR.ChartElementType = DataVisualization.Charting.ChartElementType.ScrollBarLargeIncrement Then
            Exit Sub
        ElseIf HTR.ChartElementType = DataVisualization.Charting.ChartElementType.ScrollBarSmallDecrement Then
            Exit Sub
        ElseIf HTR.ChartElementType = DataVisualization.Charting.ChartElementType.ScrollBarSmallIncrement Then
            Exit Sub
        ElseIf HTR.ChartElementType = DataVisualization.Charting.ChartElementType.ScrollBarThumbTracker Then
            Exit Sub
        ElseIf HTR.ChartElementType = DataVisualization.Charting.ChartElementType.ScrollBarZoomReset Then
            Exit Sub
        Else
            selectedDataPoint = Nothing
            SelectedSeries = Nothing
            If HTR.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint Then
                selectedDataPoint = CType(HTR.Object, DataVisualization.Charting.DataPoint)
                SelectedSeries = HTR.Series.Name
            End If
            ' Searches every well and layer for the series whose name matches the hit series and
            ' records its well and layer index for MouseMove and MouseUp; these indexes are reset
            ' only in ChartLog_MouseUp.
            If SelectMoveLayer Then
                For i = 1 To NoWells
                    For j = 1 To NoLayers
                        If LayerSeriesName(i, j) = SelectedSeries Then
                            selectedWellSeries = i
                            selectedLayerSeries = j
                            selectedDataPoint.IsValueShownAsLabel = True
                            selectedDataPoint.LabelFormat = "F2"
                            ' The cursor is set on the form rather than the chart, as
                            ' ChartLog_MouseMove also does.
                            Me.Cursor = Cursors.SizeNS
                        End If
                    Next j
                Next i
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs on every mouse move over the main chart, pressed or not; it updates the cursors and,
    ''' while a PVT point is held in stretch mode, slides that point along its fluid line to follow
    ''' the cursor's depth.
    ''' </summary>
    Private Sub ChartMain_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles chartMain.MouseMove
        Dim HTR As HitTestResult = chartMain.HitTest(e.X, e.Y)
        If HTR.ChartElementType = DataVisualization.Charting.ChartElementType.ScrollBarLargeDecrement Then
        ElseIf HTR.ChartElementType = DataVisualization.Charting.ChartElementType.ScrollBarLargeIncrement Then
            Exit Sub
        ElseIf HTR.ChartElementType = DataVisualization.Charting.ChartElementType.ScrollBarSmallDecrement Then
            Exit Sub
        ElseIf HTR.ChartElementType = DataVisualization.Charting.ChartElementType.ScrollBarSmallIncrement Then
            Exit Sub
        ElseIf HTR.ChartElementType = DataVisualization.Charting.ChartElementType.ScrollBarThumbTracker Then
            Exit Sub
        ElseIf HTR.ChartElementType = DataVisualization.Charting.ChartElementType.ScrollBarZoomReset Then
            Exit Sub
        Else
            Dim i As Integer = 1
            ' The form cursor shows a hand over points only in point-picking mode; the chart's own
            ' cursor is set separately below.
            If (SelectPoints And HTR.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint) Then
                Cursor = Cursors.Hand
            Else
                Cursor = Cursors.Default
            End If
            If (selectedDataPoint IsNot Nothing) And (selectedPVTSeries <> 0) And SelectStretch Then
                chartMain.Cursor = Cursors.SizeNWSE
                ' The pixel is clamped to the chart's height and the converted value to the Y axis
                ' range, so dragging outside the chart pins the point at the nearest edge instead
                ' of leaving the plot.
                Dim ypos As Integer = e.Y
                If ypos < 0 Then ypos = 0
                If ypos > chartMain.Size.Height - 1 Then ypos = chartMain.Size.Height - 1
                Dim P As Double = chartMain.ChartAreas("Default").AxisY.PixelPositionToValue(ypos)
                P = Math.Min(P, chartMain.ChartAreas("Default").AxisY.Maximum)
                P = Math.Max(P, chartMain.ChartAreas("Default").AxisY.Minimum)
                If DepthUnits = 1 Then
                    P = P * metretofeet ' ft
                End If
                ' Pressure comes from the held depth through the fluid line depth = CConstant +
                ' pressure / WellPVTGradient, worked in feet and psi; for example P = 3000 ft,
                ' CConstant = 1000 and WellPVTGradient = 0.5 give (3000 - 1000) / 2 = 1000 psi.
                Dim Wghted_PressureATZ = (P - CConstant(selectedPVTSeries)) / (1 / WellPVTGradient(selectedPVTSeries))  ' unit dependent
                If DepthUnits = 1 Then
                    P = P * feettometre  ' m
                End If
                If PressureUnits = 1 Then
                    Wghted_PressureATZ = Wghted_PressureATZ * psitobar  ' convert from psia to barsa
                End If
                ' Both coordinates of the held point change together, back in the chart's metre
                ' and bar units, so it stays on the fluid line; the other points of the series are
                ' not moved here.
                selectedDataPoint.YValues(0) = P
                selectedDataPoint.XValue = Wghted_PressureATZ
                chartMain.Invalidate()
            Else
                ' With nothing held, the chart cursor marks points with a hand in every mode.
                If HTR.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint Then
                    chartMain.Cursor = Cursors.Hand
                Else
                    chartMain.Cursor = Cursors.Default
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' While a PVT point is held in stretch mode 2, moves it vertically to the cursor's clamped Y
    ''' value and leaves its X value alone; pressures for the main chart are derived from these
    ''' depths only on MouseUp.
    ''' </summary>
    Private Sub chartExcess_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles chartExcess.MouseMove
        ' Any exception raised during the move is caught and dropped, so that move event simply
        ' makes no further change.
        Try
            Dim i As Integer = 1
            Dim HTR As HitTestResult = chartExcess.HitTest(e.X, e.Y)
            If HTR.ChartElementType = DataVisualization.Charting.ChartElementType.ScrollBarLargeDecrement Then
                Exit Sub
            ElseIf HTR.ChartElementType = DataVisualization.Charting.ChartElementType.ScrollBarLargeIncrement Then
                Exit Sub
            ElseIf HTR.ChartElementType = DataVisualization.Charting.ChartElementType.ScrollBarSmallDecrement Then
                Exit Sub
            ElseIf HTR.ChartElementType = DataVisualization.Charting.ChartElementType.ScrollBarSmallIncrement Then
                Exit Sub
            ElseIf HTR.ChartElementType = DataVisualization.Charting.ChartElementType.ScrollBarThumbTracker Then
                Exit Sub
            ElseIf HTR.ChartElementType = DataVisualization.Charting.ChartElementType.ScrollBarZoomReset Then
                Exit Sub
            Else
                If (selectedDataPoint IsNot Nothing) And (selectedPVTSeries <> 0) And SelectStretch2 Then
                    chartExcess.Cursor = Cursors.SizeNS
                    Dim ypos As Integer = e.Y
                    If ypos < 0 Then ypos = 0
                    If ypos > chartExcess.Size.Height - 1 Then ypos = chartExcess.Size.Height - 1
                    Dim P As Double = chartExcess.ChartAreas("Default").AxisY.PixelPositionToValue(ypos)
                    P = Math.Min(P, chartExcess.ChartAreas("Default").AxisY.Maximum)
                    P = Math.Max(P, chartExcess.ChartAreas("Default").AxisY.Minimum)
                    selectedDataPoint.YValues(0) = P
                    chartExcess.Invalidate()
                Else
                    chartExcess.Cursor = Cursors.Default
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Log chart moves have no scroll-bar check; while a layer point is held, the layer's depth
    ''' follows the cursor and both end points of the layer line stay level.
    ''' </summary>
    Private Sub ChartLog_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ChartLog.MouseMove
        Dim HTR As HitTestResult = ChartLog.HitTest(e.X, e.Y)
        Dim i As Integer = 1
        If (SelectPoints And HTR.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint) Then
            Cursor = Cursors.Hand
        Else
            Cursor = Cursors.Default
        End If
        If (selectedDataPoint IsNot Nothing) And (selectedWellSeries <> 0) And (selectedLayerSeries <> 0) And SelectMoveLayer Then
            Me.Cursor = Cursors.SizeNS
            Dim ypos As Integer = e.Y
            If ypos < 0 Then ypos = 0
            If ypos > ChartLog.Size.Height - 1 Then ypos = ChartLog.Size.Height - 1
            Dim P As Double = ChartLog.ChartAreas("Default").AxisY.PixelPositionToValue(ypos)
            P = Math.Min(P, ChartLog.ChartAreas("Default").AxisY.Maximum)
            P = Math.Max(P, ChartLog.ChartAreas("Default").AxisY.Minimum)
            selectedDataPoint.YValues(0) = P
            ' LDepth takes the new depth at once, during the drag, while the main chart's copy of
            ' the layer is updated only on MouseUp.
            LDepth(selectedWellSeries, selectedLayerSeries) = P
            ' IndexOf finds the held point within its layer series; whichever of the first two
            ' points is dragged, the other gets the same Y so the two-point layer line stays
            ' horizontal, and points past index 1 are not mirrored.
            Dim draggedIndex As Integer = ChartLog.Series(LayerSeriesName(selectedWellSeries, selectedLayerSeries)).Points.IndexOf(selectedDataPoint)
            If draggedIndex = 0 Then
                ChartLog.Series(LayerSeriesName(selectedWellSeries, selectedLayerSeries)).Points(1).YValues(0) = P
            ElseIf draggedIndex = 1 Then
                ChartLog.Series(LayerSeriesName(selectedWellSeries, selectedLayerSeries)).Points(0).YValues(0) = P
            End If
            ChartLog.Invalidate()
        Else
            If HTR.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint Then
                Me.Cursor = Cursors.Hand
            Else
                Me.Cursor = Cursors.Default
            End If
        End If
    End Sub
    ''' <summary>
    ''' Ends a log chart drag: hides the label, copies the layer depth to the main chart, calls
    ''' Move_Grid_Layer, then zeroes the well and layer indexes so moves do nothing until a new
    ''' press.
    ''' </summary>
    Private Sub ChartLog_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ChartLog.MouseUp
        If (selectedDataPoint IsNot Nothing) Then
            selectedDataPoint.IsValueShownAsLabel = False
            selectedDataPoint = Nothing
            ChartLog.Invalidate()
            chartMain.Cursor = Cursors.Default
            If (selectedWellSeries <> 0) And (selectedLayerSeries <> 0) And SelectMoveLayer Then
                ' Only point 0 of the log series is read; both main chart points take its depth,
                ' which equals point 1's after MouseMove mirrored them.
                chartMain.Series(LayerSeriesName(selectedWellSeries, selectedLayerSeries)).Points(0).YValues(0) = ChartLog.Series(LayerSeriesName(selectedWellSeries, selectedLayerSeries)).Points(0).YValues(0)
                chartMain.Series(LayerSeriesName(selectedWellSeries, selectedLayerSeries)).Points(1).YValues(0) = ChartLog.Series(LayerSeriesName(selectedWellSeries, selectedLayerSeries)).Points(0).YValues(0)
                Move_Grid_Layer()
            End If
            chartMain.Invalidate() ' update new pressure
            ChartLog.Invalidate()
            selectedWellSeries = 0
            selectedLayerSeries = 0
        End If
    End Sub
    ''' <summary>
    ''' Ends a main chart drag; clearing selectedDataPoint alone stops MouseMove from dragging,
    ''' while selectedPVTSeries is kept until the next press.
    ''' </summary>
    Private Sub ChartMain_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles chartMain.MouseUp
        If (selectedDataPoint IsNot Nothing) Then
            selectedDataPoint.IsValueShownAsLabel = False
            selectedDataPoint = Nothing
            chartMain.Invalidate() ' update new pressure 
            chartMain.Cursor = Cursors.Default
            ' The values copied are in chart units, metres and bar when the unit flags are 1,
            ' because MouseMove converted them back before writing the point; the series needs at
            ' least three points here.
            If (selectedPVTSeries <> 0) And SelectStretch Then
                ' All three chart points (0 to 2) are written back, into slots 1 to 3.
                DepthPVT(selectedPVTSeries, 1) = chartMain.Series(PVTSeriesName(selectedPVTSeries)).Points(0).YValues(0)
                PressurePVT(selectedPVTSeries, 1) = chartMain.Series(PVTSeriesName(selectedPVTSeries)).Points(0).XValue
                DepthPVT(selectedPVTSeries, 2) = chartMain.Series(PVTSeriesName(selectedPVTSeries)).Points(1).YValues(0)
                PressurePVT(selectedPVTSeries, 2) = chartMain.Series(PVTSeriesName(selectedPVTSeries)).Points(1).XValue
                DepthPVT(selectedPVTSeries, 3) = chartMain.Series(PVTSeriesName(selectedPVTSeries)).Points(2).YValues(0)
                PressurePVT(selectedPVTSeries, 3) = chartMain.Series(PVTSeriesName(selectedPVTSeries)).Points(2).XValue
            End If
        End If
    End Sub
    ''' <summary>
    ''' Ends a drag on the excess chart by turning each of the three PVT point depths into a
    ''' pressure on the fluid line and writing both into DepthPVT, PressurePVT and the main chart's
    ''' series of the same name.
    ''' </summary>
    Private Sub chartExcess_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles chartExcess.MouseUp
        If (selectedDataPoint IsNot Nothing) Then
            selectedDataPoint.IsValueShownAsLabel = False
            selectedDataPoint = Nothing
            chartExcess.Invalidate() ' update new pressure 
            chartExcess.Cursor = Cursors.Default
            If (selectedPVTSeries <> 0) And SelectStretch2 Then
                Dim Wghted_PressureATZ As Double
                Dim Wghted_PressureATZ1 As Double
                Dim Wghted_PressureATZ2 As Double
                Dim PP1 As Double
                Dim PP2 As Double
                Dim PP3 As Double
                ' Depths go to feet first because CConstant and WellPVTGradient are applied in
                ' feet and psi.
                If DepthUnits = 1 Then
                    PP1 = chartExcess.Series(PVTSeriesName(selectedPVTSeries)).Points(0).YValues(0) * metretofeet
                    PP2 = chartExcess.Series(PVTSeriesName(selectedPVTSeries)).Points(1).YValues(0) * metretofeet
                    PP3 = chartExcess.Series(PVTSeriesName(selectedPVTSeries)).Points(2).YValues(0) * metretofeet
                Else
                    PP1 = chartExcess.Series(PVTSeriesName(selectedPVTSeries)).Points(0).YValues(0)
                    PP2 = chartExcess.Series(PVTSeriesName(selectedPVTSeries)).Points(1).YValues(0)
                    PP3 = chartExcess.Series(PVTSeriesName(selectedPVTSeries)).Points(2).YValues(0)
                End If
                ' Same relation as in ChartMain_MouseMove, applied to each point: pressure =
                ' (depth - CConstant) * WellPVTGradient, e.g. a depth of 2500 ft with CConstant =
                ' 1000 and WellPVTGradient = 0.4 gives 1500 / 2.5 = 600 psi.
                Wghted_PressureATZ = (PP1 - CConstant(selectedPVTSeries)) / (1 / WellPVTGradient(selectedPVTSeries))  ' unit dependent
                Wghted_PressureATZ1 = (PP2 - CConstant(selectedPVTSeries)) / (1 / WellPVTGradient(selectedPVTSeries))  ' unit dependent
                Wghted_PressureATZ2 = (PP3 - CConstant(selectedPVTSeries)) / (1 / WellPVTGradient(selectedPVTSeries))  ' unit dependent
                If DepthUnits = 1 Then
                    PP1 = PP1 * feettometre
                    PP2 = PP2 * feettometre
                    PP3 = PP3 * feettometre
                End If
                If PressureUnits = 1 Then
                    Wghted_PressureATZ = Wghted_PressureATZ * psitobar  ' convert from psia to barsa
                    Wghted_PressureATZ1 = Wghted_PressureATZ1 * psitobar  ' convert from psia to barsa
                    Wghted_PressureATZ2 = Wghted_PressureATZ2 * psitobar  ' convert from psia to barsa
                End If
                ' Stored values are back in metres and bar when the unit flags are 1, matching
                ' what ChartMain_MouseUp stores from the main chart.
                DepthPVT(selectedPVTSeries, 1) = PP1
                PressurePVT(selectedPVTSeries, 1) = Wghted_PressureATZ
                DepthPVT(selectedPVTSeries, 2) = PP2
                PressurePVT(selectedPVTSeries, 2) = Wghted_PressureATZ1
                DepthPVT(selectedPVTSeries, 3) = PP3
                PressurePVT(selectedPVTSeries, 3) = Wghted_PressureATZ2
                ' The main chart series is looked up by the same PVT series name, so its first
                ' three points take the new positions and stay consistent with the stored arrays.
                chartMain.Series(PVTSeriesName(selectedPVTSeries)).Points(0).XValue = Wghted_PressureATZ
                chartMain.Series(PVTSeriesName(selectedPVTSeries)).Points(0).YValues(0) = PP1
                chartMain.Series(PVTSeriesName(selectedPVTSeries)).Points(1).XValue = Wghted_PressureATZ1
                chartMain.Series(PVTSeriesName(selectedPVTSeries)).Points(1).YValues(0) = PP2
                chartMain.Series(PVTSeriesName(selectedPVTSeries)).Points(2).XValue = Wghted_PressureATZ2
                chartMain.Series(PVTSeriesName(selectedPVTSeries)).Points(2).YValues(0) = PP3
            End If
        End If
    End Sub
  End Class
