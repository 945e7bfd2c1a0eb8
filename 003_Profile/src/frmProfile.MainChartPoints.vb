' Rebuilds the main summary chart on the profile form from the rpt_ report arrays. It plots the
' production or injection stream picked in cboMainChart against the report dates. The form's unit,
' frequency and field settings choose the axis titles, legend text and colours. An optional
' second-axis series shows either cumulatives, a recovery factor or the well count. Each call
' drops and recreates the chart's three series, fills them point by point over the profile life,
' then resets axis scaling and repaints. The rpt_ arrays and form-level settings must already be
' filled before this is called.
Imports Microsoft.VisualBasic
#Region "Imports"
Imports C1.C1Excel
Imports System
Imports System.Math
Imports System.Char
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.Globalization.CultureInfo
Imports System.Data.OleDb.OleDbException
Imports System.Windows.Forms.DataVisualization
#End Region

Partial Public Class frmProfile
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    ''' <summary>
    ''' Clears and redraws chartMain for the stream chosen in cboMainChart, plotting TotalLife
    ''' periods. ProfileType only matters for the oil and raw-gas views, where "Field" can switch on
    ''' the Well Potential series. Every other input is read from form-level state:
    ''' ProfileFrequency, ProfileUnits, FieldType, Y2SeriesNumber, ChartCumulatives, the colour
    ''' fields and the rpt_ arrays.
    ''' </summary>
    Private Sub chartMain_AddXY(ByVal ProfileType As String, ByVal TotalLife As Double)
        'This subroutine displays the forecast graph within the summary page

        With chartMain

            'Reset the series for the main summary graph
            Call .Series.RemoveAt(.Series.IndexOf("Field Profile"))
            ' IndexOf returns -1 when no series has the name, and RemoveAt(-1) throws. All three
            ' named series must therefore exist on chartMain before this routine runs, as the
            ' re-adds below ensure for the next call.
            Call .Series.RemoveAt(.Series.IndexOf("Well Potential"))
            Call .Series.RemoveAt(.Series.IndexOf("Cumulative"))

            'Add back the series for the main summary graph
            Call .Series.Add("Field Profile")
            ' Recreating the series, rather than clearing it, discards every old point and
            ' per-series setting, so each call starts empty. The Date value type makes the
            ' DateTime x values plot on a date axis, so the label formats set below take effect.
            .Series("Field Profile").XValueType = DataVisualization.Charting.ChartValueType.Date
            Call .Series.Add("Well Potential") 'Field Potential
            .Series("Well Potential").XValueType = DataVisualization.Charting.ChartValueType.Date
            Call .Series.Add("Cumulative")
            .Series("Cumulative").XValueType = DataVisualization.Charting.ChartValueType.Date

            'Settings for the summary chart
            Call chartMain_Settings()

            'X-axis number format 
            If ProfileFrequency = "Annual" Then
                ' An "Annual" profile has one point per year, so only the year is shown on the x
                ' labels.
                .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "yyyy"
            Else
                ' Any other frequency string gets month and year labels, so periods inside one
                ' year stay distinguishable.
                .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "MMM-yyyy"
            End If

            'Add Data
            Dim I As Integer
            ' SelectedIndex 0 to 8 picks the plotted stream. Any other index, such as -1 with
            ' nothing selected, matches no branch. The series are then left empty and the axis
            ' titles keep whatever the previous call set.
            If cboMainChart.SelectedIndex = 0 Then 'Add Oil Production Profile to Chartmain
                .Series("Field Profile").Color = OilColor
                ' Only the exact string "Oilfield" selects oilfield units; every other value of
                ' ProfileUnits falls through to the metric labels.
                If ProfileUnits = "Oilfield" Then
                    .ChartAreas("ChartArea1").AxisY.Title = "Oil Production [mstb/d]"
                Else
                    .ChartAreas("ChartArea1").AxisY.Title = "Oil Production [ksm³/d]"
                End If
                If ProfileUnits = "Oilfield" Then .Series("Field Profile").LegendText = "Oil Production [mstb/d]" Else .Series("Field Profile").LegendText = "Oil Production [ksm³/d]"
                If ProfileUnits = "Oilfield" Then
                    ' Y2SeriesNumber picks what the secondary axis shows: 0 is cumulative volume,
                    ' whose title depends on units. The titles for 1 and 2 are set just below
                    ' regardless of units.
                    If Y2SeriesNumber = 0 Then .ChartAreas("ChartArea1").AxisY2.Title = "Cumulative Oil Production [mmbbl]" 'CumProd [mmbbl]
                Else
                    If Y2SeriesNumber = 0 Then .ChartAreas("ChartArea1").AxisY2.Title = "Cumulative Oil Production [Msm³]" 'CumProd [Msm³]
                End If
                If Y2SeriesNumber = 1 Then .ChartAreas("ChartArea1").AxisY2.Title = "Recovery Factor"
                If Y2SeriesNumber = 2 Then .ChartAreas("ChartArea1").AxisY2.Title = "Production Well Count"

                For I = 1 To CInt(TotalLife)
                    .Series("Field Profile").Points.AddXY(rpt_Dates(I - 1), rpt_OilProd(I))
                    ' Well potential is plotted only for a field-level profile of an oil field.
                    ' Otherwise the series is hidden.
                    If ProfileType = "Field" And FieldType = "Oil" Then 'Potential
                        .Series("Well Potential").Points.AddXY(rpt_Dates(I - 1), rpt_WellProdSum(I))
                        .Series("Well Potential").Enabled = True
                    Else
                        .Series("Well Potential").Enabled = False
                    End If
                    ' Enabled and Color are rewritten on every pass, but the conditions do not
                    ' change inside the loop, so the final state equals that of the first pass.
                    ' With ChartCumulatives off, the second-axis series is hidden and gets no
                    ' points.
                    If ChartCumulatives = True Then
                        If Y2SeriesNumber = 0 Then
                            ' The stored cumulative is divided by 1000 to match the larger unit in
                            ' the Y2 title. A stored 2500 plots as 2.5.
                            .Series("Cumulative").Points.AddXY(rpt_Dates(I - 1), rpt_CumOilProd(I) / 1000) : .Series("Cumulative").Enabled = True : .Series("Cumulative").Color = OilColor
                        ElseIf Y2SeriesNumber = 1 Then
                            ' Y2SeriesNumber 1 plots rpt_NpN as the recovery factor, drawn in the
                            ' oil colour.
                            .Series("Cumulative").Points.AddXY(rpt_Dates(I - 1), rpt_NpN(I)) : .Series("Cumulative").Enabled = True : .Series("Cumulative").Color = OilColor
                        ElseIf Y2SeriesNumber = 2 Then
                            ' Well counts use WellSeriesColor instead of the stream colour, so the
                            ' count line stands apart from the production line.
                            .Series("Cumulative").Points.AddXY(rpt_Dates(I - 1), rpt_WellNo2(I)) : .Series("Cumulative").Enabled = True : .Series("Cumulative").Color = WellSeriesColor
                        End If
                    Else
                        .Series("Cumulative").Enabled = False
                    End If
                Next I
            ElseIf cboMainChart.SelectedIndex = 1 Then 'Add Raw Gas Production Profile to Chartmain
                ' The raw gas view mirrors the oil view but reads rpt_GasProd and the gas
                ' cumulatives. Its Y2 titles use bcf or Gsm³.
                .Series("Field Profile").Color = GasColor
                If ProfileUnits = "Oilfield" Then
                    .ChartAreas("ChartArea1").AxisY.Title = "Raw Gas Production [mmscf/d]"
                Else
                    .ChartAreas("ChartArea1").AxisY.Title = "Raw Gas Production [Msm³/d]"
                End If
                If ProfileUnits = "Oilfield" Then .Series("Field Profile").LegendText = "Raw Gas Production [mmscf/d]" Else .Series("Field Profile").LegendText = "Raw Gas Production [Msm³/d]"
                If ProfileUnits = "Oilfield" Then
                    If Y2SeriesNumber = 0 Then .ChartAreas("ChartArea1").AxisY2.Title = "Cumulative Raw Gas Production [bcf]" 'CumGasProd [bcf]
                Else
                    If Y2SeriesNumber = 0 Then .ChartAreas("ChartArea1").AxisY2.Title = "Cumulative Raw Gas Production [Gsm³]" 'CumGasProd [Gsm³]
                End If
                If Y2SeriesNumber = 1 Then .ChartAreas("ChartArea1").AxisY2.Title = "Recovery Factor"
                If Y2SeriesNumber = 2 Then .ChartAreas("ChartArea1").AxisY2.Title = "Production Well Count"

                For I = 1 To CInt(TotalLife)
                    .Series("Field Profile").Points.AddXY(rpt_Dates(I - 1), rpt_GasProd(I))
                    ' This condition is the complement of the oil view's: well potential appears
                    ' here for field profiles whose FieldType is anything other than "Oil".
                    If ProfileType = "Field" And FieldType <> "Oil" Then 'Potential
                        .Series("Well Potential").Points.AddXY(rpt_Dates(I - 1), rpt_WellProdSum(I))
                        .Series("Well Potential").Enabled = True
                    Else
                        .Series("Well Potential").Enabled = False
                    End If
                    If ChartCumulatives = True Then
                        If Y2SeriesNumber = 0 Then
                            ' The cumulative raw gas is scaled by 1/1000 in the same way as oil,
                            ' to suit the bcf or Gsm³ axis title.
                            .Series("Cumulative").Points.AddXY(rpt_Dates(I - 1), rpt_CumGasProd(I) / 1000) : .Series("Cumulative").Enabled = True : .Series("Cumulative").Color = GasColor
                        ElseIf Y2SeriesNumber = 2 Then
                            .Series("Cumulative").Points.AddXY(rpt_Dates(I - 1), rpt_WellNo2(I)) : .Series("Cumulative").Enabled = True : .Series("Cumulative").Color = WellSeriesColor
                        End If
                    Else
                        .Series("Cumulative").Enabled = False
                    End If
                Next I
            ElseIf cboMainChart.SelectedIndex = 2 Then 'Add Dry Gas Production Profile to Chartmain
                ' The dry gas view uses the same gas colour as raw gas but reads rpt_DryGasProd
                ' and rpt_DryCumGasProd.
                .Series("Field Profile").Color = GasColor
                If ProfileUnits = "Oilfield" Then
                    .ChartAreas("ChartArea1").AxisY.Title = "Dry Gas Production [mmscf/d]"
                Else
                    .ChartAreas("ChartArea1").AxisY.Title = "Dry Gas Production [Msm³/d]"
                End If
                If ProfileUnits = "Oilfield" Then .Series("Field Profile").LegendText = "Dry Gas Production [mmscf/d]" Else .Series("Field Profile").LegendText = "Dry Gas Production [Msm³/d]"
                If ProfileUnits = "Oilfield" Then
                    If Y2SeriesNumber = 0 Then .ChartAreas("ChartArea1").AxisY2.Title = "Cumulative Dry Gas Production [bcf]" 'CumGasProd [bcf]
                Else
                    If Y2SeriesNumber = 0 Then .ChartAreas("ChartArea1").AxisY2.Title = "Cumulative Dry Gas Production [Gsm³]" 'CumGasProd [Gsm³]
                End If
                If Y2SeriesNumber = 1 Then .ChartAreas("ChartArea1").AxisY2.Title = "Recovery Factor"
                If Y2SeriesNumber = 2 Then .ChartAreas("ChartArea1").AxisY2.Title = "Production Well Count"

                For I = 1 To CInt(TotalLife)
                    .Series("Field Profile").Points.AddXY(rpt_Dates(I - 1), rpt_DryGasProd(I))
                    ' Well Potential is hidden in this view and in every view from here on. Only
                    ' the oil and raw gas views can plot it.
                    .Series("Well Potential").Enabled = False
                    If ChartCumulatives = True Then
                        If Y2SeriesNumber = 0 Then
                            .Series("Cumulative").Points.AddXY(rpt_Dates(I - 1), rpt_DryCumGasProd(I) / 1000) : .Series("Cumulative").Enabled = True : .Series("Cumulative").Color = GasColor
                        ElseIf Y2SeriesNumber = 2 Then
                            .Series("Cumulative").Points.AddXY(rpt_Dates(I - 1), rpt_WellNo2(I)) : .Series("Cumulative").Enabled = True : .Series("Cumulative").Color = WellSeriesColor
                        End If
                    Else
                        .Series("Cumulative").Enabled = False
                    End If
                Next I
            ElseIf cboMainChart.SelectedIndex = 3 Then 'Add Water Production Profile to Chartmain
                ' The water production view uses WaterProdColor for the main line and for the
                ' cumulative line.
                .Series("Field Profile").Color = WaterProdColor
                If ProfileUnits = "Oilfield" Then
                    .ChartAreas("ChartArea1").AxisY.Title = "Water Production [mbbl/d]"
                Else
                    .ChartAreas("ChartArea1").AxisY.Title = "Water Production [ksm³/d]"
                End If
                If ProfileUnits = "Oilfield" Then .Series("Field Profile").LegendText = "Water Production [mbbl/d]" Else .Series("Field Profile").LegendText = "Water Production [ksm³/d]"
                If ProfileUnits = "Oilfield" Then
                    If Y2SeriesNumber = 0 Then .ChartAreas("ChartArea1").AxisY2.Title = "Cumulative Water Production [mmbbl]"
                Else
                    If Y2SeriesNumber = 0 Then .ChartAreas("ChartArea1").AxisY2.Title = "Cumulative Water Production [Msm³]"
                End If
                If Y2SeriesNumber = 1 Then .ChartAreas("ChartArea1").AxisY2.Title = "Recovery Factor"
                If Y2SeriesNumber = 2 Then .ChartAreas("ChartArea1").AxisY2.Title = "Production Well Count"

                For I = 1 To CInt(TotalLife)
                    ' Daily water rates are read from rpt_WaterProd with the same date offset as
                    ' the other views.
                    .Series("Field Profile").Points.AddXY(rpt_Dates(I - 1), rpt_WaterProd(I))
                    .Series("Well Potential").Enabled = False
                    If ChartCumulatives = True Then
                        If Y2SeriesNumber = 0 Then
                            .Series("Cumulative").Points.AddXY(rpt_Dates(I - 1), rpt_CumWaterProd(I) / 1000) : .Series("Cumulative").Enabled = True : .Series("Cumulative").Color = WaterProdColor
                        ElseIf Y2SeriesNumber = 2 Then
                            .Series("Cumulative").Points.AddXY(rpt_Dates(I - 1), rpt_WellNo2(I)) : .Series("Cumulative").Enabled = True : .Series("Cumulative").Color = WellSeriesColor
                        End If
                    Else
                        .Series("Cumulative").Enabled = False
                    End If
                Next I
            ElseIf cboMainChart.SelectedIndex = 4 Then 'Add Total Liquids Production Profile to Chartmain
                ' The total liquids view reads rpt_TotalLiqProd and its cumulative
                ' rpt_CumTotalLiqProd.
                .Series("Field Profile").Color = LiquidColor
                If ProfileUnits = "Oilfield" Then
                    .ChartAreas("ChartArea1").AxisY.Title = "Liquids Production [mbbl/d]"
                Else
                    .ChartAreas("ChartArea1").AxisY.Title = "Liquids Production [ksm³/d]"
                End If
                If ProfileUnits = "Oilfield" Then .Series("Field Profile").LegendText = "Liquids Production [mbbl/d]" Else .Series("Field Profile").LegendText = "Liquids Production [ksm³/d]"
                If ProfileUnits = "Oilfield" Then
                    If Y2SeriesNumber = 0 Then .ChartAreas("ChartArea1").AxisY2.Title = "Cumulative Liquids Production [mmbbl]"
                Else
                    If Y2SeriesNumber = 0 Then .ChartAreas("ChartArea1").AxisY2.Title = "Cumulative Liquids Production [Msm³]"
                End If
                If Y2SeriesNumber = 1 Then .ChartAreas("ChartArea1").AxisY2.Title = "Recovery Factor"
                If Y2SeriesNumber = 2 Then .ChartAreas("ChartArea1").AxisY2.Title = "Production Well Count"

                For I = 1 To CInt(TotalLife)
                    .Series("Field Profile").Points.AddXY(rpt_Dates(I - 1), rpt_TotalLiqProd(I))
                    .Series("Well Potential").Enabled = False
                    If ChartCumulatives = True Then
                        If Y2SeriesNumber = 0 Then
                            .Series("Cumulative").Points.AddXY(rpt_Dates(I - 1), rpt_CumTotalLiqProd(I) / 1000) : .Series("Cumulative").Enabled = True : .Series("Cumulative").Color = LiquidColor
                        ElseIf Y2SeriesNumber = 2 Then
                            .Series("Cumulative").Points.AddXY(rpt_Dates(I - 1), rpt_WellNo2(I)) : .Series("Cumulative").Enabled = True : .Series("Cumulative").Color = WellSeriesColor
                        End If
                    Else
                        .Series("Cumulative").Enabled = False
                    End If
                Next I
            ElseIf cboMainChart.SelectedIndex = 5 Then 'Add Water Injection Profile to Chartmain
                ' The water injection view plots the injection rate rpt_WIRate and the cumulative
                ' injection rpt_CumWI.
                .Series("Field Profile").Color = WaterInjColor
                If ProfileUnits = "Oilfield" Then
                    .ChartAreas("ChartArea1").AxisY.Title = "Water Injection [mbbl/d]"
                Else
                    .ChartAreas("ChartArea1").AxisY.Title = "Water Injection [ksm³/d]"
                End If
                If ProfileUnits = "Oilfield" Then .Series("Field Profile").LegendText = "Water Injection [mbbl/d]" Else .Series("Field Profile").LegendText = "Water Injection [ksm³/d]"
                If ProfileUnits = "Oilfield" Then
                    If Y2SeriesNumber = 0 Then .ChartAreas("ChartArea1").AxisY2.Title = "Cumulative Water Injection [mmbbl]"
                Else
                    If Y2SeriesNumber = 0 Then .ChartAreas("ChartArea1").AxisY2.Title = "Cumulative Water Injection [Msm³]"
                End If
                If Y2SeriesNumber = 1 Then .ChartAreas("ChartArea1").AxisY2.Title = "Recovery Factor"
                If Y2SeriesNumber = 2 Then .ChartAreas("ChartArea1").AxisY2.Title = "Production Well Count"

                For I = 1 To CInt(TotalLife)
                    .Series("Field Profile").Points.AddXY(rpt_Dates(I - 1), rpt_WIRate(I))
                    .Series("Well Potential").Enabled = False
                    If ChartCumulatives = True Then
                        If Y2SeriesNumber = 0 Then
                            .Series("Cumulative").Points.AddXY(rpt_Dates(I - 1), rpt_CumWI(I) / 1000) : .Series("Cumulative").Enabled = True : .Series("Cumulative").Color = WaterInjColor
                        ElseIf Y2SeriesNumber = 2 Then
                            .Series("Cumulative").Points.AddXY(rpt_Dates(I - 1), rpt_WellNo2(I)) : .Series("Cumulative").Enabled = True : .Series("Cumulative").Color = WellSeriesColor
                        End If
                    Else
                        .Series("Cumulative").Enabled = False
                    End If
                Next I
            ElseIf cboMainChart.SelectedIndex = 6 Then 'Add Gas Injection Profile to Chartmain
                ' The gas injection view plots rpt_GIRate, and its cumulative rpt_CumGI is scaled
                ' to bcf or Gsm³.
                .Series("Field Profile").Color = GasInjColor
                If ProfileUnits = "Oilfield" Then
                    .ChartAreas("ChartArea1").AxisY.Title = "Gas Injection [mmscf/d]"
                Else
                    .ChartAreas("ChartArea1").AxisY.Title = "Gas Injection [Msm³/d]"
                End If
                If ProfileUnits = "Oilfield" Then .Series("Field Profile").LegendText = "Gas Injection [mmscf/d]" Else .Series("Field Profile").LegendText = "Gas Injection [Msm³/d]"
                If ProfileUnits = "Oilfield" Then
                    If Y2SeriesNumber = 0 Then .ChartAreas("ChartArea1").AxisY2.Title = "Cumulative Gas Injection [bcf]"
                Else
                    If Y2SeriesNumber = 0 Then .ChartAreas("ChartArea1").AxisY2.Title = "Cumulative Gas Injection [Gsm³]"
                End If
                If Y2SeriesNumber = 1 Then .ChartAreas("ChartArea1").AxisY2.Title = "Recovery Factor"
                If Y2SeriesNumber = 2 Then .ChartAreas("ChartArea1").AxisY2.Title = "Production Well Count"

                For I = 1 To CInt(TotalLife)
                    .Series("Field Profile").Points.AddXY(rpt_Dates(I - 1), rpt_GIRate(I))
                    .Series("Well Potential").Enabled = False
                    If ChartCumulatives = True Then
                        If Y2SeriesNumber = 0 Then
                            .Series("Cumulative").Points.AddXY(rpt_Dates(I - 1), rpt_CumGI(I) / 1000) : .Series("Cumulative").Enabled = True : .Series("Cumulative").Color = GasInjColor
                        ElseIf Y2SeriesNumber = 2 Then
                            .Series("Cumulative").Points.AddXY(rpt_Dates(I - 1), rpt_WellNo2(I)) : .Series("Cumulative").Enabled = True : .Series("Cumulative").Color = WellSeriesColor
                        End If
                    Else
                        .Series("Cumulative").Enabled = False
                    End If
                Next I
            ElseIf cboMainChart.SelectedIndex = 7 Then 'Add Gas Compression Profile to Chartmain
                ' The gas compression view has no cumulative data, so it never uses the second
                ' axis.
                .Series("Field Profile").Color = GasCompColor
                If ProfileUnits = "Oilfield" Then
                    .ChartAreas("ChartArea1").AxisY.Title = "Gas Compression [mmscf/d]"
                Else
                    .ChartAreas("ChartArea1").AxisY.Title = "Gas Compression [Msm³/d]"
                End If
                If ProfileUnits = "Oilfield" Then .Series("Field Profile").LegendText = "Gas Compression [mmscf/d]" Else .Series("Field Profile").LegendText = "Gas Compression [Msm³/d]"
                ' The Y2 title is blanked so that a title left by an earlier view does not remain
                ' on the unused axis.
                .ChartAreas("ChartArea1").AxisY2.Title = ""

                For I = 1 To CInt(TotalLife)
                    ' Compressed gas is gas lift plus whichever is larger, injection or
                    ' production. For example, GIRate 40, GasProd 30 and GasLift 5 plot 45. When
                    ' injection equals production, the else branch is taken, which gives the same
                    ' sum.
                    If (rpt_GIRate(I) > rpt_GasProd(I)) Then
                        .Series("Field Profile").Points.AddXY(rpt_Dates(I - 1), rpt_GasLift(I) + rpt_GIRate(I))
                    Else
                        .Series("Field Profile").Points.AddXY(rpt_Dates(I - 1), rpt_GasLift(I) + rpt_GasProd(I))
                    End If
                    .Series("Well Potential").Enabled = False
                    ' The cumulative series is hidden whatever ChartCumulatives is set to, since
                    ' this view has nothing to accumulate.
                    .Series("Cumulative").Enabled = False
                Next I
            ElseIf cboMainChart.SelectedIndex = 8 Then 'Add Gas Sales Profile to Chartmain
                ' The gas sales view plots rpt_GasSales and the cumulative rpt_CumGasSales, scaled
                ' by 1/1000 for bcf or Gsm³.
                .Series("Field Profile").Color = GasSalesColor
                If ProfileUnits = "Oilfield" Then
                    .ChartAreas("ChartArea1").AxisY.Title = "Gas Sales [mmscf/d]"
                Else
                    .ChartAreas("ChartArea1").AxisY.Title = "Gas Sales [Msm³/d]"
                End If
                If ProfileUnits = "Oilfield" Then .Series("Field Profile").LegendText = "Gas Sales [mmscf/d]" Else .Series("Field Profile").LegendText = "Gas Sales [Msm³/d]"
                If ProfileUnits = "Oilfield" Then
                    If Y2SeriesNumber = 0 Then .ChartAreas("ChartArea1").AxisY2.Title = "Cumulative Gas Sales [bcf]"
                Else
                    If Y2SeriesNumber = 0 Then .ChartAreas("ChartArea1").AxisY2.Title = "Cumulative Gas Sales [Gsm³]"
                End If
                If Y2SeriesNumber = 1 Then .ChartAreas("ChartArea1").AxisY2.Title = "Recovery Factor"
                If Y2SeriesNumber = 2 Then .ChartAreas("ChartArea1").AxisY2.Title = "Production Well Count"

                For I = 1 To CInt(TotalLife)
                    .Series("Field Profile").Points.AddXY(rpt_Dates(I - 1), rpt_GasSales(I))
                    .Series("Well Potential").Enabled = False
                    If ChartCumulatives = True Then
                        If Y2SeriesNumber = 0 Then
                            .Series("Cumulative").Points.AddXY(rpt_Dates(I - 1), rpt_CumGasSales(I) / 1000) : .Series("Cumulative").Enabled = True : .Series("Cumulative").Color = GasSalesColor
                        ElseIf Y2SeriesNumber = 2 Then
                            .Series("Cumulative").Points.AddXY(rpt_Dates(I - 1), rpt_WellNo2(I)) : .Series("Cumulative").Enabled = True : .Series("Cumulative").Color = WellSeriesColor
                        End If
                    Else
                        .Series("Cumulative").Enabled = False
                    End If
                Next I
            End If

            'Refresh the chart for the updates 
            Call .Invalidate()
            ' ResetAutoValues drops axis minimums, maximums and intervals computed for the
            ' previous data. Without it, a switch to a stream with a very different range could
            ' keep the old scale.
            Call .ResetAutoValues()
            Call .Refresh()

            ' The chart is made visible on first use. Later calls leave Visible untouched.
            If Not .Visible Then .Visible = True 'Make chart visible if not already
            ' Inside the With block, an unqualified Refresh refers to the form itself, so the
            ' whole form repaints after the chart has been updated.
            Refresh()

        End With

    End Sub

End Class
