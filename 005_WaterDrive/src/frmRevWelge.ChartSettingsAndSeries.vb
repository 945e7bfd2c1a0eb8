' Applies shared appearance settings to the form's charts, fills chartRates and chartMain with
' series built from the form's history and prediction arrays, and resets zoom from the charts'
' scroll bars. InitChartSettings styles a chart's "ChartArea1" and "Legend1" from _Shared and
' turns on cursor selection and zooming; the fill methods then remove their named series and
' rebuild them. Each fill method reads its arrays from index 1 to the count it is given, and then
' refreshes the chart. chartMain picks which arrays form its X and Y values from the selected
' indexes of cboWXaxis and cboWYaxis at the moment of the call. The three scroll bar handlers undo
' zooms that the selection and zoom settings make possible.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports C1.C1Excel
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports alglib

Partial Class frmRevWelge
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Styles whichever chart is passed in, looking up its plot area and legend by the fixed names
    ''' "ChartArea1" and "Legend1", so the chart must contain elements with exactly those names. It
    ''' sets appearance, cursor and zoom only and never touches series, so it does not matter
    ''' whether the chart is filled before or after it runs.
    ''' </summary>
    Private Sub InitChartSettings(ByVal ChartName As Chart)

        With ChartName

            ' The outer chart background always comes from the shared settings, whatever the
            ' Transparent flag says.
            .BackColor = _Shared.ChartBackColor
            .BackSecondaryColor = _Shared.ChartBackGradientEndColor
            .BackGradientStyle = _Shared.ChartBackGradientType

            ' With Transparent set, only the plot area and the legend lose their fill, so the
            ' outer chart background set above shows through both of them.
            If _Shared.Transparent Then
                .ChartAreas("ChartArea1").BackColor = Color.Transparent
                .ChartAreas("ChartArea1").BackSecondaryColor = Color.Transparent
                .ChartAreas("ChartArea1").BackGradientStyle = GradientStyle.None

                .Legends("Legend1").BackColor = Color.Transparent
                .Legends("Legend1").BackSecondaryColor = Color.Transparent
                .Legends("Legend1").BackGradientStyle = GradientStyle.None

            Else
                ' Otherwise the plot area and the legend take the same color and gradient, so the
                ' legend blends into the plot area's style.
                .ChartAreas("ChartArea1").BackColor = _Shared.ChartChartBackColor
                .ChartAreas("ChartArea1").BackSecondaryColor = _Shared.ChartChartBackGradientEndColor
                .ChartAreas("ChartArea1").BackGradientStyle = _Shared.ChartChartBackGradientType

                .Legends("Legend1").BackColor = _Shared.ChartChartBackColor
                .Legends("Legend1").BackSecondaryColor = _Shared.ChartChartBackGradientEndColor
                .Legends("Legend1").BackGradientStyle = _Shared.ChartChartBackGradientType
            End If


            ' All axis titles and tick labels share one label color. The line, grid, dash style
            ' and width settings below are kept separate for X and Y.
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

            ' AxisY2 copies the primary Y axis settings so that the secondary axis, which carries
            ' the watercut series, looks the same as the left axis.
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

            ' Each assignment builds its own Font from the shared font name and size, so titles
            ' and labels on all three axes have the same size.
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

            ' Scroll bar colors come from the Windows system color names, so they follow the
            ' desktop theme. Only the scroll bar line color follows the matching axis line color.
            .ChartAreas("ChartArea1").AxisX.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisX.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisX.ScrollBar.LineColor = _Shared.ChartAxisXLineColor

            .ChartAreas("ChartArea1").AxisY.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.LineColor = _Shared.ChartAxisYLineColor

            .ChartAreas("ChartArea1").AxisY2.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisY2.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisY2.ScrollBar.LineColor = _Shared.ChartAxisYLineColor


            ' The legend border is fixed at 1 px, solid and black, and is not taken from the
            ' shared settings.
            .Legends("Legend1").BorderColor = Color.Black
            .Legends("Legend1").BorderWidth = 1
            .Legends("Legend1").BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid

            .Legends("Legend1").Font = New Font(_Shared.LegendFont, _Shared.LegendFontSize)
            .Legends("Legend1").IsEquallySpacedItems = True
            ' Turning off text auto-fit keeps legend entries at LegendFontSize instead of letting
            ' the chart shrink them to fit.
            .Legends("Legend1").IsTextAutoFit = False

            .Legends("Legend1").Position.Auto = True

            ' The string comparisons are exact and case-sensitive, and any value other than "Row"
            ' or "Column" falls through to Table. For example, "row" or an empty string gives a
            ' Table legend.
            If _Shared.LegendType = "Row" Then
                .Legends("Legend1").LegendStyle = DataVisualization.Charting.LegendStyle.Row
            ElseIf _Shared.LegendType = "Column" Then
                .Legends("Legend1").LegendStyle = DataVisualization.Charting.LegendStyle.Column
            Else
                .Legends("Legend1").LegendStyle = DataVisualization.Charting.LegendStyle.Table
            End If

            ' Any dock value other than "Top", "Bottom" or "Left" docks the legend on the right.
            If _Shared.LegendDock = "Top" Then
                .Legends("Legend1").Docking = DataVisualization.Charting.Docking.Top
            ElseIf _Shared.LegendDock = "Bottom" Then
                .Legends("Legend1").Docking = DataVisualization.Charting.Docking.Bottom
            ElseIf _Shared.LegendDock = "Left" Then
                .Legends("Legend1").Docking = DataVisualization.Charting.Docking.Left
            Else
                .Legends("Legend1").Docking = DataVisualization.Charting.Docking.Right
            End If

            ' Any alignment value other than "Near" or "Center", including an empty string, gives
            ' Far alignment.
            If _Shared.LegendAlign = "Near" Then
                .Legends("Legend1").Alignment = StringAlignment.Near
            ElseIf _Shared.LegendAlign = "Center" Then
                .Legends("Legend1").Alignment = StringAlignment.Center
            Else
                .Legends("Legend1").Alignment = StringAlignment.Far
            End If

            ' "Inside" draws the legend within ChartArea1's plot. Any other value clears
            ' InsideChartArea, so the legend sits outside the plot area on its docking side.
            If _Shared.LegendPlace = "Inside" Then
                .Legends("Legend1").InsideChartArea = "ChartArea1"
            Else
                .Legends("Legend1").InsideChartArea = ""
            End If


            ' Automatic positions let the plot area and its inner plot resize around the legend
            ' and the axis labels whenever the chart is redrawn.
            .ChartAreas("ChartArea1").Position.Auto = True
            .ChartAreas("ChartArea1").InnerPlotPosition.Auto = True

            ' User selection on both cursors, together with the Zoomable scale views below, lets
            ' the user drag a rectangle to zoom. The scroll bar handlers at the end undo that
            ' zoom.
            .ChartAreas("ChartArea1").CursorX.IsUserSelectionEnabled = True
            .ChartAreas("ChartArea1").CursorX.IsUserEnabled = True

            .ChartAreas("ChartArea1").CursorY.IsUserSelectionEnabled = True
            .ChartAreas("ChartArea1").CursorY.IsUserEnabled = True

            ' Auto-scaling of both primary axes includes zero instead of starting the axis at the
            ' smallest data value.
            .ChartAreas("ChartArea1").AxisX.IsStartedFromZero = True
            .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = True

            .ChartAreas("ChartArea1").AxisX.IsMarginVisible = True

            .ChartAreas("ChartArea1").AxisX.ScaleView.Zoomable = True
            .ChartAreas("ChartArea1").AxisY.ScaleView.Zoomable = True

            ' Scroll bars that appear after zooming are drawn inside the plot area, so zooming
            ' does not shrink or move it.
            .ChartAreas("ChartArea1").AxisX.ScrollBar.IsPositionedInside = True
            .ChartAreas("ChartArea1").AxisY.ScrollBar.IsPositionedInside = True

            .AntiAliasing = AntiAliasingStyles.All

        End With

    End Sub

    ''' <summary>
    ''' Rebuilds the three rate history series on chartRates. They are removed first so that a
    ''' repeated call starts from a clean set instead of clashing with series of the same name. With
    ''' a count of zero or less, the old series are still removed and nothing is added, which clears
    ''' history from the chart.
    ''' </summary>
    Private Sub chartRates_HistoryAddXY(ByVal NoHistoryPoints As Integer)

        ' IndexOf returns -1 when no series has that name, so removal only happens when the series
        ' exists.
        If chartRates.Series.IndexOf("Oil Rate History") > -1 Then
            chartRates.Series.RemoveAt((chartRates.Series.IndexOf("Oil Rate History")))
        End If
        If chartRates.Series.IndexOf("Liquid Rate History") > -1 Then
            chartRates.Series.RemoveAt((chartRates.Series.IndexOf("Liquid Rate History")))
        End If
        If chartRates.Series.IndexOf("Watercut History") > -1 Then
            chartRates.Series.RemoveAt((chartRates.Series.IndexOf("Watercut History")))
        End If

        If (NoHistoryPoints > 0) Then
            With chartRates
                .Series.Add("Oil Rate History")
                ' X values are treated as dates, so HistMonth must hold date values for the axis
                ' labels to read correctly.
                .Series("Oil Rate History").XValueType = DataVisualization.Charting.ChartValueType.Date
                .Series("Oil Rate History").IsVisibleInLegend = True
                ' A step line holds each monthly rate flat until the next point, instead of
                ' drawing a slope between months.
                .Series("Oil Rate History").ChartType = DataVisualization.Charting.SeriesChartType.StepLine
                .Series("Oil Rate History").MarkerStyle = SelectMarkerHOilRate
                .Series("Oil Rate History").BorderWidth = 2
                .Series("Oil Rate History").MarkerSize = _Shared.MarkerSize
                .Series("Oil Rate History").Color = SelectColorHOilRate
                ' Enabled comes from the display flag, so a hidden series is still created and
                ' filled. Toggling the flag later shows it without rebuilding it.
                .Series("Oil Rate History").Enabled = DispHOilRate
                .Series.Add("Liquid Rate History")
                .Series("Liquid Rate History").XValueType = DataVisualization.Charting.ChartValueType.Date
                .Series("Liquid Rate History").IsVisibleInLegend = True
                .Series("Liquid Rate History").ChartType = DataVisualization.Charting.SeriesChartType.StepLine
                .Series("Liquid Rate History").MarkerStyle = SelectMarkerHLiquidRate
                .Series("Liquid Rate History").BorderWidth = 2
                .Series("Liquid Rate History").MarkerSize = _Shared.MarkerSize
                .Series("Liquid Rate History").Color = SelectColorHLiquidRate
                .Series("Liquid Rate History").Enabled = DispHLiquidRate
                .Series.Add("Watercut History")
                .Series("Watercut History").XValueType = DataVisualization.Charting.ChartValueType.Date
                ' Watercut is plotted against the secondary Y axis, so its scale is kept apart
                ' from the much larger rate values on the primary axis.
                .Series("Watercut History").YAxisType = DataVisualization.Charting.AxisType.Secondary
                .Series("Watercut History").IsVisibleInLegend = True
                .Series("Watercut History").ChartType = DataVisualization.Charting.SeriesChartType.StepLine
                .Series("Watercut History").MarkerStyle = SelectMarkerHWatercut
                .Series("Watercut History").BorderWidth = 2
                .Series("Watercut History").MarkerSize = _Shared.MarkerSize
                .Series("Watercut History").Color = SelectColorHWatercut
                .Series("Watercut History").Enabled = DispHWatercut

                ' The arrays are read from index 1, and element 0 is never plotted. For example, a
                ' count of 3 adds points from indices 1, 2 and 3 to each of the three series, so
                ' every array needs an upper bound of at least the count.
                For i = 1 To NoHistoryPoints
                    .Series("Oil Rate History").Points.AddXY(HistMonth(i), HistOilRate(i))
                    .Series("Liquid Rate History").Points.AddXY(HistMonth(i), HistLiquidRate(i))
                    .Series("Watercut History").Points.AddXY(HistMonth(i), HistWatercut(i))
                Next

                ' ResetAutoValues recomputes the automatic axis ranges from the new points, and
                ' Refresh redraws at once instead of waiting for the next paint. Setting Visible
                ' shows the chart if it was hidden.
                .Invalidate()
                .ResetAutoValues()
                .Refresh()
                .Visible = True

            End With
        End If
    End Sub
    ''' <summary>
    ''' Prediction counterpart of the history method. It removes and adds only the three prediction
    ''' series, so history series already on chartRates stay in place, and each set keeps its own
    ''' markers, colors and display flags.
    ''' </summary>
    Private Sub chartRates_PredictionAddXY(ByVal NoPredictionPoints As Integer)

        If chartRates.Series.IndexOf("Oil Rate Prediction") > -1 Then
            chartRates.Series.RemoveAt((chartRates.Series.IndexOf("Oil Rate Prediction")))
        End If
        If chartRates.Series.IndexOf("Liquid Rate Prediction") > -1 Then
            chartRates.Series.RemoveAt((chartRates.Series.IndexOf("Liquid Rate Prediction")))
        End If
        If chartRates.Series.IndexOf("Watercut Prediction") > -1 Then
            chartRates.Series.RemoveAt((chartRates.Series.IndexOf("Watercut Prediction")))
        End If

        If (NoPredictionPoints > 0) Then
            With chartRates
                .Series.Add("Oil Rate Prediction")
                .Series("Oil Rate Prediction").XValueType = DataVisualization.Charting.ChartValueType.Date
                .Series("Oil Rate Prediction").IsVisibleInLegend = True
                .Series("Oil Rate Prediction").ChartType = DataVisualization.Charting.SeriesChartType.StepLine
                .Series("Oil Rate Prediction").MarkerStyle = SelectMarkerPOilRate
                .Series("Oil Rate Prediction").BorderWidth = 2
                .Series("Oil Rate Prediction").MarkerSize = _Shared.MarkerSize
                .Series("Oil Rate Prediction").Color = SelectColorPOilRate
                .Series("Oil Rate Prediction").Enabled = DispPOilRate
                .Series.Add("Liquid Rate Prediction")
                .Series("Liquid Rate Prediction").XValueType = DataVisualization.Charting.ChartValueType.Date
                .Series("Liquid Rate Prediction").IsVisibleInLegend = True
                .Series("Liquid Rate Prediction").ChartType = DataVisualization.Charting.SeriesChartType.StepLine
                .Series("Liquid Rate Prediction").MarkerStyle = SelectMarkerPLiquidRate
                .Series("Liquid Rate Prediction").BorderWidth = 2
                .Series("Liquid Rate Prediction").MarkerSize = _Shared.MarkerSize
                .Series("Liquid Rate Prediction").Color = SelectColorPLiquidRate
                .Series("Liquid Rate Prediction").Enabled = DispPLiquidRate
                .Series.Add("Watercut Prediction")
                .Series("Watercut Prediction").XValueType = DataVisualization.Charting.ChartValueType.Date
                ' Like the history watercut series, the prediction watercut series uses the
                ' secondary axis, so history and prediction watercut share one scale.
                .Series("Watercut Prediction").YAxisType = DataVisualization.Charting.AxisType.Secondary
                .Series("Watercut Prediction").IsVisibleInLegend = True
                .Series("Watercut Prediction").ChartType = DataVisualization.Charting.SeriesChartType.StepLine
                .Series("Watercut Prediction").MarkerStyle = SelectMarkerPWatercut
                .Series("Watercut Prediction").BorderWidth = 2
                .Series("Watercut Prediction").MarkerSize = _Shared.MarkerSize
                .Series("Watercut Prediction").Color = SelectColorPWatercut
                .Series("Watercut Prediction").Enabled = DispPWatercut

                ' Same 1-based reading as the history loop, taken from the Pred arrays: a count of
                ' N plots indices 1 through N.
                For i = 1 To NoPredictionPoints
                    .Series("Oil Rate Prediction").Points.AddXY(PredMonth(i), PredOilRate(i))
                    .Series("Liquid Rate Prediction").Points.AddXY(PredMonth(i), PredLiquidRate(i))
                    .Series("Watercut Prediction").Points.AddXY(PredMonth(i), PredWatercut(i))
                Next

                .Invalidate()
                .ResetAutoValues()
                .Refresh()
                .Visible = True

            End With
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds chartMain's single "History" series as a scatter of points. No XValueType is set,
    ''' because the X values here are plain numbers chosen by cboWXaxis, not dates.
    ''' </summary>
    Private Sub chartMain_HistoryAddXY(ByVal NoHistoryPoints As Integer)

        If chartMain.Series.IndexOf("History") > -1 Then
            chartMain.Series.RemoveAt((chartMain.Series.IndexOf("History")))
        End If

        If (NoHistoryPoints > 0) Then
            With chartMain
                .Series.Add("History")
                .Series("History").IsVisibleInLegend = True
                .Series("History").ChartType = DataVisualization.Charting.SeriesChartType.Point
                ' Uses the marker and color chosen for history watercut, so the point series
                ' matches the watercut history line on chartRates.
                .Series("History").MarkerStyle = SelectMarkerHWatercut
                .Series("History").BorderWidth = 2
                .Series("History").MarkerSize = _Shared.MarkerSize
                .Series("History").Color = SelectColorHWatercut

                ' cboWYaxis index 0 plots Histfwe and index 1 plots HistWatercut. cboWXaxis index
                ' 0, 1 and 2 select HistSwe, HistNpd and HistEd for X. For example, Y=1 and X=2
                ' plots (HistEd(i), HistWatercut(i)). Any other index, such as -1 with nothing
                ' selected, leaves the series added but empty.
                If cboWYaxis.SelectedIndex = 0 Then
                    If cboWXaxis.SelectedIndex = 0 Then
                        For i = 1 To NoHistoryPoints
                            .Series("History").Points.AddXY(HistSwe(i), Histfwe(i))
                        Next
                    ElseIf cboWXaxis.SelectedIndex = 1 Then
                        For i = 1 To NoHistoryPoints
                            .Series("History").Points.AddXY(HistNpd(i), Histfwe(i))
                        Next
                    ElseIf cboWXaxis.SelectedIndex = 2 Then
                        For i = 1 To NoHistoryPoints
                            .Series("History").Points.AddXY(HistEd(i), Histfwe(i))
                        Next
                    End If
                ElseIf cboWYaxis.SelectedIndex = 1 Then
                    If cboWXaxis.SelectedIndex = 0 Then
                        For i = 1 To NoHistoryPoints
                            .Series("History").Points.AddXY(HistSwe(i), HistWatercut(i))
                        Next
                    ElseIf cboWXaxis.SelectedIndex = 1 Then
                        For i = 1 To NoHistoryPoints
                            .Series("History").Points.AddXY(HistNpd(i), HistWatercut(i))
                        Next
                    ElseIf cboWXaxis.SelectedIndex = 2 Then
                        For i = 1 To NoHistoryPoints
                            .Series("History").Points.AddXY(HistEd(i), HistWatercut(i))
                        Next
                    End If
                End If

                ' The refresh runs even when the series stayed empty, so the axes re-scale to
                ' whatever other series remain.
                .Invalidate()
                .ResetAutoValues()
                .Refresh()
                .Visible = True

            End With
        End If
    End Sub
    ''' <summary>
    ''' Prediction counterpart of chartMain_HistoryAddXY, using the same selection layout with the
    ''' Pred arrays. Both methods read the comboboxes when they are called, so the two series plot
    ''' the same quantities only if both run after the same selection.
    ''' </summary>
    Private Sub chartMain_PredictionAddXY(ByVal NoPredictionPoints As Integer)

        If chartMain.Series.IndexOf("Prediction") > -1 Then
            chartMain.Series.RemoveAt((chartMain.Series.IndexOf("Prediction")))
        End If

        If (NoPredictionPoints > 0) Then
            With chartMain
                .Series.Add("Prediction")
                .Series("Prediction").IsVisibleInLegend = True
                .Series("Prediction").ChartType = DataVisualization.Charting.SeriesChartType.Point
                ' Prediction points take the prediction watercut marker and color, which sets them
                ' apart from the history points in the same plot.
                .Series("Prediction").MarkerStyle = SelectMarkerPWatercut
                .Series("Prediction").BorderWidth = 2
                .Series("Prediction").MarkerSize = _Shared.MarkerSize
                .Series("Prediction").Color = SelectColorPWatercut

                ' Same index layout as the history method: Y index 0 selects Predfwe, index 1
                ' selects PredWatercut, and X index 0, 1 and 2 select PredSwe, PredNpd and PredEd.
                If cboWYaxis.SelectedIndex = 0 Then
                    If cboWXaxis.SelectedIndex = 0 Then
                        For i = 1 To NoPredictionPoints
                            .Series("Prediction").Points.AddXY(PredSwe(i), Predfwe(i))
                        Next
                    ElseIf cboWXaxis.SelectedIndex = 1 Then
                        For i = 1 To NoPredictionPoints
                            .Series("Prediction").Points.AddXY(PredNpd(i), Predfwe(i))
                        Next
                    ElseIf cboWXaxis.SelectedIndex = 2 Then
                        For i = 1 To NoPredictionPoints
                            .Series("Prediction").Points.AddXY(PredEd(i), Predfwe(i))
                        Next
                    End If
                ElseIf cboWYaxis.SelectedIndex = 1 Then
                    If cboWXaxis.SelectedIndex = 0 Then
                        For i = 1 To NoPredictionPoints
                            .Series("Prediction").Points.AddXY(PredSwe(i), PredWatercut(i))
                        Next
                    ElseIf cboWXaxis.SelectedIndex = 1 Then
                        For i = 1 To NoPredictionPoints
                            .Series("Prediction").Points.AddXY(PredNpd(i), PredWatercut(i))
                        Next
                    ElseIf cboWXaxis.SelectedIndex = 2 Then
                        For i = 1 To NoPredictionPoints
                            .Series("Prediction").Points.AddXY(PredEd(i), PredWatercut(i))
                        Next
                    End If
                End If

                ' Redraws after the points are added. ResetAutoValues lets the axis ranges widen
                ' to cover both the history and the prediction points.
                .Invalidate()
                .ResetAutoValues()
                .Refresh()
                .Visible = True

            End With
        End If
    End Sub
    ''' <summary>
    ''' Handles the zoom-reset button on any chartMain scroll bar. Marking the event handled and
    ''' resetting both axes means one click on either scroll bar restores the full range on X and Y
    ''' together.
    ''' </summary>
    Private Sub ChartMain_AxisScrollBarClicked(ByVal sender As Object, ByVal e As DataVisualization.Charting.ScrollBarEventArgs) Handles chartMain.AxisScrollBarClicked
        'Reset zoom when ZoomReset button of the scrollbar is clicked

        If e.ButtonType = DataVisualization.Charting.ScrollBarButtonType.ZoomReset Then
            ' Set IsHandled to avoid default handling
            e.IsHandled = True
            ' Reset Zoom
            chartMain.ChartAreas("ChartArea1").AxisX.ScaleView.ZoomReset()
            ' chartMain's series use only the primary axes, so AxisY2 is not reset here.
            chartMain.ChartAreas("ChartArea1").AxisY.ScaleView.ZoomReset()
        End If
    End Sub
    ''' <summary>
    ''' Same zoom reset for chartRates. The watercut series are on the secondary axis, so AxisY2 is
    ''' reset as well.
    ''' </summary>
    Private Sub ChartRates_AxisScrollBarClicked(ByVal sender As Object, ByVal e As DataVisualization.Charting.ScrollBarEventArgs) Handles chartRates.AxisScrollBarClicked
        'Reset zoom when ZoomReset button of the scrollbar is clicked

        If e.ButtonType = DataVisualization.Charting.ScrollBarButtonType.ZoomReset Then
            ' Set IsHandled to avoid default handling
            e.IsHandled = True
            ' Reset Zoom
            chartRates.ChartAreas("ChartArea1").AxisX.ScaleView.ZoomReset()
            chartRates.ChartAreas("ChartArea1").AxisY.ScaleView.ZoomReset()
            ' Without this reset, a zoom made on the secondary axis would stay in place after the
            ' primary axes return to full range.
            chartRates.ChartAreas("ChartArea1").AxisY2.ScaleView.ZoomReset()
        End If
    End Sub
    ''' <summary>
    ''' Same zoom reset for ChartPrediction, covering X, Y and the secondary Y axis in one click.
    ''' </summary>
    Private Sub ChartPrediction_AxisScrollBarClicked(ByVal sender As Object, ByVal e As DataVisualization.Charting.ScrollBarEventArgs) Handles ChartPrediction.AxisScrollBarClicked
        'Reset zoom when ZoomReset button of the scrollbar is clicked

        If e.ButtonType = DataVisualization.Charting.ScrollBarButtonType.ZoomReset Then
            ' Set IsHandled to avoid default handling
            e.IsHandled = True
            ' Reset Zoom
            ChartPrediction.ChartAreas("ChartArea1").AxisX.ScaleView.ZoomReset()
            ChartPrediction.ChartAreas("ChartArea1").AxisY.ScaleView.ZoomReset()
            ' The secondary axis is reset last, so all three axes are back at full range before
            ' the chart is next drawn.
            ChartPrediction.ChartAreas("ChartArea1").AxisY2.ScaleView.ZoomReset()
        End If
    End Sub


End Class
