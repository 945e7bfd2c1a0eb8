' Plots relative-permeability and fractional-flow curves, and a Welge tangent construction, on the
' chartRelPerm chart, and applies shared visual settings to charts. Init_chartRelPerm fixes both
' axes to the 0 to 1 fraction range with 0.01 cursor and scroll steps. InitChartSettings styles
' any chart that has an area named "ChartArea1" and a legend named "Legend1", using colour, font,
' border and legend fields defined outside this file. chartRelPerm_AddXY rebuilds the curve series
' from the form-level arrays Sw, kro, krw and fw, which it reads from index 1, and from the values
' Swbt, fwbt and Swbarmin. Those arrays and values must be filled before it is called.
Imports Microsoft.VisualBasic.FileIO
Imports alglibnet2
Imports System.IO.Path
Imports System.Math

Partial Class frmDPRecPreds
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' Rebuilds the "Welge", "kro", "krw" and "fw" series from scratch on every call, so repeated
    ''' calls replace the curves rather than stacking points onto them. Each curve uses Sw(i) as x
    ''' for i = 1 to NoPoints. A NoPoints of zero or less leaves the chart exactly as it was.
    ''' </summary>
    Private Sub chartRelPerm_AddXY(ByVal NoPoints As Integer)

        If NoPoints > 0 Then
            With chartRelPerm
                '====axis x and axis y min and max value====
                .ChartAreas("ChartArea1").AxisX.Minimum = 0.0
                ' The limits are fixed rather than auto-scaled because saturations, kr and fw are
                ' fractions; any value outside 0 to 1 falls outside the visible plot.
                .ChartAreas("ChartArea1").AxisX.Maximum = 1.0
                .ChartAreas("ChartArea1").AxisY.Minimum = 0.0
                .ChartAreas("ChartArea1").AxisY.Maximum = 1.0
                '===============================Fill the chart with Sw and kro and krw=============================
                .ChartAreas("ChartArea1").CursorX.Interval = 0.01
                .ChartAreas("ChartArea1").CursorY.Interval = 0.01
                .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "N2"
                .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "N2"

                ' Series names must be unique in the collection, so any series left by an earlier
                ' call is removed before the Add calls below. IndexOf returns -1 when the name is
                ' absent, which makes the first call a no-op here.
                If (.Series.IndexOf("kro") > -1) Then .Series.RemoveAt(.Series.IndexOf("kro"))
                If (.Series.IndexOf("krw") > -1) Then .Series.RemoveAt(.Series.IndexOf("krw"))
                If (.Series.IndexOf("fw") > -1) Then .Series.RemoveAt(.Series.IndexOf("fw"))
                If (.Series.IndexOf("Welge") > -1) Then .Series.RemoveAt(.Series.IndexOf("Welge"))

                ' Series are drawn and listed in the legend in collection order, so the Welge line
                ' comes first in the legend and is drawn beneath the three curves.
                .Series.Add("Welge")
                .Series.Add("kro")
                .Series.Add("krw")
                .Series.Add("fw")


                .Series("kro").IsVisibleInLegend = True
                .Series("kro").ChartType = DataVisualization.Charting.SeriesChartType.Line
                ' The marker choice held in _Shared is converted to the chart's MarkerStyle enum.
                ' The size, colour and shadow come from the same shared settings, so all four
                ' series follow the user's preferences.
                .Series("kro").MarkerStyle = CType(_Shared.SelectMarkerkro, DataVisualization.Charting.MarkerStyle)
                .Series("kro").BorderWidth = 2
                .Series("kro").MarkerSize = CInt(_Shared.MarkerSize)
                .Series("kro").Color = _Shared.SelectColorkro
                .Series("kro").ShadowOffset = _Shared.SeriesShadowOffset

                .Series("krw").IsVisibleInLegend = True
                .Series("krw").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("krw").BorderWidth = 2
                .Series("krw").MarkerStyle = CType(_Shared.SelectMarkerkrw, DataVisualization.Charting.MarkerStyle)
                .Series("krw").MarkerSize = CInt(_Shared.MarkerSize)
                .Series("krw").Color = _Shared.SelectColorkrw
                .Series("krw").ShadowOffset = _Shared.SeriesShadowOffset

                .Series("fw").IsVisibleInLegend = True
                .Series("fw").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("fw").MarkerStyle = CType(_Shared.SelectMarkerfw, DataVisualization.Charting.MarkerStyle)
                .Series("fw").BorderWidth = 2
                .Series("fw").MarkerSize = CInt(_Shared.MarkerSize)
                .Series("fw").Color = _Shared.SelectColorfw
                .Series("fw").ShadowOffset = _Shared.SeriesShadowOffset

                .Series("Welge").IsVisibleInLegend = True
                .Series("Welge").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Welge").BorderWidth = 2
                .Series("Welge").MarkerStyle = CType(_Shared.SelectMarkerWelgeSL, DataVisualization.Charting.MarkerStyle)
                .Series("Welge").MarkerSize = CInt(_Shared.MarkerSize)
                .Series("Welge").Color = _Shared.SelectColorWelgeSL
                .Series("Welge").ShadowOffset = _Shared.SeriesShadowOffset

                ' Index 0 of the arrays is never read here, so the arrays must hold at least
                ' NoPoints + 1 elements.
                For i = 1 To NoPoints
                    .Series("kro").Points.AddXY(Sw(i), kro(i))
                    .Series("krw").Points.AddXY(Sw(i), krw(i))
                    .Series("fw").Points.AddXY(Sw(i), fw(i))
                Next

                ' The Welge line has three straight segments: it starts at the first saturation
                ' with fw = 0, passes through the breakthrough point (Swbt, fwbt) and ends at fw =
                ' 1 at Swbarmin. Points(0), Points(1) and Points(2) match these three points only
                ' because the series was recreated empty above.
                .Series("Welge").Points.AddXY(Sw(1), 0.0)
                ' A single-space label overrides the automatic value label enabled below, so no
                ' number is printed at the start of the tangent.
                .Series("Welge").Points(0).Label = " "
                .Series("Welge").Points.AddXY(Swbt, fwbt)
                ' The "F6" format prints six decimals, so a Swbt of 0.5 is labelled "Swbt =
                ' 0.500000".
                .Series("Welge").Points(1).Label = "Swbt = " & Format(Swbt, "F6")
                .Series("Welge").Points.AddXY(Swbarmin, 1.0)
                .Series("Welge").Points(2).Label = "Swbar = " & Format(Swbarmin, "F6")
                .Series("Welge").IsValueShownAsLabel = True
                ' ResetAutoValues recomputes the automatically derived chart values after the
                ' series change. Refresh repaints at once instead of waiting for the next paint
                ' cycle, and Visible is set in case the chart was hidden.
                .Invalidate()
                .ResetAutoValues()
                .Refresh()
                .Visible = True
            End With
        End If
    End Sub

    ''' <summary>
    ''' Prepares the relative-permeability chart's axes before any data is plotted. The ranges and
    ''' label formats match those that chartRelPerm_AddXY sets again on every redraw.
    ''' </summary>
    Private Sub Init_chartRelPerm()
        With chartRelPerm
            ' Rounding is requested before the explicit limits, which then pin the axes to exactly
            ' 0 and 1.
            .ChartAreas("ChartArea1").AxisX.RoundAxisValues()
            .ChartAreas("ChartArea1").AxisY.RoundAxisValues()

            .ChartAreas("ChartArea1").AxisX.Minimum = 0.0
            .ChartAreas("ChartArea1").AxisX.Maximum = 1.0
            .ChartAreas("ChartArea1").AxisY.Minimum = 0.0
            .ChartAreas("ChartArea1").AxisY.Maximum = 1.0

            .ChartAreas("ChartArea1").CursorX.Interval = 0.01
            .ChartAreas("ChartArea1").CursorY.Interval = 0.01
            .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "N2"
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "N2"

            .ChartAreas("ChartArea1").AxisY.Title = "kr and fwe [fraction]"
            .ChartAreas("ChartArea1").AxisX.Title = "Sw [fraction]"

            ' The scroll steps equal the 0.01 cursor interval, so zooming and scrolling move in
            ' the same increments the cursor snaps to.
            .ChartAreas("ChartArea1").AxisX.ScaleView.SmallScrollSize = 0.01
            .ChartAreas("ChartArea1").AxisY.ScaleView.SmallScrollSize = 0.01
            .ChartAreas("ChartArea1").AxisX.ScaleView.SmallScrollMinSize = 0.01
            .ChartAreas("ChartArea1").AxisY.ScaleView.SmallScrollMinSize = 0.01
        End With
    End Sub

    ''' <summary>
    ''' Works on whichever chart is passed in, but indexing by name fails if that chart lacks
    ''' "ChartArea1" or "Legend1". All styles come from fields and _Shared settings outside this
    ''' method, so it has to run again for a change in those settings to show.
    ''' </summary>
    Private Sub InitChartSettings(ByVal ChartName As System.Windows.Forms.DataVisualization.Charting.Chart)
        With ChartName
            .BackColor = ChartBackColor
            .BackSecondaryColor = ChartBackGradientEndColor
            .BackGradientStyle = ChartBackGradientType

            ' In transparent mode the plot area and legend drop their fill and gradient, so the
            ' outer chart background set just above shows through both.
            If _Shared.Transparent Then
                .ChartAreas("ChartArea1").BackColor = Color.Transparent
                .ChartAreas("ChartArea1").BackSecondaryColor = Color.Transparent
                .ChartAreas("ChartArea1").BackGradientStyle = DataVisualization.Charting.GradientStyle.None
                .Legends("Legend1").BackColor = Color.Transparent
                .Legends("Legend1").BackSecondaryColor = Color.Transparent
                .Legends("Legend1").BackGradientStyle = DataVisualization.Charting.GradientStyle.None
            Else
                .ChartAreas("ChartArea1").BackColor = ChartChartBackColor
                .ChartAreas("ChartArea1").BackSecondaryColor = ChartChartBackGradientEndColor
                .ChartAreas("ChartArea1").BackGradientStyle = ChartChartBackGradientType
                .Legends("Legend1").BackColor = ChartChartBackColor
                .Legends("Legend1").BackSecondaryColor = ChartChartBackGradientEndColor
                .Legends("Legend1").BackGradientStyle = ChartChartBackGradientType
            End If


            .ChartAreas("ChartArea1").AxisX.TitleForeColor = ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY.TitleForeColor = ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisX.LabelStyle.ForeColor = ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY.LabelStyle.ForeColor = ChartAxisLabelColor

            .ChartAreas("ChartArea1").AxisX.LineColor = ChartAxisXLineColor
            .ChartAreas("ChartArea1").AxisY.LineColor = ChartAxisYLineColor
            .ChartAreas("ChartArea1").AxisX.MajorGrid.LineColor = ChartAxisXMajorGridLineColor
            .ChartAreas("ChartArea1").AxisY.MajorGrid.LineColor = ChartAxisYMajorGridLineColor

            .ChartAreas("ChartArea1").AxisX.LineDashStyle = ChartAxisXLineStyle
            .ChartAreas("ChartArea1").AxisY.LineDashStyle = ChartAxisYLineStyle
            .ChartAreas("ChartArea1").AxisX.MajorGrid.LineDashStyle = ChartAxisXMajorGridLineStyle
            .ChartAreas("ChartArea1").AxisY.MajorGrid.LineDashStyle = ChartAxisYMajorGridLineStyle

            .ChartAreas("ChartArea1").AxisX.LineWidth = ChartAxisXLineWidth
            .ChartAreas("ChartArea1").AxisY.LineWidth = ChartAxisYLineWidth
            .ChartAreas("ChartArea1").AxisX.MajorGrid.LineWidth = ChartAxisXMajorGridLineWidth
            .ChartAreas("ChartArea1").AxisY.MajorGrid.LineWidth = ChartAxisYMajorGridLineWidth

            ' The secondary Y axis is given the primary Y axis's line, grid, colour and dash
            ' settings so that both vertical axes look the same.
            .ChartAreas("ChartArea1").AxisY2.LineWidth = ChartAxisYLineWidth
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineWidth = ChartAxisYMajorGridLineWidth
            .ChartAreas("ChartArea1").AxisY2.TitleForeColor = ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY2.LabelStyle.ForeColor = ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY2.LineColor = ChartAxisYLineColor
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineColor = ChartAxisYMajorGridLineColor
            .ChartAreas("ChartArea1").AxisY2.LineDashStyle = ChartAxisYLineStyle
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineDashStyle = ChartAxisYMajorGridLineStyle
            .ChartAreas("ChartArea1").AxisY2.LineWidth = ChartAxisYLineWidth
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineWidth = ChartAxisYMajorGridLineWidth

            ' Each axis title and label gets its own Font object built from the same shared name
            ' and size.
            .ChartAreas("ChartArea1").AxisX.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY2.TitleFont = New Font(AxisFont, AxisFontSize)

            .ChartAreas("ChartArea1").AxisX.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY2.LabelStyle.Font = New Font(AxisFont, AxisFontSize)

            .BorderColor = ChartBorderColor
            .BorderlineDashStyle = ChartBorderStyle
            .BorderWidth = ChartBorderWidth

            .ChartAreas("ChartArea1").ShadowOffset = ChartShadowOffset
            .Legends("Legend1").ShadowOffset = ChartShadowOffset

            ' FromName resolves the system colours "Control" and "ControlDark", so the scrollbars
            ' follow the Windows theme instead of the chart palette.
            .ChartAreas("ChartArea1").AxisX.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisX.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisX.ScrollBar.LineColor = ChartAxisXLineColor

            .ChartAreas("ChartArea1").AxisY.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.LineColor = ChartAxisYLineColor

            .ChartAreas("ChartArea1").AxisY2.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisY2.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisY2.ScrollBar.LineColor = ChartAxisYLineColor

            .Legends("Legend1").BorderColor = Color.Black
            .Legends("Legend1").BorderWidth = 1
            .Legends("Legend1").BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid

            .Legends("Legend1").Font = New Font(LegendFont, LegendFontSize)

            .Legends("Legend1").IsEquallySpacedItems = True
            .Legends("Legend1").IsTextAutoFit = False
            .Legends("Legend1").Position.Auto = True

            ' Any LegendType other than "Row" or "Column" gives a table-style legend.
            If LegendType = "Row" Then
                .Legends("Legend1").LegendStyle = System.Windows.Forms.DataVisualization.Charting.LegendStyle.Row
            ElseIf LegendType = "Column" Then
                .Legends("Legend1").LegendStyle = System.Windows.Forms.DataVisualization.Charting.LegendStyle.Column
            Else
                .Legends("Legend1").LegendStyle = System.Windows.Forms.DataVisualization.Charting.LegendStyle.Table
            End If

            ' Any LegendDock value that is not "Top", "Bottom" or "Left" docks the legend on the
            ' right.
            If LegendDock = "Top" Then
                .Legends("Legend1").Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Top
            ElseIf LegendDock = "Bottom" Then
                .Legends("Legend1").Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
            ElseIf LegendDock = "Left" Then
                .Legends("Legend1").Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Left
            Else
                .Legends("Legend1").Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Right
            End If

            ' Any LegendAlign value that is not "Near" or "Center" gives Far alignment.
            If LegendAlign = "Near" Then
                .Legends("Legend1").Alignment = System.Drawing.StringAlignment.Near
            ElseIf LegendAlign = "Center" Then
                .Legends("Legend1").Alignment = System.Drawing.StringAlignment.Center
            Else
                .Legends("Legend1").Alignment = System.Drawing.StringAlignment.Far
            End If

            ' Only the exact value "Inside" puts the legend inside ChartArea1. Any other value
            ' clears that setting.
            If LegendPlace = "Inside" Then
                .Legends("Legend1").InsideChartArea = "ChartArea1"
            Else
                .Legends("Legend1").InsideChartArea = ""
            End If

            ' Cursor selection and zoom are enabled on both axes, so a user can drag out a
            ' rectangle to zoom, and the scrollbars are drawn inside the plot area.
            .ChartAreas("ChartArea1").Position.Auto = True
            .ChartAreas("ChartArea1").InnerPlotPosition.Auto = True
            .ChartAreas("ChartArea1").CursorX.IsUserSelectionEnabled = True
            .ChartAreas("ChartArea1").CursorX.IsUserEnabled = True
            .ChartAreas("ChartArea1").CursorY.IsUserSelectionEnabled = True
            .ChartAreas("ChartArea1").CursorY.IsUserEnabled = True
            ' Starting from zero agrees with the 0.0 minimums that the relative-permeability
            ' methods set on this chart.
            .ChartAreas("ChartArea1").AxisX.IsStartedFromZero = True
            .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = True
            .ChartAreas("ChartArea1").AxisX.IsMarginVisible = True
            .ChartAreas("ChartArea1").AxisX.ScaleView.Zoomable = True
            .ChartAreas("ChartArea1").AxisY.ScaleView.Zoomable = True
            .ChartAreas("ChartArea1").AxisX.ScrollBar.IsPositionedInside = True
            .ChartAreas("ChartArea1").AxisY.ScrollBar.IsPositionedInside = True

            ' Anti-aliasing is applied to both text and graphics to smooth the plotted lines and
            ' the labels.
            .AntiAliasing = DataVisualization.Charting.AntiAliasingStyles.All
        End With
    End Sub

End Class
