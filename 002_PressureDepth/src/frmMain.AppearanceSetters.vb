' Keeps the look of the form's charts in step with the user's appearance choices. Each
' colour-picker handler follows the same path. It copies the current colours of one group of
' series from chartMain into a 1-based array, overwrites the entry for the item selected in the
' matching combo box, then writes the whole array back to the same-named series in both chartMain
' and chartExcess. SetChartAppear turns the form-level appearance fields into settings on a
' chart's "Default" area and legend. The setters store a choice in a field and in My.Settings,
' then apply it to one or more charts. chartMobility also gets a tooltip built from the per-well
' data arrays, and an axis-view handler that keeps its two X axes together.
Imports System.Math
Imports C1.C1Pdf
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D

Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    ''' <summary>
    ''' Fires on DropDownClosed, SelectedColorChanged and Click, so the picker's colour is written
    ''' back even when it did not change. Combo item k is taken to be the well WellName(k + 1), and
    ''' a series with that name must exist in both charts, or the Series lookup throws. An empty
    ''' combo box leaves everything unchanged.
    ''' </summary>
    Private Sub clrWellAppear_SelectedColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles clrWellAppear.DropDownClosed, clrWellAppear.SelectedColorChanged, clrWellAppear.Click

        Dim i As Integer
        Dim index As Integer
        If cboWellAppear.Items.Count > 0 Then
            For i = 1 To cboWellAppear.Items.Count
                ' Refreshing the whole array from chartMain first means the other wells keep
                ' whatever marker colour chartMain shows now, and chartExcess is then forced to
                ' match chartMain.
                WellSeriesMarkerColor(i) = chartMain.Series(WellName(i)).MarkerColor
            Next
            ' SelectedIndex is 0-based and the array is 1-based, so the first combo item maps to
            ' entry 1.
            WellSeriesMarkerColor(cboWellAppear.SelectedIndex + 1) = clrWellAppear.Color
            For i = 1 To cboWellAppear.Items.Count
                chartMain.Series(WellName(i)).MarkerColor = WellSeriesMarkerColor(i)
                chartExcess.Series(WellName(i)).MarkerColor = WellSeriesMarkerColor(i)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Layer series are named per well and per layer through LayerSeriesName(well, layer). Colours
    ''' are read only from well 1's series, so well 1 acts as the reference for every well.
    ''' </summary>
    Private Sub clrLayerAppear_SelectedColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles clrLayerAppear.DropDownClosed, clrLayerAppear.SelectedColorChanged, clrLayerAppear.Click

        Dim i, j As Integer
        Dim index As Integer
        If cboLayerAppear.Items.Count > 0 Then
            For i = 1 To cboLayerAppear.Items.Count
                LayerSeriesLineColor(i) = chartMain.Series(LayerSeriesName(1, i)).Color
            Next
            ' For example, picking the second item in cboLayerAppear sets LayerSeriesLineColor(2),
            ' and the loops below recolour LayerSeriesName(j, 2) for every well j from 1 to
            ' NoWells.
            LayerSeriesLineColor(cboLayerAppear.SelectedIndex + 1) = clrLayerAppear.Color

            For j = 1 To NoWells
                For i = 1 To cboLayerAppear.Items.Count
                    ' Color and BorderColor are both set, in both charts, so a line's fill and its
                    ' outline keep the same colour.
                    chartMain.Series(LayerSeriesName(j, i)).Color = LayerSeriesLineColor(i)
                    chartExcess.Series(LayerSeriesName(j, i)).Color = LayerSeriesLineColor(i)
                    chartMain.Series(LayerSeriesName(j, i)).BorderColor = LayerSeriesLineColor(i)
                    chartExcess.Series(LayerSeriesName(j, i)).BorderColor = LayerSeriesLineColor(i)

                Next i
            Next j
        End If

    End Sub

    ''' <summary>
    ''' Works like the layer handler but over a single list of PVTSeriesName series, which are not
    ''' split by well. The series' line colour and border colour are both changed in chartMain and
    ''' chartExcess.
    ''' </summary>
    Private Sub clrGradientAppear_SelectedColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles clrGradientAppear.DropDownClosed, clrGradientAppear.SelectedColorChanged, clrGradientAppear.Click

        Dim i As Integer
        Dim index As Integer
        If cboGradientAppear.Items.Count > 0 Then
            For i = 1 To cboGradientAppear.Items.Count
                PVTSeriesLineColor(i) = chartMain.Series(PVTSeriesName(i)).Color
            Next
            PVTSeriesLineColor(cboGradientAppear.SelectedIndex + 1) = clrGradientAppear.Color
            For i = 1 To cboGradientAppear.Items.Count
                chartMain.Series(PVTSeriesName(i)).Color = PVTSeriesLineColor(i)
                chartExcess.Series(PVTSeriesName(i)).Color = PVTSeriesLineColor(i)
                chartMain.Series(PVTSeriesName(i)).BorderColor = PVTSeriesLineColor(i)
                chartExcess.Series(PVTSeriesName(i)).BorderColor = PVTSeriesLineColor(i)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Same pattern for the log series. An empty combo box exits at once rather than wrapping the
    ''' work in an If.
    ''' </summary>
    Private Sub clrLogAppear_SelectedColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles clrLogAppear.DropDownClosed, clrLogAppear.SelectedColorChanged, clrLogAppear.Click

        Dim i As Integer
        Dim index As Integer
        If cboLogAppear.Items.Count = 0 Then Exit Sub
        For i = 1 To cboLogAppear.Items.Count
            LogSeriesLineColor(i) = chartMain.Series(LogSeriesName(i)).Color
        Next
        LogSeriesLineColor(cboLogAppear.SelectedIndex + 1) = clrLogAppear.Color
        For i = 1 To cboLogAppear.Items.Count
            chartMain.Series(LogSeriesName(i)).Color = LogSeriesLineColor(i)
            chartExcess.Series(LogSeriesName(i)).Color = LogSeriesLineColor(i)
            chartMain.Series(LogSeriesName(i)).BorderColor = LogSeriesLineColor(i)
            chartExcess.Series(LogSeriesName(i)).BorderColor = LogSeriesLineColor(i)
        Next


    End Sub

    ''' <summary>
    ''' Same pattern for the intersect series, but only the marker colour changes, as with the
    ''' wells.
    ''' </summary>
    Private Sub clrIntersectAppear_SelectedColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles clrIntersectAppear.DropDownClosed, clrIntersectAppear.SelectedColorChanged, clrIntersectAppear.Click
        Dim i As Integer
        Dim index As Integer
        If cboIntersectAppear.Items.Count > 0 Then
            For i = 1 To cboIntersectAppear.Items.Count

                IntersectSeriesMarkerColor(i) = chartMain.Series(IntersectName(i)).MarkerColor
            Next
            IntersectSeriesMarkerColor(cboIntersectAppear.SelectedIndex + 1) = clrIntersectAppear.Color
            For i = 1 To cboIntersectAppear.Items.Count
                chartMain.Series(IntersectName(i)).MarkerColor = IntersectSeriesMarkerColor(i)
                chartExcess.Series(IntersectName(i)).MarkerColor = IntersectSeriesMarkerColor(i)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Only when both X-axis selectors are at index 5 or higher, AxisX2 is clamped to the visible
    ''' range of the primary X axis after each zoom or scroll, and then alignXAxes is called on the
    ''' area.
    ''' </summary>
    Private Sub chartMobility_AxisViewChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ViewEventArgs) Handles chartMobility.AxisViewChanged
        If cboX1Axis.SelectedIndex >= 5 And cboX2Axis.SelectedIndex >= 5 Then
            With chartMobility.ChartAreas("Default").AxisX
                chartMobility.ChartAreas("Default").AxisX2.Minimum = .ScaleView.ViewMinimum
                chartMobility.ChartAreas("Default").AxisX2.Maximum = .ScaleView.ViewMaximum
            End With
            alignXAxes(chartMobility.ChartAreas("Default"))
        End If
    End Sub

    ''' <summary>
    ''' Builds the tooltip for a hovered point in chartMobility from the per-well data arrays. These
    ''' are indexed by well and by 1-based point number.
    ''' </summary>
    Private Sub chartMobility_GetToolTipText(ByVal sender As Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ToolTipEventArgs) Handles chartMobility.GetToolTipText
        Dim result As System.Windows.Forms.DataVisualization.Charting.HitTestResult
        Dim txt As String
        Dim WL As Integer
        Select Case e.HitTestResult.ChartElementType
            Case DataVisualization.Charting.ChartElementType.DataPoint
                WL = 1
                ' A fresh hit test at the mouse position supplies the point whose details are
                ' shown. If it does not land on a data point, the plain "Data Point n" text set
                ' next stays as the tooltip.
                result = chartMobility.HitTest(e.X, e.Y)
                e.Text = "Data Point " & e.HitTestResult.PointIndex.ToString
                ' The well is taken from the lstWellName3 selection, not from the hovered series,
                ' so the details shown are those of the selected well's row at that point index.
                ' The earlier WL = 1 is always replaced here.
                WL = lstWellName3.SelectedIndex + 1
                If result.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint Then
                    txt = "Well : " & WellName(WL)
                    ' The date is shown only when it is later than 1 January 1700. Earlier values,
                    ' such as an unset Date, are treated as no date.
                    If WellDate(WL) > #1/1/1700# Then
                        ' PointIndex is 0-based and the arrays are 1-based. Hovering point 0
                        ' therefore shows Depth(WL, 1) and Pressure(WL, 1).
                        txt = txt & "  Date : " & Format(WellDate(WL), "Long Date") & vbNewLine & "Depth : " & Depth(WL, result.PointIndex + 1) & "  Pressure : " & Pressure(WL, result.PointIndex + 1)
                    Else
                        txt = txt & vbNewLine & "Depth : " & Depth(WL, result.PointIndex + 1) & "  Pressure : " & Pressure(WL, result.PointIndex + 1)
                    End If
                    ' Each optional field below is added only when it is non-zero, or non-empty
                    ' for the comment. A stored value of exactly 0 is therefore left out of the
                    ' tooltip.
                    If TestNo(WL, result.PointIndex + 1) <> 0 Then
                        txt = txt & vbNewLine & "Test Number : " & TestNo(WL, result.PointIndex + 1)
                    End If
                    If DepthMD(WL, result.PointIndex + 1) <> 0 Then
                        txt = txt & vbNewLine & "Depth MD : " & DepthMD(WL, result.PointIndex + 1)
                    End If
                    If HBPressure(WL, result.PointIndex + 1) <> 0 Then
                        txt = txt & vbNewLine & "Hydrostatic Pressure [before] : " & HBPressure(WL, result.PointIndex + 1)
                    End If
                    If HAPressure(WL, result.PointIndex + 1) <> 0 Then
                        txt = txt & vbNewLine & "Hydrostatic Pressure [after ] : " & HAPressure(WL, result.PointIndex + 1)
                    End If
                    If Mobility(WL, result.PointIndex + 1) <> 0 Then
                        txt = txt & vbNewLine & "Drawdown Mobility : " & Mobility(WL, result.PointIndex + 1)
                    End If
                    If Temperature(WL, result.PointIndex + 1) <> 0 Then
                        txt = txt & vbNewLine & "Temperature : " & Temperature(WL, result.PointIndex + 1)
                    End If
                    If ToolTime(WL, result.PointIndex + 1) <> 0 Then
                        txt = txt & vbNewLine & "Time Tool Set : " & ToolTime(WL, result.PointIndex + 1)
                    End If
                    If PDComment(WL, result.PointIndex + 1) <> "" Then
                        txt = txt & vbNewLine & "Comments : " & PDComment(WL, result.PointIndex + 1)
                    End If
                    e.Text = txt
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Applies every form-level appearance field to the given chart. The chart must contain a
    ''' ChartArea and a Legend named "Default", or the lookups throw. The colour setters at the end
    ''' call this for all three charts, so a change to any field shows up through here.
    ''' </summary>
    Public Sub SetChartAppear(ByVal chartSet As DataVisualization.Charting.Chart)
        Dim i As Integer
        With chartSet
            .BackColor = ChartBackColor
            .BackSecondaryColor = BackGradientEndColor
            .BackGradientStyle = ChartBackGradientType
            ' In transparent mode the area and the legend lose their own background and gradient,
            ' so the chart's BackColor and gradient, set above, show through.
            If Transparent = True Then
                .ChartAreas("Default").BackColor = Color.Transparent
                .ChartAreas("Default").BackSecondaryColor = Color.Transparent
                .ChartAreas("Default").BackGradientStyle = DataVisualization.Charting.GradientStyle.None
                .Legends("Default").BackColor = Color.Transparent
                .Legends("Default").BackSecondaryColor = Color.Transparent
                .Legends("Default").BackGradientStyle = DataVisualization.Charting.GradientStyle.None
            Else
                .ChartAreas("Default").BackColor = ChartChartBackColor
                .ChartAreas("Default").BackSecondaryColor = ChartBackGradientEndColor
                .ChartAreas("Default").BackGradientStyle = ChartChartBackGradientType
                .Legends("Default").BackColor = ChartChartBackColor
                .Legends("Default").BackSecondaryColor = ChartBackGradientEndColor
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
            ' AxisUnits sets the number of decimals through the standard "F" format. For example,
            ' 2 gives "F2", and 1234.5 is labelled 1234.50.
            .ChartAreas("Default").AxisY.LabelStyle.Format = "F" & AxisUnits
            ' The secondary Y axis copies the primary Y axis styling, so both vertical axes look
            ' the same.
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
            .ChartAreas("Default").AxisY2.LabelStyle.Format = "F" & AxisUnits
            .BorderColor = ChartBorderColor
            .BorderlineDashStyle = ChartBorderStyle
            .BorderWidth = ChartBorderWidth
            .ChartAreas("Default").ShadowOffset = ChartShadowOffset
            .Legends("Default").ShadowOffset = ChartShadowOffset
            ' The scrollbars use the system Control and ControlDark colours by name, so they
            ' follow the Windows theme rather than the chart colours.
            .ChartAreas("Default").AxisX.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("Default").AxisX.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("Default").AxisX.ScrollBar.LineColor = ChartAxisXLineColor
            .ChartAreas("Default").AxisY.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("Default").AxisY.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("Default").AxisY.ScrollBar.LineColor = ChartAxisYLineColor
            .ChartAreas("Default").Position.Auto = True
            .ChartAreas("Default").InnerPlotPosition.Auto = True
            .Legends("Default").BorderColor = Color.Black
            .Legends("Default").BorderWidth = 1
            .Legends("Default").BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid
            .Legends("Default").Font = New Font(LegendFont, LegendFontSize)
            .Legends("Default").IsEquallySpacedItems = True
            .Legends("Default").IsTextAutoFit = False
            .Legends("Default").Position.Auto = True

            ' The legend strings are matched exactly. Any LegendType other than "Row" or "Column"
            ' gives Table, any LegendDock other than Top, Bottom or Left gives Right, and any
            ' LegendAlign other than Near or Center gives Far.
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
            ' Naming the area "Default" draws the legend inside the plot area. An empty string
            ' places it outside, docked at the chart edge.
            If LegendPlace = "Inside" Then
                .Legends("Default").InsideChartArea = "Default"
            Else
                .Legends("Default").InsideChartArea = ""
            End If
            .ChartAreas("Default").Position.Auto = True
            .ChartAreas("Default").InnerPlotPosition.Auto = True
            .Legends("Default").BorderColor = Color.Black
            .Legends("Default").BorderWidth = 1
            .Legends("Default").BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid

        End With
    End Sub

    ''' <summary>
    ''' Stores the font name and size in the fields that SetChartAppear reads, restyles only
    ''' chartMain's legend, and saves both values to My.Settings. Any exception, including one from
    ''' a Nothing font, is reported in a message box. By then the fields may already hold the new
    ''' values.
    ''' </summary>
    Public Sub setLegendFont(ByVal fnt As Font)
        Try
            LegendFont = fnt.Name
            LegendFontSize = fnt.Size
            With chartMain
                .Legends("Default").Font = New Font(LegendFont, LegendFontSize)
                .Legends("Default").IsEquallySpacedItems = True
                .Legends("Default").IsTextAutoFit = False
                .Legends("Default").Position.Auto = True
            End With
            My.Settings.LegendFont = LegendFont
            My.Settings.LegendFontSize = LegendFontSize
        Catch ex As Exception
            MessageBox.Show(ex.Message, APP_NAME)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the choice to My.Settings before checking it, so an unknown string is saved while the
    ''' chart is left unchanged. Only chartMain is restyled, and the LegendType field read by
    ''' SetChartAppear is not changed here.
    ''' </summary>
    Public Sub setLegendType(ByVal selected As String)
        My.Settings.LegendType = selected
        If selected = "Row" Then
            chartMain.Legends("Default").LegendStyle = DataVisualization.Charting.LegendStyle.Row
        ElseIf selected = "Column" Then
            chartMain.Legends("Default").LegendStyle = DataVisualization.Charting.LegendStyle.Column
        ElseIf selected = "Table" Then
            chartMain.Legends("Default").LegendStyle = DataVisualization.Charting.LegendStyle.Table
        End If
    End Sub

    ''' <summary>
    ''' Works like setLegendType for docking. It saves first, changes chartMain only, and leaves the
    ''' LegendDock field as it was.
    ''' </summary>
    Public Sub setLegendPosition(ByVal selected As String)
        My.Settings.LegendDock = selected
        If selected = "Top" Then
            chartMain.Legends("Default").Docking = DataVisualization.Charting.Docking.Top
        ElseIf selected = "Bottom" Then
            chartMain.Legends("Default").Docking = DataVisualization.Charting.Docking.Bottom
        ElseIf selected = "Left" Then
            chartMain.Legends("Default").Docking = DataVisualization.Charting.Docking.Left
        ElseIf selected = "Right" Then
            chartMain.Legends("Default").Docking = DataVisualization.Charting.Docking.Right
        End If
    End Sub

    ''' <summary>
    ''' Works like setLegendType for alignment. It saves first, changes chartMain only, and leaves
    ''' the LegendAlign field as it was.
    ''' </summary>
    Public Sub setLegendAlignment(ByVal selected As String)
        My.Settings.LegendAlign = selected
        If selected = "Near" Then
            chartMain.Legends("Default").Alignment = StringAlignment.Near
        ElseIf selected = "Center" Then
            chartMain.Legends("Default").Alignment = StringAlignment.Center
        ElseIf selected = "Far" Then
            chartMain.Legends("Default").Alignment = StringAlignment.Far
        End If
    End Sub

    ''' <summary>
    ''' Works like setLegendType for placement. "Inside" puts the legend in the "Default" area and
    ''' "Outside" clears it. Any other value is saved but changes nothing, and the LegendPlace field
    ''' is left as it was.
    ''' </summary>
    Public Sub setLegendPlace(ByVal selected As String)
        My.Settings.LegendPlace = selected
        If selected = "Inside" Then
            chartMain.Legends("Default").InsideChartArea = "Default"
        ElseIf selected = "Outside" Then
            chartMain.Legends("Default").InsideChartArea = ""
        End If
    End Sub

    ''' <summary>
    ''' Saves the font to the fields and to My.Settings before applying it. The titles and tick
    ''' labels of the X, Y and Y2 axes on chartMain only are changed. Each axis element gets its own
    ''' Font instance. A failure is reported in a message box after the settings have been saved.
    ''' </summary>
    Public Sub setAxisFont(ByVal fnt As Font)
        Try
            AxisFont = fnt.Name
            AxisFontSize = fnt.Size
            My.Settings.AxisFont = AxisFont
            My.Settings.AxisFontSize = AxisFontSize
            With chartMain
                .ChartAreas("Default").AxisX.TitleFont = New Font(AxisFont, AxisFontSize)
                .ChartAreas("Default").AxisY.TitleFont = New Font(AxisFont, AxisFontSize)
                .ChartAreas("Default").AxisY2.TitleFont = New Font(AxisFont, AxisFontSize)
                .ChartAreas("Default").AxisX.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
                .ChartAreas("Default").AxisY.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
                .ChartAreas("Default").AxisY2.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, APP_NAME)
        End Try
    End Sub

    ''' <summary>
    ''' The decimal count is applied straight to the Y and Y2 labels of all three charts, without a
    ''' full SetChartAppear pass. For example, 3 becomes "F3". The value is also saved so that later
    ''' SetChartAppear calls keep it.
    ''' </summary>
    Public Sub setAxisDPs(ByVal selected As Single)
        AxisUnits = selected
        My.Settings.AxisUnits = AxisUnits
        chartMain.ChartAreas("Default").AxisY.LabelStyle.Format = "F" & AxisUnits
        chartMain.ChartAreas("Default").AxisY2.LabelStyle.Format = "F" & AxisUnits
        chartExcess.ChartAreas("Default").AxisY.LabelStyle.Format = "F" & AxisUnits
        chartExcess.ChartAreas("Default").AxisY2.LabelStyle.Format = "F" & AxisUnits
        chartMobility.ChartAreas("Default").AxisY.LabelStyle.Format = "F" & AxisUnits
        chartMobility.ChartAreas("Default").AxisY2.LabelStyle.Format = "F" & AxisUnits
    End Sub

    ''' <summary>
    ''' Updates the field, saves it, then reruns the full SetChartAppear on all three charts. Any
    ''' other appearance field changed since the last pass is applied at the same time.
    ''' </summary>
    Public Sub setAxisLabelColor(ByVal SelectedColor As Color)


        ChartAxisLabelColor = SelectedColor
        My.Settings.AxisLabelColor = ChartAxisLabelColor
        SetChartAppear(chartMain) : SetChartAppear(chartExcess) : SetChartAppear(chartMobility)
    End Sub

    ''' <summary>
    ''' The X axis line colour also sets the X scrollbar line colour inside SetChartAppear, so both
    ''' change together on all three charts.
    ''' </summary>
    Public Sub setXAxisColor(ByVal SelectedColor As Color)


        ChartAxisXLineColor = SelectedColor
        My.Settings.XAxisColor = ChartAxisXLineColor
        SetChartAppear(chartMain) : SetChartAppear(chartExcess) : SetChartAppear(chartMobility)
    End Sub

    ''' <summary>
    ''' Only the X major grid colour field changes. The full SetChartAppear pass then reapplies it
    ''' with every other stored setting to all three charts.
    ''' </summary>
    Public Sub setXAxisGridColor(ByVal SelectedColor As Color)

        ChartAxisXMajorGridLineColor = SelectedColor
        My.Settings.XGridColor = ChartAxisXMajorGridLineColor
        SetChartAppear(chartMain) : SetChartAppear(chartExcess) : SetChartAppear(chartMobility)
    End Sub
End Class
