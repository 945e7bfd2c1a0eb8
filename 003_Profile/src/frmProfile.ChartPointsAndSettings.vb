' Fills and styles the form's charts from profile arrays held in the class, and derives total
' liquid rates for reporting. Each *_AddXY routine removes any existing "Series1", adds a new one
' with date X values, calls the matching *_Settings routine to style it and set unit-dependent
' axis titles, plots points from the shared arrays, then forces a redraw. The settings routines
' read the shared FieldType, ProfileUnits and ProfileFrequency strings, and reload axis and legend
' fonts from My.Settings into shared fields each time they run. The settings call must follow the
' series creation because it looks the series up by name. Total_Liquids builds monthly liquid
' rates and cumulatives, then resamples them onto the report dates.
Imports System.IO.Directory
Imports System.IO.Path
Imports System.Drawing.Drawing2D
Imports C1.Win
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1Ribbon
Imports C1.C1Excel
Imports C1.C1Pdf

Partial Public Class frmProfile
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    ''' <summary>
    ''' Plots monthly_GORProd against Months for months 1 to TotalMonths; the parameter hides the
    ''' class-level TotalMonths, and CInt rounds it, so 120.0 gives 120 points using array slots 1
    ''' to 120.
    ''' </summary>
    Private Sub chartGORNp_AddXY(ByVal TotalMonths As Double)
        With chartGORNp
            ' Recreating the series instead of clearing its points starts from a new series, so
            ' the settings call below applies every style afresh.
            If .Series.IndexOf("Series1") > -1 Then
                .Series.RemoveAt(.Series.IndexOf("Series1"))
            End If
            .Series.Add("Series1")
            ' Date X values let the Date entries in Months be plotted as dates, so a date label
            ' format on the axis takes effect.
            .Series("Series1").XValueType = DataVisualization.Charting.ChartValueType.Date
            chartGORNp_Settings()
            For i = 1 To CInt(TotalMonths)
                .Series("Series1").Points.AddXY(Months(i), monthly_GORProd(i))
            Next
            ' ResetAutoValues makes the chart recompute automatic axis ranges from the new points;
            ' Refresh then redraws the chart at once instead of waiting for a later paint.
            .Invalidate()
            .ResetAutoValues()
            .Refresh()
            If .Visible = False Then .Visible = True
            Refresh()
        End With
    End Sub
    ''' <summary>
    ''' Plots the secondary stream per report interval: gas when FieldType is "Oil", otherwise
    ''' rpt_OilProd, which the axis title calls condensate.
    ''' </summary>
    Private Sub chartGpTime_AddXY(ByVal TotalLife As Double)
        With chartGpTime
            If .Series.IndexOf("Series1") > -1 Then
                .Series.RemoveAt(.Series.IndexOf("Series1"))
            End If
            .Series.Add("Series1")
            .Series("Series1").XValueType = DataVisualization.Charting.ChartValueType.Date
            chartGpTime_Settings()
            ' Only "Annual" gets year-only labels; every other frequency, including semi-annual,
            ' gets month and year labels.
            If ProfileFrequency = "Annual" Then
                .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "yyyy"
            Else
                .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "MMM-yyyy"
            End If
            For i = 1 To CInt(TotalLife)
                ' Value i is plotted at rpt_Dates(i - 1), the start of its interval, so point 1
                ' pairs rpt_Dates(0) with rpt_GasProd(1) or rpt_OilProd(1).
                .Series("Series1").Points.AddXY(rpt_Dates(i - 1), If(FieldType = "Oil", rpt_GasProd(i), rpt_OilProd(i)))
            Next
            .Invalidate()
            .ResetAutoValues()
            .Refresh()
            If .Visible = False Then .Visible = True
            Refresh()
        End With
    End Sub
    ''' <summary>
    ''' Plots one well's monthly rates from row WellNumber of monthly_WWellProd; the point count
    ''' comes from that well's monthly_wlWelllife entry, rounded by CInt, so 59.6 gives 60 points.
    ''' </summary>
    Private Sub chartWell_AddXY(ByVal WellNumber As Integer)
        With chartWell
            If .Series.IndexOf("Series1") > -1 Then
                .Series.RemoveAt(.Series.IndexOf("Series1"))
            End If
            .Series.Add("Series1")
            .Series("Series1").XValueType = DataVisualization.Charting.ChartValueType.Date
            chartWell_Settings()
            ' Set after chartWell_Settings, so this fixed monthly format is the one in effect when
            ' drawing.
            .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "MMM-yyyy"
            For i = 1 To CInt(monthly_wlWelllife(WellNumber))
                .Series("Series1").Points.AddXY(Months(i), monthly_WWellProd(WellNumber, i))
            Next
            .Invalidate()
            .ResetAutoValues()
            .Refresh()
            If .Visible = False Then .Visible = True
            Refresh()
        End With
    End Sub
    ''' <summary>
    ''' Plots row 1 of mWellProd over the class-level TotalMonths.
    ''' </summary>
    Private Sub chartPWell_AddXY()
        With chartPWell
            If .Series.IndexOf("Series1") > -1 Then
                .Series.RemoveAt(.Series.IndexOf("Series1"))
            End If
            .Series.Add("Series1")
            .Series("Series1").XValueType = DataVisualization.Charting.ChartValueType.Date
            ' chartWell_Settings styles both chartWell and chartPWell, so it depends on chartWell
            ' also holding a "Series1" at this point.
            chartWell_Settings()
            .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "MMM-yyyy"
            For i = 1 To TotalMonths
                .Series("Series1").Points.AddXY(Months(i), mWellProd(1, i))
            Next
            .Invalidate()
            .ResetAutoValues()
            .Refresh()
            If .Visible = False Then .Visible = True
            Refresh()
        End With
    End Sub
    ''' <summary>
    ''' Styles the three named series of the main chart: "Field Profile" as columns, "Well
    ''' Potential" as a line, and "Cumulative" on the secondary axis with a type chosen by
    ''' Y2SeriesNumber.
    ''' </summary>
    Private Sub chartMain_Settings()
        With chartMain
            .Series("Field Profile").IsVisibleInLegend = True
            .Series("Field Profile").ChartType = DataVisualization.Charting.SeriesChartType.Column
            .Series("Field Profile").BorderWidth = 1
            .Series("Field Profile").BorderColor = Color.Black
            .Series("Field Profile").Color = Color.Lime
            .Series("Field Profile").ShadowOffset = 1
            ' The Series* fields are applied after the fixed defaults above, so SeriesBorderColor
            ' and SeriesShadowOffset replace the black border and offset of 1 set earlier.
            .Series("Field Profile").BackSecondaryColor = SeriesEndColor
            .Series("Field Profile").BackGradientStyle = CType(SeriesBackGradientType, DataVisualization.Charting.GradientStyle)
            .Series("Field Profile").BorderColor = SeriesBorderColor
            .Series("Field Profile").ShadowOffset = SeriesShadowOffset
            ' The "LabelStyle" custom attribute takes its label position from SeriesPosition.
            .Series("Field Profile").Item("LabelStyle") = SeriesPosition
            .Series("Field Profile").Font = New Font(SeriesFont, SeriesFontSize)
            .Series("Field Profile").LabelForeColor = SeriesFontColor
            .Series("Field Profile").LabelAngle = SeriesAngle
            ' SeriesDecimals sets the fixed-point format; with 2 the format is "F2" and 1234.5
            ' shows as 1234.50.
            .Series("Field Profile").LabelFormat = "F" & SeriesDecimals
            If SeriesLabels = True Then
                chartMain.Series("Field Profile").IsValueShownAsLabel = True
            Else
                chartMain.Series("Field Profile").IsValueShownAsLabel = False
            End If

            .Series("Well Potential").IsVisibleInLegend = True
            .Series("Well Potential").ChartType = DataVisualization.Charting.SeriesChartType.Line
            .Series("Well Potential").BorderWidth = 2
            .Series("Well Potential").ShadowOffset = 1

            .Series("Cumulative").IsVisibleInLegend = True
            ' Only 0, 1 and 2 are handled; any other value leaves the series type and legend text
            ' as they were before this call.
            If Y2SeriesNumber = 0 Then
                .Series("Cumulative").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Cumulative").BorderWidth = 2
                .Series("Cumulative").ShadowOffset = 1
                .Series("Cumulative").LegendText = "Cumulative Volume"
            ElseIf Y2SeriesNumber = 1 Then
                .Series("Cumulative").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Cumulative").BorderWidth = 2
                .Series("Cumulative").ShadowOffset = 1
                .Series("Cumulative").LegendText = "Recovery Factor"
            ElseIf Y2SeriesNumber = 2 Then
                .Series("Cumulative").ChartType = DataVisualization.Charting.SeriesChartType.Column
                .Series("Cumulative").BorderWidth = 1
                .Series("Cumulative").BorderColor = Color.Black
                .Series("Cumulative").ShadowOffset = 1
                .Series("Cumulative").LegendText = "Well count"
            End If
            ' The cumulative series always uses the secondary Y axis, which is why AxisY2 fonts
            ' are set below.
            .Series("Cumulative").YAxisType = DataVisualization.Charting.AxisType.Secondary

            ' Fonts are read from My.Settings on every call, so changed settings apply the next
            ' time a chart is styled.
            AxisFont = My.Settings.AxisFont
            AxisFontSize = My.Settings.AxisFontSize
            .ChartAreas("ChartArea1").AxisX.TitleFont = New System.Drawing.Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.TitleFont = New System.Drawing.Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY2.TitleFont = New System.Drawing.Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisX.LabelStyle.Font = New System.Drawing.Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Font = New System.Drawing.Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY2.LabelStyle.Font = New System.Drawing.Font(AxisFont, AxisFontSize)

            LegendFont = My.Settings.LegendFont
            LegendFontSize = My.Settings.LegendFontSize
            .Legends("Legend1").Font = New Font(LegendFont, LegendFontSize)
            .Legends("Legend1").IsEquallySpacedItems = True
            .Legends("Legend1").IsTextAutoFit = False
            .Legends("Legend1").Position.Auto = True
        End With
    End Sub
    ''' <summary>
    ''' Styles the watercut or water-gas-ratio curve plotted against fractional recovery, whose X
    ''' axis is fixed to 0 to 1 in steps of 0.1.
    ''' </summary>
    Private Sub chartNpfw_Settings()
        With chartNpfw
            .Series("Seriesfw").IsVisibleInLegend = False
            .Series("Seriesfw").ChartType = DataVisualization.Charting.SeriesChartType.Spline
            .Series("Seriesfw").BorderWidth = 2
            .Series("Seriesfw").Color = Color.Blue
            .Series("Seriesfw").ShadowOffset = 1
            .ChartAreas("ChartArea1").AxisX.Minimum = 0
            .ChartAreas("ChartArea1").AxisX.Maximum = 1
            .ChartAreas("ChartArea1").AxisX.Interval = 0.1
            .ChartAreas("ChartArea1").AxisX.Title = "Fractional Recovery (Np/N)"
            ' Oil fields get a fixed 0 to 1 watercut axis; gas fields set NaN so the chart scales
            ' the axis itself, because the ratio has no fixed bound.
            If FieldType = "Oil" Then
                .ChartAreas("ChartArea1").AxisY.Title = "Watercut (fraction)"
                .ChartAreas("ChartArea1").AxisY.Minimum = 0
                .ChartAreas("ChartArea1").AxisY.Maximum = 1
                .ChartAreas("ChartArea1").AxisY.Interval = 0.1
            ElseIf FieldType = "Gas/Gas Condensate" Then
                ' Only "Oilfield" and "Metric" set a title here, so any other unit string keeps
                ' the previous Y title.
                If ProfileUnits = "Oilfield" Then
                    .ChartAreas("ChartArea1").AxisY.Title = "Water Gas Ratio [bbl/MMscf]"
                ElseIf ProfileUnits = "Metric" Then
                    .ChartAreas("ChartArea1").AxisY.Title = "Water Gas Ratio [sm³/Msm³]"
                End If
                .ChartAreas("ChartArea1").AxisY.Minimum = Double.NaN
                .ChartAreas("ChartArea1").AxisY.Maximum = Double.NaN
                .ChartAreas("ChartArea1").AxisY.Interval = Double.NaN
            End If

            .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F2"
            .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F2"

            AxisFont = My.Settings.AxisFont
            AxisFontSize = My.Settings.AxisFontSize
            .ChartAreas("ChartArea1").AxisX.TitleFont = New System.Drawing.Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.TitleFont = New System.Drawing.Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisX.LabelStyle.Font = New System.Drawing.Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Font = New System.Drawing.Font(AxisFont, AxisFontSize)
        End With
    End Sub
    ''' <summary>
    ''' Any field type other than "Oil" is labelled as condensate-gas ratio, and any unit string
    ''' other than "Oilfield" gets metric titles.
    ''' </summary>
    Private Sub chartGORNp_Settings()
        With chartGORNp
            .Series("Series1").IsVisibleInLegend = False
            .Series("Series1").ChartType = DataVisualization.Charting.SeriesChartType.Spline
            .Series("Series1").BorderWidth = 2
            .Series("Series1").Color = Color.Red
            .Series("Series1").ShadowOffset = 1
            If ProfileUnits = "Oilfield" Then
                If FieldType = "Oil" Then
                    .ChartAreas("ChartArea1").AxisY.Title = "GOR (scf/stb)"
                Else
                    .ChartAreas("ChartArea1").AxisY.Title = "CGR (bbl/MMscf)"
                End If
            Else
                If FieldType = "Oil" Then
                    .ChartAreas("ChartArea1").AxisY.Title = "GOR (sm³/sm³)"
                Else
                    .ChartAreas("ChartArea1").AxisY.Title = "CGR (sm³/sm³)"
                End If
            End If

            AxisFont = My.Settings.AxisFont
            AxisFontSize = My.Settings.AxisFontSize
            .ChartAreas("ChartArea1").AxisX.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisX.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
        End With
    End Sub
    ''' <summary>
    ''' The title names the secondary stream, gas for oil fields and condensate otherwise, matching
    ''' the data chosen in chartGpTime_AddXY.
    ''' </summary>
    Private Sub chartGpTime_Settings()
        With chartGpTime
            .Series("Series1").IsVisibleInLegend = False
            .Series("Series1").ChartType = DataVisualization.Charting.SeriesChartType.Column
            .Series("Series1").BorderWidth = 1
            .Series("Series1").BorderColor = Color.Black
            .Series("Series1").Color = Color.Red
            .Series("Series1").ShadowOffset = 1
            If ProfileUnits = "Oilfield" Then
                If FieldType = "Oil" Then
                    .ChartAreas("ChartArea1").AxisY.Title = "Gas [mmscf/d]"
                Else
                    .ChartAreas("ChartArea1").AxisY.Title = "Condensate [mbbls/d]"
                End If
            Else
                If FieldType = "Oil" Then
                    .ChartAreas("ChartArea1").AxisY.Title = "Gas [Msm³/d]"
                Else
                    .ChartAreas("ChartArea1").AxisY.Title = "Condensate [ksm³/d]"
                End If
            End If

            AxisFont = My.Settings.AxisFont
            AxisFontSize = My.Settings.AxisFontSize
            .ChartAreas("ChartArea1").AxisX.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisX.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
        End With
    End Sub
    ''' <summary>
    ''' Applies identical styling and unit-dependent titles to chartWell and then chartPWell, so
    ''' both charts must already hold a series named "Series1" when this runs.
    ''' </summary>
    Private Sub chartWell_Settings()
        With chartWell
            .Series("Series1").IsVisibleInLegend = False
            .Series("Series1").ChartType = DataVisualization.Charting.SeriesChartType.Line
            .Series("Series1").BorderWidth = 3
            .Series("Series1").Color = Color.Goldenrod
            .Series("Series1").ShadowOffset = 2
            .Series("Series1").MarkerStyle = DataVisualization.Charting.MarkerStyle.Cross
            .Series("Series1").MarkerSize = 9
            If ProfileUnits = "Oilfield" Then
                If FieldType = "Oil" Then
                    .ChartAreas("ChartArea1").AxisY.Title = "Oil [mbbls/d]"
                Else
                    .ChartAreas("ChartArea1").AxisY.Title = "Gas [mmscf/d]"
                End If
            Else
                If FieldType = "Oil" Then
                    .ChartAreas("ChartArea1").AxisY.Title = "Oil [ksm³/d]"
                Else
                    .ChartAreas("ChartArea1").AxisY.Title = "Gas [Msm³/d]"
                End If
            End If

            AxisFont = My.Settings.AxisFont
            AxisFontSize = My.Settings.AxisFontSize
            .ChartAreas("ChartArea1").AxisX.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisX.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
        End With
        ' The same settings are repeated for the second well chart so the two charts look alike.
        With chartPWell
            .Series("Series1").IsVisibleInLegend = False
            .Series("Series1").ChartType = DataVisualization.Charting.SeriesChartType.Line
            .Series("Series1").BorderWidth = 3
            .Series("Series1").Color = Color.Goldenrod
            .Series("Series1").ShadowOffset = 2
            .Series("Series1").MarkerStyle = DataVisualization.Charting.MarkerStyle.Cross
            .Series("Series1").MarkerSize = 9
            If ProfileUnits = "Oilfield" Then
                If FieldType = "Oil" Then
                    .ChartAreas("ChartArea1").AxisY.Title = "Oil [mbbls/d]"
                Else
                    .ChartAreas("ChartArea1").AxisY.Title = "Gas [mmscf/d]"
                End If
            Else
                If FieldType = "Oil" Then
                    .ChartAreas("ChartArea1").AxisY.Title = "Oil [ksm³/d]"
                Else
                    .ChartAreas("ChartArea1").AxisY.Title = "Gas [Msm³/d]"
                End If
            End If

            AxisFont = My.Settings.AxisFont
            AxisFontSize = My.Settings.AxisFontSize
            .ChartAreas("ChartArea1").AxisX.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisX.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
        End With

    End Sub
    ''' <summary>
    ''' Derives total liquid rate per month as oil plus water, accumulates volume by multiplying
    ''' each rate by that month's day count, then fills the report arrays at ProfileFrequency.
    ''' </summary>
    Private Sub Total_Liquids()
        For m = 1 To TotalMonths
            monthly_TotalLiqProd(m) = monthly_OilProd(m) + monthly_WaterProd(m)
            ' The running sum starts from slot 0 of monthly_CumTotalLiqProd; a rate of 800 oil
            ' plus 200 water over a 31-day month adds 31000 to the previous cumulative.
            monthly_CumTotalLiqProd(m) = monthly_CumTotalLiqProd(m - 1) + monthly_TotalLiqProd(m) * DaysperMonth(m)
        Next
        ' ReDim without Preserve resets both report arrays to zero, which gives slot 0 a zero
        ' baseline for the differences below; frequencies other than the three handled leave all
        ' points at zero.
        ReDim rpt_TotalLiqProd(ReportPoints)
        ReDim rpt_CumTotalLiqProd(ReportPoints)
        ' Monthly reporting copies month k straight into report point k, so it needs ReportPoints
        ' no larger than the monthly array length.
        If ProfileFrequency = "Monthly" Then
            For k = 1 To ReportPoints
                rpt_TotalLiqProd(k) = monthly_TotalLiqProd(k)
                rpt_CumTotalLiqProd(k) = monthly_CumTotalLiqProd(k)
            Next
        ElseIf ProfileFrequency = "Semi-Annual" Or ProfileFrequency = "Annual" Then
            For k = 1 To ReportPoints
                For m = 1 To TotalMonths
                    ' For each interval from rpt_Dates(k - 1) up to but not including
                    ' rpt_Dates(k), the last month in array order that falls inside supplies the
                    ' cumulative; if no month falls inside, the point stays zero.
                    If Months(m) >= rpt_Dates(k - 1) And Months(m) < rpt_Dates(k) Then
                        rpt_CumTotalLiqProd(k) = monthly_CumTotalLiqProd(m)
                    End If
                Next
                ' The average daily rate is the cumulative gained over the interval divided by its
                ' length in days; 365000 gained over a 365-day year gives 1000 per day.
                rpt_TotalLiqProd(k) = (rpt_CumTotalLiqProd(k) - rpt_CumTotalLiqProd(k - 1)) / DateDiff(DateInterval.Day, rpt_Dates(k - 1), rpt_Dates(k))
            Next
        End If
    End Sub

End Class
