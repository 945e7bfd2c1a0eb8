' Applies the form's appearance settings to a chart: background colours and gradients, border,
' axis lines, grids, fonts and label formats, cursor and zoom behaviour, and legend layout. The
' one method works on two chart areas named "Default" and "ChartArea1" and a legend named
' "Default", so the chart it is given must already contain elements with those names.
' SeperateLogChart decides the layout. When it is off, ChartArea1 is hidden and Default places
' itself. When it is on, ChartArea1 becomes a narrow strip on the left, and Default sits beside
' it, aligned with it. Every value is read from form fields and My.Settings at call time, so
' calling it again after they change reapplies the whole look.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Printing
Imports System.Drawing

Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    ''' <summary>
    ''' Sets properties only and adds or removes no areas, series or legends; the "Default" area is
    ''' styled first for both layouts, and ChartArea1 is styled only in the separate-log layout.
    ''' </summary>
    Private Sub InitChartSettings(ByVal chartName As DataVisualization.Charting.Chart)
        With chartName
            .BackColor = ChartBackColor
            .BackSecondaryColor = BackGradientEndColor
            .BackGradientStyle = ChartBackGradientType

            .BorderColor = ChartBorderColor
            .BorderlineDashStyle = ChartBorderStyle
            .BorderWidth = ChartBorderWidth

            .AntiAliasing = DataVisualization.Charting.AntiAliasingStyles.All
            ' When Transparent is set, the plot area and legend fill with Color.Transparent and no
            ' gradient, so the chart's own BackColor and gradient from above show through;
            ' otherwise they use the chart-area colours and gradient type.
            If Transparent Then
                .ChartAreas.Item("Default").BackColor = Color.Transparent
                .ChartAreas.Item("Default").BackSecondaryColor = Color.Transparent
                .ChartAreas.Item("Default").BackGradientStyle = DataVisualization.Charting.GradientStyle.None

                .Legends.Item("Default").BackColor = Color.Transparent
                .Legends.Item("Default").BackSecondaryColor = Color.Transparent
                .Legends.Item("Default").BackGradientStyle = DataVisualization.Charting.GradientStyle.None
            Else
                .ChartAreas.Item("Default").BackColor = ChartChartBackColor
                .ChartAreas.Item("Default").BackSecondaryColor = ChartBackGradientEndColor
                .ChartAreas.Item("Default").BackGradientStyle = ChartChartBackGradientType

                .Legends.Item("Default").BackColor = ChartChartBackColor
                .Legends.Item("Default").BackSecondaryColor = ChartBackGradientEndColor
                .Legends.Item("Default").BackGradientStyle = ChartChartBackGradientType
            End If

            ' All four axes get the same title and label colour, so secondary axes match the
            ' primary ones when they are shown.
            .ChartAreas.Item("Default").AxisX.TitleForeColor = ChartAxisLabelColor
            .ChartAreas.Item("Default").AxisX2.TitleForeColor = ChartAxisLabelColor
            .ChartAreas.Item("Default").AxisY.TitleForeColor = ChartAxisLabelColor
            .ChartAreas.Item("Default").AxisY2.TitleForeColor = ChartAxisLabelColor

            .ChartAreas.Item("Default").AxisX.LabelStyle.ForeColor = ChartAxisLabelColor
            .ChartAreas.Item("Default").AxisX2.LabelStyle.ForeColor = ChartAxisLabelColor
            .ChartAreas.Item("Default").AxisY.LabelStyle.ForeColor = ChartAxisLabelColor
            .ChartAreas.Item("Default").AxisY2.LabelStyle.ForeColor = ChartAxisLabelColor

            ' Builds a .NET fixed-point format string, so AxisUnits sets the number of decimal
            ' places; for example, AxisUnits of 2 gives "F2", and a value of 1234.567 is labelled
            ' 1234.57.
            .ChartAreas.Item("Default").AxisX.LabelStyle.Format = "F" & AxisUnits
            .ChartAreas.Item("Default").AxisX2.LabelStyle.Format = "F" & AxisUnits
            .ChartAreas.Item("Default").AxisY.LabelStyle.Format = "F" & AxisUnits
            .ChartAreas.Item("Default").AxisY2.LabelStyle.Format = "F" & AxisUnits

            .ChartAreas.Item("Default").AxisX.LineColor = ChartAxisXLineColor
            .ChartAreas.Item("Default").AxisX2.LineColor = ChartAxisXLineColor
            .ChartAreas.Item("Default").AxisY.LineColor = ChartAxisYLineColor
            .ChartAreas.Item("Default").AxisY2.LineColor = ChartAxisYLineColor

            .ChartAreas.Item("Default").AxisX.MajorGrid.LineColor = ChartAxisXMajorGridLineColor
            .ChartAreas.Item("Default").AxisX2.MajorGrid.LineColor = ChartAxisXMajorGridLineColor
            .ChartAreas.Item("Default").AxisY.MajorGrid.LineColor = ChartAxisYMajorGridLineColor
            .ChartAreas.Item("Default").AxisY2.MajorGrid.LineColor = ChartAxisYMajorGridLineColor

            .ChartAreas.Item("Default").AxisX.LineDashStyle = ChartAxisXLineStyle
            .ChartAreas.Item("Default").AxisX2.LineDashStyle = ChartAxisXLineStyle
            .ChartAreas.Item("Default").AxisY.LineDashStyle = ChartAxisYLineStyle
            .ChartAreas.Item("Default").AxisY2.LineDashStyle = ChartAxisYLineStyle

            .ChartAreas.Item("Default").AxisX.MajorGrid.LineDashStyle = ChartAxisXMajorGridLineStyle
            .ChartAreas.Item("Default").AxisX2.MajorGrid.LineDashStyle = ChartAxisXMajorGridLineStyle
            .ChartAreas.Item("Default").AxisY.MajorGrid.LineDashStyle = ChartAxisYMajorGridLineStyle
            .ChartAreas.Item("Default").AxisY2.MajorGrid.LineDashStyle = ChartAxisYMajorGridLineStyle

            .ChartAreas.Item("Default").AxisX.LineWidth = ChartAxisXLineWidth
            .ChartAreas.Item("Default").AxisX2.LineWidth = ChartAxisXLineWidth
            .ChartAreas.Item("Default").AxisY.LineWidth = ChartAxisYLineWidth
            .ChartAreas.Item("Default").AxisY2.LineWidth = ChartAxisYLineWidth

            .ChartAreas.Item("Default").AxisX.MajorGrid.LineWidth = ChartAxisXMajorGridLineWidth
            .ChartAreas.Item("Default").AxisX2.MajorGrid.LineWidth = ChartAxisXMajorGridLineWidth
            .ChartAreas.Item("Default").AxisY.MajorGrid.LineWidth = ChartAxisYMajorGridLineWidth
            .ChartAreas.Item("Default").AxisY2.MajorGrid.LineWidth = ChartAxisYMajorGridLineWidth

            .ChartAreas.Item("Default").ShadowOffset = ChartShadowOffset


            ' Color.FromName with a system colour name resolves to the current Windows theme
            ' colour, so the scroll bars follow the system look while their line colour follows
            ' the axis line colour.
            .ChartAreas.Item("Default").AxisX.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas.Item("Default").AxisX.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas.Item("Default").AxisX.ScrollBar.LineColor = ChartAxisXLineColor

            .ChartAreas.Item("Default").AxisY.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas.Item("Default").AxisY.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas.Item("Default").AxisY.ScrollBar.LineColor = ChartAxisYLineColor

            ' Rounds each axis's automatic minimum and maximum outward to round numbers, so the
            ' ends of the scale fall on tidy values.
            .ChartAreas.Item("Default").AxisX.RoundAxisValues()
            .ChartAreas.Item("Default").AxisX2.RoundAxisValues()
            .ChartAreas.Item("Default").AxisY.RoundAxisValues()
            .ChartAreas.Item("Default").AxisY2.RoundAxisValues()

            ' Makes the label auto-fit use one font size across all axes of this area, so the axes
            ' don't shrink their labels by different amounts.
            .ChartAreas.Item("Default").IsSameFontSizeForAllAxes = True
            ' Each axis gets its own Font instance built from the same family name and size.
            .ChartAreas.Item("Default").AxisX.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas.Item("Default").AxisX2.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas.Item("Default").AxisY.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas.Item("Default").AxisY2.TitleFont = New Font(AxisFont, AxisFontSize)

            .ChartAreas.Item("Default").AxisX.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
            .ChartAreas.Item("Default").AxisX2.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
            .ChartAreas.Item("Default").AxisY.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
            .ChartAreas.Item("Default").AxisY2.LabelStyle.Font = New Font(AxisFont, AxisFontSize)

            .ChartAreas.Item("Default").CursorX.IsUserSelectionEnabled = True
            .ChartAreas.Item("Default").CursorX.IsUserSelectionEnabled = True
            .ChartAreas.Item("Default").CursorY.IsUserSelectionEnabled = True
            .ChartAreas.Item("Default").CursorY.IsUserSelectionEnabled = True
            ' The cursor and range selection snap to steps of 0.01 in axis units on both X and Y.
            .ChartAreas.Item("Default").CursorX.Interval = 0.01
            .ChartAreas.Item("Default").CursorY.Interval = 0.01

            ' Turning off IsStartedFromZero lets the automatic scale fit the data range instead of
            ' stretching down to zero; for example, pressures between 3000 and 3500 fill the plot
            ' instead of occupying its top seventh.
            .ChartAreas.Item("Default").AxisX.IsStartedFromZero = False
            .ChartAreas.Item("Default").AxisX2.IsStartedFromZero = False
            .ChartAreas.Item("Default").AxisY.IsStartedFromZero = False
            .ChartAreas.Item("Default").AxisY2.IsStartedFromZero = False
            ' Reversed Y axes put the smallest value at the top and larger values lower down, so
            ' depth increases down the plot.
            .ChartAreas.Item("Default").AxisY.IsReversed = True
            .ChartAreas.Item("Default").AxisY2.IsReversed = True

            ' Only X, X2 and Y are made zoomable here; a NaN SmallScrollMinSize leaves the small
            ' scroll step to the chart's automatic choice.
            .ChartAreas.Item("Default").AxisX.ScaleView.Zoomable = True
            .ChartAreas.Item("Default").AxisX2.ScaleView.Zoomable = True
            .ChartAreas.Item("Default").AxisY.ScaleView.Zoomable = True
            .ChartAreas.Item("Default").AxisX.ScaleView.SmallScrollMinSize = Double.NaN
            .ChartAreas.Item("Default").AxisX2.ScaleView.SmallScrollMinSize = Double.NaN
            .ChartAreas.Item("Default").AxisY.ScaleView.SmallScrollMinSize = Double.NaN

            ' Draws the zoom scroll bars inside the plot area instead of outside it, so showing
            ' them doesn't shift the plot.
            .ChartAreas.Item("Default").AxisX.ScrollBar.IsPositionedInside = True
            .ChartAreas.Item("Default").AxisX2.ScrollBar.IsPositionedInside = True
            .ChartAreas.Item("Default").AxisY.ScrollBar.IsPositionedInside = True

            ' A NaN Minimum or Maximum puts the depth axes back on automatic scaling and clears
            ' any fixed limits set earlier, so each call starts from the data's own range.
            .ChartAreas.Item("Default").AxisY.Minimum = Double.NaN
            .ChartAreas.Item("Default").AxisY2.Minimum = Double.NaN
            .ChartAreas.Item("Default").AxisY.Maximum = Double.NaN
            .ChartAreas.Item("Default").AxisY2.Maximum = Double.NaN

            ' The two branches cover both values of SeperateLogChart, so exactly one layout is
            ' applied on every call.
            If Not SeperateLogChart Then
                ' With ChartArea1 hidden, Default lays out both its outer position and its inner
                ' plot automatically and shows its own depth axis and title.
                .ChartAreas.Item("ChartArea1").Visible = False
                .ChartAreas.Item("Default").Position.Auto = True
                .ChartAreas.Item("Default").InnerPlotPosition.Auto = True

                .ChartAreas.Item("Default").AxisX.IsMarginVisible = True
                .ChartAreas.Item("Default").AxisY.LabelStyle.IsEndLabelVisible = True
                .ChartAreas.Item("Default").AxisY.Enabled = AxisEnabled.True
                .ChartAreas.Item("Default").AxisX.Title = My.Settings.PressureAxisTitle
                .ChartAreas.Item("Default").AxisY.Title = My.Settings.DepthAxisTitle
            ElseIf SeperateLogChart Then
                .ChartAreas.Item("ChartArea1").Visible = True
                ' Horizontal alignment with ChartArea1 under AreaAlignmentStyles.All lines up the
                ' plot positions, axis views and cursors of the side-by-side areas, so a depth on
                ' the left strip sits level with the same depth in the plot.
                .ChartAreas.Item("Default").AlignmentOrientation = DataVisualization.Charting.AreaAlignmentOrientations.Horizontal
                .ChartAreas.Item("Default").AlignmentStyle = DataVisualization.Charting.AreaAlignmentStyles.All
                .ChartAreas.Item("Default").AlignWithChartArea = "ChartArea1"
                .ChartAreas.Item("Default").Position.Auto = True
                .ChartAreas.Item("Default").InnerPlotPosition.Auto = True
                .ChartAreas.Item("Default").AxisX.IsMarginVisible = False
                .ChartAreas.Item("Default").AxisY.LabelStyle.IsEndLabelVisible = False
                ' Default's Y axis is switched off and its title cleared, and ChartArea1 carries
                ' the depth title, so depth labels appear only once, on the left strip.
                .ChartAreas.Item("Default").AxisY.Enabled = AxisEnabled.False
                .ChartAreas.Item("Default").AxisX.Title = My.Settings.PressureAxisTitle
                .ChartAreas.Item("Default").AxisY.Title = ""
                .ChartAreas.Item("ChartArea1").AxisY.Title = My.Settings.DepthAxisTitle
                ' Positions are percentages of the chart's size; with LogAreaWidth1 of 20,
                ' ChartArea1 spans X 2 to 22 and Default spans X 23 to 100, so there is a 1% gap
                ' between them, and both run from Y 8 to 98.
                .ChartAreas.Item("ChartArea1").Position.X = 2.0F
                .ChartAreas.Item("ChartArea1").Position.Y = 8.0F
                .ChartAreas.Item("ChartArea1").Position.Width = LogAreaWidth1
                .ChartAreas.Item("ChartArea1").Position.Height = 90.0F
                .ChartAreas.Item("Default").Position.X = 3.0 + LogAreaWidth1
                .ChartAreas.Item("Default").Position.Y = 8.0F
                .ChartAreas.Item("Default").Position.Width = 97.0 - LogAreaWidth1
                .ChartAreas.Item("Default").Position.Height = 90.0F

                'ChartArea1 = EZLOG
                'Default = PLOT
                If Transparent Then
                    ' ChartArea1's background follows the same Transparent rule as Default's, so
                    ' the two areas look like one panel.
                    .ChartAreas.Item("ChartArea1").BackColor = Color.Transparent
                    .ChartAreas.Item("ChartArea1").BackSecondaryColor = Color.Transparent
                    .ChartAreas.Item("ChartArea1").BackGradientStyle = DataVisualization.Charting.GradientStyle.None
                Else
                    .ChartAreas.Item("ChartArea1").BackColor = ChartChartBackColor
                    .ChartAreas.Item("ChartArea1").BackSecondaryColor = ChartBackGradientEndColor
                    .ChartAreas.Item("ChartArea1").BackGradientStyle = ChartChartBackGradientType
                End If
                ' ChartArea1 gets only primary-axis styling, and in this block its label format is
                ' set on the Y axis alone.
                .ChartAreas.Item("ChartArea1").AxisX.TitleForeColor = ChartAxisLabelColor
                .ChartAreas.Item("ChartArea1").AxisY.TitleForeColor = ChartAxisLabelColor
                .ChartAreas.Item("ChartArea1").AxisX.LabelStyle.ForeColor = ChartAxisLabelColor
                .ChartAreas.Item("ChartArea1").AxisY.LabelStyle.ForeColor = ChartAxisLabelColor
                .ChartAreas.Item("ChartArea1").AxisY.LabelStyle.Format = "F" & AxisUnits
                .ChartAreas.Item("ChartArea1").AxisX.LineColor = ChartAxisXLineColor
                .ChartAreas.Item("ChartArea1").AxisY.LineColor = ChartAxisYLineColor
                .ChartAreas.Item("ChartArea1").AxisX.MajorGrid.LineColor = ChartAxisXMajorGridLineColor
                .ChartAreas.Item("ChartArea1").AxisY.MajorGrid.LineColor = ChartAxisYMajorGridLineColor
                .ChartAreas.Item("ChartArea1").AxisX.LineDashStyle = ChartAxisXLineStyle
                .ChartAreas.Item("ChartArea1").AxisY.LineDashStyle = ChartAxisYLineStyle
                .ChartAreas.Item("ChartArea1").AxisX.MajorGrid.LineDashStyle = ChartAxisXMajorGridLineStyle
                .ChartAreas.Item("ChartArea1").AxisY.MajorGrid.LineDashStyle = ChartAxisYMajorGridLineStyle
                .ChartAreas.Item("ChartArea1").AxisX.LineWidth = ChartAxisXLineWidth
                .ChartAreas.Item("ChartArea1").AxisY.LineWidth = ChartAxisYLineWidth
                .ChartAreas.Item("ChartArea1").AxisX.MajorGrid.LineWidth = ChartAxisXMajorGridLineWidth
                .ChartAreas.Item("ChartArea1").AxisY.MajorGrid.LineWidth = ChartAxisYMajorGridLineWidth
                .ChartAreas.Item("ChartArea1").ShadowOffset = ChartShadowOffset
                .ChartAreas.Item("ChartArea1").AxisX.ScrollBar.BackColor = Color.FromName("Control")
                .ChartAreas.Item("ChartArea1").AxisX.ScrollBar.ButtonColor = Color.FromName("ControlDark")
                .ChartAreas.Item("ChartArea1").AxisX.ScrollBar.LineColor = ChartAxisXLineColor
                .ChartAreas.Item("ChartArea1").AxisY.ScrollBar.BackColor = Color.FromName("Control")
                .ChartAreas.Item("ChartArea1").AxisY.ScrollBar.ButtonColor = Color.FromName("ControlDark")
                .ChartAreas.Item("ChartArea1").AxisY.ScrollBar.LineColor = ChartAxisYLineColor
                .ChartAreas.Item("ChartArea1").IsSameFontSizeForAllAxes = True
                .ChartAreas.Item("ChartArea1").AxisX.TitleFont = New Font(AxisFont, AxisFontSize)
                .ChartAreas.Item("ChartArea1").AxisY.TitleFont = New Font(AxisFont, AxisFontSize)
                .ChartAreas.Item("ChartArea1").AxisX.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
                .ChartAreas.Item("ChartArea1").AxisY.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
                .ChartAreas.Item("ChartArea1").AxisX.IsStartedFromZero = False
                .ChartAreas.Item("ChartArea1").AxisY.IsStartedFromZero = False
                ' ChartArea1's Y axis is reversed as Default's is, so depth runs in the same
                ' direction in both areas.
                .ChartAreas.Item("ChartArea1").AxisY.IsReversed = True
                .ChartAreas.Item("ChartArea1").AxisX.IsMarginVisible = False

                ' NaN limits return the strip's depth axis to automatic scaling on each call, as
                ' is done for Default above.
                .ChartAreas.Item("ChartArea1").AxisY.Minimum = Double.NaN
                .ChartAreas.Item("ChartArea1").AxisY.Maximum = Double.NaN

                ' Staggered auto-fit lets X labels alternate between two rows, which helps them
                ' fit when the strip is narrow.
                .ChartAreas.Item("ChartArea1").AxisX.IsLabelAutoFit = True
                .ChartAreas.Item("ChartArea1").AxisX.LabelAutoFitStyle = DataVisualization.Charting.LabelAutoFitStyles.StaggeredLabels
            End If
            ' The legend's shadow matches the chart areas' shadow offset, and its font comes from
            ' separate legend settings, not the axis font.
            .Legends.Item("Default").ShadowOffset = ChartShadowOffset
            .Legends.Item("Default").Font = New Font(LegendFont, LegendFontSize)
            .Legends.Item("Default").Position.Auto = True
            ' The string comparisons are exact and case-sensitive, so any value other than "Row"
            ' or "Column", including an empty string, gives a Table legend.
            If LegendType = "Row" Then
                .Legends.Item("Default").LegendStyle = DataVisualization.Charting.LegendStyle.Row
            ElseIf LegendType = "Column" Then
                .Legends.Item("Default").LegendStyle = DataVisualization.Charting.LegendStyle.Column
            Else
                .Legends.Item("Default").LegendStyle = DataVisualization.Charting.LegendStyle.Table
            End If
            ' Any LegendDock value other than "Top", "Bottom" or "Left" docks the legend on the
            ' right.
            If LegendDock = "Top" Then
                .Legends.Item("Default").Docking = DataVisualization.Charting.Docking.Top
            ElseIf LegendDock = "Bottom" Then
                .Legends.Item("Default").Docking = DataVisualization.Charting.Docking.Bottom
            ElseIf LegendDock = "Left" Then
                .Legends.Item("Default").Docking = DataVisualization.Charting.Docking.Left
            Else
                .Legends.Item("Default").Docking = DataVisualization.Charting.Docking.Right
            End If
            ' Any LegendAlign value other than "Near" or "Center" aligns the legend Far.
            If LegendAlign = "Near" Then
                .Legends.Item("Default").Alignment = StringAlignment.Near
            ElseIf LegendAlign = "Center" Then
                .Legends.Item("Default").Alignment = StringAlignment.Center
            Else
                .Legends.Item("Default").Alignment = StringAlignment.Far
            End If
            ' Naming the "Default" area in InsideChartArea draws the legend over that plot area,
            ' while an empty string places it outside the chart areas at its docking position.
            If LegendPlace = "Inside" Then
                .Legends.Item("Default").InsideChartArea = "Default"
            Else : .Legends.Item("Default").InsideChartArea = ""
            End If
            .Legends.Item("Default").BorderColor = Color.Black
            .Legends.Item("Default").BorderWidth = 1
            .Legends.Item("Default").BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid
        End With
    End Sub
End Class
