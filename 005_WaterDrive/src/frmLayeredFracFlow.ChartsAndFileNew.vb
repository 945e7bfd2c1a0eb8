' Styles the form's charts, plots relative-permeability and Welge fractional-flow curves from
' form-level arrays, runs the calculation buttons and resets the form to a blank state.
' InitChartSettings applies shared colours, fonts, borders and legend layout to any chart it is
' given. The three scale routines fix the axes of particular charts to 0–1. chartRelPerm_AddXY and
' chartWelge_AddXY rebuild named series from Sw, kro, krw, fwe, Npd, fws and the Poly_ arrays.
' btnCalcFracFlow runs Calc_RelPerm and goes on to WelgeLayers, Grid_Welge and plotting only when
' CalcSuccess is set, while btnCalcWelgeDisp runs just the Welge steps.
Option Strict Off
Option Explicit On
Imports C1.C1Excel
Imports C1.C1Excel.XLSheet
Imports C1.C1Excel.XLSheetGL
Imports System.Windows.Forms.DataVisualization.Charting

Partial Friend Class frmLayeredFracFlow
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads colours, line styles and fonts from _Shared and layout choices from the form's
    ''' Transparent and Legend* settings. Every chart passed in must contain a chart area named
    ''' "ChartArea1" and a legend named "Legend1", because each is looked up by name.
    ''' </summary>
    Private Sub InitChartSettings(ByVal ChartName As Chart)
        With ChartName
            .BackColor = ChartBackColor
            .BackSecondaryColor = _Shared.ChartBackGradientEndColor
            .BackGradientStyle = _Shared.ChartBackGradientType
            ' When Transparent is set, the chart area and legend get clear backgrounds with no
            ' gradient, so the chart's own back colour and gradient show through. Otherwise both
            ' take the shared inner-chart colours.
            If Transparent Then
                .ChartAreas("ChartArea1").BackColor = Color.Transparent
                .ChartAreas("ChartArea1").BackSecondaryColor = Color.Transparent
                .ChartAreas("ChartArea1").BackGradientStyle = DataVisualization.Charting.GradientStyle.None
                .Legends("Legend1").BackColor = Color.Transparent
                .Legends("Legend1").BackSecondaryColor = Color.Transparent
                .Legends("Legend1").BackGradientStyle = DataVisualization.Charting.GradientStyle.None
            Else
                .ChartAreas("ChartArea1").BackColor = _Shared.ChartChartBackColor
                .ChartAreas("ChartArea1").BackSecondaryColor = _Shared.ChartChartBackGradientEndColor
                .ChartAreas("ChartArea1").BackGradientStyle = _Shared.ChartChartBackGradientType
                .Legends("Legend1").BackColor = _Shared.ChartChartBackColor
                .Legends("Legend1").BackSecondaryColor = _Shared.ChartChartBackGradientEndColor
                .Legends("Legend1").BackGradientStyle = _Shared.ChartChartBackGradientType
            End If
            ' The secondary Y axis gets the same styling as the primary Y axis, so a series moved
            ' onto AxisY2 matches without extra setup.
            .ChartAreas("ChartArea1").AxisX.TitleForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY.TitleForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisX.LabelStyle.ForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY.LabelStyle.ForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisX.LineColor = _Shared.ChartAxisXLineColor
            .ChartAreas("ChartArea1").AxisY.LineColor = _Shared.ChartAxisYLineColor
            .ChartAreas("ChartArea1").AxisX.MajorGrid.LineColor = _Shared.ChartAxisXMajorGridLineColor
            .ChartAreas("ChartArea1").AxisY.MajorGrid.LineColor = _Shared.ChartAxisYMajorGridLineColor
            .ChartAreas("ChartArea1").AxisX.LineDashStyle = _Shared.ChartAxisXLineStyle
            .ChartAreas("ChartArea1").AxisY.LineDashStyle = _Shared.ChartAxisYLineStyle
            .ChartAreas("ChartArea1").AxisX.MajorGrid.LineDashStyle = _Shared.ChartAxisXMajorGridLineStyle
            .ChartAreas("ChartArea1").AxisY.MajorGrid.LineDashStyle = _Shared.ChartAxisYMajorGridLineStyle
            .ChartAreas("ChartArea1").AxisX.LineWidth = _Shared.ChartAxisXLineWidth
            .ChartAreas("ChartArea1").AxisY.LineWidth = _Shared.ChartAxisYLineWidth
            .ChartAreas("ChartArea1").AxisX.MajorGrid.LineWidth = _Shared.ChartAxisXMajorGridLineWidth
            .ChartAreas("ChartArea1").AxisY.MajorGrid.LineWidth = _Shared.ChartAxisYMajorGridLineWidth
            .ChartAreas("ChartArea1").AxisY2.LineWidth = _Shared.ChartAxisYLineWidth
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineWidth = _Shared.ChartAxisYMajorGridLineWidth
            .ChartAreas("ChartArea1").AxisY2.TitleForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY2.LabelStyle.ForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY2.LineColor = _Shared.ChartAxisYLineColor
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineColor = _Shared.ChartAxisYMajorGridLineColor
            .ChartAreas("ChartArea1").AxisY2.LineDashStyle = _Shared.ChartAxisYLineStyle
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineDashStyle = _Shared.ChartAxisYMajorGridLineStyle
            .ChartAreas("ChartArea1").AxisY2.LineWidth = _Shared.ChartAxisYLineWidth
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineWidth = _Shared.ChartAxisYMajorGridLineWidth
            ' Each axis title and label style gets its own Font built from the shared family name
            ' and size.
            .ChartAreas("ChartArea1").AxisX.TitleFont = New Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.TitleFont = New Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("ChartArea1").AxisY2.TitleFont = New Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("ChartArea1").AxisX.LabelStyle.Font = New Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Font = New Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("ChartArea1").AxisY2.LabelStyle.Font = New Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .BorderColor = _Shared.ChartBorderColor
            .BorderlineDashStyle = _Shared.ChartBorderStyle
            .BorderWidth = _Shared.ChartBorderWidth
            .ChartAreas("ChartArea1").ShadowOffset = _Shared.ChartShadowOffset
            .Legends("Legend1").ShadowOffset = _Shared.ChartShadowOffset
            ' Color.FromName resolves the system colour names "Control" and "ControlDark", so the
            ' scrollbars follow the Windows theme while their lines match the axis lines.
            .ChartAreas("ChartArea1").AxisX.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisX.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisX.ScrollBar.LineColor = _Shared.ChartAxisXLineColor
            .ChartAreas("ChartArea1").AxisY.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.LineColor = _Shared.ChartAxisYLineColor
            .Legends("Legend1").BorderColor = Color.Black
            .Legends("Legend1").BorderWidth = 1
            .Legends("Legend1").BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid
            .Legends("Legend1").Font = New Font(_Shared.LegendFont, _Shared.LegendFontSize)
            .Legends("Legend1").IsEquallySpacedItems = True
            .Legends("Legend1").IsTextAutoFit = False
            .Legends("Legend1").Position.Auto = True
            ' LegendType is matched as exact text. "Row" and "Column" pick those styles, and any
            ' other value, including an empty string, gives Table.
            If LegendType = "Row" Then
                .Legends("Legend1").LegendStyle = DataVisualization.Charting.LegendStyle.Row
            ElseIf LegendType = "Column" Then
                .Legends("Legend1").LegendStyle = DataVisualization.Charting.LegendStyle.Column
            Else
                .Legends("Legend1").LegendStyle = DataVisualization.Charting.LegendStyle.Table
            End If
            ' Only "Top", "Bottom" and "Left" are recognised. Any other LegendDock value docks the
            ' legend on the right.
            If LegendDock = "Top" Then
                .Legends("Legend1").Docking = DataVisualization.Charting.Docking.Top
            ElseIf LegendDock = "Bottom" Then
                .Legends("Legend1").Docking = DataVisualization.Charting.Docking.Bottom
            ElseIf LegendDock = "Left" Then
                .Legends("Legend1").Docking = DataVisualization.Charting.Docking.Left
            Else
                .Legends("Legend1").Docking = DataVisualization.Charting.Docking.Right
            End If
            ' "Near" and "Center" are matched. Every other LegendAlign value falls through to Far.
            If LegendAlign = "Near" Then
                .Legends("Legend1").Alignment = StringAlignment.Near
            ElseIf LegendAlign = "Center" Then
                .Legends("Legend1").Alignment = StringAlignment.Center
            Else
                .Legends("Legend1").Alignment = StringAlignment.Far
            End If
            ' Naming the chart area draws the legend over the plot. An empty InsideChartArea keeps
            ' it outside the plot area.
            If LegendPlace = "Inside" Then
                .Legends("Legend1").InsideChartArea = "ChartArea1"
            Else
                .Legends("Legend1").InsideChartArea = ""
            End If
            ' Automatic outer and inner positioning lets the plot area shrink around the legend
            ' wherever it is docked.
            .ChartAreas("ChartArea1").Position.Auto = True
            .ChartAreas("ChartArea1").InnerPlotPosition.Auto = True
            .ChartAreas("ChartArea1").AxisX.RoundAxisValues()
            .ChartAreas("ChartArea1").AxisY.RoundAxisValues()
            ' Enabling both cursors with user selection, together with the Zoomable scale views
            ' below, lets the user drag a rectangle to zoom either axis. The inside scrollbars
            ' then appear over the plot.
            .ChartAreas("ChartArea1").CursorX.IsUserSelectionEnabled = True
            .ChartAreas("ChartArea1").CursorX.IsUserEnabled = True
            .ChartAreas("ChartArea1").CursorY.IsUserSelectionEnabled = True
            .ChartAreas("ChartArea1").CursorY.IsUserEnabled = True
            ' Forcing both axes to start at zero keeps the origin visible when automatic scaling
            ' is used.
            .ChartAreas("ChartArea1").AxisX.IsStartedFromZero = True
            .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = True
            .ChartAreas("ChartArea1").AxisX.IsMarginVisible = True
            .ChartAreas("ChartArea1").AxisX.ScaleView.Zoomable = True
            .ChartAreas("ChartArea1").AxisY.ScaleView.Zoomable = True
            .ChartAreas("ChartArea1").AxisX.ScrollBar.IsPositionedInside = True
            .ChartAreas("ChartArea1").AxisY.ScrollBar.IsPositionedInside = True
            .AntiAliasing = DataVisualization.Charting.AntiAliasingStyles.All
        End With
    End Sub
    ''' <summary>
    ''' Saturation, relative permeability and fractional flow are all fractions, so both axes are
    ''' fixed at 0–1 with two-decimal labels. The 0.0001 cursor interval lets a selection snap to
    ''' four decimals, and 0.01 is the smallest zoom and scroll step.
    ''' </summary>
    Private Sub InitChartRelPermXYScales()
        With chartRelPerm
            .ChartAreas("ChartArea1").AxisX.Minimum = 0.0#
            .ChartAreas("ChartArea1").AxisX.Maximum = 1.0#
            .ChartAreas("ChartArea1").AxisY.Minimum = 0.0#
            .ChartAreas("ChartArea1").AxisY.Maximum = 1.0#
            .ChartAreas("ChartArea1").CursorX.Interval = 0.0001
            .ChartAreas("ChartArea1").CursorY.Interval = 0.0001
            .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F2"
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F2"
            .ChartAreas("ChartArea1").AxisY.Title = "kr and fwe [fraction]"
            .ChartAreas("ChartArea1").AxisX.Title = "Swe [fraction]"
            .ChartAreas("ChartArea1").AxisX.ScaleView.SmallScrollSize = 0.01
            .ChartAreas("ChartArea1").AxisY.ScaleView.SmallScrollSize = 0.01
            .ChartAreas("ChartArea1").AxisX.ScaleView.SmallScrollMinSize = 0.01
            .ChartAreas("ChartArea1").AxisY.ScaleView.SmallScrollMinSize = 0.01
        End With
    End Sub
    ''' <summary>
    ''' Uses the same 0–1 limits and steps as the relative-permeability chart. The axis titles set
    ''' here are overwritten by chartWelge_AddXY according to the chosen display mode.
    ''' </summary>
    Private Sub InitChartWelgeScales()
        With chartWelge
            .ChartAreas("ChartArea1").AxisX.Minimum = 0.0#
            .ChartAreas("ChartArea1").AxisX.Maximum = 1.0#
            .ChartAreas("ChartArea1").AxisY.Minimum = 0.0#
            .ChartAreas("ChartArea1").AxisY.Maximum = 1.0#
            .ChartAreas("ChartArea1").CursorX.Interval = 0.0001
            .ChartAreas("ChartArea1").CursorY.Interval = 0.0001
            .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F2"
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F2"
            .ChartAreas("ChartArea1").AxisY.Title = "fws [fraction]"
            .ChartAreas("ChartArea1").AxisX.Title = "Npd [fraction]"
            .ChartAreas("ChartArea1").AxisX.ScaleView.SmallScrollSize = 0.01
            .ChartAreas("ChartArea1").AxisY.ScaleView.SmallScrollSize = 0.01
            .ChartAreas("ChartArea1").AxisX.ScaleView.SmallScrollMinSize = 0.01
            .ChartAreas("ChartArea1").AxisY.ScaleView.SmallScrollMinSize = 0.01
        End With
    End Sub
    ''' <summary>
    ''' Applies the same fixed 0–1 scale and fws versus Npd titles to chartPredNpN.
    ''' </summary>
    Private Sub InitChartPredNpdScales()
        With chartPredNpN
            .ChartAreas("ChartArea1").AxisX.Minimum = 0.0#
            .ChartAreas("ChartArea1").AxisX.Maximum = 1.0#
            .ChartAreas("ChartArea1").AxisY.Minimum = 0.0#
            .ChartAreas("ChartArea1").AxisY.Maximum = 1.0#
            .ChartAreas("ChartArea1").CursorX.Interval = 0.0001
            .ChartAreas("ChartArea1").CursorY.Interval = 0.0001
            .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F2"
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F2"
            .ChartAreas("ChartArea1").AxisY.Title = "fws [fraction]"
            .ChartAreas("ChartArea1").AxisX.Title = "Npd [fraction]"
            .ChartAreas("ChartArea1").AxisX.ScaleView.SmallScrollSize = 0.01
            .ChartAreas("ChartArea1").AxisY.ScaleView.SmallScrollSize = 0.01
            .ChartAreas("ChartArea1").AxisX.ScaleView.SmallScrollMinSize = 0.01
            .ChartAreas("ChartArea1").AxisY.ScaleView.SmallScrollMinSize = 0.01
        End With
    End Sub
    ''' <summary>
    ''' Rebuilds the kro, krw and fw series from the arrays Sw, kro, krw and fwe. The loop runs from
    ''' 0 to NoLayers inclusive, so each array needs NoLayers+1 entries; for example, NoLayers = 5
    ''' plots 6 points per series. A zero or negative count leaves the chart untouched and hidden
    ''' state unchanged.
    ''' </summary>
    Private Sub chartRelPerm_AddXY(ByVal NoLayers As Integer)
        Dim i As Integer
        If NoLayers > 0 Then
            With chartRelPerm
                ' IndexOf returns -1 when no series has that name. Old series are removed before
                ' Series.Add, which rejects a name already in the collection.
                If .Series.IndexOf("kro") > -1 Then _
                    .Series.RemoveAt(.Series.IndexOf("kro"))
                If .Series.IndexOf("krw") > -1 Then _
                    .Series.RemoveAt(.Series.IndexOf("krw"))
                If .Series.IndexOf("fw") > -1 Then _
                    .Series.RemoveAt(.Series.IndexOf("fw"))

                .Series.Add("kro")
                .Series.Add("krw")
                .Series.Add("fw")

                .Series("kro").IsVisibleInLegend = True
                .Series("kro").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("kro").MarkerStyle = SelectMarkerkro
                .Series("kro").BorderWidth = 2
                ' MarkerSize is converted with CInt, so a fractional setting is rounded to a whole
                ' pixel size.
                .Series("kro").MarkerSize = CInt(MarkerSize)
                .Series("kro").Color = SelectColorkro
                .Series("krw").IsVisibleInLegend = True
                .Series("krw").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("krw").MarkerStyle = SelectMarkerkrw
                .Series("krw").BorderWidth = 2
                .Series("krw").MarkerSize = CInt(MarkerSize)
                .Series("krw").Color = SelectColorkrw

                .Series("fw").IsVisibleInLegend = True
                .Series("fw").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("fw").MarkerStyle = SelectMarkerfw
                .Series("fw").BorderWidth = 2
                .Series("fw").MarkerSize = CInt(MarkerSize)
                .Series("fw").Color = SelectColorfw

                For i = 0 To NoLayers
                    ' For the DykstraParsons layer method only the fw curve gets points. The kro
                    ' and krw series are still created and listed in the legend, but they stay
                    ' empty.
                    If Me.cboLayerMethod.SelectedItem <> "DykstraParsons" Then
                        .Series("kro").Points.AddXY(Sw(i), kro(i))
                        .Series("krw").Points.AddXY(Sw(i), krw(i))
                    End If
                    .Series("fw").Points.AddXY(Sw(i), fwe(i))
                Next

                ' ResetAutoValues makes the chart recompute its automatic axis values from the new
                ' points before Refresh redraws it. Visible is set last because FileNew hides the
                ' chart.
                .Invalidate()
                .ResetAutoValues()
                .Refresh()
                .Visible = True
            End With
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the "Layer Calculation" series, plus a "Bestfit Prediction Function" series when
    ''' Polyfit is set, in one of two modes chosen by cboChartDisplay. The axis titles change with
    ''' the mode. If neither index 0 nor 1 is selected, the layer series is added with no points.
    ''' </summary>
    Private Sub chartWelge_AddXY(ByVal NoPoints As Integer)
        Dim i As Integer
        If NoPoints > 0 Then
            With chartWelge
                If .Series.IndexOf("Layer Calculation") > -1 Then _
                    .Series.RemoveAt(.Series.IndexOf("Layer Calculation"))
                If .Series.IndexOf("Bestfit Prediction Function") > -1 Then _
                    .Series.RemoveAt(.Series.IndexOf("Bestfit Prediction Function"))

                .Series.Add("Layer Calculation")
                .Series("Layer Calculation").IsVisibleInLegend = True
                .Series("Layer Calculation").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Layer Calculation").MarkerStyle = SelectMarkerLayer
                .Series("Layer Calculation").BorderWidth = 2
                .Series("Layer Calculation").MarkerSize = CInt(MarkerSize)
                .Series("Layer Calculation").Color = SelectColorLayer
                If cboChartDisplay.SelectedIndex = 0 Then
                    .ChartAreas("ChartArea1").AxisY.Title = "fwe [fraction]"
                    .ChartAreas("ChartArea1").AxisX.Title = "Swe [fraction]"
                    ' Mode 0 plots fwe against Sw from index 0 through NoPoints, which is
                    ' NoPoints+1 points.
                    For i = 0 To NoPoints
                        .Series("Layer Calculation").Points.AddXY(Sw(i), fwe(i))
                    Next
                    ' The fitted curve is added only after a polynomial fit has set Polyfit. Any
                    ' earlier fitted series was already removed above, so turning Polyfit off
                    ' drops it from the chart.
                    If Polyfit Then
                        .Series.Add("Bestfit Prediction Function")
                        .Series("Bestfit Prediction Function").IsVisibleInLegend = True
                        .Series("Bestfit Prediction Function").ChartType = DataVisualization.Charting.SeriesChartType.Line
                        .Series("Bestfit Prediction Function").MarkerStyle = SelectMarkerPoly
                        .Series("Bestfit Prediction Function").BorderWidth = 2
                        .Series("Bestfit Prediction Function").MarkerSize = CInt(MarkerSize)
                        .Series("Bestfit Prediction Function").Color = SelectColorPoly

                        ' A zero at Poly_Npd(NumPolyPoints) is treated as "no fitted data", and
                        ' the fitted series then stays empty but still shows in the legend. This
                        ' mode tests Poly_Npd even though it plots Poly_Sw against Poly_fwe.
                        If Poly_Npd(NumPolyPoints) <> 0.0# Then
                            For i = 0 To NumPolyPoints
                                .Series("Bestfit Prediction Function").Points.AddXY(Poly_Sw(i), Poly_fwe(i))
                            Next
                        End If
                    End If
                ElseIf cboChartDisplay.SelectedIndex = 1 Then
                    .ChartAreas("ChartArea1").AxisY.Title = "fws [fraction]"
                    .ChartAreas("ChartArea1").AxisX.Title = "Npd [fraction]"
                    ' Mode 1 starts at index 1, so entry 0 of Npd and fws is never plotted. For
                    ' example, NoPoints = 4 draws points 1 to 4.
                    For i = 1 To NoPoints
                        .Series("Layer Calculation").Points.AddXY(Npd(i), fws(i))
                    Next
                    If Polyfit Then
                        .Series.Add("Bestfit Prediction Function")
                        .Series("Bestfit Prediction Function").IsVisibleInLegend = True
                        .Series("Bestfit Prediction Function").ChartType = DataVisualization.Charting.SeriesChartType.Line
                        .Series("Bestfit Prediction Function").MarkerStyle = SelectMarkerPoly
                        .Series("Bestfit Prediction Function").BorderWidth = 2
                        .Series("Bestfit Prediction Function").MarkerSize = CInt(MarkerSize)
                        .Series("Bestfit Prediction Function").Color = SelectColorPoly

                        ' The same Poly_Npd end-value test guards the fitted fws versus Npd curve,
                        ' using indices 0 through NumPolyPoints.
                        If Poly_Npd(NumPolyPoints) <> 0.0# Then
                            For i = 0 To NumPolyPoints
                                .Series("Bestfit Prediction Function").Points.AddXY(Poly_Npd(i), Poly_fws(i))
                            Next
                        End If
                    End If
                End If

                ' The same redraw sequence as the relative-permeability chart makes axis auto
                ' values follow the rebuilt series before the chart is shown.
                .Invalidate()
                .ResetAutoValues()
                .Refresh()
                .Visible = True
            End With
        End If
    End Sub
    ''' <summary>
    ''' Shows the wait cursor for the whole calculation. NoLayers, as left by Calc_RelPerm and the
    ''' layer setup, becomes the point count for both the grid and the chart.
    ''' </summary>
    Private Sub btnCalcFracFlow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalcFracFlow.Click
        Me.Cursor = Cursors.WaitCursor
        Calc_RelPerm()
        ' CalcSuccess is read right after Calc_RelPerm. When it is false, the Welge grid and chart
        ' keep their previous contents and only the cursor is restored.
        If Not CalcSuccess Then
            Me.Cursor = Cursors.Default
        Else
            WelgeLayers(NoLayers)
            Grid_Welge(NoLayers)
            chartWelge_AddXY(NoLayers)
            Me.Cursor = Cursors.Default
        End If
    End Sub
    ''' <summary>
    ''' Recomputes and redraws only the Welge results from the current NoLayers without calling
    ''' Calc_RelPerm or checking CalcSuccess. A change in chart display mode or polynomial fit can
    ''' therefore be replotted without recalculating relative permeability.
    ''' </summary>
    Private Sub btnCalcWelgeDisp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalcWelgeDisp.Click
        Me.Cursor = Cursors.WaitCursor
        WelgeLayers(NoLayers)
        Grid_Welge(NoLayers)
        chartWelge_AddXY(NoLayers)
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Returns the form to an empty project. Fluid properties, counts and polynomial coefficients
    ''' are set to zero, text boxes are cleared, charts and prediction grids are hidden, and PDF and
    ''' Excel export are disabled. The counters are zeroed before the Init_ routines run, so those
    ''' routines see NoLayers, NoHistoryPoints, FacConPoints and ReportPoints at zero.
    ''' </summary>
    Private Sub FileNew()
        Polyfit = False
        btnPDF.Enabled = False
        btnExcel.Enabled = False
        Muo = 0.0#
        Muw = 0.0#
        Bo = 0.0#
        Bw = 0.0#
        NoLayers = 0
        NoHistoryPoints = 0
        FacConPoints = 0
        ReportPoints = 0
        chartRelPerm.Visible = False
        chartWelge.Visible = False
        chartHistFw.Visible = False
        ChartPrediction.Visible = False
        Init_Layers()
        Init_RelPerms()
        Init_Welge()
        Init_GridHistory()
        gridHistoryCalc.Visible = False
        gridWelgePrediction.Visible = False
        ' Minimum is lowered to 0 before Value is set, because a NumericUpDown rejects a Value
        ' below its Minimum.
        udIterate.Minimum = 0
        udIterate.Value = 0
        ' Restoring the caption to APP_NAME drops any file name shown there.
        Me.Text = APP_NAME

        ' Each loop walks only the direct children of one container and blanks every TextBox it
        ' finds. Text boxes inside a nested panel or group within these containers are not
        ' cleared.
        Dim c As Object
        For Each c In grpInput.Controls
            If TypeOf c Is TextBox Then
                Dim b As TextBox = c
                b.Text = ""
            End If
        Next c
        For Each c In grpAverage.Controls
            If TypeOf c Is TextBox Then
                Dim b As TextBox = c
                b.Text = ""
            End If
        Next c
        For Each c In grpLayerProp.Controls
            If TypeOf c Is TextBox Then
                Dim b As TextBox = c
                b.Text = ""
            End If
        Next c
        For Each c In grpPolyFit.Controls
            If TypeOf c Is TextBox Then
                Dim b As TextBox = c
                b.Text = ""
            End If
        Next c
        For Each c In grpHistMatch.Controls
            If TypeOf c Is TextBox Then
                Dim b As TextBox = c
                b.Text = ""
            End If
        Next c
        For Each c In TabPredictionSetup.Controls
            If TypeOf c Is TextBox Then
                Dim b As TextBox = c
                b.Text = ""
            End If
        Next c
        ' The start and end date pickers are marked empty rather than set to a date, so no
        ' prediction period carries over.
        dtSStartDate.IsEmpty = True
        dtSEndDate.IsEmpty = True
        lstPredictFrom.Items.Clear()
        Init_GridFacCon()
        ' All seven polynomial coefficients, NpdPolyA to NpdPolyG, are zeroed together with
        ' Polyfit being cleared at the start, so no fitted prediction survives the reset.
        NpdPolyA = 0.0#
        NpdPolyB = 0.0#
        NpdPolyC = 0.0#
        NpdPolyD = 0.0#
        NpdPolyE = 0.0#
        NpdPolyF = 0.0#
        NpdPolyG = 0.0#
        gridWelgePrediction.Visible = False
        ChartPrediction.Visible = False
        btnPDF.Enabled = False
        btnExcel.Enabled = False

    End Sub
    ''' <summary>
    ''' The New button only delegates to FileNew, and any other caller of FileNew gets the same full
    ''' reset.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        FileNew()
    End Sub

End Class
