' Fills the combined-layer results grid and draws the form's charts from arrays the form fills
' elsewhere. Each Init_ routine sets a chart's axis ranges, titles and label formats. Each _AddXY
' routine deletes its named series, rebuilds them and replots from arrays indexed from 1, so the
' arrays must be filled before it runs. When AppUnits is "Oilfield", values are shown as stored.
' Otherwise rates and volumes are multiplied by one factor and the captions switch to m³. Two
' insertion sorts keep parallel arrays lined up while ordering them by the first array.
Imports System.Math

Partial Class frmCGMPreds
    Inherits System.Windows.Forms.Form

    'Relative permeability

    'Dates


    Private Sub GridFill_gridCombinedLayerResults(ByVal ReportFrequency As Integer, ByVal ReportPoints As Integer)
        ' Builds a table with one header row plus one row per report point. Row i shows element i
        ' of each Report array, so those arrays must hold at least ReportPoints entries starting
        ' at index 1.
        Dim i As Integer
        With gridCombinedLayerResults
            ' Clearing everything first removes the captions and cell text of the previous run
            ' before the grid is resized.
            .Clear(C1.Win.C1FlexGrid.ClearFlags.All)
            .Cols.Count = 10
            .Rows.Count = ReportPoints + 1


            ' Row 0 is the caption row, and each caption has a vbCrLf line break, so the row is
            ' made two lines high.
            .Rows(0).Height = 2 * .Rows.DefaultSize

            .Cols(0).Caption = "Date"
            ' Only the unit text in the captions changes. Columns 7 to 9 are ratios and get the
            ' same captions in both branches.
            If AppUnits = "Oilfield" Then
                .Cols(1).Caption = "WI Rate" & vbCrLf & "(bbl/d)"
                .Cols(2).Caption = "WI Cumulative" & vbCrLf & "(bbl)"
                .Cols(3).Caption = "Oil Rate" & vbCrLf & "(bbl/d)"
                .Cols(4).Caption = "Oil Cumulative" & vbCrLf & "(bbl)"
                .Cols(5).Caption = "Water Rate" & vbCrLf & "(bbl/d)"
                .Cols(6).Caption = "Water Cumulative" & vbCrLf & "(bbl)"
                .Cols(7).Caption = "Recovery Factor" & vbCrLf & "(fraction)"
            Else
                .Cols(1).Caption = "WI Rate" & vbCrLf & "(m³/d)"
                .Cols(2).Caption = "WI Cumulative" & vbCrLf & "(m³)"
                .Cols(3).Caption = "Oil Rate" & vbCrLf & "(m³/d)"
                .Cols(4).Caption = "Oil Cumulative" & vbCrLf & "(m³)"
                .Cols(5).Caption = "Water Rate" & vbCrLf & "(m³/d)"
                .Cols(6).Caption = "Water Cumulative" & vbCrLf & "(m³)"
                .Cols(7).Caption = "Recovery Factor" & vbCrLf & "(fraction)"
            End If
            .Cols(8).Caption = "WOR"
            .Cols(9).Caption = "Watercut"

            ' Data starts at row 1 because row 0 holds the captions, which matches the 1-based
            ' report arrays.
            For i = 1 To ReportPoints
                ' A frequency below 2 shows month and year, and exactly 2 shows the year only. Any
                ' larger value leaves the Date cell empty.
                If ReportFrequency < 2 Then
                    gridCombinedLayerResults(i, 0) = ReportDates(i).ToString("MMM-yyyy")
                ElseIf ReportFrequency = 2 Then
                    gridCombinedLayerResults(i, 0) = ReportDates(i).ToString("yyyy")
                End If
                ' Values are stored in the oilfield units and shown with one decimal place.
                If AppUnits = "Oilfield" Then 'oil field units
                    gridCombinedLayerResults(i, 1) = Format(ReportWIRate(i), "N1")
                    gridCombinedLayerResults(i, 2) = Format(ReportWICum(i), "N1")
                    gridCombinedLayerResults(i, 3) = Format(ReportOilRate(i), "N1")
                    gridCombinedLayerResults(i, 4) = Format(ReportOilCum(i), "N1")
                    gridCombinedLayerResults(i, 5) = Format(ReportWaterRate(i), "N1")
                    gridCombinedLayerResults(i, 6) = Format(ReportWaterCum(i), "N1")
                Else
                    ' The same factor is applied to every rate and cumulative, matching the m³
                    ' captions set above.
                    gridCombinedLayerResults(i, 1) = Format(ReportWIRate(i) * 0.15898730400000016, "N1")
                    gridCombinedLayerResults(i, 2) = Format(ReportWICum(i) * 0.15898730400000016, "N1")
                    gridCombinedLayerResults(i, 3) = Format(ReportOilRate(i) * 0.15898730400000016, "N1")
                    gridCombinedLayerResults(i, 4) = Format(ReportOilCum(i) * 0.15898730400000016, "N1")
                    gridCombinedLayerResults(i, 5) = Format(ReportWaterRate(i) * 0.15898730400000016, "N1")
                    gridCombinedLayerResults(i, 6) = Format(ReportWaterCum(i) * 0.15898730400000016, "N1")
                End If
                ' The recovery factor divides the unconverted oil cumulative by LayerSTOOIP in
                ' both unit branches, so the unit factor never enters the ratio. For example,
                ' 150,000 / 1,000,000 shows as 0.150000.
                gridCombinedLayerResults(i, 7) = Format(ReportOilCum(i) / LayerSTOOIP, "N6")
                gridCombinedLayerResults(i, 8) = Format(ReportWOR(i), "N2")
                gridCombinedLayerResults(i, 9) = Format(Reportfw(i), "N6")
            Next

            ' Centres the text of the fixed caption cells in every column.
            For i = 0 To .Cols.Count - 1
                .Cols(i).TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
            Next
            ' Columns are sized to their contents only after all rows are filled, so the widest
            ' value decides each width.
            .AutoSizeCols(15)
            .Visible = True
        End With
    End Sub


    ''' <summary>
    ''' Sets up the saturation chart. Both axes are fixed to the range 0 to 1, because saturation,
    ''' relative permeability and fractional flow are all fractions.
    ''' </summary>
    Private Sub Init_chartRelPerm()
        With chartRelPerm
            .ChartAreas("ChartArea1").AxisX.RoundAxisValues()
            .ChartAreas("ChartArea1").AxisY.RoundAxisValues()
            .ChartAreas("ChartArea1").AxisX.Minimum = 0
            .ChartAreas("ChartArea1").AxisX.Maximum = 1
            .ChartAreas("ChartArea1").AxisY.Minimum = 0
            .ChartAreas("ChartArea1").AxisY.Maximum = 1


            ' The cursor moves in steps of 0.0001, so a selected point can be read to four
            ' decimals.
            .ChartAreas("ChartArea1").CursorX.Interval = 0.0001
            .ChartAreas("ChartArea1").CursorY.Interval = 0.0001

            .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F2"
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F2"

            .ChartAreas("ChartArea1").AxisY.Title = "kr and fwe [fraction]"
            .ChartAreas("ChartArea1").AxisX.Title = "Sw [fraction]"

            ' When the view is zoomed, scrolling moves by 0.01 in the axis units, and the zoomed
            ' view cannot get narrower than that.
            .ChartAreas("ChartArea1").AxisX.ScaleView.SmallScrollSize = 0.01
            .ChartAreas("ChartArea1").AxisY.ScaleView.SmallScrollSize = 0.01

            .ChartAreas("ChartArea1").AxisX.ScaleView.SmallScrollMinSize = 0.01
            .ChartAreas("ChartArea1").AxisY.ScaleView.SmallScrollMinSize = 0.01

        End With
    End Sub

    ''' <summary>
    ''' Plots kro, krw and fw against Sw for points 1 to NoPoints, and adds a three-point Welge
    ''' construction line. When NoPoints is zero or less, nothing changes and the previous curves
    ''' stay.
    ''' </summary>
    Private Sub chartRelPerm_AddXY(ByVal NoPoints As Integer)
        If NoPoints > 0 Then
            Dim col As System.Drawing.Color
            With chartRelPerm
                ' The axes are pinned to 0 to 1 again here, so the chart keeps that range each
                ' time it is replotted.
                .ChartAreas("ChartArea1").AxisX.Minimum = 0
                .ChartAreas("ChartArea1").AxisX.Maximum = 1
                .ChartAreas("ChartArea1").AxisY.Minimum = 0
                .ChartAreas("ChartArea1").AxisY.Maximum = 1


                .ChartAreas("ChartArea1").CursorX.Interval = 0.0001
                .ChartAreas("ChartArea1").CursorY.Interval = 0.0001

                .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "N2"
                .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "N2"

                ' Each series is removed by name before it is added again. Without this, a repeat
                ' call would try to add a name that is already in use, and old points would build
                ' up.
                If .Series.IndexOf("kro") > -1 Then .Series.RemoveAt(.Series.IndexOf("kro"))
                If .Series.IndexOf("krw") > -1 Then .Series.RemoveAt(.Series.IndexOf("krw"))
                If .Series.IndexOf("fw") > -1 Then .Series.RemoveAt(.Series.IndexOf("fw"))
                If .Series.IndexOf("Welge") > -1 Then .Series.RemoveAt(.Series.IndexOf("Welge"))

                ' Welge is added first so that it is drawn beneath the three curves added after
                ' it.
                .Series.Add("Welge")
                .Series.Add("kro")
                .Series.Add("krw")
                .Series.Add("fw")

                'kro vs Sw
                .Series("kro").IsVisibleInLegend = True
                .Series("kro").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("kro").MarkerStyle = _Shared.SelectMarkerkro
                .Series("kro").BorderWidth = 2
                .Series("kro").MarkerSize = _Shared.MarkerSize
                .Series("kro").Color = _Shared.SelectColorkro
                .Series("kro").ShadowOffset = _Shared.SeriesShadowOffset

                'krw vs Sw
                .Series("krw").IsVisibleInLegend = True
                .Series("krw").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("krw").BorderWidth = 2
                .Series("krw").MarkerStyle = _Shared.SelectMarkerkrw
                .Series("krw").MarkerSize = _Shared.MarkerSize
                .Series("krw").Color = _Shared.SelectColorkrw
                .Series("krw").ShadowOffset = _Shared.SeriesShadowOffset

                'fw vs Sw
                .Series("fw").IsVisibleInLegend = True
                .Series("fw").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("fw").MarkerStyle = _Shared.SelectMarkerfw
                .Series("fw").BorderWidth = 2
                .Series("fw").MarkerSize = _Shared.MarkerSize
                .Series("fw").Color = _Shared.SelectColorfw
                .Series("fw").ShadowOffset = _Shared.SeriesShadowOffset

                'Welge
                .Series("Welge").IsVisibleInLegend = True
                .Series("Welge").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Welge").BorderWidth = 2
                .Series("Welge").MarkerStyle = _Shared.SelectMarkerWelgeSL
                .Series("Welge").MarkerSize = _Shared.MarkerSize
                .Series("Welge").Color = _Shared.SelectColorWelgeSL
                .Series("Welge").ShadowOffset = _Shared.SeriesShadowOffset

                Dim i As Integer
                ' The four arrays are read in step, so Sw(i), kro(i), krw(i) and fw(i) must
                ' describe the same saturation.
                For i = 1 To NoPoints
                    .Series("kro").Points.AddXY(Sw(i), kro(i))
                    .Series("krw").Points.AddXY(Sw(i), krw(i))
                    .Series("fw").Points.AddXY(Sw(i), fw(i))
                Next

                ' The Welge line starts at the first tabulated saturation with fw of 0. The blank
                ' label keeps IsValueShownAsLabel from printing a value at this point.
                .Series("Welge").Points.AddXY(Sw(1), 0)
                ' Points.Item(0), (1) and (2) point to the points just added. This works only
                ' because the series was created empty above.
                .Series("Welge").Points.Item(0).Label = " "

                ' The second point is the breakthrough saturation and fractional flow, labelled
                ' with Swbt to six decimals.
                .Series("Welge").Points.AddXY(Swbt, fwbt)
                .Series("Welge").Points.Item(1).Label = "Swbt = " + Format(Swbt, "F6")

                ' The line ends at fw equal to 1 at Swbarmin, the value shown in the Swbar label.
                .Series("Welge").Points.AddXY(Swbarmin, 1)
                .Series("Welge").Points.Item(2).Label = "Swbar = " + Format(Swbarmin, "F6")

                .Series("Welge").IsValueShownAsLabel = True


                ' Together these calls drop any cached automatic axis values and redraw the chart
                ' at once with the new points.
                .Invalidate()
                .ResetAutoValues()
                .Refresh()
                .Visible = True
            End With
        End If
    End Sub

    ''' <summary>
    ''' Stable insertion sort of elements 1 to n in ascending order of AR. Each move copies BR and
    ''' CR along with AR, so the three arrays stay in step. Element 0 is not part of the range being
    ''' sorted.
    ''' </summary>
    Private Sub SortRelPerms(ByVal n As Integer, ByRef AR() As Double, ByRef BR() As Double, ByRef CR() As Double)
        Dim a As Double, b As Double, c As Double
        Dim i As Integer, j As Integer
        ' Element j is held in a, b and c while larger entries to its left shift one slot right.
        For j = 2 To n
            a = AR(j)
            b = BR(j)
            c = CR(j)
            i = j - 1
            While i >= 1
                ' The scan stops at the first entry that is not larger than a. Because equal keys
                ' are not moved, entries with the same value keep their order.
                If AR(i) <= a Then GoTo 1
                AR(i + 1) = AR(i)
                BR(i + 1) = BR(i)
                CR(i + 1) = CR(i)
                i = i - 1
            End While
