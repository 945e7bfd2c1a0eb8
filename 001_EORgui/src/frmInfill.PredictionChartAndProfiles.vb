' Draws the form's production prediction chart and fills its profile grid from the form's 1-based
' result arrays. A series name string picks oil, water or liquid (oil plus water) for either the
' non-infill or the infill case. Both chart routines follow the same steps: run an initializer,
' drop and recreate the "Rate" and "Cumulative" series, style them, add one point per step, then
' refresh and set the axis bounds. The first plots report arrays against dates and the second
' plots per-step arrays against elapsed days. The tooltip handler reads those arrays back, picking
' date or day data by the Rate series' X value type and infill data by the chart list selection,
' so the chart drawn and the selection must agree. The grid routines rebuild an 18-column layout
' and then write one row per calculation step.
Option Strict Off
Option Explicit On

Partial Friend Class frmInfill
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    'shared calculations variables

    Private Sub chartPrediction_AddXY(ByVal SeriesName As String)  'AddXY method
        ' The chart initializer runs before the point-count check, so it takes effect even when
        ' there is nothing to plot.
        Call InitChartPrediction()

        ' ReportPoints is the number of report entries to plot, read from index 1; at zero or
        ' below the chart keeps whatever series it already had.
        If ReportPoints > 0 Then

            With ChartPrediction
                'remove the series from the chart:
                If .Series.IndexOf("Rate") > -1 Then
                    ' Removing any series left from an earlier call means the two Add calls below
                    ' always create fresh, empty series under names that later code looks up
                    ' directly.
                    .Series.RemoveAt(.Series.IndexOf("Rate"))
                End If
                If .Series.IndexOf("Cumulative") > -1 Then
                    .Series.RemoveAt(.Series.IndexOf("Cumulative"))
                End If

                'Add series to be plotted
                .Series.Add("Rate")
                ' The tooltip handler recognises hovered points by the name "Rate", so these names
                ' must not change on their own.
                .Series.Add("Cumulative")

                'Settings (either as defined by user in other forms or hard-coded here in the program)
                If CalcFrequency = 0 Then
                    'rate series
                    .Series("Rate").IsVisibleInLegend = True
                    ' With CalcFrequency 0 the columns keep the chart's default fill; any other
                    ' value adds the gradient, end colour, border colour and one-pixel border
                    ' taken from the form's style fields.
                    .Series("Rate").ChartType = DataVisualization.Charting.SeriesChartType.Column
                    .Series("Rate").XValueType = DataVisualization.Charting.ChartValueType.Date
                    .Series("Rate").YAxisType = DataVisualization.Charting.AxisType.Primary
                    .Series("Rate").ShadowOffset = SeriesShadowOffset
                Else
                    'rate series
                    .Series("Rate").IsVisibleInLegend = True
                    .Series("Rate").ChartType = DataVisualization.Charting.SeriesChartType.Column
                    .Series("Rate").BorderWidth = 1
                    .Series("Rate").XValueType = DataVisualization.Charting.ChartValueType.Date
                    .Series("Rate").YAxisType = DataVisualization.Charting.AxisType.Primary
                    .Series("Rate").BackSecondaryColor = SeriesEndColor
                    .Series("Rate").BackGradientStyle = SeriesBackGradientType
                    .Series("Rate").BorderColor = SeriesBorderColor
                    .Series("Rate").ShadowOffset = SeriesShadowOffset

                End If
                'cumulative series
                .Series("Cumulative").IsVisibleInLegend = True
                .Series("Cumulative").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Cumulative").BorderWidth = 2
                .Series("Cumulative").MarkerSize = MarkerSize
                .Series("Cumulative").XValueType = DataVisualization.Charting.ChartValueType.Date
                ' The cumulative line goes on the secondary (right) Y axis, so the cumulative and
                ' rate values each get their own scale.
                .Series("Cumulative").YAxisType = DataVisualization.Charting.AxisType.Secondary
                .Series("Cumulative").ShadowOffset = SeriesShadowOffset

                'define chart colors and axis labels based on which series is to be plotted:
                If SeriesName = "Noninfill Oil" Or SeriesName = "Infill Oil" Then
                    ' Colours and titles are set only for the six names tested here; any other
                    ' name leaves default colours and the current axis titles, and the loop below
                    ' adds no points.
                    .Series("Rate").Color = SelectColorOilRate
                    .Series("Cumulative").Color = SelectColorCum
                    .ChartAreas("Default").AxisY.Title = "Oil Production Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Oil Production"
                ElseIf SeriesName = "Noninfill Water" Or SeriesName = "Infill Water" Then
                    .Series("Rate").Color = SelectColorWaterRate
                    .Series("Cumulative").Color = SelectColorCum
                    .ChartAreas("Default").AxisY.Title = "Water Production Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Water Production"
                ElseIf SeriesName = "Noninfill Liquid" Or SeriesName = "Infill Liquid" Then
                    .Series("Rate").Color = SelectColorLiquidRate
                    .Series("Cumulative").Color = SelectColorCum
                    .ChartAreas("Default").AxisY.Title = "Liquid Production Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Liquid Production"
                End If

                'add the points to be plotted for the series
                Dim j As Integer
                ' The arrays are read from index 1, so each must hold at least ReportPoints
                ' entries. Cumulatives are divided by 1000, so a stored 25000 plots as 25, while
                ' rates are plotted as stored.
                For j = 1 To ReportPoints
                    If SeriesName = "Noninfill Oil" Then
                        .Series("Rate").Points.AddXY(ReportDates(j), New Object() {ReportOilRate(j)})
                        .Series("Cumulative").Points.AddXY(ReportDates(j), New Object() {ReportOilCum(j) / 1000})
                    ElseIf SeriesName = "Noninfill Water" Then
                        .Series("Rate").Points.AddXY(ReportDates(j), New Object() {ReportWaterRate(j)})
                        .Series("Cumulative").Points.AddXY(ReportDates(j), New Object() {ReportWaterCum(j) / 1000})
                    ElseIf SeriesName = "Noninfill Liquid" Then
                        ' Liquid is the sum of oil and water at the same step, e.g. 120 oil plus
                        ' 80 water plots a rate of 200.
                        .Series("Rate").Points.AddXY(ReportDates(j), New Object() {ReportOilRate(j) + ReportWaterRate(j)})
                        .Series("Cumulative").Points.AddXY(ReportDates(j), New Object() {(ReportOilCum(j) + ReportWaterCum(j)) / 1000})
                    ElseIf SeriesName = "Infill Oil" Then
                        .Series("Rate").Points.AddXY(ReportDates(j), New Object() {ReportinfOilRate(j)})
                        .Series("Cumulative").Points.AddXY(ReportDates(j), New Object() {ReportinfOilCum(j) / 1000})
                    ElseIf SeriesName = "Infill Water" Then
                        .Series("Rate").Points.AddXY(ReportDates(j), New Object() {ReportinfWaterRate(j)})
                        .Series("Cumulative").Points.AddXY(ReportDates(j), New Object() {ReportinfWaterCum(j) / 1000})
                    ElseIf SeriesName = "Infill Liquid" Then
                        .Series("Rate").Points.AddXY(ReportDates(j), New Object() {ReportinfOilRate(j) + ReportinfWaterRate(j)})
                        .Series("Cumulative").Points.AddXY(ReportDates(j), New Object() {(ReportinfOilCum(j) + ReportinfWaterCum(j)) / 1000})
                    End If
                Next j

                ' Redrawing and resetting the automatic values after all points are added lets the
                ' axis ranges fit the new data.
                .Invalidate()
                .ResetAutoValues()
                .Refresh()
                'axis properties
                .ChartAreas("Default").AxisX.IsStartedFromZero = False
                .ChartAreas("Default").AxisY2.IsStartedFromZero = True
                ' NaN returns the X minimum to automatic, so together with the non-zero start the
                ' date axis begins near the first report date.
                .ChartAreas("Default").AxisX.Minimum = Double.NaN

                ' Within this routine the chart is shown only when there were points to plot.
                .Visible = True

            End With

        End If
    End Sub

    ''' <summary>
    ''' Prepares the chart for the day-based plot with a rounded, zero-based X axis, non-zero-based
    ''' Y axes, a row legend and generic titles. It then loads the user's colours and series styles
    ''' from application settings into the form fields that the chart routines apply.
    ''' </summary>
    Private Sub InitChartPrediction2()
        With ChartPrediction

            .ChartAreas("Default").AxisX.RoundAxisValues()
            .ChartAreas("Default").AxisY.RoundAxisValues()
            .ChartAreas("Default").AxisX.IsStartedFromZero = True
            .ChartAreas("Default").AxisY.IsStartedFromZero = False
            ' chartPrediction_AddXY2 sets AxisY2 back to zero-based once it has points, so only
            ' the primary rate axis ends up free to start above zero.
            .ChartAreas("Default").AxisY2.IsStartedFromZero = False

            'X axis labels are shown as real numbers instead of scientific notation
            .ChartAreas("Default").AxisX.LabelStyle.Format = "F2"

            'legend style
            .Legends("Default").LegendStyle = DataVisualization.Charting.LegendStyle.Row

            ' These generic titles remain only when chartPrediction_AddXY2 has no points or gets a
            ' series name outside its six known names.
            .ChartAreas("Default").AxisY.Title = "Production / Injection Rate"
            .ChartAreas("Default").AxisY2.Title = "Cumulative"

        End With
        ' The settings are read on every call, so colour changes saved elsewhere show the next
        ' time the chart is drawn.
        SelectColorOilRate = My.Settings.ColorOilRate
        SelectColorWaterRate = My.Settings.ColorWaterRate
        SelectColorLiquidRate = My.Settings.ColorLiquidRate
        SelectColorWatInjRate = My.Settings.ColorWatInjRate
        SelectColorCum = My.Settings.ColorCum
        SeriesBackGradientType = My.Settings.SeriesBackGradientType
        SeriesShadowOffset = My.Settings.SeriesShadowOffset
        SeriesEndColor = My.Settings.SeriesEndColor
        SeriesBorderColor = My.Settings.SeriesBorderColor
    End Sub

    ''' <summary>
    ''' Works like chartPrediction_AddXY, but both series are lines, X values are Double days from
    ''' TimeDays or infTimeDays, and the step count comes from NoCalcPoints.
    ''' </summary>
    Private Sub chartPrediction_AddXY2(ByVal SeriesName As String)  'AddXY method
        Call InitChartPrediction2()


        ' NoCalcPoints bounds the infill arrays as well as the non-infill ones, so the infill
        ' arrays must also hold at least that many entries.
        If NoCalcPoints > 0 Then

            With ChartPrediction
                'remove the series from the chart:
                If .Series.IndexOf("Rate") > -1 Then
                    .Series.RemoveAt(.Series.IndexOf("Rate"))
                End If
                If .Series.IndexOf("Cumulative") > -1 Then
                    .Series.RemoveAt(.Series.IndexOf("Cumulative"))
                End If

                'Add series to be plotted
                .Series.Add("Rate")
                .Series.Add("Cumulative")

                'Settings (either as defined by user in other forms or hard-coded here in the program
                'rate series
                .Series("Rate").IsVisibleInLegend = True
                .Series("Rate").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Rate").BorderWidth = 2
                ' Double X values mark this Rate series as the day-based one, and the tooltip
                ' handler tells the two chart kinds apart by this type.
                .Series("Rate").XValueType = DataVisualization.Charting.ChartValueType.Double
                .Series("Rate").YAxisType = DataVisualization.Charting.AxisType.Primary
                .Series("Rate").BackSecondaryColor = SeriesEndColor
                .Series("Rate").BackGradientStyle = SeriesBackGradientType
                .Series("Rate").BorderColor = SeriesBorderColor
                .Series("Rate").ShadowOffset = SeriesShadowOffset

                'cumulative series
                .Series("Cumulative").IsVisibleInLegend = True
                .Series("Cumulative").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Cumulative").BorderWidth = 2
                .Series("Cumulative").XValueType = DataVisualization.Charting.ChartValueType.Double
                .Series("Cumulative").YAxisType = DataVisualization.Charting.AxisType.Secondary
                .Series("Cumulative").ShadowOffset = SeriesShadowOffset

                'define chart colors and axis labels based on which series is to be plotted:
                If SeriesName = "Noninfill Oil" Or SeriesName = "Infill Oil" Then
                    .Series("Rate").Color = SelectColorOilRate
                    .Series("Cumulative").Color = SelectColorCum
                    .ChartAreas("Default").AxisY.Title = "Oil Production Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Oil Production"
                ElseIf SeriesName = "Noninfill Water" Or SeriesName = "Infill Water" Then
                    .Series("Rate").Color = SelectColorWaterRate
                    .Series("Cumulative").Color = SelectColorCum
                    .ChartAreas("Default").AxisY.Title = "Water Production Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Water Production"
                ElseIf SeriesName = "Noninfill Liquid" Or SeriesName = "Infill Liquid" Then
                    .Series("Rate").Color = SelectColorLiquidRate
                    .Series("Cumulative").Color = SelectColorCum
                    .ChartAreas("Default").AxisY.Title = "Liquid Production Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Liquid Production"
                End If

                'add the points to be plotted for the series
                Dim j As Integer
                ' X is elapsed time in days, so a point at 365 sits one year along; cumulative oil
                ' is divided by 1000 as on the date chart.
                For j = 1 To NoCalcPoints
                    If SeriesName = "Noninfill Oil" Then
                        .Series("Rate").Points.AddXY(TimeDays(j), OilRate(j))
                        .Series("Cumulative").Points.AddXY(TimeDays(j), CumOil(j) / 1000)
                    ElseIf SeriesName = "Noninfill Water" Then
                        .Series("Rate").Points.AddXY(TimeDays(j), WaterRate(j))
                    ElseIf SeriesName = "Noninfill Liquid" Then
                        .Series("Rate").Points.AddXY(TimeDays(j), OilRate(j) + WaterRate(j))
                    ElseIf SeriesName = "Infill Oil" Then
                        .Series("Rate").Points.AddXY(infTimeDays(j), infOilRate(j))
                        .Series("Cumulative").Points.AddXY(infTimeDays(j), infCumOil(j) / 1000)
                    ElseIf SeriesName = "Infill Water" Then
                        .Series("Rate").Points.AddXY(infTimeDays(j), infWaterRate(j))
                    ElseIf SeriesName = "Infill Liquid" Then
                        .Series("Rate").Points.AddXY(infTimeDays(j), infOilRate(j) + infWaterRate(j))
                    End If
                Next j

                .Invalidate()
                .ResetAutoValues()
                .Refresh()
                'axis properties
                .ChartAreas("Default").AxisX.IsStartedFromZero = True
                .ChartAreas("Default").AxisY2.IsStartedFromZero = True
                ' Unlike the date chart, the X axis here is pinned to start at day 0.
                .ChartAreas("Default").AxisX.Minimum = 0

                .Visible = True

            End With

        End If
    End Sub

    ''' <summary>
    ''' Builds hover text for Rate points only; a Cumulative point or any other element leaves the
    ''' text untouched. PointIndex counts from 0 while the arrays are read from 1, hence the +1 on
    ''' every lookup.
    ''' </summary>
    Private Sub chartPrediction_GetToolTipText(ByVal sender As Object, _
     ByVal e As DataVisualization.Charting.ToolTipEventArgs) Handles ChartPrediction.GetToolTipText

        Dim Ratio As Double, i As Integer
        ' Chart list positions 3 to 5 draw the infill case, so its points read the infill arrays.
        Dim inf As Boolean = cboPredictionChart.SelectedIndex > 2
        Dim test As DataVisualization.Charting.HitTestResult

        Select Case e.HitTestResult.ChartElementType

            Case DataVisualization.Charting.ChartElementType.DataPoint
                i = 1
                ' A fresh hit test at the mouse position gives the series and the point index
                ' under the cursor.
                test = Me.ChartPrediction.HitTest(e.X, e.Y)
                If test.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint Then
                    ' A Date X type means the points came from chartPrediction_AddXY, so the
                    ' report arrays are read; note the guard tests NumCalcPeriods, not
                    ' ReportPoints.
                    If test.Series.Name = "Rate" And test.Series.XValueType = DataVisualization.Charting.ChartValueType.Date Then
                        If NumCalcPeriods > 0 Then
                            e.Text = "Date : " + Format$(ReportDates(test.PointIndex + 1), "dd-MMM-yyyy") + vbCrLf
                            e.Text = e.Text + "Oil Rate: " + Format$(If(inf, ReportinfOilRate, ReportOilRate)(test.PointIndex + 1), "0.0") + vbCrLf
                            e.Text = e.Text + "Water Rate : " + Format$(If(inf, ReportinfWaterRate, ReportWaterRate)(test.PointIndex + 1), "0.0") + vbCrLf
                            ' The cumulatives shown are the stored values, not divided by 1000 as
                            ' on the chart, so a point plotted at 25 reads 25000.00.
                            e.Text = e.Text + "Cumulative Oil : " + Format$(If(inf, ReportinfOilCum, ReportOilCum)(test.PointIndex + 1), "0.00") + vbCrLf
                            e.Text = e.Text + "Cumulative Water : " + Format$(If(inf, ReportinfWaterCum, ReportWaterCum)(test.PointIndex + 1), "0.00") + vbCrLf
                            e.Text = e.Text + "Oil Recovery Factor: " + Format$(If(inf, ReportinfOilRec, ReportOilRec)(test.PointIndex + 1), "0.0000") + vbCrLf
                            e.Text = e.Text + "Water-Oil Ratio : " + Format$(If(inf, ReportinfWOR, ReportWOR)(test.PointIndex + 1), "0.00") + vbCrLf
                            ' Watercut is rebuilt from the stored water-oil ratio as 1/(1+1/WOR),
                            ' which equals water/(water+oil); a WOR of 3 gives 1/(1+0.333) =
                            ' 0.7500.
                            e.Text = e.Text + "Watercut : " + Format$(1 / (1 + 1 / If(inf, ReportinfWOR, ReportWOR)(test.PointIndex + 1)), "0.0000")
                        End If
                    ElseIf test.Series.Name = "Rate" And test.Series.XValueType <> DataVisualization.Charting.ChartValueType.Date Then
                        If NumCalcPeriods > 0 Then
                            ' This branch reads the per-step arrays by point index, so it only
                            ' lines up with a chart whose points follow TimeDays (infTimeDays for
                            ' the infill case) one for one. Days become years at 365 days per
                            ' year, so 730 days shows 2.00.
                            e.Text = "Time (years) : " + Format$(If(inf, infTimeDays, TimeDays)(test.PointIndex + 1) / 365, "0.00") + vbCrLf
                            e.Text = e.Text + "Oil Rate: " + Format$(If(inf, infOilRate, OilRate)(test.PointIndex + 1), "0.0") + vbCrLf
                            e.Text = e.Text + "Water Rate : " + Format$(If(inf, infWaterRate, WaterRate)(test.PointIndex + 1), "0.0") + vbCrLf
                            ' Here the ratio comes from the two rates instead of a stored array,
                            ' and a zero oil rate gives 0 rather than a division by zero.
                            If If(inf, infOilRate, OilRate)(test.PointIndex + 1) <> 0 Then
                                Ratio = If(inf, infWaterRate, WaterRate)(test.PointIndex + 1) / If(inf, infOilRate, OilRate)(test.PointIndex + 1)
                            Else
                                Ratio = 0
                            End If
                            e.Text = e.Text + "Oil Recovery Factor: " + Format$(If(inf, infOilRec, OilRec)(test.PointIndex + 1), "0.0000") + vbCrLf
                            e.Text = e.Text + "Water-Oil Ratio : " + Format$(Ratio, "0.00") + vbCrLf
                            ' Watercut is omitted when the ratio is 0, which covers zero water as
                            ' well as zero oil; water 300 and oil 100 give a ratio of 3.00 and a
                            ' watercut of 0.7500.
                            If Ratio > 0 Then
                                e.Text = e.Text + "Watercut : " + Format$(1 / (1 + 1 / Ratio), "0.0000")
                            End If
                        End If
                    End If
                End If


        End Select

    End Sub

    ''' <summary>
    ''' Rebuilds the empty grid layout, with non-infill results in columns 0 to 8 and infill results
    ''' in 9 to 17. Columns 0 and 9 are captioned in years when the parameter is 3 and as dates
    ''' otherwise. Inside this method, the untyped parameter hides any wider CalcFrequency of the
    ''' same name.
    ''' </summary>
    Private Sub Init_gridProfiles(ByVal CalcFrequency)

        With gridProfiles
            ' ClearFlags.All removes content and styling, so every caption and alignment below is
            ' set afresh on each call.
            .Clear(C1.Win.C1FlexGrid.ClearFlags.All)
            ' Triple height fits the three-line captions, such as cumulative oil and oil RF.
            .Rows(0).Height = 3 * .Rows.DefaultSize

            .Cols.Count = 18

            If CalcFrequency = 3 Then
                .Cols(0).Caption = "Time" & vbNewLine & "[Years]"
                .Cols(9).Caption = "Infill Time" & vbNewLine & "[Years]"
            Else
                .Cols(0).Caption = "Date"
                .Cols(9).Caption = "Date"
            End If
            .Cols(1).Caption = "Oil Rate" & vbNewLine & "[bbl/d]"
            .Cols(2).Caption = "Water Rate" & vbNewLine & "[bbl/d]"
            .Cols(3).Caption = "Cumulative" & vbNewLine & "Oil" & vbNewLine & "[Mbbl]"
            .Cols(4).Caption = "Cumulative" & vbNewLine & "Water" & vbNewLine & "[Mbbl]"
            .Cols(5).Caption = "Pore Volumes" & vbNewLine & "Injected"
            .Cols(6).Caption = "Oil RF" & vbNewLine & "[Fraction of" & vbNewLine & "OIP at Start]"
            .Cols(7).Caption = "WOR"
            .Cols(8).Caption = "Watercut"

            .Cols(10).Caption = "Infill Oil Rate" & vbNewLine & "[bbl/d]"
            .Cols(11).Caption = "Infill Water Rate" & vbNewLine & "[bbl/d]"
            .Cols(12).Caption = "Cumulative" & vbNewLine & "Infill Oil" & vbNewLine & "[Mbbl]"
            .Cols(13).Caption = "Cumulative" & vbNewLine & "Infill Water" & vbNewLine & "[Mbbl]"
            .Cols(14).Caption = "Infill Pore Volumes" & vbNewLine & "Injected"
            .Cols(15).Caption = "Infill Oil RF" & vbNewLine & "[Fraction of" & vbNewLine & "OIP at Start]"
            .Cols(16).Caption = "Infill" & vbNewLine & "WOR"
            .Cols(17).Caption = "Infill" & vbNewLine & "Watercut"

            Dim i As Integer
            ' Centres the fixed caption cells of every column, including both time columns.
            For i = 0 To .Cols.Count - 1
                .Cols(i).TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
            Next i

            .AutoSizeCols(15)

        End With
    End Sub

    ''' <summary>
    ''' Writes one grid row per calculation step, with the non-infill case on the left and the
    ''' infill case on the right of the same row. The untyped NoCalcPoints parameter hides any wider
    ''' value of that name here.
    ''' </summary>
    Private Sub GridFill_gridProfiles(ByVal CalcFrequency, ByVal NoCalcPoints)

        Dim i As Integer

        gridProfiles.Clear(C1.Win.C1FlexGrid.ClearFlags.Content)
        ' Init_gridProfiles clears everything again and resets the layout, so the row count has to
        ' be set after it.
        Call Init_gridProfiles(CalcFrequency)

        ' Row 0 holds the captions, so grid rows 1 to NoCalcPoints line up with array indices 1 to
        ' NoCalcPoints.
        gridProfiles.Rows.Count = NoCalcPoints + 1

        For i = 1 To NoCalcPoints
            ' Days become years at 365 per year, e.g. 547.5 days shows 1.50; "N2" also inserts the
            ' culture's group separator in large values.
            gridProfiles(i, 0) = Format$(TimeDays(i) / 365, "N2")
            gridProfiles(i, 1) = Format$(OilRate(i), "N2")
            gridProfiles(i, 2) = Format$(WaterRate(i), "N2")
            gridProfiles(i, 3) = Format$(CumOil(i), "N2")
            gridProfiles(i, 5) = Format$(PVInj(i), "N2")
            gridProfiles(i, 6) = Format$(OilRec(i), "N4")
            ' WOR is written only for a positive oil rate and watercut only for a positive total
            ' rate, otherwise the cell stays blank; water 50 and oil 150 give a WOR of 0.33 and a
            ' watercut of 0.2500.
            If OilRate(i) > 0 Then
                gridProfiles(i, 7) = Format$(WaterRate(i) / OilRate(i), "N2")
            End If
            If WaterRate(i) + OilRate(i) > 0 Then
                gridProfiles(i, 8) = Format$(WaterRate(i) / (WaterRate(i) + OilRate(i)), "N4")
            End If

            ' The infill arrays are read with the same index, so each must hold at least
            ' NoCalcPoints entries.
            gridProfiles(i, 9) = Format$(infTimeDays(i) / 365, "N2")
            gridProfiles(i, 10) = Format$(infOilRate(i), "N2")
            gridProfiles(i, 11) = Format$(infWaterRate(i), "N2")
            gridProfiles(i, 12) = Format$(infCumOil(i), "N2")
            gridProfiles(i, 14) = Format$(infPVInj(i), "N2")
            gridProfiles(i, 15) = Format$(infOilRec(i), "N4")
            ' Same guards as the non-infill WOR and watercut columns, so zero infill rates leave
            ' those cells blank.
            If infOilRate(i) > 0 Then
                gridProfiles(i, 16) = Format$(infWaterRate(i) / infOilRate(i), "N2")
            End If
            If infWaterRate(i) + infOilRate(i) > 0 Then
                gridProfiles(i, 17) = Format$(infWaterRate(i) / (infWaterRate(i) + infOilRate(i)), "N4")
            End If

        Next i

        ' Column widths are fitted again now that values are present; the earlier fitting in
        ' Init_gridProfiles saw only the captions.
        gridProfiles.AutoSizeCols(15)

    End Sub

End Class
