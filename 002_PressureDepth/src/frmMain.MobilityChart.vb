' Redraws the mobility chart for the well picked in lstWellName3, plotting up to two point series
' against a shared depth axis. The Y-axis choice (tvd or md depth) comes from cboY1Axis, and
' cboX1Axis and cboX2Axis each pick one measured quantity for the primary and secondary X axes.
' All data comes from form-level per-well arrays indexed as (well, point), filled elsewhere.
' Before plotting, the method finds the padded range of the primary-X quantity and uses it to draw
' a horizontal line for each formation layer across the chart.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Math
Imports C1.Win.C1FlexGrid
Imports System.Windows.Forms.DataVisualization.Charting
Imports C1.C1Pdf

Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    ''' <summary>
    ''' Runs on every change of the selected well. Each call replaces the two data series so earlier
    ''' points never carry over, and it refills the layer lines using the new well's range. Combo
    ''' index 0 in cboX1Axis, cboX2Axis or cboY1Axis means no quantity is chosen, and that series or
    ''' the whole plot is left disabled.
    ''' </summary>
    Private Sub lstWellName3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstWellName3.SelectedIndexChanged
        Dim J As Integer
        Dim CC As Integer
        Dim CCi As Double

        ' An empty list or no selection hides the chart and returns before any array is read, so
        ' the code below can assume a valid well.
        If lstWellName3.Items.Count = 0 Or lstWellName3.SelectedIndex = -1 Then
            chartMobility.Visible = False
            Exit Sub
        Else
            chartMobility.Visible = True
        End If

        ' The per-well arrays are 1-based, so list item 0 maps to well 1.
        J = lstWellName3.SelectedIndex + 1

        With chartMobility

            ' Remove any series left from the previous call, so adding series with the same names
            ' below cannot clash and old points cannot mix with the new well's data. IndexOf
            ' returns -1 when the name is absent, which makes the first call after load work too.
            If .Series.IndexOf("Y1_X1") > -1 Then .Series.RemoveAt(.Series.IndexOf("Y1_X1"))
            If .Series.IndexOf("Y1_X2") > -1 Then .Series.RemoveAt(.Series.IndexOf("Y1_X2"))

            ' The new series start empty, so the point added on loop pass CC sits at index CC - 1.
            ' The MarkerSize lines below depend on that.
            .Series.Add("Y1_X1")
            .Series.Add("Y1_X2")

            ' Y1_X1 uses the primary X axis and Y1_X2 the secondary one, so each series' X values
            ' are scaled on their own axis while both share the same depth Y axis.
            .Series("Y1_X1").XAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Primary
            .Series("Y1_X1").YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Primary

            .Series("Y1_X2").XAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
            .Series("Y1_X2").YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Primary

            ' Styles come from shared settings on each rebuild, because the series were just
            ' recreated with default looks.
            .Series("Y1_X1").ChartType = DataVisualization.Charting.SeriesChartType.Point
            .Series("Y1_X1").MarkerSize = SMarkerSize
            .Series("Y1_X1").MarkerStyle = Shared_Variables.Series1MarkerStyle
            .Series("Y1_X1").MarkerColor = Shared_Variables.Series1MarkerColor

            ' Series 2 gets its own marker style and colour so the two quantities can be told
            ' apart on the same depth scale.
            .Series("Y1_X2").ChartType = DataVisualization.Charting.SeriesChartType.Point
            .Series("Y1_X2").MarkerSize = SMarkerSize
            .Series("Y1_X2").MarkerStyle = Shared_Variables.Series2MarkerStyle
            .Series("Y1_X2").MarkerColor = Shared_Variables.Series2MarkerColor

            ' Find the minimum and maximum of the chosen primary-X quantity for this well, seeding
            ' both from point 1. The result is used only to set how far the layer lines reach. If
            ' index 0 is selected, no branch runs and MinX1Mobility(J) and MaxX1Mobility(J) keep
            ' whatever they held before. When NoPoints_PD(J) is 0 the loop is skipped and the seed
            ' values stay.
            If cboX1Axis.SelectedIndex = 1 Then   ' Depth tvd
                MinX1Mobility(J) = Depth(J, 1)
                MaxX1Mobility(J) = Depth(J, 1)
                For CC = 1 To NoPoints_PD(J)
                    If Depth(J, CC) < MinX1Mobility(J) Then MinX1Mobility(J) = Depth(J, CC)
                    If Depth(J, CC) > MaxX1Mobility(J) Then MaxX1Mobility(J) = Depth(J, CC)
                Next CC
            ElseIf cboX1Axis.SelectedIndex = 2 Then   ' Depth md
                MinX1Mobility(J) = DepthMD(J, 1)
                MaxX1Mobility(J) = DepthMD(J, 1)
                For CC = 1 To NoPoints_PD(J)
                    If DepthMD(J, CC) < MinX1Mobility(J) Then MinX1Mobility(J) = DepthMD(J, CC)
                    If DepthMD(J, CC) > MaxX1Mobility(J) Then MaxX1Mobility(J) = DepthMD(J, CC)
                Next CC
            ElseIf cboX1Axis.SelectedIndex = 3 Then   ' Drawdown Mobility
                MinX1Mobility(J) = Mobility(J, 1)
                MaxX1Mobility(J) = Mobility(J, 1)
                For CC = 1 To NoPoints_PD(J)
                    If Mobility(J, CC) < MinX1Mobility(J) Then MinX1Mobility(J) = Mobility(J, CC)
                    If Mobility(J, CC) > MaxX1Mobility(J) Then MaxX1Mobility(J) = Mobility(J, CC)
                Next CC
            ElseIf cboX1Axis.SelectedIndex = 4 Then   ' Temperature
                MinX1Mobility(J) = Temperature(J, 1)
                MaxX1Mobility(J) = Temperature(J, 1)
                For CC = 1 To NoPoints_PD(J)
                    If Temperature(J, CC) < MinX1Mobility(J) Then MinX1Mobility(J) = Temperature(J, CC)
                    If Temperature(J, CC) > MaxX1Mobility(J) Then MaxX1Mobility(J) = Temperature(J, CC)
                Next CC
            ElseIf cboX1Axis.SelectedIndex = 5 Then   ' Hydrostatic pressure before
                MinX1Mobility(J) = HBPressure(J, 1)
                MaxX1Mobility(J) = HBPressure(J, 1)
                For CC = 1 To NoPoints_PD(J)
                    If HBPressure(J, CC) < MinX1Mobility(J) Then MinX1Mobility(J) = HBPressure(J, CC)
                    If HBPressure(J, CC) > MaxX1Mobility(J) Then MaxX1Mobility(J) = HBPressure(J, CC)
                Next CC
            ElseIf cboX1Axis.SelectedIndex = 6 Then  ' Hydrostatic pressure after
                MinX1Mobility(J) = HAPressure(J, 1)
                MaxX1Mobility(J) = HAPressure(J, 1)
                For CC = 1 To NoPoints_PD(J)
                    If HAPressure(J, CC) < MinX1Mobility(J) Then MinX1Mobility(J) = HAPressure(J, CC)
                    If HAPressure(J, CC) > MaxX1Mobility(J) Then MaxX1Mobility(J) = HAPressure(J, CC)
                Next CC
            End If

            ' Pad the range on both sides by a fraction of its width. For example, with min 1000,
            ' max 1200 and a LayerXTolerance of 0.05, CCi is 200 and the range becomes 990 to
            ' 1210, so layer lines run slightly past the outermost points. Abs keeps the padding
            ' outward even if max and min were swapped.
            CCi = Abs(MaxX1Mobility(J) - MinX1Mobility(J))
            MinX1Mobility(J) = MinX1Mobility(J) - CCi * LayerXTolerance
            MaxX1Mobility(J) = MaxX1Mobility(J) + CCi * LayerXTolerance

            ' do the display settings - layer depth
            If Shared_Variables.NoLayers > 0 Then
                ' Layer series are not removed like the data series. This code assumes a series
                ' named LayerSeriesName(J, CC) already exists for each layer, so their points are
                ' cleared here to stop old segments piling up.
                For CC = 1 To Shared_Variables.NoLayers
                    chartMobility.Series(LayerSeriesName(J, CC)).Points.Clear()
                    chartMobility.Series(LayerSeriesName(J, CC)).ChartType = DataVisualization.Charting.SeriesChartType.Line
                    chartMobility.Series(LayerSeriesName(J, CC)).MarkerStyle = MarkerStyle.None
                    chartMobility.Series(LayerSeriesName(J, CC)).IsVisibleInLegend = False
                    chartMobility.Series(LayerSeriesName(J, CC)).BorderWidth = LayerLineThickness
                Next CC
                ' Each layer is drawn as a two-point horizontal line at its depth LDepth(J, CC),
                ' from the padded minimum to the padded maximum of the primary-X quantity.
                For CC = 1 To Shared_Variables.NoLayers
                    ' A layer depth of 0 or less gets no points, so its series stays empty and
                    ' draws nothing.
                    If LDepth(J, CC) > 0 Then
                        chartMobility.Series(LayerSeriesName(J, CC)).Points.AddXY(MinX1Mobility(J), LDepth(J, CC))
                        chartMobility.Series(LayerSeriesName(J, CC)).Points.AddXY(MaxX1Mobility(J), LDepth(J, CC))
                        ' The layer name is put on the right-hand end point (x = padded max), and
                        ' the other end gets an empty label so the name shows only once.
                        If DisplayLayerPosition = "Right" Then
                            chartMobility.Series(LayerSeriesName(J, CC)).Points(0).Label = ""
                            chartMobility.Series(LayerSeriesName(J, CC)).Points(1).Label = LayerSeriesName(J, CC)
                            chartMobility.Series(LayerSeriesName(J, CC)).Points(1).LabelForeColor = Shared_Variables.ChartLabelColor
                            chartMobility.Series(LayerSeriesName(J, CC))("LabelStyle") = "Right"
                        ElseIf DisplayLayerPosition = "Left" Then
                            chartMobility.Series(LayerSeriesName(J, CC)).Points(0).Label = LayerSeriesName(J, CC)
                            chartMobility.Series(LayerSeriesName(J, CC)).Points(1).Label = ""
                            chartMobility.Series(LayerSeriesName(J, CC)).Points(0).LabelForeColor = Shared_Variables.ChartLabelColor
                            chartMobility.Series(LayerSeriesName(J, CC))("LabelStyle") = "Left"
                        ElseIf DisplayLayerPosition = "None" Then
                            chartMobility.Series(LayerSeriesName(J, CC)).Points(0).Label = ""
                            chartMobility.Series(LayerSeriesName(J, CC)).Points(1).Label = ""
                        End If
                        ' Smart labels let the chart shift layer names that would overlap when
                        ' layers lie close in depth.
                        chartMobility.Series(LayerSeriesName(J, CC)).SmartLabelStyle.Enabled = True
                        ' Each layer line is first disabled here. The block below then decides
                        ' final visibility from the Y-axis choice, so this line alone does not
                        ' hide it.
                        chartMobility.Series(LayerSeriesName(J, CC)).Enabled = False

                    End If
                Next CC
            End If
            ' Layer lines are shown only when the Y axis is tvd (index 1), since LDepth values are
            ' placed on the Y axis. For md or no Y choice they stay hidden.
            If Shared_Variables.NoLayers > 0 Then
                If cboY1Axis.SelectedIndex = 1 Then
                    For CC = 1 To Shared_Variables.NoLayers
                        chartMobility.Series(LayerSeriesName(J, CC)).Enabled = True
                    Next CC
                Else
                    For CC = 1 To Shared_Variables.NoLayers
                        chartMobility.Series(LayerSeriesName(J, CC)).Enabled = False
                    Next CC
                End If
            End If

            ' With tvd on Y, every point of both series takes Depth(J, CC) as its Y value. Only
            ' the X value changes with the X-axis choices.
            If cboY1Axis.SelectedIndex = 1 Then    ' Depth tvd
                .ChartAreas("Default").AxisY.Title = DepthTitle
                ' Depth grows downward, so the axis is reversed to put shallow points at the top.
                .ChartAreas("Default").AxisY.IsReversed = True
                ' For X = tvd against Y = tvd, each point lies on the diagonal. For example, a
                ' point at tvd 1500 plots at (1500, 1500).
                If cboX1Axis.SelectedIndex = 1 Then   ' Depth tvd
                    .Series("Y1_X1").LegendText = "Depth tvd"
                    .ChartAreas("Default").AxisX.Title = "Depth tvd"
                    For CC = 1 To NoPoints_PD(J)
                        .Series("Y1_X1").Points.AddXY(Depth(J, CC), Depth(J, CC))
                    Next CC
                ElseIf cboX1Axis.SelectedIndex = 2 Then   ' Depth md
                    .Series("Y1_X1").LegendText = "Depth md"
                    .ChartAreas("Default").AxisX.Title = "Depth md"
                    For CC = 1 To NoPoints_PD(J)
                        .Series("Y1_X1").Points.AddXY(DepthMD(J, CC), Depth(J, CC))
                        ' A point whose X value is 0 or less still goes into the series so indexes
                        ' stay in step with CC. Its marker size is set to 0 so it is not drawn.
                        ' For example, the third point (CC = 3) is Points(2).
                        If DepthMD(J, CC) <= 0 Then
                            .Series("Y1_X1").Points(CC - 1).MarkerSize = 0
                        End If
                    Next CC
                ElseIf cboX1Axis.SelectedIndex = 3 Then   ' Drawdown Mobility
                    .Series("Y1_X1").LegendText = "Drawdown Mobility"
                    .ChartAreas("Default").AxisX.Title = "Drawdown Mobility"
                    For CC = 1 To NoPoints_PD(J)
                        ' Mobility of 0 or less hides the marker in the same way. With tvd on Y,
                        ' the Y value is not checked here.
                        .Series("Y1_X1").Points.AddXY(Mobility(J, CC), Depth(J, CC))
                        If Mobility(J, CC) <= 0 Then
                            .Series("Y1_X1").Points(CC - 1).MarkerSize = 0
                        End If
                    Next CC
                ElseIf cboX1Axis.SelectedIndex = 4 Then   ' Temperature
                    .Series("Y1_X1").LegendText = "Temperature"
                    .ChartAreas("Default").AxisX.Title = "Temperature"
                    For CC = 1 To NoPoints_PD(J)
                        ' Same hiding rule for temperature values of 0 or less.
                        .Series("Y1_X1").Points.AddXY(Temperature(J, CC), Depth(J, CC))
                        If Temperature(J, CC) <= 0 Then
                            .Series("Y1_X1").Points(CC - 1).MarkerSize = 0
                        End If
                    Next CC
                ElseIf cboX1Axis.SelectedIndex = 5 Then   ' Hydrostatic pressure before
                    .Series("Y1_X1").LegendText = "Hydrostatic pressure before"
                    .ChartAreas("Default").AxisX.Title = "Hydrostatic pressure before"
                    For CC = 1 To NoPoints_PD(J)
                        ' Same hiding rule for hydrostatic pressure before.
                        .Series("Y1_X1").Points.AddXY(HBPressure(J, CC), Depth(J, CC))
                        If HBPressure(J, CC) <= 0 Then
                            .Series("Y1_X1").Points(CC - 1).MarkerSize = 0
                        End If
                    Next CC
                ElseIf cboX1Axis.SelectedIndex = 6 Then  ' Hydrostatic pressure after
                    .Series("Y1_X1").LegendText = "Hydrostatic pressure after"
                    .ChartAreas("Default").AxisX.Title = "Hydrostatic pressure after"
                    For CC = 1 To NoPoints_PD(J)
                        ' Same hiding rule for hydrostatic pressure after.
                        .Series("Y1_X1").Points.AddXY(HAPressure(J, CC), Depth(J, CC))
                        If HAPressure(J, CC) <= 0 Then
                            .Series("Y1_X1").Points(CC - 1).MarkerSize = 0
                        End If
                    Next CC
                Else
                    ' No X1 quantity chosen, so the primary series is disabled and has no points.
                    .Series("Y1_X1").Enabled = False
                End If
                ' The secondary series follows the same six cases as the primary one, writing to
                ' Y1_X2 and titling AxisX2 instead of AxisX.
                If cboX2Axis.SelectedIndex = 1 Then   ' Depth tvd
                    .Series("Y1_X2").LegendText = "Depth tvd"
                    .ChartAreas("Default").AxisX2.Title = "Depth tvd"
                    For CC = 1 To NoPoints_PD(J)
                        .Series("Y1_X2").Points.AddXY(Depth(J, CC), Depth(J, CC))
                    Next CC
                ElseIf cboX2Axis.SelectedIndex = 2 Then   ' Depth md
                    .Series("Y1_X2").LegendText = "Depth md"
                    .ChartAreas("Default").AxisX2.Title = "Depth md"
                    For CC = 1 To NoPoints_PD(J)
                        .Series("Y1_X2").Points.AddXY(DepthMD(J, CC), Depth(J, CC))
                        If DepthMD(J, CC) <= 0 Then
                            .Series("Y1_X2").Points(CC - 1).MarkerSize = 0
                        End If
                    Next CC
                ElseIf cboX2Axis.SelectedIndex = 3 Then   ' Drawdown Mobility
                    .Series("Y1_X2").LegendText = "Drawdown Mobility"
                    .ChartAreas("Default").AxisX2.Title = "Drawdown Mobility"
                    For CC = 1 To NoPoints_PD(J)
                        .Series("Y1_X2").Points.AddXY(Mobility(J, CC), Depth(J, CC))
                        If Mobility(J, CC) <= 0 Then
                            .Series("Y1_X2").Points(CC - 1).MarkerSize = 0
                        End If
                    Next CC
                ElseIf cboX2Axis.SelectedIndex = 4 Then   ' Temperature
                    .Series("Y1_X2").LegendText = "Temperature"
                    .ChartAreas("Default").AxisX2.Title = "Temperature"
                    For CC = 1 To NoPoints_PD(J)
                        .Series("Y1_X2").Points.AddXY(Temperature(J, CC), Depth(J, CC))
                        If Temperature(J, CC) <= 0 Then
                            .Series("Y1_X2").Points(CC - 1).MarkerSize = 0
                        End If
                    Next CC
                ElseIf cboX2Axis.SelectedIndex = 5 Then   ' Hydrostatic pressure before
                    .Series("Y1_X2").LegendText = "Hydrostatic pressure before"
                    .ChartAreas("Default").AxisX2.Title = "Hydrostatic pressure before"
                    For CC = 1 To NoPoints_PD(J)
                        .Series("Y1_X2").Points.AddXY(HBPressure(J, CC), Depth(J, CC))
                        If HBPressure(J, CC) <= 0 Then
                            .Series("Y1_X2").Points(CC - 1).MarkerSize = 0
                        End If
                    Next CC
                ElseIf cboX2Axis.SelectedIndex = 6 Then  ' Hydrostatic pressure after
                    .Series("Y1_X2").LegendText = "Hydrostatic pressure after"
                    .ChartAreas("Default").AxisX2.Title = "Hydrostatic pressure after"
                    For CC = 1 To NoPoints_PD(J)
                        .Series("Y1_X2").Points.AddXY(HAPressure(J, CC), Depth(J, CC))
                        If HAPressure(J, CC) <= 0 Then
                            .Series("Y1_X2").Points(CC - 1).MarkerSize = 0
                        End If
                    Next CC
                Else
                    ' No X2 quantity chosen, so only the secondary series is disabled. The primary
                    ' one is not affected.
                    .Series("Y1_X2").Enabled = False
                End If
            ElseIf cboY1Axis.SelectedIndex = 2 Then    ' Depth md
                .ChartAreas("Default").AxisY.Title = "Depth md"
                .ChartAreas("Default").AxisY.IsReversed = True
                ' Here tvd is on X and md on Y, so only the md value can hide the point.
                If cboX1Axis.SelectedIndex = 1 Then   ' Depth
                    .Series("Y1_X1").LegendText = "Depth tvd"
                    .ChartAreas("Default").AxisX.Title = "Depth tvd"
                    For CC = 1 To NoPoints_PD(J)
                        .Series("Y1_X1").Points.AddXY(Depth(J, CC), DepthMD(J, CC))
                        If DepthMD(J, CC) <= 0 Then
                            .Series("Y1_X1").Points(CC - 1).MarkerSize = 0
                        End If
                    Next CC
                ElseIf cboX1Axis.SelectedIndex = 2 Then   ' Depth md
                    .Series("Y1_X1").LegendText = "Depth md"
                    .ChartAreas("Default").AxisX.Title = "Depth md"
                    For CC = 1 To NoPoints_PD(J)
                        .Series("Y1_X1").Points.AddXY(DepthMD(J, CC), DepthMD(J, CC))
                        If DepthMD(J, CC) <= 0 Then
                            .Series("Y1_X1").Points(CC - 1).MarkerSize = 0
                        End If
                    Next CC
                ElseIf cboX1Axis.SelectedIndex = 3 Then   ' Drawdown Mobility
                    .Series("Y1_X1").LegendText = "Drawdown Mobility"
                    .ChartAreas("Default").AxisX.Title = "Drawdown Mobility"
                    For CC = 1 To NoPoints_PD(J)
                        ' Two separate checks, either of which sets the marker size to 0. A point
                        ' is therefore hidden if its Y (md) or its X (mobility) is 0 or less.
                        .Series("Y1_X1").Points.AddXY(Mobility(J, CC), DepthMD(J, CC))
                        If DepthMD(J, CC) <= 0 Then
                            .Series("Y1_X1").Points(CC - 1).MarkerSize = 0
                        End If
                        If Mobility(J, CC) <= 0 Then
                            .Series("Y1_X1").Points(CC - 1).MarkerSize = 0
                        End If
                    Next CC
                ElseIf cboX1Axis.SelectedIndex = 4 Then   ' Temperature
                    .Series("Y1_X1").LegendText = "Temperature"
                    .ChartAreas("Default").AxisX.Title = "Temperature"
                    For CC = 1 To NoPoints_PD(J)
                        ' Same two-way check, using temperature as the X value.
                        .Series("Y1_X1").Points.AddXY(Temperature(J, CC), DepthMD(J, CC))
                        If DepthMD(J, CC) <= 0 Then
                            .Series("Y1_X1").Points(CC - 1).MarkerSize = 0
                        End If
                        If Temperature(J, CC) <= 0 Then
                            .Series("Y1_X1").Points(CC - 1).MarkerSize = 0
                        End If
                    Next CC
                ElseIf cboX1Axis.SelectedIndex = 5 Then   ' Hydrostatic pressure before
                    .Series("Y1_X1").LegendText = "Hydrostatic pressure before"
                    .ChartAreas("Default").AxisX.Title = "Hydrostatic pressure before"
                    For CC = 1 To NoPoints_PD(J)
                        ' Same two-way check, using hydrostatic pressure before.
                        .Series("Y1_X1").Points.AddXY(HBPressure(J, CC), DepthMD(J, CC))
                        If DepthMD(J, CC) <= 0 Then
                            .Series("Y1_X1").Points(CC - 1).MarkerSize = 0
                        End If
                        If HBPressure(J, CC) <= 0 Then
                            .Series("Y1_X1").Points(CC - 1).MarkerSize = 0
                        End If
                    Next CC
                ElseIf cboX1Axis.SelectedIndex = 6 Then  ' Hydrostatic pressure after
                    .Series("Y1_X1").LegendText = "Hydrostatic pressure after"
                    .ChartAreas("Default").AxisX.Title = "Hydrostatic pressure after"
                    For CC = 1 To NoPoints_PD(J)
                        ' Same two-way check, using hydrostatic pressure after.
                        .Series("Y1_X1").Points.AddXY(HAPressure(J, CC), DepthMD(J, CC))
                        If DepthMD(J, CC) <= 0 Then
                            .Series("Y1_X1").Points(CC - 1).MarkerSize = 0
                        End If
                        If HAPressure(J, CC) <= 0 Then
                            .Series("Y1_X1").Points(CC - 1).MarkerSize = 0
                        End If
                    Next CC
                Else
                    ' No X1 quantity chosen under the md Y axis, so the primary series is
                    ' disabled.
                    .Series("Y1_X1").Enabled = False
                End If
                ' The secondary series under the md Y axis mirrors the primary cases above, with
                ' the same hiding checks on md and on the X value.
                If cboX2Axis.SelectedIndex = 1 Then   ' Depth tvd
                    .Series("Y1_X2").LegendText = "Depth tvd"
                    .ChartAreas("Default").AxisX2.Title = "Depth tvd"
                    For CC = 1 To NoPoints_PD(J)
                        .Series("Y1_X2").Points.AddXY(Depth(J, CC), DepthMD(J, CC))
                        If DepthMD(J, CC) <= 0 Then
                            .Series("Y1_X2").Points(CC - 1).MarkerSize = 0
                        End If
                    Next CC
                ElseIf cboX2Axis.SelectedIndex = 2 Then   ' Depth md
                    .Series("Y1_X2").LegendText = "Depth md"
                    .ChartAreas("Default").AxisX2.Title = "Depth md"
                    For CC = 1 To NoPoints_PD(J)
                        .Series("Y1_X2").Points.AddXY(DepthMD(J, CC), DepthMD(J, CC))
                        If DepthMD(J, CC) <= 0 Then
                            .Series("Y1_X2").Points(CC - 1).MarkerSize = 0
                        End If
                    Next CC
                ElseIf cboX2Axis.SelectedIndex = 3 Then   ' Drawdown Mobility
                    .Series("Y1_X2").LegendText = "Drawdown Mobility"
                    .ChartAreas("Default").AxisX2.Title = "Drawdown Mobility"
                    For CC = 1 To NoPoints_PD(J)
                        ' A secondary point is hidden if either its md depth or its mobility is 0
                        ' or less.
                        .Series("Y1_X2").Points.AddXY(Mobility(J, CC), DepthMD(J, CC))
                        If DepthMD(J, CC) <= 0 Then
                            .Series("Y1_X2").Points(CC - 1).MarkerSize = 0
                        End If
                        If Mobility(J, CC) <= 0 Then
                            .Series("Y1_X2").Points(CC - 1).MarkerSize = 0
                        End If
                    Next CC
                ElseIf cboX2Axis.SelectedIndex = 4 Then   ' Temperature
                    .Series("Y1_X2").LegendText = "Temperature"
                    .ChartAreas("Default").AxisX2.Title = "Temperature"
                    For CC = 1 To NoPoints_PD(J)
                        .Series("Y1_X2").Points.AddXY(Temperature(J, CC), DepthMD(J, CC))
                        If DepthMD(J, CC) <= 0 Then
                            .Series("Y1_X2").Points(CC - 1).MarkerSize = 0
                        End If
                        If Temperature(J, CC) <= 0 Then
                            .Series("Y1_X2").Points(CC - 1).MarkerSize = 0
                        End If
                    Next CC
                ElseIf cboX2Axis.SelectedIndex = 5 Then   ' Hydrostatic pressure before
                    .Series("Y1_X2").LegendText = "Hydrostatic pressure before"
                    .ChartAreas("Default").AxisX2.Title = "Hydrostatic pressure before"
                    For CC = 1 To NoPoints_PD(J)
                        ' Same two-way hiding for hydrostatic pressure before on the secondary
                        ' axis.
                        .Series("Y1_X2").Points.AddXY(HBPressure(J, CC), DepthMD(J, CC))
                        If DepthMD(J, CC) <= 0 Then
                            .Series("Y1_X2").Points(CC - 1).MarkerSize = 0
                        End If
                        If HBPressure(J, CC) <= 0 Then
                            .Series("Y1_X2").Points(CC - 1).MarkerSize = 0
                        End If
                    Next CC
                ElseIf cboX2Axis.SelectedIndex = 6 Then   ' Hydrostatic pressure after
                    .Series("Y1_X2").LegendText = "Hydrostatic pressure after"
                    .ChartAreas("Default").AxisX2.Title = "Hydrostatic pressure after"
                    For CC = 1 To NoPoints_PD(J)
                        ' Same two-way hiding for hydrostatic pressure after on the secondary
                        ' axis.
                        .Series("Y1_X2").Points.AddXY(HAPressure(J, CC), DepthMD(J, CC))
                        If DepthMD(J, CC) <= 0 Then
                            .Series("Y1_X2").Points(CC - 1).MarkerSize = 0
                        End If
                        If HAPressure(J, CC) <= 0 Then
                            .Series("Y1_X2").Points(CC - 1).MarkerSize = 0
                        End If
                    Next CC
                Else
                    ' No X2 quantity chosen under the md Y axis, so the secondary series is
                    ' disabled.
                    .Series("Y1_X2").Enabled = False
                End If
            Else  ' no data
                ' No Y quantity chosen, so the Y title is cleared and both data series are
                ' disabled. The series were still recreated and styled above, and layer lines are
                ' already hidden by the check on cboY1Axis.
                .ChartAreas("Default").AxisY.Title = ""
                .Series("Y1_X1").Enabled = False
                .Series("Y1_X2").Enabled = False
            End If
        End With

    End Sub

End Class
