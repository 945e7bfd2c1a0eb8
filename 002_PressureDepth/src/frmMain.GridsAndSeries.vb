' Keeps three editable grids in step with the program's arrays and redraws the pressure-depth and
' layer series on chartMain from those arrays. Each grid follows the same cycle: an Init routine
' sets rows and unit-dependent captions, a Move routine clears the grid and fills it from the
' arrays for the selected well or log, and a Tab_Change routine, run by the grid's leave and edit
' events, reads the cells back into the arrays. For pressure-depth data, reading back also greys
' out disabled rows, rebuilds that well's chart series, refreshes the pressure range and re-runs
' the second well list's handler. WellSelect is shared state, always lstWellName's zero-based
' index plus one, so array index 0 is never used for wells.
Imports C1.Win.C1FlexGrid
Imports System.Math
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    ''' <summary>
    ''' Row 0 is the header, so 3001 rows give 3000 data rows; a unit flag of 0 gives feet, psi and
    ''' degrees F captions, and any other value gives metric captions.
    ''' </summary>
    Private Sub Init_gridPressureDepth()
        With gridPressureDepth
            'set grid properties
            .Rows.Count = 3001
            ' Captions are joined with vbCrLf into as many as three lines, so the header row is
            ' made three default rows tall to show them.
            .Rows(0).Height = .Rows.DefaultSize * 3

            'Column Captions
            .Cols(0).Caption = "Enabled"
            .Cols(1).Caption = "Test" & vbCrLf & "Number"
            If DepthUnits = 0 Then
                .Cols(2).Caption = "Depth" & vbCrLf & "[ft MD]"
                .Cols(3).Caption = "Depth" & vbCrLf & "[ft tvdss]"
            Else
                .Cols(2).Caption = "Depth" & vbCrLf & "[m MD]"
                .Cols(3).Caption = "Depth" & vbCrLf & "[m tvdss]"
            End If
            If PressureUnits = 0 Then
                .Cols(4).Caption = "Formation" & vbCrLf & "Pressure" & vbCrLf & "[psi]"
                .Cols(5).Caption = "Hydrostatic" & vbCrLf & "Pressure Before" & vbCrLf & "[psi]"
                .Cols(6).Caption = "Hydrostatic" & vbCrLf & "Pressure After" & vbCrLf & "[psi]"
            Else
                .Cols(4).Caption = "Formation" & vbCrLf & "Pressure" & vbCrLf & "[bar]"
                .Cols(5).Caption = "Hydrostatic" & vbCrLf & "Pressure Before" & vbCrLf & "[bar]"
                .Cols(6).Caption = "Hydrostatic" & vbCrLf & "Pressure After" & vbCrLf & "[bar]"
            End If
            If TemperatureUnits = 0 Then
                .Cols(8).Caption = "Temperature" & vbCrLf & "[degrees F]"
            Else
                .Cols(8).Caption = "Temperature" & vbCrLf & "[degrees C]"
            End If
            .Cols(7).Caption = "Drawdown" & vbCrLf & "Mobility" & vbCrLf & "[mD/cP]"
            .Cols(9).Caption = "Time" & vbCrLf & "Tool Set" & vbCrLf & "[seconds]"
            .Cols(10).Caption = "Comments"

            'Alignment
            Dim i As Integer
            ' TextAlignFixed affects only fixed cells, so this centres the header captions and
            ' leaves data cells alone.
            For i = 0 To .Cols.Count - 1
                .Cols(i).TextAlignFixed = TextAlignEnum.CenterCenter
            Next
            .AutoSizeCols(20)
        End With
    End Sub

    ''' <summary>
    ''' Init runs again after the content clear so the header captions are set once more before rows
    ''' 1 to NoPoints_PD are refilled, with grid row i matching array index i.
    ''' </summary>
    Private Sub Move_Grid()
        'Displays information for selected well
        WellSelect = lstWellName.SelectedIndex + 1
        gridPressureDepth.Clear(ClearFlags.Content)
        Init_gridPressureDepth()
        If NoPoints_PD(WellSelect) > 0 Then
            Dim i As Integer

            For i = 1 To NoPoints_PD(WellSelect)
                gridPressureDepth(i, 0) = Checked(WellSelect, i)
                ' Optional fields of zero or less stay blank rather than showing 0, because
                ' Tab_Change stores empty cells as Val("") = 0. Depth and pressure are always
                ' written, so a stored pair of zeros shows as 0 and 0 and counts as a filled row
                ' on the next read-back.
                If TestNo(WellSelect, i) > 0 Then gridPressureDepth(i, 1) = TestNo(WellSelect, i)
                If DepthMD(WellSelect, i) > 0 Then gridPressureDepth(i, 2) = DepthMD(WellSelect, i)
                gridPressureDepth(i, 3) = Depth(WellSelect, i)
                gridPressureDepth(i, 4) = Pressure(WellSelect, i)
                If HBPressure(WellSelect, i) > 0 Then gridPressureDepth(i, 5) = HBPressure(WellSelect, i)
                If HAPressure(WellSelect, i) > 0 Then gridPressureDepth(i, 6) = HAPressure(WellSelect, i)
                If Mobility(WellSelect, i) > 0 Then gridPressureDepth(i, 7) = Mobility(WellSelect, i)
                If Temperature(WellSelect, i) > 0 Then gridPressureDepth(i, 8) = Temperature(WellSelect, i)
                If ToolTime(WellSelect, i) > 0 Then gridPressureDepth(i, 9) = ToolTime(WellSelect, i)
                If PDComment(WellSelect, i) <> "" Then gridPressureDepth(i, 10) = PDComment(WellSelect, i)
            Next i
        End If
        gridPressureDepth.AutoSizeCols(20)

    End Sub

    ''' <summary>
    ''' Does nothing when no well is selected. NoPoints_PD becomes the highest row holding both
    ''' depth and pressure, not a count: if rows 1 and 5 are filled it is 5, and rows 2 to 4 are
    ''' stored as unchecked zero points.
    ''' </summary>
    Private Sub Tab_Change()
        If lstWellName.SelectedIndex = -1 Then Exit Sub

        'Values from gridPressureDepth are inserted into Pressure/Depth tables
        'set background for disabled row to grey
        WellSelect = Val(lstWellName.SelectedIndex) + 1
        Dim Disabled, Enabled As CellStyle
        Dim CR As CellRange
        ' The named styles hold the system control grey and window colours, and rows are given one
        ' or the other below by name.
        Disabled = gridPressureDepth.Styles.Add("Control")
        Disabled.BackColor = Color.FromKnownColor(KnownColor.Control)
        Enabled = gridPressureDepth.Styles.Add("Window")
        Enabled.BackColor = Color.FromKnownColor(KnownColor.Window)

        NoPoints_PD(WellSelect) = 0
        For i = 1 To gridPressureDepth.Rows.Count - 1
            ' Both conditions are always evaluated because And does not short-circuit; a row
            ' missing either value is forced unchecked further down, whatever its checkbox shows.
            If CStr(gridPressureDepth(i, 3)) <> "" And CStr(gridPressureDepth(i, 4)) <> "" Then
                If NoPoints_PD(WellSelect) < i Then NoPoints_PD(WellSelect) = i
                Checked(WellSelect, i) = gridPressureDepth(i, 0)
                'If row deselected, set color to grey
                CR = gridPressureDepth.GetCellRange(i, 1, i, 10)
                If Checked(WellSelect, i) = False Then
                    CR.Style = gridPressureDepth.Styles.Item("Control")
                Else
                    CR.Style = gridPressureDepth.Styles.Item("Window")
                End If
            Else
                ' A row without both depth and pressure is not plotted.
                Checked(WellSelect, i) = False
            End If
            ' Every row takes the grid's values.
            TestNo(WellSelect, i) = Val(gridPressureDepth(i, 1))
            ' Every array slot up to the grid's last row is overwritten here, so blank rows past
            ' NoPoints_PD are reset to 0 as well.
            DepthMD(WellSelect, i) = Val(gridPressureDepth(i, 2))
            Depth(WellSelect, i) = Val(gridPressureDepth(i, 3))
            Pressure(WellSelect, i) = Val(gridPressureDepth(i, 4))
            HBPressure(WellSelect, i) = Val(gridPressureDepth(i, 5))
            HAPressure(WellSelect, i) = Val(gridPressureDepth(i, 6))
            Mobility(WellSelect, i) = Val(gridPressureDepth(i, 7))
            Temperature(WellSelect, i) = Val(gridPressureDepth(i, 8))
            ToolTime(WellSelect, i) = Val(gridPressureDepth(i, 9))
            PDComment(WellSelect, i) = gridPressureDepth(i, 10)
        Next
        'Edits PDComment by removing commas (these will corrupt the DataTable)
        For i = 1 To NoPoints_PD(WellSelect)
            ' Replace already swaps every comma in one pass, so the loop ends after it; for
            ' example "a,b,,c" becomes "a b  c". Only rows up to NoPoints_PD are cleaned.
            Do While InStr(PDComment(WellSelect, i), ",") <> 0
                PDComment(WellSelect, i) = Replace(PDComment(WellSelect, i), ",", " ")
            Loop
        Next

        ' The chart is shown once any point exists; nothing here hides it again.
        If NoPoints_PD(WellSelect) > 0 Then chartMain.Visible = True
        ' The order matters: the series is rebuilt from the arrays just written, then PD_MinMax is
        ' recomputed, then the second list's handler is called directly so anything it draws uses
        ' the new data.
        Series_AddXY(WellSelect)
        PD_MinMax(WellSelect)
        lstWellName2_SelectedIndexChanged(lstWellName2, New EventArgs)

    End Sub
    ''' <summary>
    ''' Leave, MouseLeave and LeaveCell all run the full read-back, so the arrays and chart are
    ''' rebuilt whenever the pointer leaves the grid or the current cell changes.
    ''' </summary>
    Private Sub gridPressureDepth_Leave(sender As Object, e As EventArgs) Handles gridPressureDepth.Leave, gridPressureDepth.MouseLeave, gridPressureDepth.LeaveCell
        'adds all data in grid to PressDepth array
        'replaces commas with spaces - commas cause problems in PressureDepth data table
        Tab_Change()
    End Sub

    Private Sub gridPressureDepth_AfterEdit(sender As Object, e As RowColEventArgs) Handles gridPressureDepth.AfterEdit
        Tab_Change()
    End Sub


    ''' <summary>
    ''' There is one row per layer plus the header, and fixed widths of 160 and 80 are used instead
    ''' of auto-sizing.
    ''' </summary>
    Private Sub Init_gridLayers()
        'fix column widths
        With gridLayers
            'set grid properties
            .Rows.Count = NoLayers + 1
            .Rows(0).Height = .Rows.DefaultSize * 2

            'Column Captions
            .Cols(0).Caption = "Layer Name"
            If DepthUnits = 0 Then
                .Cols(1).Caption = "Depth" & vbCrLf & "[ft tvdss]"
            Else
                .Cols(1).Caption = "Depth" & vbCrLf & "[m tvdss]"
            End If

            'Alignment
            Dim i As Integer
            For i = 0 To .Cols.Count - 1
                .Cols(i).TextAlignFixed = TextAlignEnum.CenterCenter
            Next
            .Cols(0).Width = 160
            .Cols(1).Width = 80
        End With
    End Sub


    ''' <summary>
    ''' Layer names are shared by all wells, while depths are kept per well; a depth of zero or less
    ''' is shown blank.
    ''' </summary>
    Private Sub Move_Grid_Layer()
        'Layers are directly added to the array

        'Displays information for selected well
        WellSelect = lstWellName.SelectedIndex + 1
        gridLayers.Clear(ClearFlags.Content)
        Init_gridLayers()
        If NoLayers > 0 Then
            Dim i As Integer

            For i = 1 To NoLayers
                gridLayers(i, 0) = LayerName(i)
                If LDepth(WellSelect, i) > 0 Then gridLayers(i, 1) = LDepth(WellSelect, i)
            Next i
        End If

    End Sub

    ''' <summary>
    ''' Only non-empty depth cells are copied, so clearing a cell keeps the previous LDepth value
    ''' for that layer and well.
    ''' </summary>
    Private Sub Tab_Change_Layer()
        'Layers are directly added to Array
        WellSelect = Val(lstWellName.SelectedIndex) + 1
        If NoLayers > 0 Then
            For i = 1 To NoLayers
                If CStr(gridLayers(i, 1)) <> "" Then LDepth(WellSelect, i) = Val(gridLayers(i, 1))
            Next
        End If

        Series_AddXY_Layer(WellSelect, chartMain)

    End Sub

    Private Sub gridLayers_Leave(sender As Object, e As System.EventArgs) Handles gridLayers.Leave, gridLayers.MouseLeave, gridLayers.LeaveCell
        Tab_Change_Layer()
    End Sub

    ''' <summary>
    ''' There are 10000 data rows, and a width of -1 gives each column the grid's default width.
    ''' </summary>
    Private Sub Init_gridLogs()

        'fix column widths
        With gridLogs
            'set grid properties
            .Rows.Count = 10001
            .Rows(0).Height = .Rows.DefaultSize * 2

            'Column Captions
            If DepthUnits = 0 Then
                .Cols(0).Caption = "Depth" & vbCrLf & "[ft tvdss]"
            Else
                .Cols(0).Caption = "Depth" & vbCrLf & "[m tvdss]"
            End If

            .Cols(1).Caption = "Log Value"

            'Alignment
            Dim i As Integer
            For i = 0 To .Cols.Count - 1
                .Cols(i).Width = -1 'no auto fix 
                .Cols(i).TextAlignFixed = TextAlignEnum.CenterCenter
                .Cols(i).TextAlign = TextAlignEnum.GeneralCenter
            Next

        End With
    End Sub

    ''' <summary>
    ''' Both cells are filled only when the depth is positive, so a log value at depth 0 or less
    ''' stays hidden.
    ''' </summary>
    Private Sub Move_Grid_Logs(ByVal LogSelect)
        gridLogs.Clear(ClearFlags.Content)
        Init_gridLogs()
        If NoPoints_Logs(LogSelect) > 0 Then
            Dim i As Integer

            For i = 1 To NoPoints_Logs(LogSelect)
                If LogDepth(LogSelect, i) > 0 Then gridLogs(i, 0) = LogDepth(LogSelect, i)
                If LogDepth(LogSelect, i) > 0 Then gridLogs(i, 1) = LogValue(LogSelect, i)
            Next i
        End If

    End Sub

    ''' <summary>
    ''' With no log selected, index -1 gives LogSelect 0. As with pressure-depth rows, NoPoints_Logs
    ''' is the highest filled row, and rows lacking either value are reset to zero.
    ''' </summary>
    Private Sub Tab_Change_Logs()
        'new points are added directly to array

        LogSelect = Val(lstLogName.SelectedIndex) + 1
        NoPoints_Logs(LogSelect) = 0
        For i = 1 To gridLogs.Rows.Count - 1
            If CStr(gridLogs(i, 0)) <> "" And CStr(gridLogs(i, 1)) <> "" Then
                If NoPoints_Logs(LogSelect) < i Then NoPoints_Logs(LogSelect) = i
                LogDepth(LogSelect, i) = Val(gridLogs(i, 0))
                LogValue(LogSelect, i) = Val(gridLogs(i, 1))
            Else
                LogDepth(LogSelect, i) = 0
                LogValue(LogSelect, i) = 0
            End If
        Next

    End Sub

    Private Sub gridLogs_Leave(sender As Object, e As EventArgs) Handles gridLogs.Leave, gridLogs.MouseLeave, gridLogs.LeaveCell
        Tab_Change_Logs()
    End Sub

    ''' <summary>
    ''' Min and max start from point 1 and then scan every point up to NoPoints_PD, including the
    ''' zero mobilities of blank rows, so the minimum can be 0.
    ''' </summary>
    Private Sub MinMax_Mobility(ByVal WellSelect As Integer)
        MinMobility = Mobility(WellSelect, 1)
        MaxMobility = Mobility(WellSelect, 1)
        For i = 1 To NoPoints_PD(WellSelect)
            If Mobility(WellSelect, i) < MinMobility Then MinMobility = Mobility(WellSelect, i)
            If Mobility(WellSelect, i) > MaxMobility Then MaxMobility = Mobility(WellSelect, i)
        Next i
    End Sub

    ''' <summary>
    ''' The series is found by the well's name. Chart points are zero-based while the arrays start
    ''' at 1, so array point n is Points(n - 1); this holds only because every n adds exactly one
    ''' point.
    ''' </summary>
    Private Sub Series_AddXY(ByVal WellSelect As Integer)
        Dim MarkerSizeFixed As Integer = 0
        chartMain.Series(WellName(WellSelect)).Points.Clear()
        chartMain.Series(WellName(WellSelect)).MarkerSize = WellSeriesMarkerSize(WellSelect)
        For n = 1 To NoPoints_PD(WellSelect)
            chartMain.Series(WellName(WellSelect)).Points.AddXY(Pressure(WellSelect, n), Depth(WellSelect, n))
            If LinkPDMobility = True Then
                MinMax_Mobility(WellSelect)
                If (Not MinMobility = MaxMobility) And Mobility(WellSelect, n) > 0 Then
                    ' Marker size scales linearly with mobility. With MinMarkerSize 3,
                    ' MaxMarkerSize 15, mobility range 0 to 100 and a value of 25: 3 + CInt(0.25 *
                    ' 12) = 6. An equal min and max, or a zero mobility, gives the well's default
                    ' size instead.
                    chartMain.Series(WellName(WellSelect)).Points(n - 1).MarkerSize = MinMarkerSize + CInt((Mobility(WellSelect, n) - MinMobility) / (MaxMobility - MinMobility) * (MaxMarkerSize - MinMarkerSize))
                Else
                    chartMain.Series(WellName(WellSelect)).Points(n - 1).MarkerSize = WellSeriesMarkerSize(WellSelect)
                End If
            End If

            ' Unchecked points are still added, to keep the n - 1 indexing, but get zero size and
            ' a transparent colour so they do not show.
            If Checked(WellSelect, n) = False Then
                chartMain.Series(WellName(WellSelect)).Points(n - 1).MarkerSize = 0
                chartMain.Series(WellName(WellSelect)).Points(n - 1).Color = Color.Transparent
            End If
        Next n
    End Sub

    ''' <summary>
    ''' Every layer series is first reset to an empty line with no markers and no legend entry. Each
    ''' layer with a positive depth then becomes a horizontal two-point line from the well's minimum
    ''' to maximum pressure, so PD_MinMax must run before the points are added.
    ''' </summary>
    Private Sub Series_AddXY_Layer(ByVal WellSelect As Integer, ByVal chartName As Chart)
        For k = 1 To NoLayers
            With chartName
                .Series(LayerSeriesName(WellSelect, k)).Points.Clear()
                .Series(LayerSeriesName(WellSelect, k)).ChartType = SeriesChartType.Line
                .Series(LayerSeriesName(WellSelect, k)).MarkerStyle = MarkerStyle.None
                .Series(LayerSeriesName(WellSelect, k)).IsVisibleInLegend = False
                .Series(LayerSeriesName(WellSelect, k)).BorderWidth = LayerLineThickness
            End With
        Next
        PD_MinMax(WellSelect)
        For n = 1 To NoLayers
            If LDepth(WellSelect, n) > 0 Then
                With chartName
                    .Series(LayerSeriesName(WellSelect, n)).Points.AddXY(MinPressure(WellSelect), LDepth(WellSelect, n))
                    .Series(LayerSeriesName(WellSelect, n)).Points.AddXY(MaxPressure(WellSelect), LDepth(WellSelect, n))
                    ' "Right" labels the line's right-hand point, "Left" its left-hand point and
                    ' "None" clears both; any other value leaves the labels as they were.
                    If DisplayLayerPosition = "Right" Then
                        .Series(LayerSeriesName(WellSelect, n)).Points(0).Label = ""
                        .Series(LayerSeriesName(WellSelect, n)).Points(1).Label = LayerSeriesName(WellSelect, n)
                        .Series(LayerSeriesName(WellSelect, n)).Points(1).LabelForeColor = ChartLabelColor
                        .Series(LayerSeriesName(WellSelect, n))("LabelStyle") = "Right"

                    ElseIf DisplayLayerPosition = "Left" Then
                        .Series(LayerSeriesName(WellSelect, n)).Points(0).Label = LayerSeriesName(WellSelect, n)
                        .Series(LayerSeriesName(WellSelect, n)).Points(1).Label = ""
                        .Series(LayerSeriesName(WellSelect, n)).Points(0).LabelForeColor = ChartLabelColor
                        .Series(LayerSeriesName(WellSelect, n))("LabelStyle") = "Left"

                    ElseIf DisplayLayerPosition = "None" Then
                        .Series(LayerSeriesName(WellSelect, n)).Points(0).Label = ""
                        .Series(LayerSeriesName(WellSelect, n)).Points(1).Label = ""
                    End If
                    ' Smart labels let the chart move labels that would overlap, for example when
                    ' layers lie at close depths.
                    .Series(LayerSeriesName(WellSelect, n)).SmartLabelStyle.Enabled = True
                End With
            End If
        Next
    End Sub

End Class
