' Draws the water-oil-ratio versus recovery chart and the rate/cumulative profile charts from
' prediction results, copies the form to the clipboard, and resets the form for a new case. Both
' plotting methods read arrays filled elsewhere in the class: c_Er and c_WOR, or the Report*
' arrays with ReportDates. Each call rebuilds its series from scratch and then shows the chart.
' The combo-box handler passes the user's choice to the profile plot, using the shared
' ReportPoints count. FileNew clears those arrays, the timing and volume results, the grids and
' the text boxes, and hides the charts; the two plotting methods here make their own chart visible
' again when they draw.
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileSystem
Imports System.IO
Imports System.Text.RegularExpressions
Imports DevComponents.DotNetBar
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Windows.Forms.Form
Imports System.Windows.Forms.DataVisualization.Charting


Partial Friend Class frmCGMPreds
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    '--------- Breakthrough Timing variables

    '--------- Single layer calculations Arrays

    '--------- Field data arrays           

    '--------- Pre-breakthrough calculations Arrays

    '--------- Combined layer calculations Arrays

    '--------- Reporting plot variables

#Region "Run CGM - WOR Recovery "

    ''' <summary>
    ''' Plots water-oil ratio against recovery from c_Er and c_WOR, reading indices 1 through
    ''' NoPoints, so index 0 is never plotted and NoPoints must not exceed the arrays' upper bound,
    ''' which is 66 after FileNew. A NoPoints of zero or less leaves the chart untouched.
    ''' </summary>
    Private Sub chartBaseWORRecovery_AddXY(ByVal NoPoints As Integer)

        Dim I As Integer

        If NoPoints > 0 Then

            With chartBaseWORRecovery
                ' Removing and re-adding the "WOR" series drops the points from any earlier call,
                ' so repeated runs do not stack lines; every style property has to be set again on
                ' the fresh series.
                If .Series.IndexOf("WOR") > -1 Then
                    .Series.RemoveAt(.Series.IndexOf("WOR"))
                End If
                .Series.Add("WOR")
                .Series("WOR").IsVisibleInLegend = False
                .Series("WOR").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("WOR").MarkerStyle = SelectMarkerWOR
                .Series("WOR").BorderWidth = 2
                .Series("WOR").MarkerSize = MarkerSize
                .Series("WOR").Color = SelectColorWOR
                .Series("WOR").ShadowOffset = SeriesShadowOffset

                'Determine Y - Axis Type ie Linear/Logarithmic
                Select Case YAxisType
                    ' The linear axis plots every point, including zero or negative ratios.
                    Case "Linear"
                        .ChartAreas("ChartArea1").AxisY.IsLogarithmic = False
                        'Plot points
                        For I = 1 To NoPoints
                            .Series("WOR").Points.AddXY(c_Er(I), c_WOR(I))
                        Next I

                    Case "Log"
                        .ChartAreas("ChartArea1").AxisY.IsLogarithmic = True
                        'Plot points
                        For I = 1 To NoPoints
                            ' A logarithmic axis cannot show zero or negative values, so those
                            ' points are skipped; with c_WOR(1..3) = 0, 0.5, 2 only the last two
                            ' are drawn.
                            If c_WOR(I) > 0 Then
                                .Series("WOR").Points.AddXY(c_Er(I), c_WOR(I))
                            End If
                        Next I

                End Select

                ' If YAxisType matches neither case, the series stays empty and the axis keeps its
                ' previous scale type, yet the chart is still shown. ResetAutoValues makes the
                ' axes recompute their automatic ranges from the new points, so the scale left
                ' over from the previous data does not persist.
                .Invalidate()
                .ResetAutoValues()
                .Refresh()
                .Visible = True
            End With
        End If

    End Sub
    ''' <summary>
    ''' Maps combo indices 0 to 4 to the exact names chartSimpleProfile_AddXY recognises, so the
    ''' order of the combo items must match this mapping. Nothing is redrawn while ReportPoints is
    ''' zero, or when the index is -1 or above 4, so the previous chart remains.
    ''' </summary>
    Private Sub cboPredictionChart_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles cboPredictionChart.SelectedIndexChanged

        If ReportPoints > 0 Then
            If cboPredictionChart.SelectedIndex = 0 Then
                chartSimpleProfile_AddXY("Oil", ReportPoints)
            ElseIf cboPredictionChart.SelectedIndex = 1 Then
                chartSimpleProfile_AddXY("Water", ReportPoints)
            ElseIf cboPredictionChart.SelectedIndex = 2 Then
                chartSimpleProfile_AddXY("Liquid", ReportPoints)
            ElseIf cboPredictionChart.SelectedIndex = 3 Then
                chartSimpleProfile_AddXY("WaterInjection", ReportPoints)
            ElseIf cboPredictionChart.SelectedIndex = 4 Then
                chartSimpleProfile_AddXY("Watercut", ReportPoints)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Plots a rate series on the primary Y axis and its cumulative on the secondary Y axis against
    ''' ReportDates, reading indices 1 through NoPoints of the Report* arrays. SeriesName must be
    ''' one of the five exact strings handled below; any other name yields two empty series under
    ''' the old axis titles.
    ''' </summary>
    Private Sub chartSimpleProfile_AddXY(ByVal SeriesName As String, ByVal NoPoints As Integer)

        Dim I As Integer


        If NoPoints > 0 Then
            With chartSimpleProfile

                'RATE & CUMULATIVE Series
                If .Series.IndexOf("Rate") > -1 Then
                    .Series.RemoveAt(.Series.IndexOf("Rate"))
                End If
                If .Series.IndexOf("Cumulative") > -1 Then
                    .Series.RemoveAt(.Series.IndexOf("Cumulative"))
                End If
                .Series.Add("Rate")
                .Series.Add("Cumulative")

                .Series("Rate").IsVisibleInLegend = True
                .Series("Rate").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Rate").BorderWidth = 2
                .Series("Rate").MarkerSize = MarkerSize
                ' Date X values let the axis label ReportDates as calendar dates.
                .Series("Rate").XValueType = DataVisualization.Charting.ChartValueType.Date
                .Series("Rate").YAxisType = DataVisualization.Charting.AxisType.Primary
                .Series("Rate").ShadowOffset = SeriesShadowOffset

                .Series("Cumulative").IsVisibleInLegend = True
                .Series("Cumulative").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Cumulative").BorderWidth = 2
                .Series("Cumulative").MarkerSize = MarkerSize
                .Series("Cumulative").XValueType = DataVisualization.Charting.ChartValueType.Date
                .Series("Cumulative").YAxisType = DataVisualization.Charting.AxisType.Secondary
                .Series("Cumulative").ShadowOffset = SeriesShadowOffset

                ' Colours, markers and axis titles are chosen per product; titles depend on
                ' AppUnits, and any value other than "Oilfield" gets the metric titles.
                If SeriesName = "Oil" Then
                    .Series("Rate").Color = SelectColorOilRate
                    .Series("Cumulative").Color = SelectColorOilCum
                    .Series("Rate").MarkerStyle = SelectMarkerOilRate
                    .Series("Cumulative").MarkerStyle = SelectMarkerOilCum

                    If AppUnits = "Oilfield" Then
                        .ChartAreas("ChartArea1").AxisY.Title = "Oil Production Rate [bbl/d]" 'For the left side Y - axis
                        .ChartAreas("ChartArea1").AxisY2.Title = "Cumulative Oil Production [mmstb]"
                    Else
                        .ChartAreas("ChartArea1").AxisY.Title = "Oil Production Rate [m³/d]" 'For the left side Y - axis
                        .ChartAreas("ChartArea1").AxisY2.Title = "Cumulative Oil Production [Msm³]"
                    End If

                ElseIf SeriesName = "Water" Then
                    .Series("Rate").Color = SelectColorWaterRate
                    .Series("Cumulative").Color = SelectColorWaterCum
                    .Series("Rate").MarkerStyle = SelectMarkerWaterRate
                    .Series("Cumulative").MarkerStyle = SelectMarkerWaterCum

                    If AppUnits = "Oilfield" Then
                        .ChartAreas("ChartArea1").AxisY.Title = "Water Production Rate [bbl/d]" 'For the left side Y - axis
                        .ChartAreas("ChartArea1").AxisY2.Title = "Cumulative Water Production [mmstb]"
                    Else
                        .ChartAreas("ChartArea1").AxisY.Title = "Water Production Rate [m³/d]" 'For the left side Y - axis
                        .ChartAreas("ChartArea1").AxisY2.Title = "Cumulative Water Production [Msm³]"
                    End If

                ElseIf SeriesName = "Liquid" Then
                    .Series("Rate").Color = SelectColorLiquidRate
                    .Series("Cumulative").Color = SelectColorLiquidCum
                    .Series("Rate").MarkerStyle = SelectMarkerLiquidRate
                    .Series("Cumulative").MarkerStyle = SelectMarkerLiquidCum

                    If AppUnits = "Oilfield" Then
                        .ChartAreas("ChartArea1").AxisY.Title = "Liquid Production Rate [bbl/d]" 'For the left side Y - axis
                        .ChartAreas("ChartArea1").AxisY2.Title = "Cumulative Liquid Production [mmstb]"
                    Else
                        .ChartAreas("ChartArea1").AxisY.Title = "Liquid Production Rate [m³/d]" 'For the left side Y - axis
                        .ChartAreas("ChartArea1").AxisY2.Title = "Cumulative Liquid Production [Msm³]"
                    End If

                ElseIf SeriesName = "WaterInjection" Then
                    .Series("Rate").Color = SelectColorWatInjRate
                    .Series("Cumulative").Color = SelectColorWatInjCum
                    .Series("Rate").MarkerStyle = SelectMarkerWatInjRate
                    .Series("Cumulative").MarkerStyle = SelectMarkerWatInjCum

                    If AppUnits = "Oilfield" Then
                        .ChartAreas("ChartArea1").AxisY.Title = "Water Injection Rate [bbl/d]" 'For the left side Y - axis
                        .ChartAreas("ChartArea1").AxisY2.Title = "Cumulative Water Injection [mmstb]"
                    Else
                        .ChartAreas("ChartArea1").AxisY.Title = "Water Injection Rate [m³/d]" 'For the left side Y - axis
                        .ChartAreas("ChartArea1").AxisY2.Title = "Cumulative Water Injection [Msm³]"
                    End If

                ElseIf SeriesName = "Watercut" Then
                    ' Watercut reuses the water colours and markers; it has no cumulative curve,
                    ' so the secondary title is replaced by a single space.
                    .Series("Rate").Color = SelectColorWaterRate
                    .Series("Cumulative").Color = SelectColorWaterCum
                    .Series("Rate").MarkerStyle = SelectMarkerWaterRate
                    .Series("Cumulative").MarkerStyle = SelectMarkerWaterCum
                    .ChartAreas("ChartArea1").AxisY.Title = "Watercut [fraction]" 'For the left side Y - axis
                    .ChartAreas("ChartArea1").AxisY2.Title = " "
                End If

                'Plot points
                For I = 1 To NoPoints

                    'Plot Rate and Cumulative for ALL except Watercut.....
                    If AppUnits = "Oilfield" Then
                        ' Cumulative values are divided by 1,000,000 to match the "mm" or "M"
                        ' units in the secondary title, so ReportOilCum(I) = 2,500,000 plots as
                        ' 2.5. Liquid is the sum of oil and water for both rate and cumulative.
                        If SeriesName = "Oil" Then
                            .Series("Rate").Points.AddXY(ReportDates(I), New Object() {ReportOilRate(I)})
                            .Series("Cumulative").Points.AddXY(ReportDates(I), New Object() {ReportOilCum(I) / 1000000})

                        ElseIf SeriesName = "Water" Then
                            .Series("Rate").Points.AddXY(ReportDates(I), New Object() {ReportWaterRate(I)})
                            .Series("Cumulative").Points.AddXY(ReportDates(I), New Object() {ReportWaterCum(I) / 1000000})

                        ElseIf SeriesName = "Liquid" Then
                            .Series("Rate").Points.AddXY(ReportDates(I), New Object() {ReportOilRate(I) + ReportWaterRate(I)})
                            .Series("Cumulative").Points.AddXY(ReportDates(I), New Object() {(ReportOilCum(I) + ReportWaterCum(I)) / 1000000})

                        ElseIf SeriesName = "WaterInjection" Then
                            .Series("Rate").Points.AddXY(ReportDates(I), New Object() {ReportWIRate(I)})
                            .Series("Cumulative").Points.AddXY(ReportDates(I), New Object() {ReportWICum(I) / 1000000})

                        End If
                    Else
                        ' In the metric branch every rate and scaled cumulative is multiplied by
                        ' the same factor; ReportOilRate(I) = 1000 plots as about 158.99, and
                        ' ReportOilCum(I) = 2,500,000 plots as about 0.397.
                        If SeriesName = "Oil" Then
                            .Series("Rate").Points.AddXY(ReportDates(I), New Object() {ReportOilRate(I) * 0.15898730400000016})
                            .Series("Cumulative").Points.AddXY(ReportDates(I), New Object() {(ReportOilCum(I) / 1000000) * 0.15898730400000016})

                        ElseIf SeriesName = "Water" Then
                            .Series("Rate").Points.AddXY(ReportDates(I), New Object() {ReportWaterRate(I) * 0.15898730400000016})
                            .Series("Cumulative").Points.AddXY(ReportDates(I), New Object() {(ReportWaterCum(I) / 1000000) * 0.15898730400000016})

                        ElseIf SeriesName = "Liquid" Then
                            .Series("Rate").Points.AddXY(ReportDates(I), New Object() {(ReportOilRate(I) + ReportWaterRate(I)) * 0.15898730400000016})
                            .Series("Cumulative").Points.AddXY(ReportDates(I), New Object() {((ReportOilCum(I) + ReportWaterCum(I)) / 1000000) * 0.15898730400000016})

                        ElseIf SeriesName = "WaterInjection" Then
                            .Series("Rate").Points.AddXY(ReportDates(I), New Object() {ReportWIRate(I) * 0.15898730400000016})
                            .Series("Cumulative").Points.AddXY(ReportDates(I), New Object() {(ReportWICum(I) / 1000000) * 0.15898730400000016})

                        End If
                    End If

                    'Watercut - Rate ONLY
                    If SeriesName = "Watercut" Then
                        ' Watercut matches no case in either unit branch above, so only this line
                        ' adds its points, in both unit systems, and Reportfw is plotted unscaled;
                        ' the Cumulative series stays empty.
                        .Series("Rate").Points.AddXY(ReportDates(I), New Object() {Reportfw(I)})
                    End If
                Next I

                ' Recomputing automatic axis values lets both Y axes rescale when the selected
                ' product has a very different magnitude from the last one.
                .Invalidate()
                .ResetAutoValues()
                .Refresh()
                .Visible = True
            End With
        End If

    End Sub

