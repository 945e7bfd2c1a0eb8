' Converts the coning inputs between oilfield and metric units, styles and fills the
' watercut-versus-time chart, and locks or unlocks some inputs depending on the calculation
' option. ConingUnits rewrites existing text-box values in place and blanks the result boxes.
' InitChartSettings applies the shared appearance settings to chartMain, and InitChartMain then
' sets finer cursor, label and scroll steps; where both set the same property, whichever runs
' later wins. chartMain_AddXY rebuilds the plotted series from the calculated arrays and any
' measured points. The axis scroll-bar handler resets the zoom on both axes together.
Imports System.Windows.Forms.DataVisualization.Charting

Partial Friend Class frmWConing
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' Declared Public WithEvents so that Handles clauses on this form can attach to them; the text
    ''' boxes below hold the input values that ConingUnits rescales when the unit system changes.
    ''' </summary>
    Public WithEvents lblBreakthrough As DevComponents.DotNetBar.LabelX
    Public WithEvents lblCritRate As DevComponents.DotNetBar.LabelX
    Public WithEvents txtOilZone As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtWatUw As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtOilFlowRate As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtWatBw As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtDrainageRadius As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtEPkrw As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtWellRadius As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtThickness As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtPoro As DevComponents.DotNetBar.Controls.TextBoxX

    ''' <summary>
    ''' Any AppUnits value other than "Oilfield" takes the metric branch. Each non-empty box is
    ''' parsed with styles and curC, converted, and written back, so the box text is the only stored
    ''' copy of the value. Empty boxes stay empty, and text that cannot be parsed makes Double.Parse
    ''' throw.
    ''' </summary>
    Private Sub ConingUnits(ByVal AppUnits As String)
        If AppUnits = "Oilfield" Then
            lblPerf.Text = "Perforated Interval, ft"
            ' Metric to oilfield lengths divide by feettometre and keep four decimals. The metric
            ' branch multiplies and mostly keeps two, so each switch to metric rounds lengths to
            ' 0.01 m.
            If txtPerf.Text <> "" Then
                ' Format with "N4" can insert group separators, for example "1,234.5678".
                ' Converting back therefore depends on styles and curC accepting those separators.
                txtPerf.Text = Format((Double.Parse(txtPerf.Text, styles, curC)) / feettometre, "N4")
            End If

            lblOilZone.Text = "Thickness of Oil Zone, ft"
            If txtOilZone.Text <> "" Then
                txtOilZone.Text = Format((Double.Parse(txtOilZone.Text, styles, curC)) / feettometre, "N4")
            End If

            lblThickness.Text = "Total Thickness, ft"
            If txtThickness.Text <> "" Then
                txtThickness.Text = Format((Double.Parse(txtThickness.Text, styles, curC)) / feettometre, "N4")
            End If

            lblWellRadius.Text = "Wellbore Radius, ft"
            If txtWellRadius.Text <> "" Then
                txtWellRadius.Text = Format((Double.Parse(txtWellRadius.Text, styles, curC)) / feettometre, "N4")
            End If

            lblDrainageRadius.Text = "Drainage Boundary Radius, ft"
            If txtDrainageRadius.Text <> "" Then
                txtDrainageRadius.Text = Format((Double.Parse(txtDrainageRadius.Text, styles, curC)) / feettometre, "N4")
            End If

            ' Only the labels change for formation volume factors. They are ratios of reservoir
            ' volume to stock-tank volume, so the number is the same in both systems.
            lblOilBo.Text = "Oil FVF, Bo rb/stb"
            lblWatBw.Text = "Water FVF, Bo rb/stb"

            lblOilFlowRate.Text = "Oil Flow Rate, bbl/d"
            ' Worked example: 100 m³/d × 6.2898104115282 = 628.98104… bbl/d, which "N2" shows as
            ' "628.98".
            If txtOilFlowRate.Text <> "" Then
                txtOilFlowRate.Text = Format((Double.Parse(txtOilFlowRate.Text, styles, curC)) * 6.2898104115282, "N2")
            End If

            ' The computed critical rates and breakthrough-time captions are not converted. The
            ' result boxes are blanked so that no value in the old units stays on screen, and a
            ' new calculation must refill them.
            grpCritRate.Text = "Critical Flow Rate, bbl/d"
            txtCritRate1.Text = ""
            txtCritRate2.Text = ""
            txtCritRate3.Text = ""
            txtCritRate4.Text = ""
            txtCritRate5.Text = ""
            lblCritRate.Text = "Critical Flow Rate" & vbCrLf & "bbl/d"
            txtCritRateSC.Text = ""
            txtCritRateBJ.Text = ""
            ' The breakthrough caption stays in days in both branches because time does not depend
            ' on the unit system.
            lblBreakthrough.Text = "Breakthrough Time" & vbCrLf & "days"

        Else

            lblPerf.Text = "Perforated Interval, m"
            If txtPerf.Text <> "" Then
                ' Worked example: 20 ft becomes 20 × feettometre, then is rounded to two decimals.
                ' Switching back divides that rounded figure, so repeated switching can drift in
                ' the last digits.
                txtPerf.Text = Format((Double.Parse(txtPerf.Text, styles, curC)) * feettometre, "N2")
            End If

            lblOilZone.Text = "Thickness of Oil Zone, m"
            If txtOilZone.Text <> "" Then
                txtOilZone.Text = Format((Double.Parse(txtOilZone.Text, styles, curC)) * feettometre, "N2")
            End If

            lblWellRadius.Text = "Wellbore Radius, m"
            If txtWellRadius.Text <> "" Then
                ' The wellbore radius keeps four decimals in both directions, unlike the other
                ' lengths. A small radius such as a fraction of a metre would lose most of its
                ' digits at "N2".
                txtWellRadius.Text = Format((Double.Parse(txtWellRadius.Text, styles, curC)) * feettometre, "N4")
            End If

            lblThickness.Text = "Total Thickness, m"
            If txtThickness.Text <> "" Then
                txtThickness.Text = Format((Double.Parse(txtThickness.Text, styles, curC)) * feettometre, "N2")
            End If

            lblDrainageRadius.Text = "Drainage Boundary Radius, m"
            If txtDrainageRadius.Text <> "" Then
                txtDrainageRadius.Text = Format((Double.Parse(txtDrainageRadius.Text, styles, curC)) * feettometre, "N2")
            End If

            lblOilBo.Text = "Oil FVF, Bo rm³/sm³"
            lblWatBw.Text = "Water FVF, Bo rm³/sm³"

            lblOilFlowRate.Text = "Oil Flow Rate, m³/d"
            If txtOilFlowRate.Text <> "" Then
                ' Worked example: 628.98 bbl/d ÷ 6.2898104115282 ≈ 99.9998 m³/d at "N4". The
                ' oilfield value was already rounded to two decimals, so the return trip need not
                ' give back exactly 100.
                txtOilFlowRate.Text = Format((Double.Parse(txtOilFlowRate.Text, styles, curC)) / 6.2898104115282, "N4")
            End If

            grpCritRate.Text = "Critical Flow Rate, m³/d"
            txtCritRate1.Text = ""
            txtCritRate2.Text = ""
            txtCritRate3.Text = ""
            txtCritRate4.Text = ""
            txtCritRate5.Text = ""
            lblCritRate.Text = "Critical Flow Rate" & vbCrLf & "m³/d"
            txtCritRateSC.Text = ""
            txtCritRateBJ.Text = ""
            lblBreakthrough.Text = "Breakthrough Time" & vbCrLf & "days"

        End If

    End Sub

    ''' <summary>
    ''' Applies the shared appearance variables to chartMain. A chart area named "ChartArea1" and a
    ''' legend named "Legend1" must already exist, because every step looks them up by name.
    ''' </summary>
    Private Sub InitChartSettings()
        With chartMain
            .BackColor = ChartBackColor
            .BackSecondaryColor = ChartBackGradientEndColor
            .BackGradientStyle = ChartBackGradientType
            ' When Transparent is set, the plot area and the legend drop their own fill, so the
            ' chart's background and gradient show through. Otherwise both take the chart-area
            ' colours and gradient.
            If Transparent = True Then
                .ChartAreas("ChartArea1").BackColor = Color.Transparent
                .ChartAreas("ChartArea1").BackSecondaryColor = Color.Transparent
                .ChartAreas("ChartArea1").BackGradientStyle = GradientStyle.None
                .Legends("Legend1").BackColor = Color.Transparent
                .Legends("Legend1").BackSecondaryColor = Color.Transparent
                .Legends("Legend1").BackGradientStyle = GradientStyle.None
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

            ' The secondary Y axis is given the same line, grid, label and font styling as the
            ' primary Y axis, so it matches if it is ever shown.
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

            ' A new Font object is built for each title and label every time this runs, from the
            ' AxisFont name and AxisFontSize.
            .ChartAreas("ChartArea1").AxisX.TitleFont = New System.Drawing.Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.TitleFont = New System.Drawing.Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY2.TitleFont = New System.Drawing.Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisX.LabelStyle.Font = New System.Drawing.Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Font = New System.Drawing.Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY2.LabelStyle.Font = New System.Drawing.Font(AxisFont, AxisFontSize)
            .BorderColor = ChartBorderColor
            .BorderlineDashStyle = ChartBorderStyle
            .BorderWidth = ChartBorderWidth

            .ChartAreas("ChartArea1").ShadowOffset = ChartShadowOffset
            .Legends("Legend1").ShadowOffset = ChartShadowOffset

            .ChartAreas("ChartArea1").AxisX.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisX.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisX.ScrollBar.LineColor = ChartAxisXLineColor
            .ChartAreas("ChartArea1").AxisY.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.LineColor = ChartAxisYLineColor

            .Legends("Legend1").BorderColor = Color.Black
            .Legends("Legend1").BorderWidth = 1
            .Legends("Legend1").BorderDashStyle = ChartDashStyle.Solid
            .Legends("Legend1").Font = New System.Drawing.Font(LegendFont, LegendFontSize)

            .Legends("Legend1").IsEquallySpacedItems = True
            .Legends("Legend1").IsTextAutoFit = False
            .Legends("Legend1").Position.Auto = True

            ' Any LegendType other than "Row" or "Column", including an empty one, falls through
            ' to a table layout.
            If LegendType = "Row" Then
                .Legends("Legend1").LegendStyle = LegendStyle.Row
            Else
                If LegendType = "Column" Then
                    .Legends("Legend1").LegendStyle = LegendStyle.Column
                Else
                    .Legends("Legend1").LegendStyle = LegendStyle.Table
                End If
            End If
            ' Docking defaults to Right for any value other than Top, Bottom or Left. Likewise,
            ' alignment below defaults to Far for anything other than Near or Center.
            If LegendDock = "Top" Then
                .Legends("Legend1").Docking = Docking.Top
            Else
                If LegendDock = "Bottom" Then
                    .Legends("Legend1").Docking = Docking.Bottom
                Else
                    If LegendDock = "Left" Then
                        .Legends("Legend1").Docking = Docking.Left
                    Else
                        .Legends("Legend1").Docking = Docking.Right
                    End If
                End If
            End If
            If LegendAlign = "Near" Then
                .Legends("Legend1").Alignment = System.Drawing.StringAlignment.Near
            Else
                If LegendAlign = "Center" Then
                    .Legends("Legend1").Alignment = System.Drawing.StringAlignment.Center
                Else
                    .Legends("Legend1").Alignment = System.Drawing.StringAlignment.Far
                End If
            End If

            ' An empty InsideChartArea places the legend outside the plot area. "Inside" draws it
            ' over ChartArea1.
            If LegendPlace = "Inside" Then
                .Legends("Legend1").InsideChartArea = "ChartArea1"
            Else
                .Legends("Legend1").InsideChartArea = ""
            End If

            .ChartAreas("ChartArea1").AxisX.RoundAxisValues()
            .ChartAreas("ChartArea1").AxisY.RoundAxisValues()
            ' The Y axis is fixed from 0 to 1 because it shows watercut as a fraction. An interval
            ' of 0.1 gives eleven gridlines and labels, from 0.0 to 1.0.
            .ChartAreas("ChartArea1").AxisY.Minimum = 0
            .ChartAreas("ChartArea1").AxisY.Maximum = 1.0
            .ChartAreas("ChartArea1").AxisY.Interval = 0.1
            ' These cursor steps are coarse defaults; InitChartMain replaces them with 0.0001 if
            ' it runs afterwards.
            .ChartAreas("ChartArea1").CursorX.Interval = 0.1
            .ChartAreas("ChartArea1").CursorY.Interval = 0.01
            .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F2"
            .ChartAreas("ChartArea1").AxisY.Title = "Watercut (fraction)"
            .ChartAreas("ChartArea1").AxisX.Title = "Time (days)"

            .ChartAreas("ChartArea1").Position.Auto = True
            .ChartAreas("ChartArea1").InnerPlotPosition.Auto = True
            ' User selection on both cursors, together with the Zoomable scale views below, lets a
            ' drag select a rectangle that zooms the view.
            .ChartAreas("ChartArea1").CursorX.IsUserSelectionEnabled = True
            .ChartAreas("ChartArea1").CursorX.IsUserEnabled = True
            .ChartAreas("ChartArea1").CursorY.IsUserSelectionEnabled = True
            .ChartAreas("ChartArea1").CursorY.IsUserEnabled = True

            .ChartAreas("ChartArea1").AxisX.IsStartedFromZero = True
            .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = True
            .ChartAreas("ChartArea1").AxisX.IsMarginVisible = True

            .ChartAreas("ChartArea1").AxisX.ScaleView.Zoomable = True
            .ChartAreas("ChartArea1").AxisY.ScaleView.Zoomable = True

            ' The scroll bars appear only once a zoom is active and are drawn inside the plot
            ' area, so they take no extra margin.
            .ChartAreas("ChartArea1").AxisX.ScrollBar.IsPositionedInside = True
            .ChartAreas("ChartArea1").AxisY.ScrollBar.IsPositionedInside = True

            .AntiAliasing = AntiAliasingStyles.All

        End With
    End Sub

    ''' <summary>
    ''' Refines the settings from InitChartSettings for the plotted results. The cursors snap to
    ''' 0.0001 instead of 0.1 or 0.01, Y labels show three decimals, and one scroll step moves the
    ''' view by 0.01 axis units.
    ''' </summary>
    Private Sub InitChartMain()
        With chartMain
            .ChartAreas("ChartArea1").AxisX.RoundAxisValues()
            .ChartAreas("ChartArea1").AxisY.RoundAxisValues()
            .ChartAreas("ChartArea1").AxisY.Minimum = 0
            .ChartAreas("ChartArea1").AxisY.Maximum = 1.0

            .ChartAreas("ChartArea1").CursorX.Interval = 0.0001
            .ChartAreas("ChartArea1").CursorY.Interval = 0.0001
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F3"

            .ChartAreas("ChartArea1").AxisX.ScaleView.SmallScrollSize = 0.01
            .ChartAreas("ChartArea1").AxisY.ScaleView.SmallScrollSize = 0.01
            .ChartAreas("ChartArea1").AxisX.ScaleView.SmallScrollMinSize = 0.01
            .ChartAreas("ChartArea1").AxisY.ScaleView.SmallScrollMinSize = 0.01

        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the chart from scratch on each call. Each series is first removed by name, because
    ''' adding a series whose name is already present would fail, and stale points would otherwise
    ''' remain.
    ''' </summary>
    Private Sub chartMain_AddXY()

        With chartMain
            If .Series.IndexOf("Sobocinski & Cornelius") > -1 Then
                .Series.RemoveAt(.Series.IndexOf("Sobocinski & Cornelius"))
            End If
            If .Series.IndexOf("Bournazel & Jeanson") > -1 Then
                .Series.RemoveAt(.Series.IndexOf("Bournazel & Jeanson"))
            End If
            If .Series.IndexOf("Actual") > -1 Then
                .Series.RemoveAt(.Series.IndexOf("Actual"))
            End If

            .Series.Add("Sobocinski & Cornelius")
            .Series.Add("Bournazel & Jeanson")

            .Series("Sobocinski & Cornelius").IsVisibleInLegend = True
            .Series("Sobocinski & Cornelius").ChartType = DataVisualization.Charting.SeriesChartType.Line
            .Series("Sobocinski & Cornelius").MarkerStyle = SelectMarkerSC
            .Series("Sobocinski & Cornelius").BorderWidth = 2
            .Series("Sobocinski & Cornelius").Color = SelectColorSC

            .Series("Bournazel & Jeanson").IsVisibleInLegend = True
            .Series("Bournazel & Jeanson").ChartType = DataVisualization.Charting.SeriesChartType.Line
            .Series("Bournazel & Jeanson").BorderWidth = 2
            .Series("Bournazel & Jeanson").MarkerStyle = SelectMarkerBJ
            .Series("Bournazel & Jeanson").Color = SelectColorBJ

            .Series("Sobocinski & Cornelius").MarkerSize = MarkerSize
            .Series("Bournazel & Jeanson").MarkerSize = MarkerSize

            ' The loop reads indices 1 to 40, so timeSOBO, timeBOR and fwcalc must each have at
            ' least 41 elements. Both correlation curves share the same watercut values (fwcalc)
            ' and differ only in their time values. Each point is therefore a (time, watercut)
            ' pair, for example (timeSOBO(5), fwcalc(5)).
            For i As Integer = 1 To 40
                .Series("Sobocinski & Cornelius").Points.AddXY(timeSOBO(i), fwcalc(i))
                .Series("Bournazel & Jeanson").Points.AddXY(timeBOR(i), fwcalc(i))
            Next

            ' The measured-data series is created only when measured points exist. Because any
            ' earlier copy was removed above, setting NoNpPoints to zero clears the old measured
            ' points from the chart.
            If NoNpPoints > 0 Then

                .Series.Add("Actual")
                .Series("Actual").IsVisibleInLegend = True
                .Series("Actual").MarkerStyle = SelectMarkerAct
                .Series("Actual").ChartType = DataVisualization.Charting.SeriesChartType.Point
                .Series("Actual").BorderWidth = 2
                .Series("Actual").MarkerSize = MarkerSize
                .Series("Actual").Color = SelectColorAct

                ' ActTime and ActWatercut are read from index 1 to NoNpPoints, so both arrays must
                ' reach at least that index.
                For i As Integer = 1 To NoNpPoints
                    .Series("Actual").Points.AddXY(ActTime(i), ActWatercut(i))
                Next
            End If

            .Invalidate()
            ' ResetAutoValues makes the chart recompute automatic axis ranges for the new data.
            ' The Y range stays 0 to 1 because it was set explicitly.
            .ResetAutoValues()
            .Refresh()
            .Visible = True
            ' The series visibility flags are applied after the points are filled. A hidden
            ' correlation curve still holds its data and can be shown by toggling Enabled alone.
            ' The measured series has no such flag and is always shown when present.
            .Series("Bournazel & Jeanson").Enabled = DispBJ
            .Series("Sobocinski & Cornelius").Enabled = DispSC
        End With

        chartMain.Visible = True

    End Sub

    ''' <summary>
    ''' Taking over the zoom-reset button makes one click restore the X and Y views together, rather
    ''' than only the axis whose scroll bar was clicked. IsHandled stops the chart's default
    ''' handling of that click.
    ''' </summary>
    Private Sub ChartMain_AxisScrollBarClicked(sender As Object, e As System.Windows.Forms.DataVisualization.Charting.ScrollBarEventArgs) Handles chartMain.AxisScrollBarClicked
        If e.ButtonType = DataVisualization.Charting.ScrollBarButtonType.ZoomReset Then
            e.IsHandled = True
            With chartMain
                .ChartAreas("ChartArea1").AxisX.ScaleView.ZoomReset()
                .ChartAreas("ChartArea1").AxisY.ScaleView.ZoomReset()
            End With
        End If
    End Sub

    ''' <summary>
    ''' When option 0 is checked, the five inputs below are disabled and greyed with the Control
    ''' colour. Unchecking re-enables them and restores the Window background. Their text is kept
    ''' either way, and ConingUnits still converts the disabled oil-rate value.
    ''' </summary>
    Private Sub optCalculate0_CheckedChanged(sender As Object, e As EventArgs) Handles optCalculate0.CheckedChanged
        If optCalculate0.Checked Then
            lblPoro.Enabled = False
            txtPoro.Enabled = False
            txtPoro.BackColor = SystemColors.Control
            lblEPkrw.Enabled = False
            txtEPkrw.Enabled = False
            txtEPkrw.BackColor = SystemColors.Control
            lblWatBw.Enabled = False
            txtWatBw.Enabled = False
            txtWatBw.BackColor = SystemColors.Control
            lblWatUw.Enabled = False
            txtWatUw.Enabled = False
            txtWatUw.BackColor = SystemColors.Control
            lblOilFlowRate.Enabled = False
            txtOilFlowRate.Enabled = False
            txtOilFlowRate.BackColor = SystemColors.Control

        Else
            lblPoro.Enabled = True
            txtPoro.Enabled = True
            txtPoro.BackColor = SystemColors.Window
            lblEPkrw.Enabled = True
            txtEPkrw.Enabled = True
            txtEPkrw.BackColor = SystemColors.Window
            lblWatBw.Enabled = True
            txtWatBw.Enabled = True
            txtWatBw.BackColor = SystemColors.Window
            lblWatUw.Enabled = True
            txtWatUw.Enabled = True
            txtWatUw.BackColor = SystemColors.Window
            lblOilFlowRate.Enabled = True
            txtOilFlowRate.Enabled = True
            txtOilFlowRate.BackColor = SystemColors.Window
        End If
    End Sub

End Class
