' Builds and styles a prediction chart for the chemical flood form and provides a two-dimensional
' table lookup with linear interpolation. InitChartSettings copies chart-wide colours, fonts,
' borders and legend layout from the shared _Shared settings onto any chart that has a chart area
' and a legend named "Default". chartPrediction_AddXY first calls InitChartPrediction, which sets
' up date-based axes and loads series colours from My.Settings into _Shared. It then rebuilds a
' "Rate" column series and a "Cumulative" line series from the 1-based Report arrays for the first
' ReportPoints entries. InitChartPrediction2 applies the same colour loading but sets up a numeric
' X axis instead of a dated one. TODINT uses no chart state; it interpolates a value from xs, ys
' and f and writes it to intValue.
Option Strict Off
Option Explicit On
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Windows.Forms.DataVisualization.Charting
Partial Friend Class frmChemicalFlood
	Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' Writes its result only to intValue; the function itself returns nothing. xs and ys are read
    ''' from index 1 to nx and ny, and index 0 is never read, so f(i, j) belongs to the point
    ''' (xs(i), ys(j)). Outside the table on the low side, the value is held at the first row or
    ''' column. No bracketing interval on the high side leaves intValue as the caller passed it.
    ''' </summary>
    Public Function TODINT(ByVal xarg As Double, ByVal yarg As Double, ByVal nx As Double, ByVal ny As Double, ByVal xs() As Double, ByVal ys() As Double, ByVal f(,) As Double, ByRef intValue As Double)
        Dim alp1, alp2, i, j As Double
        ' nn and mm keep the indices i and j at which the search stopped; each is the first table
        ' entry lying beyond the argument.
        Dim nn, mm As Double

        ' The sign (+1 or -1) of xs(2) - xs(1) decides whether xs is read as increasing or
        ' decreasing, so xs(1) and xs(2) must differ. The same holds for ys with sys.
        Dim sxs As Double
        ' If xs(1) equals xs(2), sxs is 0/0, which gives NaN, so every sign test below is false
        ' and intValue is never assigned.
        Dim sys As Double
        '-----------------------------------------------------------
        '      C*****From table lookup - two dimensional*******************
        '      IMPLICIT REAL*8(A-H,O-Z)
        '      DIMENSION XS(*), YS(*), F(20,20)
        '-----------------------------------------------------------
        ' Is XS increasing or decreasing?
        sxs = (xs(2) - xs(1)) / Math.Abs(xs(2) - xs(1))
        ' Is YS increasing or decreasing?
        sys = (ys(2) - ys(1)) / Math.Abs(ys(2) - ys(1))
        ' Takes the first i where xarg lies strictly before xs(i) in the table's direction, so
        ' xs(i-1) <= xarg < xs(i) when increasing. An exact hit on xs(k) matches at k+1 with alp1
        ' = 0, which gives row k's value. If xarg is at or beyond xs(nx), no i matches and
        ' intValue is left unchanged.
        For i = 1 To nx
            nn = i
            ' Is x(i-1)+eps < xarg <= x(i) for XS increasing or x(i-1)+eps > xarg => x(i) for XS decreasing?
            If ((xarg - xs(i)) * sxs < 0) Then
                ' Same search in y. The test does not depend on i, so if no j matches here, no
                ' later i finds one either, and the loops end without setting intValue.
                For j = 1 To ny
                    mm = j
                    ' Is y(j-1)+eps < yarg <= y(j) for YS increasing or y(j-1)+eps > yarg => y(j) for YS decreasing?
                    If ((yarg - ys(j)) * sys < 0) Then
                        i = nn
                        j = mm
                        ' xarg lies before xs(1), so x is held at xs(1) and only row 1 of f is
                        ' used. If yarg is also before ys(1), the result is the corner f(1,1).
                        If (nn <= 1) Then
                            intValue = f(1, 1)
                            If (mm <= 1) Then
                                Exit Function '60
                            End If

                            ' Example: ys(1) = 0 and ys(2) = 100 with yarg = 25 stops at j = 2,
                            ' giving alp2 = 0.25 and intValue = f(1,1) + 0.25 * (f(1,2) - f(1,1)).
                            alp2 = (yarg - ys(CInt(j - 1))) / (ys(j) - ys(CInt(j - 1)))
                            intValue = f(1, CInt(j - 1)) + alp2 * (f(1, j) - f(1, CInt(j - 1)))
                            Exit Function '60
                        End If

                        ' x is inside the table but yarg lies before ys(1), so y is held at ys(1)
                        ' and the value is interpolated along column 1 only.
                        If (mm <= 1) Then
                            alp1 = (xarg - xs(CInt(i - 1))) / (xs(i) - xs(CInt(i - 1)))
                            intValue = f(CInt(i - 1), 1) + alp1 * (f(i, 1) - f(CInt(i - 1), 1))
                            Exit Function '60
                        End If

                        ' Reached only if nn were past nx, which the loop never gives, so a match
                        ' at i = nx goes on to the interpolation below. Here x would be taken as
                        ' xs(nx) and only y interpolated along row nx. This test comes after the mm <= 1 case, so
                        ' when yarg is before ys(1) the x interpolation above is used instead.
                        If (nn > nx) Then
                            intValue = f(nx, ny)
                            If (mm >= ny) Then
                                Exit Function '60
                            End If

                            alp2 = (yarg - ys(CInt(j - 1))) / (ys(j) - ys(CInt(j - 1)))
                            intValue = f(nx, CInt(j - 1)) + alp2 * (f(nx, j) - f(nx, CInt(j - 1)))
                            Exit Function '60
                        End If

                        ' Reached only if mm were past ny, which the loop never gives; y would then
                        ' be taken as ys(ny) and only x interpolated along column ny.
                        If (mm > ny) Then
                            alp1 = (xarg - xs(CInt(i - 1))) / (xs(i) - xs(CInt(i - 1)))
                            intValue = f(CInt(i - 1), ny) + alp1 * (f(i, ny) - f(CInt(i - 1), ny))
                            Exit Function '60
                        End If

                        ' Bilinear weights. Example: xs = 0, 10, 20 with xarg = 15 stops at i = 3
                        ' with alp1 = 0.5, and ys = 0, 100 with yarg = 25 stops at j = 2 with alp2
                        ' = 0.25. That gives 0.375*f(2,1) + 0.125*f(2,2) + 0.375*f(3,1) +
                        ' 0.125*f(3,2). For a decreasing xs = 20, 10, 0 with xarg = 15, i = 2 and
                        ' alp1 = (15-20)/(10-20) = 0.5, so the same weights apply.
                        alp1 = (xarg - xs(CInt(i - 1))) / (xs(i) - xs(CInt(i - 1)))
                        alp2 = (yarg - ys(CInt(j - 1))) / (ys(j) - ys(CInt(j - 1)))
                        intValue = (1 - alp1) * (1 - alp2) * f(CInt(i - 1), CInt(j - 1)) + alp2 * (1 - alp1) * f(CInt(i - 1), j) + alp1 * (1 - alp2) * f(i, CInt(j - 1)) + alp1 * alp2 * f(i, j)

                        ' Leaving here stops later i values from being tested and overwriting the
                        ' result.
                        Exit Function '60
                    End If

                Next j
            End If
        Next i
    End Function

    ''' <summary>
    ''' Applies the appearance held in _Shared to the chart passed in. It looks up its chart area
    ''' and legend by the name "Default", so both must exist under that name. The secondary Y axis
    ''' reuses the primary Y axis's colour, width and dash settings.
    ''' </summary>
    Private Sub InitChartSettings(ByVal ChartName As System.Windows.Forms.DataVisualization.Charting.Chart)
        With ChartName
            .BackColor = _Shared.ChartBackColor
            .BackSecondaryColor = _Shared.ChartBackGradientEndColor
            .BackGradientStyle = _Shared.ChartBackGradientType
            ' When Transparent is set, the chart area and legend drop their own fill so the
            ' chart's own background gradient shows through.
            If _Shared.Transparent = True Then
                .ChartAreas("Default").BackColor = Color.Transparent
                .ChartAreas("Default").BackSecondaryColor = Color.Transparent
                .ChartAreas("Default").BackGradientStyle = DataVisualization.Charting.GradientStyle.None
                .Legends("Default").BackColor = Color.Transparent
                .Legends("Default").BackSecondaryColor = Color.Transparent
                .Legends("Default").BackGradientStyle = DataVisualization.Charting.GradientStyle.None
            Else
                .ChartAreas("Default").BackColor = _Shared.ChartChartBackColor
                .ChartAreas("Default").BackSecondaryColor = _Shared.ChartChartBackGradientEndColor
                .ChartAreas("Default").BackGradientStyle = _Shared.ChartChartBackGradientType
                .Legends("Default").BackColor = _Shared.ChartChartBackColor
                .Legends("Default").BackSecondaryColor = _Shared.ChartChartBackGradientEndColor
                .Legends("Default").BackGradientStyle = _Shared.ChartChartBackGradientType
            End If
            .ChartAreas("Default").AxisX.TitleForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("Default").AxisY.TitleForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("Default").AxisX.LabelStyle.ForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("Default").AxisY.LabelStyle.ForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("Default").AxisX.LineColor = _Shared.ChartAxisXLineColor
            .ChartAreas("Default").AxisY.LineColor = _Shared.ChartAxisYLineColor
            .ChartAreas("Default").AxisX.MajorGrid.LineColor = _Shared.ChartAxisXMajorGridLineColor
            .ChartAreas("Default").AxisY.MajorGrid.LineColor = _Shared.ChartAxisYMajorGridLineColor
            .ChartAreas("Default").AxisX.LineDashStyle = _Shared.ChartAxisXLineStyle
            .ChartAreas("Default").AxisY.LineDashStyle = _Shared.ChartAxisYLineStyle
            .ChartAreas("Default").AxisX.MajorGrid.LineDashStyle = _Shared.ChartAxisXMajorGridLineStyle
            .ChartAreas("Default").AxisY.MajorGrid.LineDashStyle = _Shared.ChartAxisYMajorGridLineStyle
            .ChartAreas("Default").AxisX.LineWidth = _Shared.ChartAxisXLineWidth
            .ChartAreas("Default").AxisY.LineWidth = _Shared.ChartAxisYLineWidth
            .ChartAreas("Default").AxisX.MajorGrid.LineWidth = _Shared.ChartAxisXMajorGridLineWidth
            .ChartAreas("Default").AxisY.MajorGrid.LineWidth = _Shared.ChartAxisYMajorGridLineWidth

            ' AxisY2 has no separate settings and takes every value from the AxisY entries in
            ' _Shared.
            .ChartAreas("Default").AxisY2.LineWidth = _Shared.ChartAxisYLineWidth
            .ChartAreas("Default").AxisY2.MajorGrid.LineWidth = _Shared.ChartAxisYMajorGridLineWidth
            .ChartAreas("Default").AxisY2.TitleForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("Default").AxisY2.LabelStyle.ForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("Default").AxisY2.LineColor = _Shared.ChartAxisYLineColor
            .ChartAreas("Default").AxisY2.MajorGrid.LineColor = _Shared.ChartAxisYMajorGridLineColor
            .ChartAreas("Default").AxisY2.LineDashStyle = _Shared.ChartAxisYLineStyle
            .ChartAreas("Default").AxisY2.MajorGrid.LineDashStyle = _Shared.ChartAxisYMajorGridLineStyle
            .ChartAreas("Default").AxisY2.LineWidth = _Shared.ChartAxisYLineWidth
            .ChartAreas("Default").AxisY2.MajorGrid.LineWidth = _Shared.ChartAxisYMajorGridLineWidth

            ' Each axis title and label gets its own new Font built from the same family name and
            ' size.
            .ChartAreas("Default").AxisX.TitleFont = New Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("Default").AxisY.TitleFont = New Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("Default").AxisY2.TitleFont = New Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("Default").AxisX.LabelStyle.Font = New Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("Default").AxisY.LabelStyle.Font = New Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("Default").AxisY2.LabelStyle.Font = New Font(_Shared.AxisFont, _Shared.AxisFontSize)

            .BorderColor = _Shared.ChartBorderColor
            .BorderlineDashStyle = _Shared.ChartBorderStyle
            .BorderWidth = _Shared.ChartBorderWidth
            .ChartAreas("Default").ShadowOffset = _Shared.ChartShadowOffset
            .Legends("Default").ShadowOffset = _Shared.ChartShadowOffset
            .Legends("Default").BorderColor = Color.Black
            .Legends("Default").BorderWidth = 1
            .Legends("Default").BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid

            .Legends("Default").Font = New Font(_Shared.LegendFont, _Shared.LegendFontSize)
            .Legends("Default").IsEquallySpacedItems = True
            .Legends("Default").IsTextAutoFit = False
            .Legends("Default").Position.Auto = True
            ' Any LegendType other than "Row" or "Column", including an empty value, gives a
            ' table-style legend.
            If _Shared.LegendType = "Row" Then
                .Legends("Default").LegendStyle = DataVisualization.Charting.LegendStyle.Row
            Else
                If _Shared.LegendType = "Column" Then
                    .Legends("Default").LegendStyle = DataVisualization.Charting.LegendStyle.Column
                Else
                    .Legends("Default").LegendStyle = DataVisualization.Charting.LegendStyle.Table
                End If
            End If
            ' Any LegendDock other than "Top", "Bottom" or "Left" docks the legend on the right.
            If _Shared.LegendDock = "Top" Then
                .Legends("Default").Docking = DataVisualization.Charting.Docking.Top
            Else
                If _Shared.LegendDock = "Bottom" Then
                    .Legends("Default").Docking = DataVisualization.Charting.Docking.Bottom
                Else
                    If _Shared.LegendDock = "Left" Then
                        .Legends("Default").Docking = DataVisualization.Charting.Docking.Left
                    Else
                        .Legends("Default").Docking = DataVisualization.Charting.Docking.Right
                    End If
                End If
            End If
            ' Any LegendAlign other than "Near" or "Center" aligns the legend to the far side.
            If _Shared.LegendAlign = "Near" Then
                .Legends("Default").Alignment = System.Drawing.StringAlignment.Near
            Else
                If _Shared.LegendAlign = "Center" Then
                    .Legends("Default").Alignment = System.Drawing.StringAlignment.Center
                Else
                    .Legends("Default").Alignment = System.Drawing.StringAlignment.Far
                End If
            End If

            ' "Inside" draws the legend over the "Default" plot area; an empty chart-area name
            ' places it outside the plot.
            If _Shared.LegendPlace = "Inside" Then
                .Legends("Default").InsideChartArea = "Default"
            Else
                .Legends("Default").InsideChartArea = ""
            End If

            ' Both axes are set to start from zero here; InitChartPrediction later turns this off
            ' for X so dated axes are not stretched back to a zero date.
            .ChartAreas("Default").Position.Auto = True
            .ChartAreas("Default").InnerPlotPosition.Auto = True
            .ChartAreas("Default").AxisX.IsStartedFromZero = True
            .ChartAreas("Default").AxisY.IsStartedFromZero = True
            .ChartAreas("Default").AxisX.IsMarginVisible = True
            .AntiAliasing = DataVisualization.Charting.AntiAliasingStyles.All
        End With

    End Sub

    ''' <summary>
    ''' Prepares ChartPrediction for dated rate and cumulative data and loads the series colours and
    ''' style from My.Settings into _Shared. chartPrediction_AddXY calls it before reading those
    ''' _Shared values.
    ''' </summary>
    Private Sub InitChartPrediction()
        With ChartPrediction
            With .ChartAreas("Default")
                .AxisX.RoundAxisValues()
                .AxisY.RoundAxisValues()

                .AxisX.IsStartedFromZero = False
                .AxisY.IsStartedFromZero = True
                .AxisY2.IsStartedFromZero = False

                ' X values are dates, labelled as month and year, with grid lines and tick marks
                ' placed on month boundaries.
                .AxisX.LabelStyle.Format = "MMM-yyyy"
                .AxisX.MajorGrid.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Months
                .AxisX.MajorTickMark.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Months
            End With
            .Legends("Default").LegendStyle = DataVisualization.Charting.LegendStyle.Row
            ' Generic axis titles; chartPrediction_AddXY replaces them when the series name
            ' matches one of its five cases.
            .ChartAreas("Default").AxisY.Title = "Production / Injection Rate"
            .ChartAreas("Default").AxisY2.Title = "Cumulative"
        End With

        ' Copies saved colours into _Shared each time, so a change to My.Settings shows up on the
        ' next redraw.
        _Shared.SelectColorOilRate = My.Settings.ColorOilRate
        _Shared.SelectColorWaterRate = My.Settings.ColorWaterRate
        _Shared.SelectColorLiquidRate = My.Settings.ColorLiquidRate
        _Shared.SelectColorWatInjRate = My.Settings.ColorWatInjRate
        _Shared.SelectColorCum = My.Settings.ColorCum

        _Shared.SeriesBackGradientType = My.Settings.SeriesBackGradientType
        _Shared.SeriesShadowOffset = My.Settings.SeriesShadowOffset
        _Shared.SeriesEndColor = My.Settings.SeriesEndColor
        _Shared.SeriesBorderColor = My.Settings.SeriesBorderColor
    End Sub
    ''' <summary>
    ''' Redraws ChartPrediction for one quantity chosen by SeriesName ("Oil", "Water", "Liquid",
    ''' "Surfactant" or "Polymer"). Rates go on the primary axis as columns and cumulatives go on
    ''' the secondary axis as a line.
    ''' </summary>
    Private Sub chartPrediction_AddXY(ByVal SeriesName As String)
        Dim i As Integer

        ' Runs before the series are built so the colours and style values read below are current.
        InitChartPrediction()
        ' With no report points, only the axis setup above is applied and any series already on
        ' the chart stay as they are.
        If ReportPoints > 0 Then
            With ChartPrediction
                ' Removing both named series before adding them again drops old points and keeps
                ' each name appearing once in the collection.
                If .Series.IndexOf("Rate") > -1 Then .Series.RemoveAt(.Series.IndexOf("Rate"))
                If .Series.IndexOf("Cumulative") > -1 Then .Series.RemoveAt(.Series.IndexOf("Cumulative"))
                .Series.Add("Rate")
                .Series.Add("Cumulative")
                ' With CalcFrequency other than zero, the rate columns also get a one-pixel border
                ' and a gradient fill from the shared series style.
                If CalcFrequency = 0 Then
                    .Series("Rate").IsVisibleInLegend = True
                    .Series("Rate").ChartType = DataVisualization.Charting.SeriesChartType.Column
                    .Series("Rate").XValueType = DataVisualization.Charting.ChartValueType.Date
                    .Series("Rate").YAxisType = DataVisualization.Charting.AxisType.Primary
                    .Series("Rate").ShadowOffset = _Shared.SeriesShadowOffset
                Else
                    .Series("Rate").IsVisibleInLegend = True
                    .Series("Rate").ChartType = DataVisualization.Charting.SeriesChartType.Column
                    .Series("Rate").BorderWidth = 1
                    .Series("Rate").XValueType = DataVisualization.Charting.ChartValueType.Date
                    .Series("Rate").YAxisType = DataVisualization.Charting.AxisType.Primary
                    .Series("Rate").BackSecondaryColor = _Shared.SeriesEndColor
                    .Series("Rate").BackGradientStyle = _Shared.SeriesBackGradientType
                    .Series("Rate").BorderColor = _Shared.SeriesBorderColor
                    .Series("Rate").ShadowOffset = _Shared.SeriesShadowOffset
                End If
                .Series("Cumulative").IsVisibleInLegend = True
                .Series("Cumulative").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Cumulative").BorderWidth = 2
                .Series("Cumulative").MarkerSize = CType(_Shared.MarkerSize, Integer)
                .Series("Cumulative").XValueType = DataVisualization.Charting.ChartValueType.Date
                ' The cumulative line uses AxisY2 so its much larger totals do not flatten the
                ' rate columns on AxisY.
                .Series("Cumulative").YAxisType = DataVisualization.Charting.AxisType.Secondary
                .Series("Cumulative").ShadowOffset = _Shared.SeriesShadowOffset
                ' A SeriesName outside these five cases leaves both series with default colours
                ' and the generic axis titles, and no points are added below.
                If SeriesName = "Oil" Then
                    .Series("Rate").Color = _Shared.SelectColorOilRate
                    .Series("Cumulative").Color = _Shared.SelectColorCum
                    .ChartAreas("Default").AxisY.Title = "Oil Production Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Oil Production"
                ElseIf SeriesName = "Water" Then
                    .Series("Rate").Color = _Shared.SelectColorWaterRate
                    .Series("Cumulative").Color = _Shared.SelectColorCum
                    .ChartAreas("Default").AxisY.Title = "Water Production Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Water Production"
                ElseIf SeriesName = "Liquid" Then
                    .Series("Rate").Color = _Shared.SelectColorLiquidRate
                    .Series("Cumulative").Color = _Shared.SelectColorCum
                    .ChartAreas("Default").AxisY.Title = "Liquid Production Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Liquid Production"
                ElseIf SeriesName = "Surfactant" Then
                    .Series("Rate").Color = _Shared.SelectColorSurfactantRate
                    .Series("Cumulative").Color = _Shared.SelectColorCum
                    .ChartAreas("Default").AxisY.Title = "Surfactant Injection Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Surfactant Injection"
                ElseIf SeriesName = "Polymer" Then
                    .Series("Rate").Color = _Shared.SelectColorPolymerRate
                    .Series("Cumulative").Color = _Shared.SelectColorCum
                    .ChartAreas("Default").AxisY.Title = "Polymer Injection Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Polymer Injection"
                End If
                ' Reads the 1-based report arrays from index 1 to ReportPoints. Cumulatives are
                ' divided by 1000, so an oil cumulative of 250000 is plotted as 250. Liquid is oil
                ' plus water for both the rate and the cumulative.
                For i = 1 To ReportPoints
                    If SeriesName = "Oil" Then
                        .Series("Rate").Points.AddXY(ReportDates(i), ReportOilRate(i))
                        .Series("Cumulative").Points.AddXY(ReportDates(i), ReportOilCum(i) / 1000)
                    ElseIf SeriesName = "Water" Then
                        .Series("Rate").Points.AddXY(ReportDates(i), ReportWaterRate(i))
                        .Series("Cumulative").Points.AddXY(ReportDates(i), ReportWaterCum(i) / 1000)
                    ElseIf SeriesName = "Liquid" Then
                        .Series("Rate").Points.AddXY(ReportDates(i), ReportOilRate(i) + ReportWaterRate(i))
                        .Series("Cumulative").Points.AddXY(ReportDates(i), (ReportOilCum(i) + ReportWaterCum(i)) / 1000)
                    ElseIf SeriesName = "Surfactant" Then
                        .Series("Rate").Points.AddXY(ReportDates(i), ReportSurfRate(i))
                        .Series("Cumulative").Points.AddXY(ReportDates(i), ReportSurfCum(i) / 1000)
                    ElseIf SeriesName = "Polymer" Then
                        .Series("Rate").Points.AddXY(ReportDates(i), ReportPolyRate(i))
                        .Series("Cumulative").Points.AddXY(ReportDates(i), ReportPolyCum(i) / 1000)
                    End If

                Next i

                ' Resetting auto values after the points are added lets the axis ranges be worked
                ' out again from the new data. Setting the X minimum to NaN returns it to
                ' automatic.
                .Invalidate()
                .ResetAutoValues()
                .Refresh()
                .ChartAreas("Default").AxisX.IsStartedFromZero = False
                .ChartAreas("Default").AxisX.Minimum = Double.NaN
                ' The cumulative axis is made to start at zero after the data is loaded, unlike
                ' the setting in InitChartPrediction.
                .ChartAreas("Default").AxisY2.IsStartedFromZero = True

                .Visible = True
            End With
        End If
    End Sub

    ''' <summary>
    ''' Same setup as InitChartPrediction but for a numeric X axis. X starts from zero, Y does not,
    ''' and no month-based grid intervals are set here.
    ''' </summary>
    Private Sub InitChartPrediction2()
        With ChartPrediction
            With .ChartAreas("Default")
                .AxisX.RoundAxisValues()
                .AxisY.RoundAxisValues()

                .AxisX.IsStartedFromZero = True
                .AxisY.IsStartedFromZero = False
                .AxisY2.IsStartedFromZero = False

                ' X labels are numbers with two decimal places instead of month-year dates.
                .AxisX.LabelStyle.Format = "F2"
            End With
            .Legends("Default").LegendStyle = DataVisualization.Charting.LegendStyle.Row
            .ChartAreas("Default").AxisY.Title = "Production / Injection Rate"
            .ChartAreas("Default").AxisY2.Title = "Cumulative"
        End With

        ' Loads the same colours and series style into _Shared as InitChartPrediction, so either
        ' setup can be followed by code that reads them.
        _Shared.SelectColorOilRate = My.Settings.ColorOilRate
        _Shared.SelectColorWaterRate = My.Settings.ColorWaterRate
        _Shared.SelectColorLiquidRate = My.Settings.ColorLiquidRate
        _Shared.SelectColorWatInjRate = My.Settings.ColorWatInjRate
        _Shared.SelectColorCum = My.Settings.ColorCum
        _Shared.SeriesBackGradientType = My.Settings.SeriesBackGradientType
        _Shared.SeriesShadowOffset = My.Settings.SeriesShadowOffset
        _Shared.SeriesEndColor = My.Settings.SeriesEndColor
        _Shared.SeriesBorderColor = My.Settings.SeriesBorderColor
    End Sub

End Class
