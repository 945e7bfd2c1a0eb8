' Handlers on the main form that intersect two fluid gradients and keep the results as point
' series on the main and excess-pressure charts, delete those points again, set fixed axis ranges
' on both charts, switch the log chart into layer-moving mode, and handle zoom reset and the
' cursor readout. Stored intersections live in form-level arrays indexed from 1 to NoIntersects,
' and each one's name also keys a series on chartMain, a series on chartExcess, an item in
' chkListIntersections and an item in cboIntersectAppear, so all five must stay in step. The
' handlers set shared fields such as SelectGradient1/2, DelIntersect, SetAxisValue and the axis
' Min/Max/Interval values before opening a dialog. They read those fields back only when the
' dialog returns OK.
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    ''' <summary>
    ''' Each gradient is a straight line in this model: depth = pressure / WellPVTGradient +
    ''' CConstant, in psi and feet. The handler solves two such lines for their common point,
    ''' reports it, and can store it as a chart point.
    ''' </summary>
    Private Sub mbtnCalcIntercept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mbtnCalcIntercept.Click
        'Calculates the Intersection of 2 Fluid Gradients
        Dim StrmessageP As String
        Dim StrmessageZ As String
        Dim Response As MsgBoxResult
        Dim SMobject As MsgBoxStyle
        Dim Stitle As String
        Dim StrSeries As String
        Dim IMarker As Integer
        Dim IRand As Double
        ' At least two fluids must exist. With one or none, the handler only shows the closing
        ' message.
        If NoPVTFluids > 1 Then ' two fluid gradients exist
            ' Both selections start at 0. If the dialog returns OK without changing them, they
            ' stay equal and the same-gradient message is shown.
            SelectGradient1 = 0
            SelectGradient2 = 0

            'Select Fluid Gradients for intersection calc
            Dim Setf As New frmIntersectGrad
            Setf.Text = "Calculate Intersection of Two Fluid Gradients"
            If Setf.ShowDialog(Me) = DialogResult.OK Then
                If SelectGradient1 <> SelectGradient2 Then

                    ' Equal gradients give equal slopes, so the intersection formula would divide
                    ' by zero. That case goes to the parallel branch below.
                    If WellPVTGradient(SelectGradient1) <> WellPVTGradient(SelectGradient2) Then
                        'Gradients intersect somewhere
                        Xintersect = (CConstant(SelectGradient1) - CConstant(SelectGradient2)) / _
                                        ((1 / WellPVTGradient(SelectGradient2)) - (1 / WellPVTGradient(SelectGradient1)))
                        ' Example: gradients 0.5 and 0.25 (slopes 2 and 4), constants 1000 and 0.
                        ' Xintersect = (1000 - 0) / (4 - 2) = 500, and Y = 2 * 500 + 1000 = 2000,
                        ' which the second line also gives (4 * 500 + 0).
                        Yintersect = ((1 / WellPVTGradient(SelectGradient1)) * Xintersect) + CConstant(SelectGradient1)
                        ' Y is computed before X is converted, so both formulas above use psi and
                        ' feet. Converting X first would put a bar value into the feet-based line.
                        If DepthUnits = 1 Then Yintersect = (Yintersect * feettometre)
                        If PressureUnits = 1 Then Xintersect = (Xintersect * psitobar)

                        'Results are displayed to the user
                        Dim StrPressureUnits As String
                        Dim StrDepthUnits As String
                        If PressureUnits = 0 Then StrPressureUnits = "psi" Else StrPressureUnits = "bar"
                        If DepthUnits = 0 Then StrDepthUnits = "feet" Else StrDepthUnits = "metres"
                        ' The numbers shown here are already in the user's chosen units. The unit
                        ' words are picked from the same PressureUnits and DepthUnits flags.
                        StrmessageZ = "Intersection of Fluid Gradients : " + PVTName(SelectGradient1) + " , and " _
                                                    + PVTName(SelectGradient2) + " , is" + vbNewLine + Format(Xintersect, "0.0000") + " " & _
                                                    StrPressureUnits + vbNewLine & Format(Yintersect, "0.0000") + " " & _
                                                    StrDepthUnits
                        SMobject = MsgBoxStyle.OkOnly
                        Stitle = "Calculate Intersection of 2 Gradients"
                        MsgBox(StrmessageZ, SMobject, Stitle)

                        'Option to add result to chart
                        SMobject = MsgBoxStyle.YesNo
                        Stitle = "Add Intersection Point to Chart ?"
                        StrmessageP = "Would you like to add calculated intesection point to Chart ?"
                        Response = MsgBox(StrmessageP, SMobject, Stitle)
                        If Response = MsgBoxResult.Yes Then
                            'add the intersection point as a point on chart
                            StrSeries = PVTName(SelectGradient1) + " and " + PVTName(SelectGradient2)
                            ' The series name is built from the pair in selection order. Choosing
                            ' A then B gives a different key from B then A, so a reversed pair is
                            ' stored as a separate intersection.
                            IMarker = chartMain.Series.IndexOf(StrSeries)
                            If IMarker <> -1 Then 'A series with same name already exists
                                ' An existing entry with this name is removed from both charts and
                                ' both lists first, so the name stays unique before it is added
                                ' again.
                                chartMain.Series.RemoveAt(chartMain.Series.IndexOf(StrSeries))
                                chartExcess.Series.RemoveAt(chartExcess.Series.IndexOf(StrSeries))
                                chkListIntersections.Items.Remove(StrSeries)
                                cboIntersectAppear.Items.Remove(StrSeries)
                                ' The old entry is taken out of the arrays and later entries move
                                ' down one slot, so the recalculated pair is stored last.
                                Dim k As Integer
                                Dim j As Integer
                                ' The search stops with k at the matching 1-based slot.
                                For k = 1 To NoIntersects
                                    If IntersectName(k) = StrSeries Then Exit For
                                Next
                                For j = k To NoIntersects - 1
                                    IntersectName(j) = IntersectName(j + 1)
                                    IntersectLabel(j) = IntersectLabel(j + 1)
                                    XInter(j) = XInter(j + 1)
                                    YInter(j) = YInter(j + 1)
                                    IntersectSeriesMarkerColor(j) = IntersectSeriesMarkerColor(j + 1)
                                    IntersectSeriesMarkerStyle(j) = IntersectSeriesMarkerStyle(j + 1)
                                    IntersectSeriesMarkerSize(j) = IntersectSeriesMarkerSize(j + 1)
                                Next
                                NoIntersects = NoIntersects - 1
                            End If
                            ' The new entry always goes in the slot just past the current count.
                            ' When an old entry was removed above, this is the end of the
                            ' compacted list.
                            NoIntersects = NoIntersects + 1
                            IntersectName(NoIntersects) = StrSeries
                            IntersectLabel(NoIntersects) = Format(Xintersect, "0.0000") + " " & _
                                                                StrPressureUnits + " " & _
                                                                Format(Yintersect, "0.0000") + " " & _
                                                                StrDepthUnits
                            XInter(NoIntersects) = Xintersect
                            YInter(NoIntersects) = Yintersect

                            ' New intersections are added to the list already checked, matching
                            ' the point that is drawn at once.
                            chkListIntersections.Items.Add(IntersectName(NoIntersects), CheckState.Checked)
                            cboIntersectAppear.Items.Add(IntersectName(NoIntersects))

                            'Chart appearance
                            IMarkerSize = Val(My.Settings.IntersectMarkerSize)
                            Dim Srand As New Random
                            IRand = Srand.NextDouble

                            'Series on Main chart
                            With chartMain
                                ' The series is created and then looked up by the same name for
                                ' every property, so the name must not be empty or already
                                ' present. The removal step above ensures it is not present.
                                .Series.Add(StrSeries)
                                .Series(StrSeries).ChartType = SeriesChartType.Point
                                .Series(StrSeries).MarkerSize = CInt(IMarkerSize)
                                .Series(StrSeries).MarkerStyle = MarkerStyle.Cross
                                .Series(StrSeries).Legend = "Second"
                                .Series(StrSeries).ChartArea = "Default"
                                .Series(StrSeries).IsVisibleInLegend = False
                                .Series(StrSeries).Font = New Font(IntersectFont, IntersectFontSize)

                                ' The series holds a single point at index 0, which is why the
                                ' label is set on Points(0).
                                .Series(StrSeries).Points.AddXY(Xintersect, Yintersect)
                                .Series(StrSeries).Points(0).Label = IntersectLabel(NoIntersects)
                                .Series(StrSeries).SmartLabelStyle.Enabled = True
                                .Series(StrSeries)("LabelStyle") = "Right"

                                ' NextDouble lies in [0, 1), so the cast value falls between 28
                                ' and 167 after rounding. For example, 0.5 gives 28 + 69.5 = 97.5,
                                ' which CInt rounds to even, 98.
                                .Series(StrSeries).MarkerColor = Color.FromKnownColor(CType(CInt(28 + (IRand * 139)), KnownColor))
                                ' Colour, style and size are kept in this intersection's array
                                ' slot. The excess chart series below copies the colour from here
                                ' instead of drawing a new random one.
                                IntersectSeriesMarkerColor(NoIntersects) = .Series(StrSeries).MarkerColor
                                IntersectSeriesMarkerStyle(NoIntersects) = CInt(.Series(StrSeries).MarkerStyle)
                                IntersectSeriesMarkerSize(NoIntersects) = .Series(StrSeries).MarkerSize
                            End With

                            'Series on Excess Pressure chart
                            With chartExcess
                                ' Only the styling of the excess-chart series is set in this
                                ' handler. No point is added to it here.
                                .Series.Add(StrSeries)
                                .Series(StrSeries).ChartType = SeriesChartType.Point
                                .Series(StrSeries).MarkerSize = CInt(IMarkerSize)
                                .Series(StrSeries).MarkerStyle = MarkerStyle.Cross
                                .Series(StrSeries).Legend = "Second"
                                .Series(StrSeries).ChartArea = "Default"
                                .Series(StrSeries).IsVisibleInLegend = False
                                .Series(StrSeries).Font = New Font(IntersectFont, IntersectFontSize)
                                .Series(StrSeries).MarkerColor = IntersectSeriesMarkerColor(NoIntersects)
                            End With
                        End If

                    Else
                        'Gradients are Parallel
                        'Message - Pressure difference is :
                        Dim Pressure1 As Double
                        Dim Pressure2 As Double
                        Dim PDiff As Double
                        ' For parallel lines, this is the pressure at depth 0 (0 = P / g + c, so P
                        ' = -c * g). Example: g = 0.5 with constants 1000 and 0 gives -500 and 0,
                        ' a difference of 500 psi. Equal slopes keep this gap the same at every
                        ' depth.
                        Pressure1 = -CConstant(SelectGradient1) / (1 / WellPVTGradient(SelectGradient1))
                        Pressure2 = -CConstant(SelectGradient2) / (1 / WellPVTGradient(SelectGradient2))
                        PDiff = Math.Abs(Pressure1 - Pressure2)
                        If PressureUnits = 1 Then PDiff = (PDiff * psitobar)

                        Dim DiffMessage As String
                        Dim DiffStyle As MsgBoxStyle
                        Dim DiffTitle As String
                        DiffMessage = "Pressure Difference between Fluid Gradients : " + PVTName(SelectGradient1) + " , and " _
                                                       + PVTName(SelectGradient2) + " , is" + vbNewLine & _
                                                       Format(PDiff, "0.0000") + " " & If(PressureUnits = 0, "psi", "bar")
                        DiffStyle = MsgBoxStyle.OkOnly
                        DiffTitle = "Pressure Difference between 2 parallel Gradients"
                        MsgBox(DiffMessage, DiffStyle, DiffTitle)
                    End If
                Else
                    'Same fluid gradients seleted
                    'Message - Please select 2 different fluids gradients
                    SMobject = MsgBoxStyle.Exclamation
                    Stitle = "Calculate Intersection of 2 Gradients"
                    MsgBox("Please select 2 different Fluid Gradients", SMobject, Stitle)
                End If
            End If
            ' The dialog is disposed whether it returned OK or not.
            Setf.Dispose()
        Else
            'Message - Calculation requires 2 fluids gradients
            SMobject = MsgBoxStyle.Exclamation
            Stitle = "Calculate Intersection of 2 Gradients"
            MsgBox("Calculation of Intersection requires the existence of 2 Fluid Gradients", SMobject, Stitle)
        End If

        ' The delete button is only ever enabled here. It is disabled again in the delete handler
        ' when no intersections remain.
        If NoIntersects > 0 Then mbtnDelIntercept.Enabled = True

    End Sub

    ''' <summary>
    ''' Removes the intersection at slot DelIntersect from both lists, both charts and the arrays,
    ''' then lowers the count by one.
    ''' </summary>
    Private Sub mbtnDelIntercept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mbtnDelIntercept.Click
        'Deletes an existing Gradient Intersection point selected by the user

        If NoIntersects > 0 Then
            ' DelIntersect is cleared before the dialog opens, and it is used as the slot to
            ' delete only after OK.
            DelIntersect = 0
            ' delete a selected gradient intersection point
            Dim DelInt As New frmDeleteIntersect
            If DelInt.ShowDialog(Me) = DialogResult.OK Then
                ' The stored name is the key for the list items and for the series on both charts.
                chkListIntersections.Items.Remove(IntersectName(DelIntersect))
                cboIntersectAppear.Items.Remove(IntersectName(DelIntersect))
                Dim z As Integer
                'remove from chart
                With chartMain
                    ' Indexing the series by name here expects the series to exist on this chart.
                    .Series(IntersectName(DelIntersect)).Enabled = True

                    If .Series.IndexOf(IntersectName(DelIntersect)) <> -1 Then .Series.RemoveAt(.Series.IndexOf(IntersectName(DelIntersect)))
                End With
                With chartExcess
                    .Series(IntersectName(DelIntersect)).Enabled = True

                    If .Series.IndexOf(IntersectName(DelIntersect)) <> -1 Then .Series.RemoveAt(.Series.IndexOf(IntersectName(DelIntersect)))
                End With

                'Remove from arrays
                For z = 1 To NoIntersects
                    If z >= DelIntersect Then
                        IntersectName(z) = IntersectName(z + 1)
                        IntersectLabel(z) = IntersectLabel(z + 1)
                        XInter(z) = XInter(z + 1)
                        YInter(z) = YInter(z + 1)
                    ElseIf z = NoIntersects Then
                        IntersectName(z) = Nothing
                        IntersectLabel(z) = Nothing
                        XInter(z) = 0
                        YInter(z) = 0
                    End If
                Next

                NoIntersects = NoIntersects - 1
            End If
            DelInt.Dispose()
        Else
            'Message - No - Gradient Intersection Points have been defined
            Dim SMobject As MsgBoxStyle
            Dim Stitle As String
            SMobject = MsgBoxStyle.Exclamation
            Stitle = "Delete Gradient Intersection Point"
            MsgBox("No Gradient Intersection Points exist on chart", SMobject, _
                            Stitle)
            ' The button is switched off when the handler finds nothing left to delete.
            mbtnDelIntercept.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Copies the current visible range and label interval of the main chart into shared fields,
    ''' opens frmAxisValues, and on OK applies the returned values as fixed axis limits.
    ''' </summary>
    Private Sub mbtnXYAxisValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mbtnXYAxisValue.Click
        'Set Min and Max Values for X and Y Axis of Main Chart

        'Main Chart y-axis values
        OldMinXAxis = chartMain.ChartAreas.Item("Default").AxisX.ScaleView.ViewMinimum
        ' The "Old" max fields hold the width of the visible view (maximum minus minimum), not its
        ' maximum.
        OldMaxXAxis = chartMain.ChartAreas.Item("Default").AxisX.ScaleView.ViewMaximum - chartMain.ChartAreas.Item("Default").AxisX.ScaleView.ViewMinimum
        MinXAxis = chartMain.ChartAreas.Item("Default").AxisX.ScaleView.ViewMinimum
        MaxXAxis = chartMain.ChartAreas.Item("Default").AxisX.ScaleView.ViewMaximum
        XAxisInterval = chartMain.ChartAreas.Item("Default").AxisX.LabelStyle.Interval

        'Main Chart z-axis values
        OldMinYAxis = chartMain.ChartAreas.Item("Default").AxisY.ScaleView.ViewMinimum
        OldMaxYAxis = chartMain.ChartAreas.Item("Default").AxisY.ScaleView.ViewMaximum - chartMain.ChartAreas.Item("Default").AxisY.ScaleView.ViewMinimum
        MinYAxis = chartMain.ChartAreas.Item("Default").AxisY.ScaleView.ViewMinimum
        MaxYAxis = chartMain.ChartAreas.Item("Default").AxisY.ScaleView.ViewMaximum
        YAxisInterval = chartMain.ChartAreas.Item("Default").AxisY.LabelStyle.Interval

        ' SetAxisValue tells the shared axis dialog that the main chart's values are being edited.
        ' The excess-chart handler sets 2 instead.
        SetAxisValue = 1 ' Chart1 y-axis
        Dim Setf As New frmAxisValues
        If Setf.ShowDialog(Me) = DialogResult.OK Then

            ' Zoom is cleared before the new limits are set, so the chart shows the fixed range
            ' instead of a zoomed view inside it.
            chartMain.ChartAreas("Default").AxisX.ScaleView.ZoomReset()
            chartMain.ChartAreas("Default").AxisX.Minimum = MinXAxis
            chartMain.ChartAreas("Default").AxisX.Maximum = MaxXAxis
            chartMain.ChartAreas("Default").AxisX.LabelStyle.Interval = XAxisInterval
            chartMain.ChartAreas("Default").AxisX.MajorGrid.Interval = XAxisInterval
            chartMain.ChartAreas("Default").AxisX.MajorTickMark.Interval = XAxisInterval

            chartMain.ChartAreas("Default").AxisY.ScaleView.ZoomReset()
            chartMain.ChartAreas("Default").AxisY.Minimum = MinYAxis
            chartMain.ChartAreas("Default").AxisY.Maximum = MaxYAxis
            chartMain.ChartAreas("Default").AxisY.LabelStyle.Interval = YAxisInterval
            chartMain.ChartAreas("Default").AxisY.MajorGrid.Interval = YAxisInterval
            chartMain.ChartAreas("Default").AxisY.MajorTickMark.Interval = YAxisInterval

            ' The second chart area's Y axis gets the same range and interval as Default's,
            ' keeping the depth scales of the two areas matched.
            chartMain.ChartAreas("ChartArea1").AxisY.ScaleView.ZoomReset()
            chartMain.ChartAreas("ChartArea1").AxisY.Minimum = MinYAxis
            chartMain.ChartAreas("ChartArea1").AxisY.Maximum = MaxYAxis
            chartMain.ChartAreas("ChartArea1").AxisX.IntervalAutoMode = IntervalAutoMode.VariableCount
            chartMain.ChartAreas("ChartArea1").AxisY.LabelStyle.Interval = YAxisInterval
            chartMain.ChartAreas("ChartArea1").AxisY.MajorGrid.Interval = YAxisInterval
            chartMain.ChartAreas("ChartArea1").AxisY.MajorTickMark.Interval = YAxisInterval

        End If
        Setf.Dispose()

    End Sub

    ''' <summary>
    ''' Maps the primary X axis's current view onto the secondary X axis as fractions of each axis's
    ''' visible span. Example: a lead span of 100 with position 20, size 50 and interval 10 gives
    ''' ratios 0.2, 0.5 and 0.1, so a follow span of 10 gets position 2, size 5 and interval 1.
    ''' </summary>
    Private Sub alignXAxes(ByVal chartArea As ChartArea)

        'leading axis is X - will only change X 2 locations

        Dim axisLead As Axis = chartArea.AxisX
        Dim axisFollow As Axis = chartArea.AxisX2

        ' Axis scales are recalculated first, so the ViewMinimum and ViewMaximum read below match
        ' the current data. If the lead span is zero, every ratio becomes infinite or NaN.
        chartArea.RecalculateAxesScale()

        Dim l1 As Double = axisLead.ScaleView.ViewMaximum - axisLead.ScaleView.ViewMinimum
        Dim l2 As Double = axisFollow.ScaleView.ViewMaximum - axisFollow.ScaleView.ViewMinimum

        Dim positionRatio As Double = axisLead.ScaleView.Position / l1
        Dim sizeRatio As Double = axisLead.ScaleView.Size / l1

        axisFollow.ScaleView.Position = positionRatio * l2
        axisFollow.ScaleView.Size = sizeRatio * l2

        Dim intervalRatio As Double = axisLead.LabelStyle.Interval / l1

        axisFollow.Interval = l2 * intervalRatio

    End Sub

    ''' <summary>
    ''' Works like the main-chart handler but uses the separate "2" fields for the excess-pressure
    ''' chart. Here the limits are applied before ZoomReset, and Axis.Interval is also set.
    ''' </summary>
    Private Sub mbtn2XYAxisValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mbtn2XYAxisValue.Click
        'Set Min and Max Values for X and Y Axis of Excess Pressure Chart

        Dim Setf As frmAxisValues
        With chartExcess
            OldMinXAxis2 = .ChartAreas.Item("Default").AxisX.ScaleView.ViewMinimum
            OldMaxXAxis2 = .ChartAreas.Item("Default").AxisX.ScaleView.ViewMaximum - .ChartAreas.Item("Default").AxisX.ScaleView.ViewMinimum
            MinXAxis2 = .ChartAreas.Item("Default").AxisX.ScaleView.ViewMinimum
            MaxXAxis2 = .ChartAreas.Item("Default").AxisX.ScaleView.ViewMaximum
            XAxisInterval2 = .ChartAreas.Item("Default").AxisX.LabelStyle.Interval

            OldMinYAxis2 = .ChartAreas.Item("Default").AxisY.ScaleView.ViewMinimum
            OldMaxYAxis2 = .ChartAreas.Item("Default").AxisY.ScaleView.ViewMaximum - .ChartAreas.Item("Default").AxisY.ScaleView.ViewMinimum
            MinYAxis2 = .ChartAreas.Item("Default").AxisY.ScaleView.ViewMinimum
            MaxYAxis2 = .ChartAreas.Item("Default").AxisY.ScaleView.ViewMaximum
            YAxisInterval2 = .ChartAreas.Item("Default").AxisY.LabelStyle.Interval

            ' Value 2 marks the excess chart for the shared axis dialog, so it works on the "2"
            ' fields.
            SetAxisValue = 2 ' Chart2 y-axis
            Setf = New frmAxisValues
            If Setf.ShowDialog(Me) = DialogResult.OK Then

                .ChartAreas("Default").AxisX.Minimum = MinXAxis2
                .ChartAreas("Default").AxisX.Maximum = MaxXAxis2
                .ChartAreas("Default").AxisX.LabelStyle.Interval = XAxisInterval2
                .ChartAreas("Default").AxisX.MajorGrid.Interval = XAxisInterval2
                .ChartAreas("Default").AxisX.MajorTickMark.Interval = XAxisInterval2
                .ChartAreas("Default").AxisX.Interval = XAxisInterval2
                .ChartAreas("Default").AxisX.ScaleView.ZoomReset()

                .ChartAreas("Default").AxisY.Minimum = MinYAxis2
                .ChartAreas("Default").AxisY.Maximum = MaxYAxis2
                .ChartAreas("Default").AxisY.LabelStyle.Interval = YAxisInterval2
                .ChartAreas("Default").AxisY.MajorGrid.Interval = YAxisInterval2
                .ChartAreas("Default").AxisY.MajorTickMark.Interval = YAxisInterval2
                .ChartAreas("Default").AxisY.Interval = YAxisInterval2
                .ChartAreas("Default").AxisY.ScaleView.ZoomReset()

                ' ChartArea1's Y axis receives the same limits and interval as Default's Y axis.
                .ChartAreas("ChartArea1").AxisY.Minimum = MinYAxis2
                .ChartAreas("ChartArea1").AxisY.Maximum = MaxYAxis2
                .ChartAreas("ChartArea1").AxisY.LabelStyle.Interval = YAxisInterval2
                .ChartAreas("ChartArea1").AxisY.MajorGrid.Interval = YAxisInterval2
                .ChartAreas("ChartArea1").AxisY.MajorTickMark.Interval = YAxisInterval2
                .ChartAreas("ChartArea1").AxisY.Interval = YAxisInterval2
                .ChartAreas("ChartArea1").AxisY.ScaleView.ZoomReset()
            End If
            Setf.Dispose()
        End With

    End Sub

    ''' <summary>
    ''' Toggles layer-move mode on the log chart. Turning it on switches off range selection on both
    ''' cursors, turning it off restores it, and SelectMoveLayer carries the mode to other code.
    ''' With no layers, the click does nothing.
    ''' </summary>
    Private Sub mbtnMoveLayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mbtnMoveLayer.Click
        'Allow user to move formation layers and change zone TVD's
        If NoLayers > 0 Then
            If mbtnMoveLayer.Checked = False Then
                'movement is of samples
                SelectMoveLayer = True
                mbtnMoveLayer.Checked = True
                ChartLog.ChartAreas("Default").CursorX.IsUserSelectionEnabled = False
                ChartLog.ChartAreas("Default").CursorX.IsUserSelectionEnabled = False
                ChartLog.ChartAreas("Default").CursorY.IsUserSelectionEnabled = False
                ChartLog.ChartAreas("Default").CursorY.IsUserSelectionEnabled = False
            Else
                SelectMoveLayer = False
                mbtnMoveLayer.Checked = False
                ChartLog.ChartAreas("Default").CursorX.IsUserSelectionEnabled = True
                ChartLog.ChartAreas("Default").CursorX.IsUserSelectionEnabled = True
                ChartLog.ChartAreas("Default").CursorY.IsUserSelectionEnabled = True
                ChartLog.ChartAreas("Default").CursorY.IsUserSelectionEnabled = True
            End If
        End If

    End Sub

    'Chart Binding on Log Charts

    Private Sub ChartLog_AxisScrollBarClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ScrollBarEventArgs) Handles ChartLog.AxisScrollBarClicked
        ' Handle Zoom Reset:
        If e.ButtonType = ScrollBarButtonType.ZoomReset Then
            ' Marking the event handled skips the chart's own reset, and both axes are then reset
            ' together rather than only the axis whose scroll bar was clicked.
            e.IsHandled = True
            ChartLog.ChartAreas("Default").AxisX.ScaleView.ZoomReset()
            ChartLog.ChartAreas("Default").AxisY.ScaleView.ZoomReset()
        End If
    End Sub

    Private Sub chartExcess_AxisScrollBarClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ScrollBarEventArgs) Handles chartExcess.AxisScrollBarClicked
        ' Handle Zoom Reset:
        If e.ButtonType = ScrollBarButtonType.ZoomReset Then
            ' Same handling as the log chart: both axes of the excess chart reset together.
            e.IsHandled = True
            chartExcess.ChartAreas("Default").AxisX.ScaleView.ZoomReset()
            chartExcess.ChartAreas("Default").AxisY.ScaleView.ZoomReset()
        End If
    End Sub

    Private Sub ChartMain_AxisScrollBarClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ScrollBarEventArgs) Handles chartMain.AxisScrollBarClicked
        ' Handle Zoom Reset:
        If e.ButtonType = ScrollBarButtonType.ZoomReset Then
            ' Same handling for the main chart's Default area.
            e.IsHandled = True
            chartMain.ChartAreas("Default").AxisX.ScaleView.ZoomReset()
            chartMain.ChartAreas("Default").AxisY.ScaleView.ZoomReset()
        End If
    End Sub

    Private Sub chartMobility_AxisScrollBarClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ScrollBarEventArgs) Handles chartMobility.AxisScrollBarClicked
        'Handle Zoom Reset:
        If e.ButtonType = ScrollBarButtonType.ZoomReset Then
            ' The mobility chart also has a secondary X axis. Its zoom is cleared and its limits
            ' set to NaN, which makes the chart compute them automatically, with a fixed count of
            ' intervals.
            e.IsHandled = True
            chartMobility.ChartAreas("Default").AxisX.ScaleView.ZoomReset()
            chartMobility.ChartAreas("Default").AxisY.ScaleView.ZoomReset()

            chartMobility.ChartAreas("Default").AxisX2.ScaleView.ZoomReset()
            chartMobility.ChartAreas("Default").AxisX2.Minimum = Double.NaN
            chartMobility.ChartAreas("Default").AxisX2.Maximum = Double.NaN
            chartMobility.ChartAreas("Default").AxisX2.IntervalAutoMode = IntervalAutoMode.FixedCount
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all three charts, and each cursor move is passed on to SetPosition with
    ''' the axis it belongs to.
    ''' </summary>
    Private Sub Chart_CursorPositionChanging(ByVal sender As Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.CursorEventArgs) Handles chartMain.CursorPositionChanging, chartExcess.CursorPositionChanging, chartMobility.CursorPositionChanging
        SetPosition(e.Axis, e.NewPosition)
    End Sub

    Private Sub SetPosition(ByVal axis As Axis, ByVal position As Double)
        ' A NaN position leaves the status label unchanged.
        If Double.IsNaN(position) Then Exit Sub
        ' Any axis other than the primary X axis, including the secondary ones, is reported as "Y
        ' Cursor".
        If (axis.AxisName = AxisName.X) Then
            DocumentModifiedLabel.Text = "X Cursor = " & position.ToString()
        Else
            DocumentModifiedLabel.Text = "Y Cursor = " & position.ToString()
        End If
    End Sub

End Class
