' Applies the form's style settings to its charts and registers a new well across the form's
' charts and lists. The general styler copies form-level fields (colours, dash styles, widths,
' fonts and legend choices) onto a chart's "Default" area and legend. It reverses the Y axes so
' values grow downward under an X axis titled from the pressure setting. The log chart gets its
' own fixed fonts and formats and zooms only along Y. Adding a well appends to the 1-based well
' arrays at index NoWells, fills the list controls, then builds a point series for the well and
' one line series per layer.
Imports System.Drawing.Printing
Imports System.Windows.Forms.DataVisualization.Charting
Imports C1.Win.C1FlexGrid
Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    ''' <summary>
    ''' Needs a "Default" chart area and legend and a "ChartArea1" area in the given chart, because
    ''' every setting is reached through those names. Any earlier manual Y limits are cleared, so
    ''' rerunning it after the user zooms returns the Y axes to automatic scaling.
    ''' </summary>
    Private Sub InitChartSettings2(ByVal chartName As Chart)
        With chartName
            .BackColor = ChartBackColor
            .BackSecondaryColor = BackGradientEndColor
            .BackGradientStyle = ChartBackGradientType
            .BorderColor = ChartBorderColor
            .BorderlineDashStyle = ChartBorderStyle
            .BorderWidth = ChartBorderWidth
            .AntiAliasing = AntiAliasingStyles.All


            ' When Transparent is set, the area and legend get no fill or gradient, so the chart's
            ' own BackColor and gradient show through behind the plot.
            If Transparent = True Then
                .ChartAreas("Default").BackColor = Color.Transparent
                .ChartAreas("Default").BackSecondaryColor = Color.Transparent
                .ChartAreas("Default").BackGradientStyle = GradientStyle.None
                .Legends("Default").BackColor = Color.Transparent
                .Legends("Default").BackSecondaryColor = Color.Transparent
                .Legends("Default").BackGradientStyle = GradientStyle.None
            Else
                .ChartAreas("Default").BackColor = ChartChartBackColor
                .ChartAreas("Default").BackSecondaryColor = ChartBackGradientEndColor
                .ChartAreas("Default").BackGradientStyle = ChartChartBackGradientType
                .Legends("Default").BackColor = ChartChartBackColor
                .Legends("Default").BackSecondaryColor = ChartBackGradientEndColor
                .Legends("Default").BackGradientStyle = ChartChartBackGradientType
            End If

            .ChartAreas("Default").AxisX.TitleForeColor = ChartAxisLabelColor
            .ChartAreas("Default").AxisX2.TitleForeColor = ChartAxisLabelColor
            .ChartAreas("Default").AxisY.TitleForeColor = ChartAxisLabelColor
            .ChartAreas("Default").AxisY2.TitleForeColor = ChartAxisLabelColor

            .ChartAreas("Default").AxisX.LabelStyle.ForeColor = ChartAxisLabelColor
            .ChartAreas("Default").AxisX2.LabelStyle.ForeColor = ChartAxisLabelColor
            .ChartAreas("Default").AxisY.LabelStyle.ForeColor = ChartAxisLabelColor
            .ChartAreas("Default").AxisY2.LabelStyle.ForeColor = ChartAxisLabelColor

            ' AxisUnits sets the number of decimals on every axis label; for example, AxisUnits =
            ' 2 gives the format "F2", so 1234.567 is shown as 1234.57.
            .ChartAreas("Default").AxisX.LabelStyle.Format = "F" & CStr(AxisUnits)
            .ChartAreas("Default").AxisX2.LabelStyle.Format = "F" & CStr(AxisUnits)
            .ChartAreas("Default").AxisY.LabelStyle.Format = "F" & CStr(AxisUnits)
            .ChartAreas("Default").AxisY2.LabelStyle.Format = "F" & CStr(AxisUnits)

            .ChartAreas("Default").AxisX.LineColor = ChartAxisXLineColor
            .ChartAreas("Default").AxisX2.LineColor = ChartAxisXLineColor
            .ChartAreas("Default").AxisY.LineColor = ChartAxisYLineColor
            .ChartAreas("Default").AxisY2.LineColor = ChartAxisYLineColor

            .ChartAreas("Default").AxisX.MajorGrid.LineColor = ChartAxisXMajorGridLineColor
            .ChartAreas("Default").AxisX2.MajorGrid.LineColor = ChartAxisXMajorGridLineColor
            .ChartAreas("Default").AxisY.MajorGrid.LineColor = ChartAxisYMajorGridLineColor
            .ChartAreas("Default").AxisY2.MajorGrid.LineColor = ChartAxisYMajorGridLineColor

            .ChartAreas("Default").AxisX.LineDashStyle = ChartAxisXLineStyle
            .ChartAreas("Default").AxisX2.LineDashStyle = ChartAxisXLineStyle
            .ChartAreas("Default").AxisY.LineDashStyle = ChartAxisYLineStyle
            .ChartAreas("Default").AxisY2.LineDashStyle = ChartAxisYLineStyle

            .ChartAreas("Default").AxisX.MajorGrid.LineDashStyle = ChartAxisXMajorGridLineStyle
            .ChartAreas("Default").AxisX2.MajorGrid.LineDashStyle = ChartAxisXMajorGridLineStyle
            .ChartAreas("Default").AxisY.MajorGrid.LineDashStyle = ChartAxisYMajorGridLineStyle
            .ChartAreas("Default").AxisY2.MajorGrid.LineDashStyle = ChartAxisYMajorGridLineStyle

            .ChartAreas("Default").AxisX.LineWidth = ChartAxisXLineWidth
            .ChartAreas("Default").AxisX2.LineWidth = ChartAxisXLineWidth
            .ChartAreas("Default").AxisY.LineWidth = ChartAxisYLineWidth
            .ChartAreas("Default").AxisY2.LineWidth = ChartAxisYLineWidth

            .ChartAreas("Default").AxisX.MajorGrid.LineWidth = ChartAxisXMajorGridLineWidth
            .ChartAreas("Default").AxisX2.MajorGrid.LineWidth = ChartAxisXMajorGridLineWidth
            .ChartAreas("Default").AxisY.MajorGrid.LineWidth = ChartAxisYMajorGridLineWidth
            .ChartAreas("Default").AxisY2.MajorGrid.LineWidth = ChartAxisYMajorGridLineWidth

            .ChartAreas("Default").ShadowOffset = ChartShadowOffset

            ' System colour names keep the scroll bars in the current Windows theme, while the
            ' scroll bar line follows the axis line colour.
            .ChartAreas("Default").AxisX.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("Default").AxisX.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("Default").AxisX.ScrollBar.LineColor = ChartAxisXLineColor

            .ChartAreas("Default").AxisY.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("Default").AxisY.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("Default").AxisY.ScrollBar.LineColor = ChartAxisYLineColor

            ' Rounds each axis's automatic minimum and maximum to tidy values instead of the exact
            ' data extremes.
            .ChartAreas("Default").AxisX.RoundAxisValues()
            .ChartAreas("Default").AxisX2.RoundAxisValues()
            .ChartAreas("Default").AxisY.RoundAxisValues()
            .ChartAreas("Default").AxisY2.RoundAxisValues()


            .ChartAreas("Default").IsSameFontSizeForAllAxes = True

            .ChartAreas("Default").AxisX.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("Default").AxisX2.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("Default").AxisY.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("Default").AxisY2.TitleFont = New Font(AxisFont, AxisFontSize)

            .ChartAreas("Default").AxisX.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
            .ChartAreas("Default").AxisX2.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
            .ChartAreas("Default").AxisY.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
            .ChartAreas("Default").AxisY2.LabelStyle.Font = New Font(AxisFont, AxisFontSize)

            ' Lets the user drag a range with the mouse; together with Zoomable further down, the
            ' dragged range becomes the zoomed view.
            .ChartAreas("Default").CursorX.IsUserSelectionEnabled = True
            .ChartAreas("Default").CursorX.IsUserSelectionEnabled = True
            .ChartAreas("Default").CursorY.IsUserSelectionEnabled = True
            .ChartAreas("Default").CursorY.IsUserSelectionEnabled = True

            ' Selections snap to steps of 0.01 axis units.
            .ChartAreas("Default").CursorX.Interval = 0.01
            .ChartAreas("Default").CursorY.Interval = 0.01

            ' The automatic range fits the data and is not stretched to include zero.
            .ChartAreas("Default").AxisX.IsStartedFromZero = False
            .ChartAreas("Default").AxisX2.IsStartedFromZero = False
            .ChartAreas("Default").AxisY.IsStartedFromZero = False
            .ChartAreas("Default").AxisY2.IsStartedFromZero = False

            ' Reversing both Y axes puts small values at the top, so depth grows downward against
            ' the pressure X axis.
            .ChartAreas("Default").AxisY.IsReversed = True
            .ChartAreas("Default").AxisY2.IsReversed = True

            .ChartAreas("Default").AxisX.ScaleView.Zoomable = True
            .ChartAreas("Default").AxisY.ScaleView.Zoomable = True

            .ChartAreas("Default").AxisX.ScaleView.SmallScrollMinSize = Double.NaN
            .ChartAreas("Default").AxisY.ScaleView.SmallScrollMinSize = Double.NaN

            .ChartAreas("Default").AxisX.ScrollBar.IsPositionedInside = True
            .ChartAreas("Default").AxisY.ScrollBar.IsPositionedInside = True

            ' NaN returns the Y limits to automatic scaling.
            .ChartAreas("Default").AxisY.Minimum = Double.NaN
            .ChartAreas("Default").AxisY2.Minimum = Double.NaN
            .ChartAreas("Default").AxisY.Maximum = Double.NaN
            .ChartAreas("Default").AxisY2.Maximum = Double.NaN

            ' Only the "Default" area is shown; the second area stays in the chart but hidden.
            .ChartAreas("ChartArea1").Visible = False


            .ChartAreas("Default").Position.Auto = True
            .ChartAreas("Default").InnerPlotPosition.Auto = True
            .ChartAreas("Default").AxisX.IsMarginVisible = True
            ' Keeps a label at the ends of the Y axis, so the top and bottom values stay readable
            ' after a zoom.
            .ChartAreas("Default").AxisY.LabelStyle.IsEndLabelVisible = True

            .ChartAreas("Default").AxisY.Enabled = AxisEnabled.True

            .ChartAreas("Default").AxisX.Title = My.Settings.PressureAxisTitle
            .ChartAreas("Default").AxisY.Title = My.Settings.DepthAxisTitle

            .Legends("Default").ShadowOffset = ChartShadowOffset
            .Legends("Default").Font = New Font(LegendFont, LegendFontSize)
            .Legends("Default").Position.Auto = True

            ' Legend layout comes from strings; any value not matched here falls through to the
            ' last branch, so an unexpected LegendType gives a table.
            If LegendType = "Row" Then
                .Legends("Default").LegendStyle = LegendStyle.Row
            ElseIf LegendType = "Column" Then
                .Legends("Default").LegendStyle = LegendStyle.Column
            Else
                .Legends("Default").LegendStyle = LegendStyle.Table
            End If

            ' An unmatched LegendDock value docks the legend on the right.
            If LegendDock = "Top" Then
                .Legends("Default").Docking = Docking.Top
            ElseIf LegendDock = "Bottom" Then
                .Legends("Default").Docking = Docking.Bottom
            ElseIf LegendDock = "Left" Then
                .Legends("Default").Docking = Docking.Left
            Else
                .Legends("Default").Docking = Docking.Right
            End If

            ' An unmatched LegendAlign value aligns the legend to the far edge.
            If LegendAlign = "Near" Then
                .Legends("Default").Alignment = StringAlignment.Near
            ElseIf LegendAlign = "Center" Then
                .Legends("Default").Alignment = StringAlignment.Center
            Else
                .Legends("Default").Alignment = StringAlignment.Far
            End If

            ' "Inside" draws the legend over the "Default" plot area; an empty name places it
            ' outside every chart area.
            If LegendPlace = "Inside" Then
                .Legends("Default").InsideChartArea = "Default"
            Else
                .Legends("Default").InsideChartArea = ""
            End If

            .Legends("Default").BorderColor = Color.Black
            .Legends("Default").BorderWidth = 1
            .Legends("Default").BorderDashStyle = ChartDashStyle.Solid

        End With
    End Sub
    ''' <summary>
    ''' Fills slots 1 and 2 of ChartLogSeriesName, and needs ChartLog to already hold a series named
    ''' by slot 1 and a "Default" area, since both are looked up by name. Fonts and formats are
    ''' fixed here and do not follow the axis font settings used by the general styler.
    ''' </summary>
    Private Sub InitChartSetting_Logs()
        With ChartLog
            ChartLogSeriesName(1) = "Shale"
            ChartLogSeriesName(2) = "Sand"

            .Series(ChartLogSeriesName(1)).IsVisibleInLegend = False
            .Series(ChartLogSeriesName(1)).ChartType = SeriesChartType.Line
            .Series(ChartLogSeriesName(1)).BorderWidth = 2
            ' Alpha 120 of 255 makes the border line semi-transparent.
            .Series(ChartLogSeriesName(1)).BorderColor = Color.FromArgb(120, 165, 42, 42)

            .ChartAreas("Default").CursorX.IsUserSelectionEnabled = True
            .ChartAreas("Default").CursorX.IsUserSelectionEnabled = True
            .ChartAreas("Default").CursorY.IsUserSelectionEnabled = True
            .ChartAreas("Default").CursorY.IsUserSelectionEnabled = True

            .ChartAreas("Default").AxisX.IsStartedFromZero = False
            .ChartAreas("Default").AxisY.IsStartedFromZero = False

            ' Depth runs downward as on the main chart, while X stays in normal order.
            .ChartAreas("Default").AxisY.IsReversed = True
            .ChartAreas("Default").AxisX.IsReversed = False

            .ChartAreas("Default").AxisX.IsMarginVisible = False

            ' Only the Y axis can be zoomed, so a dragged X range does not change the X view.
            .ChartAreas("Default").AxisY.ScaleView.Zoomable = True
            .ChartAreas("Default").AxisX.ScaleView.Zoomable = False

            .ChartAreas("Default").AxisX.ScaleView.SmallScrollMinSize = Double.NaN
            .ChartAreas("Default").AxisY.ScaleView.SmallScrollMinSize = Double.NaN

            .ChartAreas("Default").AxisX.ScrollBar.IsPositionedInside = True
            .ChartAreas("Default").AxisY.ScrollBar.IsPositionedInside = True

            .ChartAreas("Default").AxisY.Minimum = Double.NaN
            .ChartAreas("Default").AxisY.Maximum = Double.NaN

            .ChartAreas("Default").AxisX.TitleFont = New Font("Microsoft Sans Serif", 8)
            .ChartAreas("Default").AxisY.TitleFont = New Font("Microsoft Sans Serif", 8)

            .ChartAreas("Default").AxisX.LabelStyle.Font = New Font("Microsoft Sans Serif", 8)
            .ChartAreas("Default").AxisY.LabelStyle.Font = New Font("Microsoft Sans Serif", 8)
            ' Labels on both axes show one decimal place.
            .ChartAreas("Default").AxisX.LabelStyle.Format = "0.0"
            .ChartAreas("Default").AxisY.LabelStyle.Format = "0.0"

            .ChartAreas("Default").Position.Auto = True
            .ChartAreas("Default").InnerPlotPosition.Auto = True
        End With
    End Sub
   
    ''' <summary>
    ''' Prompts for a name and date, then records the well in the arrays at the new NoWells index.
    ''' It adds the name to the list controls and creates the well's point series and per-layer line
    ''' series on the charts. The arrays must be sized above the highest well count, because NoWells
    ''' is only ever incremented here.
    ''' </summary>
    Private Sub btnAddWell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddWell.Click

        Dim WellNameInput As String
        WellNameInput = InputBox("Please input Wellname", "Add Well", "")

        ' An empty answer, which is also what InputBox returns on Cancel, leaves everything
        ' unchanged.
        If WellNameInput = "" Then
            Exit Sub
        End If

        ' Commas become spaces, so a name like "A,B" is stored as "A B"; one Replace already
        ' removes all of them, so the loop ends after its first check.
        Do
            WellNameInput = Replace(WellNameInput, ",", " ")
        Loop Until InStr(WellNameInput, ",") = 0

        ' The check compares against every series name in chartMain, layer series included, and
        ' IndexOf gives -1 only when no series has this name.
        Dim Index As Integer = chartMain.Series.IndexOf(WellNameInput)
        If Index <> -1 Then
            MsgBox("Wellname already exists" & vbCrLf & vbCrLf & _
                    "Please input a unique Wellname", vbExclamation, "Add Well")
            Exit Sub
        End If

        SMarkerSize = My.Settings.MarkerSize

        ' The well count rises before the date prompt, so the well is added whatever date is
        ' entered.
        NoWells = NoWells + 1
        WellName(NoWells) = WellNameInput

        ' The default answer is today's date in the same pattern that TryParseExact expects:
        ' two-digit day, abbreviated month name in the current culture, and four-digit year.
        WellNameInput = InputBox("Please input Date of Pressure Depth Survey", "Add Date", Format(Now, "dd-MMM-yyyy"))
        ' On success the parsed date is stored in WellDate and shown in the picker. On failure
        ' TryParseExact writes Date.MinValue into the slot and only a warning is shown.
        If Date.TryParseExact(WellNameInput, "dd-MMM-yyyy", System.Globalization.CultureInfo.CurrentCulture, System.Globalization.DateTimeStyles.None, WellDate(NoWells)) Then
            dtWellDate.Value = WellDate(NoWells)
        Else
            MsgBox("Format of input date is not appropriate", vbExclamation, "Incorrect Input Date Format")
        End If
        lstWellName.Items.Add(WellName(NoWells))
        lstWellName2.Items.Add(WellName(NoWells))
        lstWellName3.Items.Add(WellName(NoWells))
        lstWellName.SelectedItem = WellName(NoWells)

        ' SelIndex is reused further down to select the same well in chkListWellDisplay, which
        ' relies on both lists holding the wells in the same order.
        Dim SelIndex As Integer = lstWellName.Items.IndexOf(WellName(NoWells))
        lstWellName.SelectedIndex = SelIndex

        Dim RandClass As New Random
        Dim RandNo As Double
        ' NextDouble gives a value in [0, 1), so the argument below ranges from 28 up to 167 after
        ' CInt rounds. For example, RandNo = 0.5 gives 97.5, which CInt rounds to even, giving 98.
        RandNo = RandClass.NextDouble
        With chartMain
            .Visible = True

            .Series.Add(WellName(NoWells))
            .Series(WellName(NoWells)).ChartType = DataVisualization.Charting.SeriesChartType.Point

            ' The random number is passed to FromKnownColor as a KnownColor value, so the colour
            ' differs from well to well but two wells can end up with the same colour.
            .Series(WellName(NoWells)).MarkerColor = Color.FromKnownColor(CInt(28 + RandNo * (167 - 28)))
            ' MarkerCount cycles through 1 to 9: values below 9 step up by one and 9 wraps to 1.
            ' Starting from 0, the sequence never reaches 0, which is MarkerStyle.None.
            If MarkerCount < 9 Then
                MarkerCount = MarkerCount + 1
            ElseIf MarkerCount = 9 Then
                MarkerCount = 1
            End If

            .Series(WellName(NoWells)).MarkerStyle = MarkerCount
            .Series(WellName(NoWells)).MarkerSize = SMarkerSize
             ' The chosen colour, style and size are kept per well, so later code can restore the
             ' look without reading the series.
             WellSeriesMarkerColor(NoWells) = .Series(WellName(NoWells)).MarkerColor

            WellSeriesMarkerStyle(NoWells) = .Series(WellName(NoWells)).MarkerStyle
            WellSeriesMarkerSize(NoWells) = .Series(WellName(NoWells)).MarkerSize
        End With

        ' chartExcess gets a matching series, disabled so it stays hidden until something enables
        ' it.
        With chartExcess
            .Series.Add(WellName(NoWells))
            .Series(WellName(NoWells)).ChartType = DataVisualization.Charting.SeriesChartType.Point
            .Series(WellName(NoWells)).Enabled = False
            .Series(WellName(NoWells)).MarkerSize = SMarkerSize
        End With

        LabelFont = My.Settings.LabelFont
        LabelFontSize = My.Settings.LabelFontSize

        ' The list index is 0-based while the well arrays start at 1, hence the + 1.
        WellSelect = lstWellName.SelectedIndex + 1

        TabInputData.Visible = True

        ' Each layer gets a series named from the well name, a space and the layer name; for a
        ' well "W1" and a layer "Top" this gives "W1 Top". The same name is used on all four
        ' charts, each of which needs a "Second" legend.
        If NoLayers > 0 Then
            For Cnt As Integer = 1 To NoLayers

                LayerSeriesName(NoWells, Cnt) = WellName(NoWells) & " " & LayerName(Cnt)


                With chartMain
                    .Series.Add(LayerSeriesName(NoWells, Cnt))
                    .Series(LayerSeriesName(NoWells, Cnt)).ChartArea = "Default"
                    .Series(LayerSeriesName(NoWells, Cnt)).Legend = "Second"
                    .Series(LayerSeriesName(NoWells, Cnt)).IsVisibleInLegend = False

                    ' A new Font is created for every series on every chart.
                    .Series(LayerSeriesName(NoWells, Cnt)).Font = New Font(LabelFont, LabelFontSize)

                    .Series(LayerSeriesName(NoWells, Cnt)).ChartType = DataVisualization.Charting.SeriesChartType.Line

                    .Series(LayerSeriesName(NoWells, Cnt)).Color = LayerSeriesLineColor(Cnt)
                    .Series(LayerSeriesName(NoWells, Cnt)).BorderColor = LayerSeriesLineColor(Cnt)

                    .Series(LayerSeriesName(NoWells, Cnt)).BorderDashStyle = LayerSeriesLineStyle(Cnt)
                    .Series(LayerSeriesName(NoWells, Cnt)).BorderWidth = LayerSeriesLineSize(Cnt)

                End With

                With chartExcess
                    .Series.Add(LayerSeriesName(NoWells, Cnt))
                    .Series(LayerSeriesName(NoWells, Cnt)).ChartArea = "Default"
                    .Series(LayerSeriesName(NoWells, Cnt)).Legend = "Second"
                    .Series(LayerSeriesName(NoWells, Cnt)).IsVisibleInLegend = False

                    .Series(LayerSeriesName(NoWells, Cnt)).Font = New Font(LabelFont, LabelFontSize)

                    .Series(LayerSeriesName(NoWells, Cnt)).ChartType = DataVisualization.Charting.SeriesChartType.Line

                    .Series(LayerSeriesName(NoWells, Cnt)).Color = LayerSeriesLineColor(Cnt)
                    .Series(LayerSeriesName(NoWells, Cnt)).BorderColor = LayerSeriesLineColor(Cnt)

                    .Series(LayerSeriesName(NoWells, Cnt)).BorderDashStyle = LayerSeriesLineStyle(Cnt)
                    .Series(LayerSeriesName(NoWells, Cnt)).BorderWidth = LayerSeriesLineSize(Cnt)

                    ' On chartExcess and chartMobility the layer lines start disabled, while on
                    ' chartMain they are visible at once.
                    .Series(LayerSeriesName(NoWells, Cnt)).Enabled = False


                End With

                With chartMobility
                    .Series.Add(LayerSeriesName(NoWells, Cnt))
                    .Series(LayerSeriesName(NoWells, Cnt)).ChartArea = "Default"
                    .Series(LayerSeriesName(NoWells, Cnt)).Legend = "Second"
                    .Series(LayerSeriesName(NoWells, Cnt)).IsVisibleInLegend = False

                    .Series(LayerSeriesName(NoWells, Cnt)).Font = New Font(LabelFont, LabelFontSize)

                    .Series(LayerSeriesName(NoWells, Cnt)).ChartType = DataVisualization.Charting.SeriesChartType.Line

                    .Series(LayerSeriesName(NoWells, Cnt)).Color = LayerSeriesLineColor(Cnt)
                    .Series(LayerSeriesName(NoWells, Cnt)).BorderColor = LayerSeriesLineColor(Cnt)

                    .Series(LayerSeriesName(NoWells, Cnt)).BorderDashStyle = LayerSeriesLineStyle(Cnt)
                    .Series(LayerSeriesName(NoWells, Cnt)).BorderWidth = LayerSeriesLineSize(Cnt)

                    .Series(LayerSeriesName(NoWells, Cnt)).Enabled = False
                End With

                ' No ChartArea is assigned here, unlike on the other three charts.
                With ChartLog
                    .Series.Add(LayerSeriesName(NoWells, Cnt))
                    .Series(LayerSeriesName(NoWells, Cnt)).Legend = "Second"
                    .Series(LayerSeriesName(NoWells, Cnt)).IsVisibleInLegend = False

                    .Series(LayerSeriesName(NoWells, Cnt)).Font = New Font(LabelFont, LabelFontSize)

                    .Series(LayerSeriesName(NoWells, Cnt)).ChartType = DataVisualization.Charting.SeriesChartType.Line

                    .Series(LayerSeriesName(NoWells, Cnt)).Color = LayerSeriesLineColor(Cnt)
                    .Series(LayerSeriesName(NoWells, Cnt)).BorderColor = LayerSeriesLineColor(Cnt)

                    .Series(LayerSeriesName(NoWells, Cnt)).BorderDashStyle = LayerSeriesLineStyle(Cnt)
                    .Series(LayerSeriesName(NoWells, Cnt)).BorderWidth = LayerSeriesLineSize(Cnt)

                    ' The "LabelStyle" custom property puts point labels to the left of the
                    ' points, and only on ChartLog.
                    If DisplayLayerLabels = True Then
                        .Series(LayerSeriesName(NoWells, Cnt))("LabelStyle") = "Left"
                    End If
                End With

            Next
        End If

        ' The new well starts checked, and the selection reuses SelIndex, so this list must hold
        ' the wells in the same order as lstWellName.
        chkListWellDisplay.Items.Add(WellName(NoWells), CheckState.Checked)
        chkListWellDisplay.SelectedIndex = SelIndex
        cboWellAppear.Items.Add(WellName(NoWells))

    End Sub

#Region " Windows Form Designer generated code "

#End Region

End Class