#End Region

#Region "Miscellaneous"
    ''' <summary>
    ''' Copies the bitmap returned by captureForm for the client rectangle to the clipboard, then
    ''' confirms with a message box.
    ''' </summary>
    Private Sub btnScreen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnScreen.Click
        'capture the active form and put it on the clipboard

        Dim bmp As Bitmap = captureForm(Me, area.clientRectangle)
        ' SetImage: Mono's clipboard holds no image for a Bitmap given to SetDataObject.
        Clipboard.SetImage(bmp)

        MessageBox.Show("Active Screen Successfully Captured to Clipboard", APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    ''' <summary>
    ''' The check skips resizing the progress bar while sbcProgressBar is Nothing, so a Resize event
    ''' before it is assigned does nothing.
    ''' </summary>
    Private Sub frmCGMPreds_Resize(ByVal sender As System.Object, ByVal e As EventArgs) Handles Me.Resize
        If sbcProgressBar IsNot Nothing Then
            sbcProgressBar.Resize()
        End If
    End Sub
#End Region

#Region "File"
    ''' <summary>
    ''' The New button only delegates to FileNew, which does all the resetting.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNew.Click
        FileNew()
    End Sub
    ''' <summary>
    ''' Returns the form to an empty case: the export buttons are disabled, the result arrays are
    ''' re-created at fixed sizes, timing and volume results are zeroed, grids are rebuilt, text
    ''' boxes are cleared and charts are hidden. Nothing in this method enables btnExcel or btnPDF
    ''' again.
    ''' </summary>
    Private Sub FileNew()

        btnExcel.Enabled = False
        btnPDF.Enabled = False

        ' Resets the class-level point count; the plotting methods in this file take their count
        ' as a parameter instead.
        NoPoints = 0

        'Initialize grids
        Init_RelPerms()
        Init_gridInterference()
        Init_gridBreakthrough()
        Init_gridPostBreakthrough()

        'Reset calculation arrays
        dtSStartDate.IsEmpty = True
        dtSEndDate.IsEmpty = True

        ' ReDim without Preserve discards the old arrays and creates new zero-filled ones; a bound
        ' of 20 gives 21 elements, indices 0 to 20.
        ReDim s_Winj(20)
        ReDim s_ro(20)
        ReDim s_r(20)
        ReDim s_iw(20)
        ReDim s_iwbar(20)
        ReDim s_Dt(20)
        ReDim s_sumDt(20)

        ReDim f_Winj(20)
        ReDim f_Ea(20)
        ReDim f_CondRatio(20)

        ReDim f_iw(20)
        ReDim f_iwbar(20)
        ReDim f_Dt(20)
        ReDim f_sumDt(20)
        ReDim f_qo(20)
        ReDim f_Np(20)

        ' The breakthrough arrays use bound 27, indices 0 to 27, so any code filling them must
        ' stay within that range.
        ReDim bt_Winj(27)
        ReDim bt_Ea(27)
        ReDim bt_Qi_QiBT(27)

        ReDim bt_Qi(27)
        ReDim bt_dfwdSw(27)
        ReDim bt_Sw2(27)
        ReDim bt_fw2(27)
        ReDim bt_Sw2bar(27)
        ReDim bt_DNpnewly(27)
        ReDim bt_WORs(27)
        ReDim bt_Ed(27)
        ReDim bt_Np(27)
        ReDim bt_Wp(27)
        ReDim bt_krw(27)
        ReDim bt_Mob(27)
        ReDim bt_CR(27)
        ReDim bt_Qwi(27)
        ReDim bt_Qo(27)
        ReDim bt_Qw(27)
        ReDim bt_iwbar(27)
        ReDim bt_Dt(27)
        ReDim bt_sumDt(27)

        ' The interference, fill-up and breakthrough results are zeroed so a later calculation
        ' cannot mix them with values from the previous case.
        TimeInterference = 0
        TimeFillup = 0
        TimeBreakthrough = 0
        Qwi_inter = 0
        Qwi_fillup = 0
        Qwi_Breakthrough = 0
        Qo_Breakthrough = 0
        Np_Breakthrough = 0

        ' The combined-result arrays use bound 66, giving 67 elements, which matches the 67 passed
        ' to Init_gridCombinedLayerResults below. chartBaseWORRecovery_AddXY reads c_Er and c_WOR
        ' up to its NoPoints, so that count must stay at or below 66 after this reset.
        ReDim c_sumDt(66)
        ReDim c_iw(66)
        ReDim c_Qo(66)
        ReDim c_Qw(66)
        ReDim c_Np(66)
        ReDim c_Wp(66)
        ReDim c_Winj(66)
        ReDim c_Er(66)
        ReDim c_WOR(66)

        Wii = 0
        Wif = 0
        WiBT = 0

        'Initialize grids
        Init_RelPerms()
        ' This second round of grid initialisation runs after the arrays are rebuilt and also
        ' covers the combined results, combined layer results and layer input grids.
        Init_gridInterference()
        Init_gridBreakthrough()
        Init_gridPostBreakthrough()
        Init_gridCombinedResults()
        Init_gridCombinedLayerResults(67)
        Init_gridLayerInput()

        txtMobility.Text = ""
        txtBTSwbarMobility.Text = ""
        txtSwbar.Text = ""

        txtTimeInterference.Text = ""
        txtQwiInter.Text = ""
        txtConductRatio.Text = ""
        txtTimeFillup.Text = ""
        txtQwiFillup.Text = ""
        txtEaBT.Text = ""

        txtTimeBreakthrough.Text = ""
        txtQwiBreakthrough.Text = ""
        txtQoiBreakthrough.Text = ""
        txtNpBreakthrough.Text = ""

        ' Hiding the charts removes the previous case's plots from view; the plotting methods
        ' above set Visible back to True only when they draw at least one point.
        chartRelPerm.Visible = False
        chartWORRecovery.Visible = False
        chartSimpleProfile.Visible = False
        chartBaseWORRecovery.Visible = False
        chartBaseProfile.Visible = False

        txtLayerSTOOIP.Text = ""

        ' Only direct children of TabControlPanel3 and grpBaseLayer that are TextBox controls are
        ' cleared; text boxes nested inside further containers, and input controls of other types,
        ' keep their contents.
        For Each ctl As Object In TabControlPanel3.Controls
            If TypeOf ctl Is TextBox Then
                DirectCast(ctl, TextBox).Text = ""
            End If
        Next

        For Each ctl As Object In grpBaseLayer.Controls
            If TypeOf ctl Is TextBox Then
                DirectCast(ctl, TextBox).Text = ""
            End If
        Next

    End Sub

#End Region

End Class
