' Sets up three chart controls on the form and fills two of them with curves held in the form's
' arrays. The production-profile chart gets a monthly date axis; the relative-permeability and
' fractional-flow charts are fixed to the unit square, since both axes are fractions.
' InitChartSettings applies the shared colors, fonts, legend layout and zoom behavior from _Shared
' to whichever chart it is given. The two AddXY methods rebuild named series from Sw, kro, krw and
' fw, read from index 1, plus the scalars Swbt, fwbt and Swbarmin, so those must be filled first.
' InitChartSettings also sets AxisX.IsStartedFromZero to True, so whichever of it and
' Init_chartProductionProfile runs last decides that setting for the production chart.
Imports System.Windows.Forms.DataVisualization.Charting

Partial Friend Class frmHomoFracFlow
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

#Region "Chart"

    ''' <summary>
    ''' Prepares the production chart for dates on X: the axis is not pinned to zero, and labels,
    ''' grid lines and ticks step by calendar month. Y and the secondary Y2 axis both start at zero,
    ''' so rates on either axis are drawn from a zero baseline.
    ''' </summary>
    Private Sub Init_chartProductionProfile()
        With chartProductionProfile
            ' RoundAxisValues makes the automatic scale snap to round numbers instead of the exact
            ' data extremes.
            .ChartAreas("ChartArea1").AxisX.RoundAxisValues()
            .ChartAreas("ChartArea1").AxisY.RoundAxisValues()
            ' A zero X on a date axis would sit far before any real date and squash the data into
            ' a sliver, so X starts from the data instead.
            .ChartAreas("ChartArea1").AxisX.IsStartedFromZero = False
            .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = True
            .ChartAreas("ChartArea1").AxisY2.IsStartedFromZero = True
            ' The "MMM-yyyy" pattern prints the abbreviated month name and a four-digit year,
            ' matching the monthly grid and tick spacing set below.
            .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "MMM-yyyy"
            ' Month interval types only take effect when the X values are dates; with plain
            ' numbers the grid would not follow calendar months.
            .ChartAreas("ChartArea1").AxisX.MajorGrid.IntervalType = DateTimeIntervalType.Months
            .ChartAreas("ChartArea1").AxisX.MajorTickMark.IntervalType = DateTimeIntervalType.Months
            .Legends("Legend1").LegendStyle = LegendStyle.Table
        End With
    End Sub

    ''' <summary>
    ''' Pins both axes to 0..1, because saturation and relative permeability are fractions.
    ''' chartRelPerm_AddXY later reapplies the same limits and resets the cursor interval to 0.01.
    ''' </summary>
    Private Sub Init_chartRelPerm()
        With chartRelPerm
            .ChartAreas("ChartArea1").AxisX.RoundAxisValues()
            .ChartAreas("ChartArea1").AxisY.RoundAxisValues()
            .ChartAreas("ChartArea1").AxisX.Minimum = 0
            .ChartAreas("ChartArea1").AxisX.Maximum = 1
            .ChartAreas("ChartArea1").AxisY.Minimum = 0
            .ChartAreas("ChartArea1").AxisY.Maximum = 1
            ' A cursor interval of 0.0001 makes cursor and selection positions snap to four
            ' decimals. For example, a click at 0.43217 reads 0.4322.
            .ChartAreas("ChartArea1").CursorX.Interval = 0.0001
            .ChartAreas("ChartArea1").CursorY.Interval = 0.0001
            ' "F2" shows two decimals on the tick labels, e.g. 0.5 becomes "0.50".
            .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F2"
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F2"
            .ChartAreas("ChartArea1").AxisY.Title = "kr [fraction]"
            .ChartAreas("ChartArea1").AxisX.Title = "Sw [fraction]"

            ' Each scroll-arrow click moves the zoomed view by 0.01 in axis units.
            ' SmallScrollMinSize keeps that step at 0.01 or more.
            .ChartAreas("ChartArea1").AxisX.ScaleView.SmallScrollSize = 0.01
            .ChartAreas("ChartArea1").AxisY.ScaleView.SmallScrollSize = 0.01
            .ChartAreas("ChartArea1").AxisX.ScaleView.SmallScrollMinSize = 0.01
            .ChartAreas("ChartArea1").AxisY.ScaleView.SmallScrollMinSize = 0.01
        End With
    End Sub

    ''' <summary>
    ''' Same fixed unit-square setup as the relative-permeability chart, titled for the
    ''' fractional-flow curve against saturation that chartDiffuseWelge_AddXY draws.
    ''' </summary>
    Private Sub Init_chartDiffuseWelge()
        With chartDiffuseWelge
            .ChartAreas("ChartArea1").AxisX.RoundAxisValues()
            .ChartAreas("ChartArea1").AxisY.RoundAxisValues()
            .ChartAreas("ChartArea1").AxisX.Minimum = 0
            .ChartAreas("ChartArea1").AxisX.Maximum = 1
            .ChartAreas("ChartArea1").AxisY.Minimum = 0
            .ChartAreas("ChartArea1").AxisY.Maximum = 1
            .ChartAreas("ChartArea1").CursorX.Interval = 0.0001
            .ChartAreas("ChartArea1").CursorY.Interval = 0.0001
            .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F2"
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F2"
            .ChartAreas("ChartArea1").AxisY.Title = "fwe [fraction]"
            .ChartAreas("ChartArea1").AxisX.Title = "Swe [fraction]"

            .ChartAreas("ChartArea1").AxisX.ScaleView.SmallScrollSize = 0.01
            .ChartAreas("ChartArea1").AxisY.ScaleView.SmallScrollSize = 0.01
            .ChartAreas("ChartArea1").AxisX.ScaleView.SmallScrollMinSize = 0.01
            .ChartAreas("ChartArea1").AxisY.ScaleView.SmallScrollMinSize = 0.01
        End With
    End Sub

    ''' <summary>
    ''' Styles any chart passed in, looking up the chart area "ChartArea1" and the legend "Legend1"
    ''' by name, so the chart must contain items with exactly those names. Only chart appearance and
    ''' interaction are set; no series or data are touched.
    ''' </summary>
    Private Sub InitChartSettings(ByVal ChartName As Chart)
        With ChartName

            .BackColor = _Shared.ChartBackColor
            .BackSecondaryColor = _Shared.ChartBackGradientEndColor
            .BackGradientStyle = _Shared.ChartBackGradientType
            ' When Transparent is set, the chart area and legend are see-through, so the chart's
            ' own background gradient shows behind the plot. Otherwise both take the separate
            ' chart-area color scheme.
            If _Shared.Transparent = True Then
                .ChartAreas("ChartArea1").BackColor = Color.Transparent
                .ChartAreas("ChartArea1").BackSecondaryColor = Color.Transparent
                .ChartAreas("ChartArea1").BackGradientStyle = GradientStyle.None
                .Legends("Legend1").BackColor = Color.Transparent
                .Legends("Legend1").BackSecondaryColor = Color.Transparent
                .Legends("Legend1").BackGradientStyle = GradientStyle.None
            Else
                .ChartAreas("ChartArea1").BackColor = _Shared.ChartChartBackColor
                .ChartAreas("ChartArea1").BackSecondaryColor = _Shared.ChartChartBackGradientEndColor
                .ChartAreas("ChartArea1").BackGradientStyle = _Shared.ChartChartBackGradientType

                .Legends("Legend1").BackColor = _Shared.ChartChartBackColor
                .Legends("Legend1").BackSecondaryColor = _Shared.ChartChartBackGradientEndColor
                .Legends("Legend1").BackGradientStyle = _Shared.ChartChartBackGradientType
            End If


            ' X and Y axis lines, grids and label colors each come from their own shared setting.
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

            ' The secondary Y2 axis copies every Y-axis setting, so a second scale on the
            ' production chart looks the same as the primary one.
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


            ' A new Font object is built for each title and label from the shared font name and
            ' size.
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

            ' Scroll-bar faces use the system colors named "Control" and "ControlDark", so they
            ' follow the Windows theme. Their line color follows the matching axis.
            .ChartAreas("ChartArea1").AxisX.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisX.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisX.ScrollBar.LineColor = _Shared.ChartAxisXLineColor

            .ChartAreas("ChartArea1").AxisY.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.LineColor = _Shared.ChartAxisYLineColor

            .ChartAreas("ChartArea1").AxisY2.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisY2.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisY2.ScrollBar.LineColor = _Shared.ChartAxisYLineColor

            .Legends("Legend1").BorderColor = Color.Black
            .Legends("Legend1").BorderWidth = 1
            .Legends("Legend1").BorderDashStyle = ChartDashStyle.Solid
            .Legends("Legend1").Font = New Font(_Shared.LegendFont, _Shared.LegendFontSize)

            ' Equal spacing and no text auto-fit keep legend entries at the shared legend font
            ' size rather than shrinking them to fit.
            .Legends("Legend1").IsEquallySpacedItems = True
            .Legends("Legend1").IsTextAutoFit = False
            .Legends("Legend1").Position.Auto = True

            ' The shared legend settings are plain strings. Any value other than the exact "Row"
            ' or "Column", including an empty string, falls back to Table.
            If _Shared.LegendType = "Row" Then
                .Legends("Legend1").LegendStyle = LegendStyle.Row
            ElseIf _Shared.LegendType = "Column" Then
                .Legends("Legend1").LegendStyle = LegendStyle.Column
            Else
                .Legends("Legend1").LegendStyle = LegendStyle.Table
            End If

            ' Docking defaults to Right for any value that is not "Top", "Bottom" or "Left".
            If _Shared.LegendDock = "Top" Then
                    .Legends("Legend1").Docking = Docking.Top
            ElseIf _Shared.LegendDock = "Bottom" Then
                    .Legends("Legend1").Docking = Docking.Bottom
            ElseIf _Shared.LegendDock = "Left" Then
                    .Legends("Legend1").Docking = Docking.Left
            Else
                    .Legends("Legend1").Docking = Docking.Right
            End If

            ' Alignment defaults to Far unless the setting is "Near" or "Center".
            If _Shared.LegendAlign = "Near" Then
                    .Legends("Legend1").Alignment = StringAlignment.Near
            ElseIf _Shared.LegendAlign = "Center" Then
                    .Legends("Legend1").Alignment = StringAlignment.Center
            Else
                    .Legends("Legend1").Alignment = StringAlignment.Far
            End If

            ' "Inside" draws the legend over the plot area of "ChartArea1". Any other value clears
            ' InsideChartArea, so the legend docks outside the plot.
            If _Shared.LegendPlace = "Inside" Then
                .Legends("Legend1").InsideChartArea = "ChartArea1"
            Else
                .Legends("Legend1").InsideChartArea = ""
            End If

            ' Automatic area and plot positions let the chart re-lay itself out after the legend
            ' placement above changes.
            .ChartAreas("ChartArea1").Position.Auto = True
            .ChartAreas("ChartArea1").InnerPlotPosition.Auto = True

            ' Enabling cursor selection together with zoomable scale views lets the user drag a
            ' rectangle to zoom either axis.
            .ChartAreas("ChartArea1").CursorX.IsUserSelectionEnabled = True
            .ChartAreas("ChartArea1").CursorX.IsUserEnabled = True
            .ChartAreas("ChartArea1").CursorY.IsUserSelectionEnabled = True
            .ChartAreas("ChartArea1").CursorY.IsUserEnabled = True
            ' This forces X to start at zero on every styled chart, which clashes with
            ' Init_chartProductionProfile's False if it runs after that method.
            .ChartAreas("ChartArea1").AxisX.IsStartedFromZero = True
            .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = True
            .ChartAreas("ChartArea1").AxisX.IsMarginVisible = True
            .ChartAreas("ChartArea1").AxisX.ScaleView.Zoomable = True
            .ChartAreas("ChartArea1").AxisY.ScaleView.Zoomable = True

            ' Scroll bars drawn inside the plot area do not take extra space from the axis labels.
            .ChartAreas("ChartArea1").AxisX.ScrollBar.IsPositionedInside = True
            .ChartAreas("ChartArea1").AxisY.ScrollBar.IsPositionedInside = True

            .AntiAliasing = AntiAliasingStyles.All

        End With


    End Sub

    ''' <summary>
    ''' Replaces the kro and krw curves with points 1..NoPoints of Sw, kro and krw. With NoPoints of
    ''' zero or less, nothing changes and any earlier curves stay on the chart.
    ''' </summary>
    Private Sub chartRelPerm_AddXY(ByVal NoPoints As Integer)
        If NoPoints > 0 Then
            With chartRelPerm
                .ChartAreas("ChartArea1").AxisX.Minimum = 0
                .ChartAreas("ChartArea1").AxisX.Maximum = 1
                .ChartAreas("ChartArea1").AxisY.Minimum = 0
                .ChartAreas("ChartArea1").AxisY.Maximum = 1
                ' The cursor is coarsened here to 0.01, replacing the 0.0001 set in
                ' Init_chartRelPerm once data is loaded.
                .ChartAreas("ChartArea1").CursorX.Interval = 0.01
                .ChartAreas("ChartArea1").CursorY.Interval = 0.01
                .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F2"
                .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F2"

                ' IndexOf returns -1 when no series has that name. The old series is removed first
                ' because the chart rejects adding a second series with a name already in the
                ' collection.
                If .Series.IndexOf("kro") > (-1) Then
                    .Series.RemoveAt(.Series.IndexOf("kro"))
                End If

                If .Series.IndexOf("krw") > (-1) Then
                    .Series.RemoveAt(.Series.IndexOf("krw"))
                End If

                ' The new series start empty, so repeated calls never pile up duplicate points.
                .Series.Add("kro")
                .Series.Add("krw")

                .Series("kro").IsVisibleInLegend = True
                .Series("kro").ChartType = SeriesChartType.Line
                .Series("kro").MarkerStyle = _Shared.SelectMarkerkro
                .Series("kro").BorderWidth = 2
                .Series("kro").MarkerSize = _Shared.MarkerSize
                .Series("kro").Color = _Shared.SelectColorkro

                .Series("krw").IsVisibleInLegend = True
                .Series("krw").ChartType = SeriesChartType.Line
                .Series("krw").BorderWidth = 2
                .Series("krw").MarkerStyle = _Shared.SelectMarkerkrw
                .Series("krw").MarkerSize = _Shared.MarkerSize
                .Series("krw").Color = _Shared.SelectColorkrw


                Dim i As Integer

                ' The arrays are read from index 1, so element 0 is never plotted and each array
                ' needs at least NoPoints + 1 elements. For example, NoPoints = 3 plots indices 1,
                ' 2 and 3.
                For i = 1 To NoPoints
                    .Series("kro").Points.AddXY(Sw(i), kro(i))
                    .Series("krw").Points.AddXY(Sw(i), krw(i))
                Next i

                ' Invalidate queues a repaint, ResetAutoValues recomputes automatic axis values
                ' for the new points, and Refresh redraws immediately.
                .Invalidate()
                .ResetAutoValues()
                .Refresh()
                ' Makes the chart visible, in case it was hidden before any data existed.
                .Visible = True
            End With
        End If
    End Sub

    ''' <summary>
    ''' Redraws the fractional-flow curve from Sw and fw and adds a three-point "Welge" line.
    ''' Nothing happens when NoPoints is zero or less.
    ''' </summary>
    Private Sub chartDiffuseWelge_AddXY(ByVal NoPoints As Integer)
        If NoPoints > 0 Then
            With chartDiffuseWelge
                .ChartAreas("ChartArea1").AxisX.Minimum = 0
                .ChartAreas("ChartArea1").AxisX.Maximum = 1
                .ChartAreas("ChartArea1").AxisY.Minimum = 0
                .ChartAreas("ChartArea1").AxisY.Maximum = 1
                .ChartAreas("ChartArea1").CursorX.Interval = 0.01
                .ChartAreas("ChartArea1").CursorY.Interval = 0.01
                .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F2"
                .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F2"

                ' Both series are removed by name before being re-added, for the same
                ' duplicate-name reason as in chartRelPerm_AddXY.
                If .Series.IndexOf("fw") > (-1) Then
                    .Series.RemoveAt(.Series.IndexOf("fw"))
                End If

                If .Series.IndexOf("Welge") > (-1) Then
                    .Series.RemoveAt(.Series.IndexOf("Welge"))
                End If

                ' Welge is added before fw, so it comes first in the series collection and in the
                ' legend.
                .Series.Add("Welge")
                .Series.Add("fw")

                .Series("fw").IsVisibleInLegend = True
                .Series("fw").ChartType = SeriesChartType.Line
                .Series("fw").MarkerStyle = _Shared.SelectMarkerfw
                .Series("fw").BorderWidth = 2
                .Series("fw").MarkerSize = _Shared.MarkerSize
                .Series("fw").Color = _Shared.SelectColorfw

                .Series("Welge").IsVisibleInLegend = True
                .Series("Welge").ChartType = SeriesChartType.Line
                .Series("Welge").BorderWidth = 2
                .Series("Welge").MarkerStyle = _Shared.SelectMarkerWelgeSL
                .Series("Welge").MarkerSize = _Shared.MarkerSize
                .Series("Welge").Color = _Shared.SelectColorWelgeSL

                Dim i As Integer


                ' fw is plotted against Sw from index 1 through NoPoints, with index 0 skipped as
                ' in chartRelPerm_AddXY.
                For i = 1 To NoPoints
                    .Series("fw").Points.AddXY(Sw(i), fw(i))
                Next i
                ' The Welge line runs from (Sw(1), 0) through the breakthrough point (Swbt, fwbt)
                ' to (Swbarmin, 1), where fw reaches one. Point indices 0, 1 and 2 below depend on
                ' this add order.
                .Series("Welge").Points.AddXY(Sw(1), 0)
                ' A single-space label hides point 0's text, which IsValueShownAsLabel would
                ' otherwise fill with its Y value of 0.
                .Series("Welge").Points(0).Label = " "
                .Series("Welge").Points.AddXY(Swbt, fwbt)
                ' Format with "F6" shows six decimals, so Swbt = 0.5 is labeled "Swbt = 0.500000".
                .Series("Welge").Points(1).Label = "Swbt = " + Format(Swbt, "F6")
                .Series("Welge").Points.AddXY(Swbarmin, 1)
                .Series("Welge").Points(2).Label = "Swbar = " + Format(Swbarmin, "F6")
                ' Each point's own Label text takes precedence, so this setting matters only for
                ' points that have no label of their own.
                .Series("Welge").IsValueShownAsLabel = True
                ' The same repaint sequence as in chartRelPerm_AddXY: queue a repaint, recompute
                ' the automatic axis values, then redraw and show the chart.
                .Invalidate()
                .ResetAutoValues()
                .Refresh()
                .Visible = True
            End With
        End If
    End Sub


#End Region

End Class
