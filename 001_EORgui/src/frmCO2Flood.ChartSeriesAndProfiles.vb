' Draws the CO2 flood prediction on a chart and fills the profiles grid from the same per-step
' result arrays, which are read from index 1 up to the point count. chartPrediction_AddXY2
' rebuilds a "Rate" series on the primary Y axis and a "Cumulative" series on the secondary Y axis
' for one chosen quantity, both plotted against TimeYRS. The tooltip handler reads back into the
' arrays at the hovered point's position, and switches to the Report arrays when the Rate series
' has date X values. GridFill_gridProfiles resets the grid through Init_gridProfiles and then
' writes one row per step. Gas-related columns and tooltip lines appear only when IRES is above 1.
Option Strict Off
Option Explicit On
Imports System.Math
Partial Friend Class frmCO2Flood
    Inherits System.Windows.Forms.Form

#Region "Global Variable Definitions"
#End Region
#Region "Chart Prediction"
    ''' <summary>
    ''' Plots one quantity, chosen by SeriesName ("Oil", "Water", "Liquid", "CO2", "WaterInjection"
    ''' or "CO2Inj"), as a rate curve with its cumulative curve against time in years.
    ''' </summary>
    Private Sub chartPrediction_AddXY2(ByVal SeriesName As String)
        Dim N As Integer
        ' Runs before the point-count check, so the chart is reinitialised even when there is
        ' nothing to plot.
        Me.InitChartPrediction2()
        With ChartPrediction
            ' With no points the method stops here, leaving the chart as InitChartPrediction2 left
            ' it and its visibility unchanged.
            If NoCalcPoints > 0 Then
                ' Series names must be unique within the collection, so any earlier pair is
                ' removed before being added again; this also discards the old points.
                If .Series.IndexOf("Rate") > -1 Then .Series.RemoveAt(.Series.IndexOf("Rate"))
                If .Series.IndexOf("Cumulative") > -1 Then .Series.RemoveAt(.Series.IndexOf("Cumulative"))
                .Series.Add("Rate")
                .Series.Add("Cumulative")
                .Series("Rate").IsVisibleInLegend = True
                .Series("Rate").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Rate").BorderWidth = 2
                ' Double X values mark this as the time-based chart; the tooltip handler checks
                ' this type to choose the TimeYRS arrays over the dated Report arrays.
                .Series("Rate").XValueType = DataVisualization.Charting.ChartValueType.Double
                .Series("Rate").YAxisType = DataVisualization.Charting.AxisType.Primary
                .Series("Rate").BackSecondaryColor = _Shared.SeriesEndColor
                .Series("Rate").BackGradientStyle = _Shared.SeriesBackGradientType
                .Series("Rate").BorderColor = _Shared.SeriesBorderColor
                .Series("Rate").ShadowOffset = _Shared.SeriesShadowOffset

                .Series("Cumulative").IsVisibleInLegend = True
                .Series("Cumulative").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Cumulative").BorderWidth = 2
                .Series("Cumulative").XValueType = DataVisualization.Charting.ChartValueType.Double
                ' Cumulative values use the secondary axis so they get their own scale and do not
                ' flatten the rate curve.
                .Series("Cumulative").YAxisType = DataVisualization.Charting.AxisType.Secondary
                .Series("Cumulative").ShadowOffset = _Shared.SeriesShadowOffset
                ' A name that matches none of the six cases leaves the default colours and the
                ' previous axis titles, and the loop below then adds no points.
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
                ElseIf SeriesName = "CO2" Then
                    .Series("Rate").Color = _Shared.SelectColorCO2Rate
                    .Series("Cumulative").Color = _Shared.SelectColorCum

                    .ChartAreas("Default").AxisY.Title = "CO2 Production Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative CO2 Production"
                ElseIf SeriesName = "WaterInjection" Then
                    .Series("Rate").Color = _Shared.SelectColorWatInjRate
                    .Series("Cumulative").Color = _Shared.SelectColorCum

                    .ChartAreas("Default").AxisY.Title = "Water Injection Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative Water Injection"
                ElseIf SeriesName = "CO2Inj" Then
                    .Series("Rate").Color = _Shared.SelectColorCO2InjRate
                    .Series("Cumulative").Color = _Shared.SelectColorCum

                    .ChartAreas("Default").AxisY.Title = "CO2 Injection Rate"
                    .ChartAreas("Default").AxisY2.Title = "Cumulative CO2 Injection"
                End If

                ' The arrays are read from index 1, so step N becomes chart point N-1.
                For N = 1 To NoCalcPoints

                    If SeriesName = "Oil" Then
                        .Series("Rate").Points.AddXY(TimeYRS(N), OilRate(N))
                        ' Cumulative values are plotted divided by 1000; for example, CumOil =
                        ' 2,500,000 plots as 2,500.
                        .Series("Cumulative").Points.AddXY(TimeYRS(N), CumOil(N) / 1000)
                    ElseIf SeriesName = "Water" Then
                        .Series("Rate").Points.AddXY(TimeYRS(N), WaterRate(N))
                        .Series("Cumulative").Points.AddXY(TimeYRS(N), CumWater(N) / 1000)
                    ElseIf SeriesName = "Liquid" Then
                        ' Liquid is the sum of oil and water at each step; for example, 120 + 380
                        ' plots as 500.
                        .Series("Rate").Points.AddXY(TimeYRS(N), OilRate(N) + WaterRate(N))
                        .Series("Cumulative").Points.AddXY(TimeYRS(N), (CumOil(N) + CumWater(N)) / 1000)
                    ElseIf SeriesName = "CO2" Then
                        .Series("Rate").Points.AddXY(TimeYRS(N), CO2Rate(N))
                        .Series("Cumulative").Points.AddXY(TimeYRS(N), CumCO2(N) / 1000)
                    ElseIf SeriesName = "WaterInjection" Then
                        .Series("Rate").Points.AddXY(TimeYRS(N), WIRate(N))
                        .Series("Cumulative").Points.AddXY(TimeYRS(N), CumWI(N) / 1000)
                    ElseIf SeriesName = "CO2Inj" Then
                        .Series("Rate").Points.AddXY(TimeYRS(N), CO2IRate(N))
                        .Series("Cumulative").Points.AddXY(TimeYRS(N), CumCO2I(N) / 1000)
                    End If
                Next N

                .Invalidate()
                ' ResetAutoValues makes the axes recompute their ranges from the new points, and
                ' only after that is the X axis pinned to start at zero.
                .ResetAutoValues()
                .Refresh()
                .ChartAreas("Default").AxisX.IsStartedFromZero = True
                .ChartAreas("Default").AxisX.Minimum = 0
                .Visible = True
            End If
        End With
    End Sub
    ''' <summary>
    ''' Builds a multi-line tooltip for a hovered point on the Rate series, listing every rate,
    ''' cumulative and ratio at that step; hovering the Cumulative series produces no text.
    ''' </summary>
    Private Sub chartPrediction_GetToolTipText(ByVal sender As Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ToolTipEventArgs) Handles chartPrediction.GetToolTipText
        Dim I As Integer
        Dim r As DataVisualization.Charting.HitTestResult
        Dim strTemp As String

        ' Only data points get tooltip text; for any other chart element e.Text is left as it was.
        Select Case e.HitTestResult.ChartElementType

            Case DataVisualization.Charting.ChartElementType.DataPoint
                I = 1

                ' Hit-tests again at the mouse position to get the series and point index used to
                ' pick the array entries.
                r = ChartPrediction.HitTest(e.X, e.Y)
                If r.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint Then

                    ' Chart points are numbered from 0 but the arrays are read from index 1, hence
                    ' PointIndex + 1 throughout. A dated Rate series is the report chart, whose
                    ' points are the Report arrays at that 1-based position.
                    If r.Series.Name = "Rate" And r.Series.XValueType = DataVisualization.Charting.ChartValueType.Date Then
                        'produce tooltip

                        If NumCalcPeriods > 0 Then

                            'produce tooltip
                            strTemp = "Date : " & Format(ReportDates(r.PointIndex + 1), "dd-MMM-yyyy") & vbNewLine
                            ' Rates are shown to one decimal place, cumulatives to two, and ratios
                            ' to four.
                            strTemp = strTemp & "Oil Rate: " & Format(ReportOilRate(r.PointIndex + 1), "0.0") & vbNewLine
                            strTemp = strTemp & "Water Rate : " & Format(ReportWaterRate(r.PointIndex + 1), "0.0") & vbNewLine
                            ' Gas lines are added only when IRES is above 1.
                            If IRES > 1 Then strTemp = strTemp & "Gas Rate : " & Format(ReportGasRate(r.PointIndex + 1), "0.0") & vbNewLine
                            strTemp = strTemp & "CO2 Rate : " & Format(ReportCO2Rate(r.PointIndex + 1), "0.0") & vbNewLine
                            strTemp = strTemp & "Water Injection Rate : " & Format(ReportWIRate(r.PointIndex + 1), "0.0") & vbNewLine
                            strTemp = strTemp & "CO2 Injection Rate : " & Format(ReportCO2IRate(r.PointIndex + 1), "0.0") & vbNewLine & vbNewLine

                            strTemp = strTemp & "Cumulative Oil : " & Format(ReportOilCum(r.PointIndex + 1), "0.00") & vbNewLine
                            strTemp = strTemp & "Cumulative Water : " & Format(ReportWaterCum(r.PointIndex + 1), "0.00") & vbNewLine
                            If IRES > 1 Then strTemp = strTemp & "Cumulative Gas : " & Format(ReportGasCum(r.PointIndex + 1), "0.00") & vbNewLine
                            strTemp = strTemp & "Cumulative CO2 : " & Format(ReportCO2Cum(r.PointIndex + 1), "0.00") & vbNewLine
                            strTemp = strTemp & "Cumulative Water Injection : " & Format(ReportWICum(r.PointIndex + 1), "0.00") & vbNewLine
                            strTemp = strTemp & "Cumulative CO2 Injection : " & Format(ReportCO2ICum(r.PointIndex + 1), "0.00") & vbNewLine & vbNewLine

                            strTemp = strTemp & "Oil Recovery Factor: " & Format(ReportOilRec1(r.PointIndex + 1), "0.0000") & vbNewLine
                            strTemp = strTemp & "Water-Oil Ratio : " & Format(ReportWOR(r.PointIndex + 1), "0.00") & vbNewLine
                            ' Watercut is derived from WOR as 1/(1 + 1/WOR); for example, WOR = 3
                            ' gives 1/(1 + 0.3333) = 0.7500. Because the division is
                            ' floating-point, WOR = 0 gives an infinite 1/WOR and a watercut of 0.
                            strTemp = strTemp & "Watercut : " & Format(1.0 / (1.0 + 1.0 / ReportWOR(r.PointIndex + 1)), "0.0000") & vbNewLine
                            If IRES > 1 Then strTemp = strTemp & "Gas-Oil Ratio : " & Format(ReportGOR(r.PointIndex + 1), "0.0000")
                            ' e.Text is set only inside the NumCalcPeriods guard, so a zero count
                            ' leaves the tooltip empty.
                            e.Text = strTemp

                        End If

                    ElseIf r.Series.Name = "Rate" And r.Series.XValueType <> DataVisualization.Charting.ChartValueType.Date Then

                        ' This branch also depends on NumCalcPeriods rather than on NoCalcPoints,
                        ' which sized the plotted series.
                        If NumCalcPeriods > 0 Then

                            'produce tooltip
                            strTemp = "Time (years) : " & Format(TimeYRS(r.PointIndex + 1), "0.00") & vbNewLine
                            strTemp = strTemp & "Oil Rate: " & Format(OilRate(r.PointIndex + 1), "0.0") & vbNewLine
                            strTemp = strTemp & "Water Rate : " & Format(WaterRate(r.PointIndex + 1), "0.0") & vbNewLine
                            If IRES > 1 Then strTemp = strTemp & "Gas Rate : " & Format(GasRate(r.PointIndex + 1), "0.0") & vbNewLine
                            strTemp = strTemp & "CO2 Rate : " & Format(CO2Rate(r.PointIndex + 1), "0.0") & vbNewLine
                            strTemp = strTemp & "Water Injection Rate : " & Format(WIRate(r.PointIndex + 1), "0.0") & vbNewLine
                            strTemp = strTemp & "CO2 Injection Rate : " & Format(CO2IRate(r.PointIndex + 1), "0.0") & vbNewLine & vbNewLine

                            strTemp = strTemp & "Cumulative Oil : " & Format(CumOil(r.PointIndex + 1), "0.00") & vbNewLine
                            strTemp = strTemp & "Cumulative Water : " & Format(CumWater(r.PointIndex + 1), "0.00") & vbNewLine
                            If IRES > 1 Then strTemp = strTemp & "Cumulative Gas : " & Format(CumGas(r.PointIndex + 1), "0.00") & vbNewLine
                            strTemp = strTemp & "Cumulative CO2 : " & Format(CumCO2(r.PointIndex + 1), "0.00") & vbNewLine
                            strTemp = strTemp & "Cumulative Water Injection : " & Format(CumWI(r.PointIndex + 1), "0.00") & vbNewLine
                            strTemp = strTemp & "Cumulative CO2 Injection : " & Format(CumCO2I(r.PointIndex + 1), "0.00") & vbNewLine & vbNewLine

                            strTemp = strTemp & "Oil Recovery Factor: " & Format(OilRec1(r.PointIndex + 1), "0.0000") & vbNewLine
                            strTemp = strTemp & "Water-Oil Ratio : " & Format(WOR(r.PointIndex + 1), "0.00") & vbNewLine
                            strTemp = strTemp & "Watercut : " & Format(1.0 / (1.0 + 1.0 / WOR(r.PointIndex + 1)), "0.0000") & vbNewLine
                            ' The GOR line ends without a line break because it is the last line
                            ' of the tooltip.
                            If IRES > 1 Then strTemp = strTemp & "Gas-Oil Ratio : " & Format(GOR(r.PointIndex + 1), "0.0000")
                            e.Text = strTemp

                        End If
                    End If
                End If
        End Select
    End Sub
#End Region
#Region "Init gridProfiles"
    ''' <summary>
    ''' Clears the grid and writes the header captions for the 23 data columns. CalcFrequency is
    ''' untyped, so the comparison below is late-bound under Option Strict Off.
    ''' </summary>
    Private Sub Init_gridProfiles(ByVal CalcFrequency)
        Dim I As Integer

        With gridProfiles
            ' Clearing first ensures that no earlier captions or cell contents survive a change of
            ' CalcFrequency.
            .Clear()
            'control appearance attributes
            .Rows(0).Height = 3 * .Rows.DefaultSize

            ' CalcFrequency 3 labels column 1 as time in years; every other value labels it as a
            ' date.
            If CalcFrequency = 3 Then
                .Cols(1).Caption = "Time [Years]"
            Else
                .Cols(1).Caption = "Date"
            End If
            .Cols(2).Caption = "Dimensionless Time [Pore Volume]"
            .Cols(3).Caption = "Oil Rate [bbl/d]"
            .Cols(4).Caption = "Water Rate [bbl/d]"
            .Cols(5).Caption = "Gas Rate [Mscf/d]"
            .Cols(6).Caption = "CO2 Rate [Mscf/d]"
            .Cols(7).Caption = "Cumulative Oil [Mbbl]"
            .Cols(8).Caption = "Cumulative Water [Mbbl]"
            .Cols(9).Caption = "Cumulative Gas [MMscf]"
            .Cols(10).Caption = "Cumulative CO2 [MMscf]"
            .Cols(11).Caption = "GOR"
            .Cols(12).Caption = "WOR"
            .Cols(13).Caption = "Watercut"
            .Cols(14).Caption = "Oil RF [Fraction of Original OIP]"
            .Cols(15).Caption = "Oil RF [Fraction of OIP at Start]"
            .Cols(16).Caption = "Water Injection Rate [bbl/d]"
            .Cols(17).Caption = "CO2 Injection Rate [Mscf/d]"
            .Cols(18).Caption = "Cumulative Water Injection [Mbbl]"
            .Cols(19).Caption = "Cumulative CO2 Injection [MMscf]"
            .Cols(20).Caption = "HCPV Injected Water"
            .Cols(21).Caption = "HCPV Injected CO2"
            .Cols(22).Caption = "HCPV Injected Total"
            .Cols(23).Caption = "WAG Ratio"

            ' Starts at 0 so the fixed row-header column is centred too, along with every caption
            ' column.
            For I = 0 To .Cols.Count - 1
                .Cols(I).TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
            Next I
        End With
    End Sub
#End Region
#Region "Fill gridProfiles"
    ''' <summary>
    ''' Writes one formatted row per calculation step. The NoCalcPoints parameter shadows any wider
    ''' variable of that name, so the caller decides how many rows are shown.
    ''' </summary>
    Private Sub GridFill_gridProfiles(ByVal CalcFrequency, ByVal NoCalcPoints)
        Dim I As Integer

        gridProfiles.Clear(1)
        ' Init_gridProfiles clears the grid again and restores the captions, so the headers are
        ' rebuilt on every fill.
        Init_gridProfiles(CalcFrequency)
        'control data attributes
        gridProfiles.Rows.Count = NoCalcPoints + 1

        'write worksheet data
        With gridProfiles
            For I = 1 To NoCalcPoints
                ' Column 1 always receives TimeYRS in years, even when its caption reads "Date".
                .Item(I, 1) = Format(TimeYRS(I), "0.00")
                .Item(I, 2) = Format(DimTime(I), "0.00")
                .Item(I, 3) = Format(OilRate(I), "0.0")
                .Item(I, 4) = Format(WaterRate(I), "0.0")
                ' When IRES is 1 or less, the gas, GOR, second recovery factor, HCPV total and WAG
                ' ratio columns stay blank.
                If IRES > 1 Then .Item(I, 5) = Format(GasRate(I), "0.0")
                .Item(I, 6) = Format(CO2Rate(I), "0.0")
                .Item(I, 7) = Format(CumOil(I), "0.00")
                .Item(I, 8) = Format(CumWater(I), "0.00")
                If IRES > 1 Then .Item(I, 9) = Format(CumGas(I), "0.00")
                .Item(I, 10) = Format(CumCO2(I), "0.00")
                If IRES > 1 Then .Item(I, 11) = Format(GOR(I), "0.00")
                .Item(I, 12) = Format(WOR(I), "0.00")
                ' Same WOR-to-watercut conversion as in the tooltip; for example, WOR = 1 gives
                ' 0.5000.
                .Item(I, 13) = Format(1.0 / (1.0 + 1.0 / WOR(I)), "0.0000")
                .Item(I, 14) = Format(OilRec1(I), "0.0000")
                ' The second recovery factor is written only when IRES is above 1, while the first
                ' is written on every row.
                If IRES > 1 Then .Item(I, 15) = Format(OilRec2(I), "0.0000")
                .Item(I, 16) = Format(WIRate(I), "0.0")
                .Item(I, 17) = Format(CO2IRate(I), "0.0")
                .Item(I, 18) = Format(CumWI(I), "0.00")
                .Item(I, 19) = Format(CumCO2I(I), "0.00")
                ' HCPV values are shown to three decimal places, finer than the rate and
                ' cumulative columns.
                .Item(I, 20) = Format(HCPVWater(I), "0.000")
                .Item(I, 21) = Format(HCPVCO2(I), "0.000")
                If IRES > 1 Then .Item(I, 22) = Format(HCPVTotal(I), "0.000")
                If IRES > 1 Then .Item(I, 23) = Format(WAGRatio(I), "0.000")
            Next I
        End With
    End Sub
#End Region
End Class