1:          If AR(i) > a Then i = 0
            AR(i + 1) = a
            BR(i + 1) = b
            CR(i + 1) = c
        Next j
    End Sub

    ''' <summary>
    ''' Works the same way as SortRelPerms, but keeps only two parallel arrays in step: AR is the
    ''' key and BR moves with it.
    ''' </summary>
    Private Sub SortXY(ByVal n As Integer, ByRef AR() As Double, ByRef BR() As Double)
        Dim a As Double, b As Double
        Dim i As Integer, j As Integer
        For j = 2 To n
            a = AR(j)
            b = BR(j)
            i = j - 1
            While i >= 1
                If AR(i) <= a Then GoTo 1
                AR(i + 1) = AR(i)
                BR(i + 1) = BR(i)
                i = i - 1
            End While
1:          If AR(i) > a Then i = 0
            AR(i + 1) = a
            BR(i + 1) = b
        Next j
    End Sub

    ''' <summary>
    ''' The X axis is the recovery factor, fixed to 0 to 1. The Y axis (WOR) has no fixed range and
    ''' is scaled from the data.
    ''' </summary>
    Private Sub Init_chartWORRecovery()
        With chartWORRecovery
            .ChartAreas("ChartArea1").AxisX.RoundAxisValues()
            .ChartAreas("ChartArea1").AxisY.RoundAxisValues()

            .ChartAreas("ChartArea1").AxisX.Minimum = 0
            .ChartAreas("ChartArea1").AxisX.Maximum = 1


            ' The X cursor steps in thousandths to match the three-decimal recovery-factor labels.
            ' The Y cursor steps in tenths to match the one-decimal WOR labels.
            .ChartAreas("ChartArea1").CursorX.Interval = 0.001
            .ChartAreas("ChartArea1").CursorY.Interval = 0.1

            .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F3"
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F1"

            .ChartAreas("ChartArea1").AxisY.Title = "WOR"
            .ChartAreas("ChartArea1").AxisX.Title = "Er [fraction]"

        End With
    End Sub

    ''' <summary>
    ''' The X axis of this chart shows dates. It is not forced to start at zero, so the axis begins
    ''' near the first date instead of at the earliest date value.
    ''' </summary>
    Private Sub Init_chartSimpleProfile()
        With chartSimpleProfile
            .ChartAreas("ChartArea1").AxisX.RoundAxisValues()
            .ChartAreas("ChartArea1").AxisY.RoundAxisValues()

            .ChartAreas("ChartArea1").AxisX.IsStartedFromZero = False
            ' Both the rate axis and the watercut axis start at zero.
            .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = True
            .ChartAreas("ChartArea1").AxisY2.IsStartedFromZero = True

            ' Labels, grid lines and tick marks all use months, to suit a timeline in months.
            .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "MMM-yyyy"
            .ChartAreas("ChartArea1").AxisX.MajorGrid.IntervalType = DataVisualization.Charting.DateTimeIntervalType.Months
            .ChartAreas("ChartArea1").AxisX.MajorTickMark.IntervalType = DataVisualization.Charting.DateTimeIntervalType.Months

            ' A table-style legend lays out the entries in rows and columns.
            .Legends("Legend1").LegendStyle = DataVisualization.Charting.LegendStyle.Table

            If AppUnits = "Oilfield" Then 'oil field units
                .ChartAreas("ChartArea1").AxisY.Title = "Production and Injection Rates [ bbl/d ]"
            Else
                .ChartAreas("ChartArea1").AxisY.Title = "Production and Injection Rates [ m³/d ]"
            End If

            .ChartAreas("ChartArea1").AxisY2.Title = "Watercut [fraction]"

        End With
    End Sub

    ''' <summary>
    ''' Sets up the base-case chart the same way as Init_chartWORRecovery: recovery factor from 0 to
    ''' 1 on X and WOR on Y.
    ''' </summary>
    Private Sub Init_chartBaseWORRecovery()
        With chartBaseWORRecovery
            .ChartAreas("ChartArea1").AxisX.RoundAxisValues()
            .ChartAreas("ChartArea1").AxisY.RoundAxisValues()

            .ChartAreas("ChartArea1").AxisX.Minimum = 0
            .ChartAreas("ChartArea1").AxisX.Maximum = 1


            .ChartAreas("ChartArea1").CursorX.Interval = 0.001
            .ChartAreas("ChartArea1").CursorY.Interval = 0.1

            .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F3"
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F1"

            .ChartAreas("ChartArea1").AxisY.Title = "WOR"
            .ChartAreas("ChartArea1").AxisX.Title = "Er [fraction]"

        End With
    End Sub

    ''' <summary>
    ''' The X axis here is elapsed days, not dates. All three axes start at 0, and the maximums are
    ''' left to the chart.
    ''' </summary>
    Private Sub Init_chartBaseProfile()
        With chartBaseProfile
            .ChartAreas("ChartArea1").AxisX.RoundAxisValues()
            .ChartAreas("ChartArea1").AxisY.RoundAxisValues()
            .ChartAreas("ChartArea1").AxisY2.RoundAxisValues()

            .ChartAreas("ChartArea1").AxisX.Minimum = 0
            .ChartAreas("ChartArea1").AxisY.Minimum = 0
            .ChartAreas("ChartArea1").AxisY2.Minimum = 0


            .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F2"
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F1"
            ' Watercut is on the secondary axis with two decimals, while rates on the primary axis
            ' use one.
            .ChartAreas("ChartArea1").AxisY2.LabelStyle.Format = "F2"

            .Legends("Legend1").LegendStyle = DataVisualization.Charting.LegendStyle.Table

            .ChartAreas("ChartArea1").AxisX.Title = "Cumulative Time [ days ]"
            If AppUnits = "Oilfield" Then 'oil field units
                .ChartAreas("ChartArea1").AxisY.Title = "Production and Injection Rates [ bbl/d ]"
            Else
                .ChartAreas("ChartArea1").AxisY.Title = "Production and Injection Rates [ m³/d ]"
            End If

            .ChartAreas("ChartArea1").AxisY2.Title = "Watercut [fraction]"
        End With
    End Sub


    ''' <summary>
    ''' Plots WOR against recovery factor for the report points. The X value is the same
    ''' ReportOilCum / LayerSTOOIP ratio shown in the grid's Recovery Factor column.
    ''' </summary>
    Private Sub chartWORRecovery_AddXY(ByVal NoPoints As Integer)
        If NoPoints > 0 Then
            Dim col As System.Drawing.Color
            With chartWORRecovery
                ' The series is removed and re-added on every call, so the chart holds only the
                ' latest run.
                If .Series.IndexOf("WOR") > -1 Then .Series.RemoveAt(.Series.IndexOf("WOR"))


                .Series.Add("WOR")
                ' The chart has a single curve, so its legend entry is hidden.
                .Series("WOR").IsVisibleInLegend = False
                .Series("WOR").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("WOR").MarkerStyle = _Shared.SelectMarkerWOR
                .Series("WOR").BorderWidth = 2
                .Series("WOR").MarkerSize = _Shared.MarkerSize
                .Series("WOR").Color = _Shared.SelectColorWOR
                .Series("WOR").ShadowOffset = _Shared.SeriesShadowOffset

                Dim i As Integer
                ' YAxisType picks both the axis scale and which points are plotted. A value other
                ' than "Linear" or "Log" leaves the series empty.
                If YAxisType = "Linear" Then
                    .ChartAreas("ChartArea1").AxisY.IsLogarithmic = False
                    For i = 1 To NoPoints
                        .Series("WOR").Points.AddXY(ReportOilCum(i) / LayerSTOOIP, ReportWOR(i))
                    Next
                ElseIf YAxisType = "Log" Then
                    ' A logarithmic axis cannot show zero or negative values, so points with WOR
                    ' of 0 or below are left out. Early report points before any water is produced
                    ' are therefore not drawn.
                    .ChartAreas("ChartArea1").AxisY.IsLogarithmic = True
                    For i = 1 To NoPoints
                        If ReportWOR(i) > 0 Then
                            .Series("WOR").Points.AddXY(ReportOilCum(i) / LayerSTOOIP, ReportWOR(i))
                        End If
                    Next
                End If

                .Invalidate()
                .ResetAutoValues()
                .Refresh()
                .Visible = True
            End With
        End If
    End Sub

    ''' <summary>
    ''' Plots oil, water and injection rates against cumulative days, with watercut on the secondary
    ''' axis. It reads c_sumDt and the rate arrays from index 1 to NoPoints.
    ''' </summary>
    Private Sub chartBaseProfile_AddXY(ByVal NoPoints As Integer)
        If NoPoints > 0 Then
            Dim col As System.Drawing.Color
            With chartBaseProfile
                ' All four series are removed before any are re-added, so repeat calls replace the
                ' curves instead of colliding on their names.
                If .Series.IndexOf("Oil Rate") > -1 Then .Series.RemoveAt(.Series.IndexOf("Oil Rate"))
                If .Series.IndexOf("Water Rate") > -1 Then .Series.RemoveAt(.Series.IndexOf("Water Rate"))
                If .Series.IndexOf("WI Rate") > -1 Then .Series.RemoveAt(.Series.IndexOf("WI Rate"))
                If .Series.IndexOf("Watercut") > -1 Then .Series.RemoveAt(.Series.IndexOf("Watercut"))

                'Oil rate
                .Series.Add("Oil Rate")
                ' The X values are plain numbers of days, so the X type is set to Double and they
                ' are not read as dates.
                .Series("Oil Rate").XValueType = DataVisualization.Charting.ChartValueType.Double
                .Series("Oil Rate").IsVisibleInLegend = True
                .Series("Oil Rate").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Oil Rate").MarkerStyle = _Shared.SelectMarkerOilRate
                .Series("Oil Rate").BorderWidth = 2
                .Series("Oil Rate").MarkerSize = _Shared.MarkerSize
                .Series("Oil Rate").Color = _Shared.SelectColorOilRate
                .Series("Oil Rate").ShadowOffset = _Shared.SeriesShadowOffset
                .Series("Oil Rate").Enabled = True

                'Water rate
                .Series.Add("Water Rate")
                .Series("Water Rate").XValueType = DataVisualization.Charting.ChartValueType.Double
                .Series("Water Rate").IsVisibleInLegend = True
                .Series("Water Rate").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Water Rate").MarkerStyle = _Shared.SelectMarkerWaterRate
                .Series("Water Rate").BorderWidth = 2
                .Series("Water Rate").MarkerSize = _Shared.MarkerSize
                .Series("Water Rate").Color = _Shared.SelectColorWaterRate
                .Series("Water Rate").ShadowOffset = _Shared.SeriesShadowOffset
                .Series("Water Rate").Enabled = True

                'Water injection rate
                .Series.Add("WI Rate")
                .Series("WI Rate").XValueType = DataVisualization.Charting.ChartValueType.Double
                .Series("WI Rate").IsVisibleInLegend = True
                .Series("WI Rate").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("WI Rate").MarkerStyle = _Shared.SelectMarkerWatInjRate
                .Series("WI Rate").BorderWidth = 2
                .Series("WI Rate").MarkerSize = _Shared.MarkerSize
                .Series("WI Rate").Color = _Shared.SelectColorWatInjRate
                .Series("WI Rate").ShadowOffset = _Shared.SeriesShadowOffset
                .Series("WI Rate").Enabled = True

                'Watercut
                .Series.Add("Watercut")
                .Series("Watercut").XValueType = DataVisualization.Charting.ChartValueType.Double
                ' Watercut is tied to the secondary Y axis set up in Init_chartBaseProfile, so
                ' this 0–1 fraction is not squeezed against the much larger rates.
                .Series("Watercut").YAxisType = DataVisualization.Charting.AxisType.Secondary
                .Series("Watercut").IsVisibleInLegend = True
                .Series("Watercut").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Watercut").MarkerStyle = _Shared.SelectMarkerWatercut
                .Series("Watercut").BorderWidth = 2
                .Series("Watercut").MarkerSize = _Shared.MarkerSize
                .Series("Watercut").Color = _Shared.SelectColorWatercut
                .Series("Watercut").ShadowOffset = _Shared.SeriesShadowOffset
                .Series("Watercut").Enabled = True

                Dim i As Integer
                For i = 1 To NoPoints
                    If AppUnits = "Oilfield" Then 'oil field units
                        .Series("Oil Rate").Points.AddXY(c_sumDt(i), c_Qo(i))
                        .Series("Water Rate").Points.AddXY(c_sumDt(i), c_Qw(i))
                        .Series("WI Rate").Points.AddXY(c_sumDt(i), c_iw(i))
                    Else
                        ' The same conversion factor as the grid is applied to each rate, so the
                        ' plotted values match the m³/d axis title.
                        .Series("Oil Rate").Points.AddXY(c_sumDt(i), c_Qo(i) * 0.15898730400000016)
                        .Series("Water Rate").Points.AddXY(c_sumDt(i), c_Qw(i) * 0.15898730400000016)
                        .Series("WI Rate").Points.AddXY(c_sumDt(i), c_iw(i) * 0.15898730400000016)
                    End If
                    ' Watercut is worked out from the unconverted rates in both unit branches.
                    ' Since it is a ratio, the unit factor cancels. For example, Qo = 300 and Qw =
                    ' 100 give 100 / 400 = 0.25.
                    .Series("Watercut").Points.AddXY(c_sumDt(i), c_Qw(i) / (c_Qo(i) + c_Qw(i)))
                Next

                ' This is the same redraw sequence as the other _AddXY routines. It then makes the
                ' chart visible.
                .Invalidate()
                .ResetAutoValues()
                .Refresh()
                .Visible = True
            End With
        End If
    End Sub
End Class
