' Draws the prediction results of the combustion form as a chart and as a grid, and converts the
' area entry when its unit is changed. The chart routine rebuilds a Rate series and a Cumulative
' series for one chosen quantity, and the tooltip handler reads the same arrays back by the
' hovered point's index. The grid is built by Init_gridProfiles and then filled by one of two
' routines: one writes the time-step arrays, the other the report-date arrays. Both the chart and
' the grid skip element 0 of every array, so array entry i becomes chart point i-1 or grid row i.
' The area combo keeps the previously chosen unit in OldArea so that each change can convert from
' it.
Imports C1.Win.C1FlexGrid

Partial Friend Class frmCombustion
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

#Region "Member Variables"
#End Region

#Region "Chart Specific Methods"

    ''' <summary>
    ''' Builds a two-series line chart for the quantity named by SeriesName: the rate goes on the
    ''' primary Y axis and the cumulative on the secondary Y2 axis, so values of very different size
    ''' each get their own scale. A name that matches none of the six branches still creates both
    ''' series, but they get no colour, no axis titles and no points.
    ''' </summary>
    Private Sub chartPrediction_AddXY2(ByVal SeriesName As String)

        'Initialize the chart.
        InitChartPrediction2()

        With ChartPrediction

            Dim DataIndex As Integer

            ' With no calculated points the chart is left as InitChartPrediction2 set it, and it
            ' is not made visible here.
            If NoCalcPoints > 0 Then

                ' Adding a series whose name already exists would fail, so any earlier Rate or
                ' Cumulative series is removed before both are added again.
                If .Series.IndexOf("Rate") > -1 Then
                    .Series.RemoveAt(.Series.IndexOf("Rate"))
                End If

                If .Series.IndexOf("Cumulative") > -1 Then
                    .Series.RemoveAt(.Series.IndexOf("Cumulative"))
                End If

                .Series.Add("Rate")
                .Series.Add("Cumulative")
                'Configure Series
                .Series("Rate").IsVisibleInLegend = True
                .Series("Rate").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Rate").BorderWidth = 2
                .Series("Rate").XValueType = DataVisualization.Charting.ChartValueType.Double
                .Series("Rate").YAxisType = DataVisualization.Charting.AxisType.Primary

                'Add fill effect to each series
                .Series("Rate").BackSecondaryColor = _Shared.SeriesEndColor
                ' Only the Rate series gets the gradient fill; the Cumulative series gets only the
                ' shadow offset.
                .Series("Rate").BackGradientStyle = _Shared.SeriesBackGradientType
                .Series("Rate").BorderColor = _Shared.SeriesBorderColor
                .Series("Rate").ShadowOffset = _Shared.SeriesShadowOffset


                'Configure Series
                .Series("Cumulative").IsVisibleInLegend = True
                .Series("Cumulative").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Cumulative").BorderWidth = 2
                .Series("Cumulative").XValueType = DataVisualization.Charting.ChartValueType.Double
                ' The secondary axis lets the cumulative curve keep its own range, which after the
                ' division by 1000 below can still differ greatly from the rate.
                .Series("Cumulative").YAxisType = DataVisualization.Charting.AxisType.Secondary

                .Series("Cumulative").ShadowOffset = _Shared.SeriesShadowOffset

                ' Each branch sets only the rate colour and the two axis titles; every quantity
                ' draws its cumulative curve in the same SelectColorCum.
                If SeriesName = "Oil Production" Then
                    .Series("Rate").Color = _Shared.SelectColorOilRate
                    .Series("Cumulative").Color = _Shared.SelectColorCum
                    .ChartAreas("Default").AxisY.Title = "Oil Production Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Oil Production"
                ElseIf SeriesName = "Water Production" Then
                    .Series("Rate").Color = _Shared.SelectColorWaterRate
                    .Series("Cumulative").Color = _Shared.SelectColorCum
                    .ChartAreas("Default").AxisY.Title = "Water Production Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Water Production"
                ElseIf SeriesName = "Liquid Production" Then
                    .Series("Rate").Color = _Shared.SelectColorLiquidRate
                    .Series("Cumulative").Color = _Shared.SelectColorCum
                    .ChartAreas("Default").AxisY.Title = "Liquid Production Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Liquid Production"
                ElseIf SeriesName = "Waste Gas Production" Then
                    .Series("Rate").Color = _Shared.SelectColorCO2Rate
                    .Series("Cumulative").Color = _Shared.SelectColorCum
                    .ChartAreas("Default").AxisY.Title = "Waste Gas Production Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Waste Gas Production"
                ElseIf SeriesName = "Air Injection" Then
                    .Series("Rate").Color = _Shared.SelectColorCO2InjRate
                    .Series("Cumulative").Color = _Shared.SelectColorCum
                    .ChartAreas("Default").AxisY.Title = "Air Injection Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Air Injection"
                ElseIf SeriesName = "Water Injection" Then
                    .Series("Rate").Color = _Shared.SelectColorWatInjRate
                    .Series("Cumulative").Color = _Shared.SelectColorCum
                    .ChartAreas("Default").AxisY.Title = "Water Injection Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Water Injection"
                End If

                'Start with the first data point,
                'otherwise the initial data point (year 1900) messes up the chart
                For DataIndex = 1 To NoCalcPoints Step 1
                    ' Cumulative values are divided by 1000 before plotting, and rates are plotted
                    ' as stored; for example CumOil(i) = 25000 is drawn as 25 at TimeYRS(i).
                    If SeriesName = "Oil Production" Then
                        .Series("Rate").Points.AddXY(TimeYRS(DataIndex), OilRate(DataIndex))
                        .Series("Cumulative").Points.AddXY(TimeYRS(DataIndex), CumOil(DataIndex) / 1000)
                    ElseIf SeriesName = "Water Production" Then
                        .Series("Rate").Points.AddXY(TimeYRS(DataIndex), WaterRate(DataIndex))
                        .Series("Cumulative").Points.AddXY(TimeYRS(DataIndex), CumWater(DataIndex) / 1000)
                    ElseIf SeriesName = "Liquid Production" Then
                        ' Liquid is derived rather than stored: OilRate 120 and WaterRate 80 plot
                        ' a liquid rate of 200.
                        .Series("Rate").Points.AddXY(TimeYRS(DataIndex), OilRate(DataIndex) + WaterRate(DataIndex))
                        .Series("Cumulative").Points.AddXY(TimeYRS(DataIndex), (CumOil(DataIndex) + CumWater(DataIndex)) / 1000)
                    ElseIf SeriesName = "Waste Gas Production" Then
                        .Series("Rate").Points.AddXY(TimeYRS(DataIndex), WasteGas(DataIndex))
                        .Series("Cumulative").Points.AddXY(TimeYRS(DataIndex), CumWasteGas(DataIndex) / 1000)
                    ElseIf SeriesName = "Air Injection" Then
                        .Series("Rate").Points.AddXY(TimeYRS(DataIndex), AirInj(DataIndex))
                        .Series("Cumulative").Points.AddXY(TimeYRS(DataIndex), CumAirInj(DataIndex) / 1000)
                    ElseIf SeriesName = "Water Injection" Then
                        .Series("Rate").Points.AddXY(TimeYRS(DataIndex), WaterInj(DataIndex))
                        .Series("Cumulative").Points.AddXY(TimeYRS(DataIndex), CumWaterInj(DataIndex) / 1000)
                    End If
                Next

                'Refresh Chart
                .Invalidate()
                ' ResetAutoValues drops the axis ranges computed for the earlier points so that
                ' they are worked out again from the new data. The zero-start settings that follow
                ' are then applied on top of that.
                .ResetAutoValues()
                .Refresh()
                .ChartAreas("Default").AxisX.IsStartedFromZero = True
                .ChartAreas("Default").AxisY2.IsStartedFromZero = True
                ' Pins the time axis to 0 even though the first plotted point is TimeYRS(1).
                .ChartAreas("Default").AxisX.Minimum = 0
                .Visible = True

            End If

        End With

    End Sub

    ''' <summary>
    ''' Builds the hover text for a data point by running a second hit test at the mouse position.
    ''' The text lists every rate, cumulative and recovery value for that time step, so a single
    ''' tooltip shows the whole row and not just the plotted curve.
    ''' </summary>
    Private Sub chartPrediction_GetToolTipText(ByVal sender As Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ToolTipEventArgs) Handles chartPrediction.GetToolTipText

        Dim DataIndex As Integer

        Select Case e.HitTestResult.ChartElementType
            Case DataVisualization.Charting.ChartElementType.DataPoint
                Dim hti As DataVisualization.Charting.HitTestResult
                ' This value is never used for the lookup; the array index comes from
                ' hti.PointIndex instead.
                DataIndex = 1
                hti = ChartPrediction.HitTest(e.X, e.Y)
                Select Case hti.ChartElementType
                    Case DataVisualization.Charting.ChartElementType.DataPoint
                        ' Only the Rate series gets a tooltip; hovering a Cumulative point leaves
                        ' the text empty. PointIndex is zero-based while the arrays are read from
                        ' index 1, hence the +1. The series, not CalcFrequency, tells which arrays
                        ' are drawn: a save or the example sets CalcFrequency from the list.
                        If hti.Series.Name = "Rate" And hti.Series.XValueType = DataVisualization.Charting.ChartValueType.Date Then
                            ' This guard tests NumCalcPeriods, while the chart routine above tests
                            ' NoCalcPoints.
                            If NumCalcPeriods > 0 Then
                                ' On the dated report chart the text is read from the
                                ' report-date arrays, so point k of the Rate series is taken as
                                ' report entry k+1, the entry that was plotted.
                                e.Text = "Date : " & Format(ReportDates(hti.PointIndex + 1), "dd-MMM-yyyy") & vbCrLf
                                ' Rates use one decimal, cumulatives two and the two fractions
                                ' four, which matches the grid columns.
                                e.Text += "Oil Rate: " & Format(ReportOilRate(hti.PointIndex + 1), "0.0") & vbCrLf
                                e.Text += "Waste Gas Rate : " & Format(ReportWasteGas(hti.PointIndex + 1), "0.0") & vbCrLf
                                e.Text += "Water Rate : " & Format(ReportWaterRate(hti.PointIndex + 1), "0.0") & vbCrLf
                                e.Text += "Liquid Rate : " & Format(ReportOilRate(hti.PointIndex + 1) + ReportWaterRate(hti.PointIndex + 1), "0.0") & vbCrLf
                                e.Text += "Air Injection Rate : " & Format(ReportAirInj(hti.PointIndex + 1), "0.0") & vbCrLf
                                e.Text += "Water Injection Rate : " & Format(ReportWaterInj(hti.PointIndex + 1), "0.0") & vbCrLf
                                e.Text += "Cumulative Oil : " & Format(ReportCumOil(hti.PointIndex + 1), "0.00") & vbCrLf
                                e.Text += "Cumulative Waste Gas : " & Format(ReportCumWasteGas(hti.PointIndex + 1), "0.00") & vbCrLf
                                e.Text += "Cumulative Water : " & Format(ReportCumWater(hti.PointIndex + 1), "0.00") & vbCrLf
                                e.Text += "Cumulative Liquid : " & Format(ReportCumOil(hti.PointIndex + 1) + ReportCumWater(hti.PointIndex + 1), "0.00") & vbCrLf
                                e.Text += "Cumulative Air Injection : " & Format(ReportCumAirInj(hti.PointIndex + 1), "0.00") & vbCrLf
                                e.Text += "Cumulative Water Injection : " & Format(ReportCumWaterInj(hti.PointIndex + 1), "0.00") & vbCrLf
                                e.Text += "Oil Recovery Factor: " & Format(ReportOilRec(hti.PointIndex + 1), "0.0000") & vbCrLf
                                e.Text += "Fraction of Pattern Burned : " & Format(ReportFracPatBurned(hti.PointIndex + 1), "0.0000")
                            End If
                        ElseIf hti.Series.Name = "Rate" And hti.Series.XValueType <> DataVisualization.Charting.ChartValueType.Date Then
                            If NumCalcPeriods > 0 Then
                                ' Point k of the Rate series was plotted from array entry k+1,
                                ' because chartPrediction_AddXY2 starts at index 1. So hovering
                                ' the third point (PointIndex 2) reads TimeYRS(3), OilRate(3) and
                                ' so on. Cumulatives are shown here as stored, not divided by 1000
                                ' as on the chart.
                                e.Text = "Time (years) : " & Format(TimeYRS(hti.PointIndex + 1), "0.00") & vbCrLf
                                e.Text += "Oil Rate: " & Format(OilRate(hti.PointIndex + 1), "0.0") & vbCrLf
                                e.Text += "Waste Gas Rate : " & Format(WasteGas(hti.PointIndex + 1), "0.0") & vbCrLf
                                e.Text += "Water Rate : " & Format(WaterRate(hti.PointIndex + 1), "0.0") & vbCrLf
                                e.Text += "Liquid Rate : " & Format(OilRate(hti.PointIndex + 1) + WaterRate(hti.PointIndex + 1), "0.0") & vbCrLf
                                e.Text += "Air Injection Rate : " & Format(AirInj(hti.PointIndex + 1), "0.0") & vbCrLf
                                e.Text += "Water Injection Rate : " & Format(WaterInj(hti.PointIndex + 1), "0.0") & vbCrLf
                                e.Text += "Cumulative Oil : " & Format(CumOil(hti.PointIndex + 1), "0.00") & vbCrLf
                                e.Text += "Cumulative Waste Gas : " & Format(CumWasteGas(hti.PointIndex + 1), "0.00") & vbCrLf
                                e.Text += "Cumulative Water : " & Format(CumWater(hti.PointIndex + 1), "0.00") & vbCrLf
                                e.Text += "Cumulative Liquid : " & Format(CumOil(hti.PointIndex + 1) + CumWater(hti.PointIndex + 1), "0.00") & vbCrLf
                                e.Text += "Cumulative Air Injection : " & Format(CumAirInj(hti.PointIndex + 1), "0.00") & vbCrLf
                                e.Text += "Cumulative Water Injection : " & Format(CumWaterInj(hti.PointIndex + 1), "0.00") & vbCrLf
                                e.Text += "Oil Recovery Factor: " & Format(OilRec(hti.PointIndex + 1), "0.0000") & vbCrLf
                                e.Text += "Fraction of Pattern Burned : " & Format(FracPatBurned(hti.PointIndex + 1), "0.0000")
                            End If
                        End If

                End Select

        End Select

    End Sub

#End Region

#Region "Grid Specific Methods"
    ''' <summary>
    ''' Rebuilds the grid header from scratch: it wipes the cells, styles and columns, then sets 15
    ''' captioned columns. CalcFrequency is untyped and so is an Object compared late-bound. A value
    ''' of 3 labels column 0 as time in years, and any other value labels it as a date.
    ''' </summary>
    Private Sub Init_gridProfiles(ByVal CalcFrequency)

        With gridProfiles

            .Clear(ClearFlags.Everything)
            ' Row 0 is made three default rows tall because most captions below break over three
            ' lines with vbCrLf.
            .Rows(0).Height = 3 * .Rows.DefaultSize
            .Cols.Count = 15
            If CalcFrequency = 3 Then
                .Cols(0).Caption = "Time" + vbCrLf + "[Years]"
            Else
                .Cols(0).Caption = "Date"
            End If


            .Cols(1).Caption = "Oil Rate" + vbCrLf + "[bbl/d]"
            .Cols(2).Caption = "Waste" + vbCrLf + "Gas Rate" + vbCrLf + "[Mscf/d]"
            .Cols(3).Caption = "Water Rate" + vbCrLf + "[bbl/d]"
            .Cols(4).Caption = "Liquid Rate" + vbCrLf + "[bbl/d]"
            .Cols(5).Caption = "Cumulative" + vbCrLf + "Oil" + vbCrLf + "[Mbbl]"
            .Cols(6).Caption = "Cumulative" + vbCrLf + "Waste Gas" + vbCrLf + "[MMscf]"
            .Cols(7).Caption = "Cumulative" + vbCrLf + "Water" + vbCrLf + "[Mbbl]"
            .Cols(8).Caption = "Cumulative" + vbCrLf + "Liquid" + vbCrLf + "[Mbbl]"
            .Cols(9).Caption = "Air Injection" + vbCrLf + "Rate" + vbCrLf + "[Mscf/d]"
            .Cols(10).Caption = "Water Injection" + vbCrLf + "Rate" + vbCrLf + "[bbl/d]"
            .Cols(11).Caption = "Cumulative" + vbCrLf + "Air Injection" + vbCrLf + "[MMscf]"
            .Cols(12).Caption = "Cumulative" + vbCrLf + "Water Injectio" + vbCrLf + "[Mbbl]"
            .Cols(13).Caption = "Oil RF" + vbCrLf + "[Fraction of" + vbCrLf + "OIP at Start]"
            .Cols(14).Caption = "Fraction of" + vbCrLf + "Pattern" + vbCrLf + "Burned"

            ' Only the fixed header cells are centred; data cells keep the grid's default
            ' alignment.
            For iCol As Integer = 0 To .Cols.Count - 1
                .Cols(iCol).TextAlignFixed = TextAlignEnum.CenterCenter
            Next

            .AutoSizeCols(15)

        End With

    End Sub
    ''' <summary>
    ''' Fills the grid from the time-step arrays, with one row per calculated point. Row i shows
    ''' array entry i, and row 0 stays the header. For example, NoCalcPoints = 10 gives 11 rows, and
    ''' NoCalcPoints = 0 leaves only the header.
    ''' </summary>
    Private Sub GridFill_gridProfiles(ByVal CalcFrequency, ByVal NoCalcPoints)

        gridProfiles.Clear(ClearFlags.Content)
        Init_gridProfiles(CalcFrequency)
        gridProfiles.Rows.Count = NoCalcPoints + 1

        For DataIndex As Integer = 1 To NoCalcPoints
            ' Column 0 always gets TimeYRS here, whatever caption CalcFrequency gave it.
            gridProfiles.Item(DataIndex, 0) = Format(TimeYRS(DataIndex), "0.00")
            gridProfiles.Item(DataIndex, 1) = Format(OilRate(DataIndex), "0.0")
            gridProfiles.Item(DataIndex, 2) = Format(WasteGas(DataIndex), "0.0")
            gridProfiles.Item(DataIndex, 3) = Format(WaterRate(DataIndex), "0.0")
            ' Liquid rate and cumulative liquid are computed as oil plus water at the time of
            ' filling. Cumulatives are written unscaled, unlike the chart, which divides them by
            ' 1000.
            gridProfiles.Item(DataIndex, 4) = Format(OilRate(DataIndex) + WaterRate(DataIndex), "0.0")
            gridProfiles.Item(DataIndex, 5) = Format(CumOil(DataIndex), "0.00")
            gridProfiles.Item(DataIndex, 6) = Format(CumWasteGas(DataIndex), "0.00")
            gridProfiles.Item(DataIndex, 7) = Format(CumWater(DataIndex), "0.00")
            gridProfiles.Item(DataIndex, 8) = Format(CumOil(DataIndex) + CumWater(DataIndex), "0.00")
            gridProfiles.Item(DataIndex, 9) = Format(AirInj(DataIndex), "0.0")
            gridProfiles.Item(DataIndex, 10) = Format(WaterInj(DataIndex), "0.0")
            gridProfiles.Item(DataIndex, 11) = Format(CumAirInj(DataIndex), "0.00")
            gridProfiles.Item(DataIndex, 12) = Format(CumWaterInj(DataIndex), "0.00")
            gridProfiles.Item(DataIndex, 13) = Format(OilRec(DataIndex), "0.0000")
            gridProfiles.Item(DataIndex, 14) = Format(FracPatBurned(DataIndex), "0.0000")
        Next

        ' Sizing comes after all rows are written so that the widths fit the longest formatted
        ' value as well as the header text.
        gridProfiles.AutoSizeCols(15)

    End Sub
    ''' <summary>
    ''' Same layout as GridFill_gridProfiles, but the values come from the report arrays and are
    ''' indexed 1 to NoPoints. Column 0 shows a formatted report date instead of elapsed years.
    ''' </summary>
    Private Sub GridFill_gridProfiles2(ByVal CalcFrequency, ByVal NoPoints)


            gridProfiles.Clear(ClearFlags.Content)
            Init_gridProfiles(CalcFrequency)
            gridProfiles.Rows.Count = NoPoints + 1

            For DataIndex As Integer = 1 To NoPoints
                ' CalcFrequency 2 shows only the year of each report date; any other value shows
                ' the abbreviated month and the year.
                If CalcFrequency = 2 Then
                    gridProfiles.Item(DataIndex, 0) = Format(ReportDates(DataIndex), "yyyy")
                Else
                    gridProfiles.Item(DataIndex, 0) = Format(ReportDates(DataIndex), "MMM-yyyy")
                End If
                gridProfiles.Item(DataIndex, 1) = Format(ReportOilRate(DataIndex), "0.0")
                gridProfiles.Item(DataIndex, 2) = Format(ReportWasteGas(DataIndex), "0.0")
                gridProfiles.Item(DataIndex, 3) = Format(ReportWaterRate(DataIndex), "0.0")
                gridProfiles.Item(DataIndex, 4) = Format(ReportOilRate(DataIndex) + ReportWaterRate(DataIndex), "0.0")
                gridProfiles.Item(DataIndex, 5) = Format(ReportCumOil(DataIndex), "0.00")
                gridProfiles.Item(DataIndex, 6) = Format(ReportCumWasteGas(DataIndex), "0.00")
                gridProfiles.Item(DataIndex, 7) = Format(ReportCumWater(DataIndex), "0.00")
                gridProfiles.Item(DataIndex, 8) = Format(ReportCumOil(DataIndex) + ReportCumWater(DataIndex), "0.00")
                gridProfiles.Item(DataIndex, 9) = Format(ReportAirInj(DataIndex), "0.0")
                gridProfiles.Item(DataIndex, 10) = Format(ReportWaterInj(DataIndex), "0.0")
                gridProfiles.Item(DataIndex, 11) = Format(ReportCumAirInj(DataIndex), "0.00")
                gridProfiles.Item(DataIndex, 12) = Format(ReportCumWaterInj(DataIndex), "0.00")
                gridProfiles.Item(DataIndex, 13) = Format(ReportOilRec(DataIndex), "0.0000")
                gridProfiles.Item(DataIndex, 14) = Format(ReportFracPatBurned(DataIndex), "0.0000")
            Next

            gridProfiles.AutoSizeCols(15)

    End Sub


    ''' <summary>
    ''' Converts the number in txtArea from the unit last selected, which is kept in OldArea, to the
    ''' newly selected unit. Val reads the leading number of the text, so non-numeric text converts
    ''' as 0. Each pair of units uses one factor: it multiplies in one direction and divides in the
    ''' other, so switching back and forth returns the value up to rounding. For example, 100 shown
    ''' in Section becomes 100 × 0.00024710538146716484 ≈ 0.0247 in Acres.
    ''' </summary>
    Private Sub cboArea_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboArea.SelectedIndexChanged

        ' A conversion runs only when the box has text and the unit really changed.
        If txtArea.Text <> "" And OldArea <> cboArea.SelectedIndex Then

            'Covert from Area to new selection
            If cboArea.SelectedIndex = AreaType.Acres Then
                If OldArea = AreaType.Hectares Then
                    ' The Double result is turned back into text implicitly, so the box shows full
                    ' precision rather than a fixed format.
                    txtArea.Text = Val(txtArea.Text) / acrestofeet2
                ElseIf OldArea = AreaType.Section Then
                    txtArea.Text = Val(txtArea.Text) * 0.00024710538146716484
                End If
            ElseIf cboArea.SelectedIndex = AreaType.Hectares Then
                If OldArea = AreaType.Acres Then
                    txtArea.Text = Val(txtArea.Text) * acrestofeet2
                ElseIf OldArea = AreaType.Section Then
                    txtArea.Text = Val(txtArea.Text) * metre2tofeet2
                End If
            ElseIf cboArea.SelectedIndex = AreaType.Section Then
                If OldArea = AreaType.Acres Then
                    txtArea.Text = Val(txtArea.Text) / 0.00024710538146716484
                ElseIf OldArea = AreaType.Hectares Then
                    txtArea.Text = Val(txtArea.Text) / metre2tofeet2
                End If
            End If

        End If

        ' OldArea is updated even when the box was empty and nothing was converted. Any later
        ' conversion therefore starts from the unit now shown.
        OldArea = cboArea.SelectedIndex

    End Sub

#End Region

    ' The units of cboArea, in the order of its list: acres, square feet and square metres (the names are the code's).
    Private Enum AreaType
        ''' <summary>
        ''' The values must match the positions in cboArea's list, because SelectedIndex is compared
        ''' directly with them.
        ''' </summary>
        Acres = 0
        Hectares = 1
        Section = 2
    End Enum

End Class
