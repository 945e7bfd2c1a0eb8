Option Strict Off
Option Explicit On

Imports WaterDrive.Units
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Math
Imports C1.C1Excel

Partial Friend Class frmDPRecPreds
    Inherits System.Windows.Forms.Form

    'Attach dynamic status bar child Forms

    ''' <summary>
    ''' Builds a Rate series on the primary Y axis and a Cumulative series on the secondary Y axis,
    ''' both dated on X. The extended profile routine below repeats this logic, so a change here
    ''' must be mirrored there.
    ''' </summary>
    Private Sub chartSimpleProfile_AddXY(ByVal SeriesName As String, ByVal NoPoints As Integer)
        'Purpose: Adds data series to the simple profile chart
        If NoPoints <= 0 Then
            Exit Sub
        End If
        ' Every step below works on chartSimpleProfile and finds its series by name, so the names
        ' Rate and Cumulative used for removal, creation and adding points must all match.
        With chartSimpleProfile
            'Check if a series called Rate/Cumulative already exists; if so, remove that series
            If .Series.IndexOf("Rate") > -1 Then .Series.RemoveAt(.Series.IndexOf("Rate"))
            ' Removing the old series drops its points, so each call plots a fresh profile and
            ' does not add to the last one. It also keeps the later Add from finding a series with
            ' the same name already in the collection.
            If .Series.IndexOf("Cumulative") > -1 Then _
            .Series.RemoveAt(.Series.IndexOf("Cumulative"))
            'Add series collection
            .Series.Add("Rate")
            ' Both series are created for every SeriesName, including Watercut, so Cumulative
            ' always appears in the legend.
            .Series.Add("Cumulative")
            ' The Rate and Cumulative setups differ only in YAxisType, so the two lines share
            ' width, marker size and shadow, and are told apart by colour, marker and axis.
            With .Series("Rate")
                .IsVisibleInLegend = True
                .ChartType = SeriesChartType.Line
                .BorderWidth = 2
                .MarkerSize = MarkerSize
                ' Date X values make the X axis format the ReportDates entries as dates, not as
                ' plain numbers.
                .XValueType = ChartValueType.Date
                ' Primary puts rates on AxisY, whose title is set for each SeriesName below.
                .YAxisType = AxisType.Primary
                .ShadowOffset = SeriesShadowOffset
            End With
            With .Series("Cumulative")
                .IsVisibleInLegend = True
                .ChartType = SeriesChartType.Line
                .BorderWidth = 2
                .MarkerSize = MarkerSize
                .XValueType = ChartValueType.Date
                ' Secondary binds cumulatives to AxisY2, so they get their own scale, separate
                ' from the rates on AxisY.
                .YAxisType = AxisType.Secondary
                .ShadowOffset = SeriesShadowOffset
            End With
            ' An unrecognised SeriesName still creates both series, but they get no colours, no
            ' points and the previous axis titles stay.
            If SeriesName = "Oil" Then
                ' Each branch sets the colour and marker pair for its fluid from the shared
                ' settings, and sets both axis titles.
                .Series("Rate").Color = _
                SelectColorOilRate
                .Series("Cumulative").Color = _
                SelectColorOilCum
                .Series("Rate").MarkerStyle = _
                SelectMarkerOilRate
                .Series("Cumulative").MarkerStyle = _
                SelectMarkerOilCum
                ' Field units are plotted as stored; the metric branch below converts the same
                ' stored values.
                If AppUnits = "Oilfield" Then
                    ' AppUnits is compared with the exact string Oilfield, and any other value
                    ' takes the metric titles. The loop below makes the same test when it converts
                    ' points, so the titles and the plotted units always agree.
                    .ChartAreas("ChartArea1").AxisY.Title = _
                    "Oil Production Rate [bbl/d]"
                    .ChartAreas("ChartArea1").AxisY2.Title = _
                    "Cumulative Oil Production [mmstb]"
                Else
                    .ChartAreas("ChartArea1").AxisY.Title = _
                    "Oil Production Rate [m³/d]"
                    .ChartAreas("ChartArea1").AxisY2.Title = _
                    "Cumulative Oil Production [Msm³]"
                End If
            ElseIf SeriesName = "Water" Then
                .Series("Rate").Color = _
                SelectColorWaterRate
                .Series("Cumulative").Color = _
                SelectColorWaterCum
                .Series("Rate").MarkerStyle = _
                SelectMarkerWaterRate
                .Series("Cumulative").MarkerStyle = _
                SelectMarkerWaterCum
                If AppUnits = "Oilfield" Then
                    .ChartAreas("ChartArea1").AxisY.Title = _
                    "Water Production Rate [bbl/d]"
                    .ChartAreas("ChartArea1").AxisY2.Title = _
                    "Cumulative Water Production [mmstb]"
                Else
                    .ChartAreas("ChartArea1").AxisY.Title = _
                    "Water Production Rate [m³/d]"
                    .ChartAreas("ChartArea1").AxisY2.Title = _
                    "Cumulative Water Production [Msm³]"
                End If
            ElseIf SeriesName = "Liquid" Then
                ' Liquid has its own colour pair, although its points are the sum of the oil and
                ' water arrays.
                .Series("Rate").Color = _
                SelectColorLiquidRate
                .Series("Cumulative").Color = _
                SelectColorLiquidCum
                .Series("Rate").MarkerStyle = _
                SelectMarkerLiquidRate
                .Series("Cumulative").MarkerStyle = _
                SelectMarkerLiquidCum
                If AppUnits = "Oilfield" Then
                    .ChartAreas("ChartArea1").AxisY.Title = _
                    "Liquid Production Rate [bbl/d]"
                    .ChartAreas("ChartArea1").AxisY2.Title = _
                    "Cumulative Liquid Production [mmstb]"
                Else
                    .ChartAreas("ChartArea1").AxisY.Title = _
                    "Liquid Production Rate [m³/d]"
                    .ChartAreas("ChartArea1").AxisY2.Title = _
                    "Cumulative Liquid Production [Msm³]"
                End If
            ElseIf SeriesName = "WaterInjection" Then
                ' Water injection reads ReportWIRate and ReportWICum, not the production arrays.
                .Series("Rate").Color = _
                SelectColorWatInjRate
                .Series("Cumulative").Color = _
                SelectColorWatInjCum
                .Series("Rate").MarkerStyle = _
                SelectMarkerWatInjRate
                .Series("Cumulative").MarkerStyle = _
                SelectMarkerWatInjCum
                If AppUnits = "Oilfield" Then
                    .ChartAreas("ChartArea1").AxisY.Title = _
                    "Water Injection Rate [bbl/d]"
                    .ChartAreas("ChartArea1").AxisY2.Title = _
                    "Cumulative Water Injection [mmstb]"
                Else
                    .ChartAreas("ChartArea1").AxisY.Title = _
                    "Water Injection Rate [m³/d]"
                    .ChartAreas("ChartArea1").AxisY2.Title = _
                    "Cumulative Water Injection [Msm³]"
                End If
            ElseIf SeriesName = "Watercut" Then
                ' Watercut reuses the water colour and marker pair, so on screen it differs from a
                ' water plot only by its titles and values.
                .Series("Rate").Color = _
                SelectColorWaterRate
                .Series("Cumulative").Color = _
                SelectColorWaterCum
                .Series("Rate").MarkerStyle = _
                SelectMarkerWaterRate
                .Series("Cumulative").MarkerStyle = _
                SelectMarkerWaterCum
                ' Watercut is a fraction, so no unit branch applies to it.
                .ChartAreas("ChartArea1").AxisY.Title = _
                "Watercut [fraction]"
                ' A single space overwrites the previous cumulative title, because the Cumulative
                ' series stays empty for watercut.
                .ChartAreas("ChartArea1").AxisY2.Title = _
                " "
            End If
            ' counter starts at 1, so element 0 of each Report array is never plotted. Every array
            ' used must accept indexes up to NoPoints.
            Dim counter As Integer
            For counter = 1 To NoPoints
                ' AppUnits and SeriesName are tested again for each point, but neither changes
                ' inside the loop, so every point of one call takes the same branch that chose the
                ' titles above.
                If AppUnits = "Oilfield" Then
                    If SeriesName = "Oil" Then
                        ' X is the report date at this index and Y is the stored rate, which is
                        ' plotted unchanged in oilfield units.
                        .Series("Rate").Points.AddXY _
                        (ReportDates(counter), ReportOilRate(counter))
                        ' Cumulatives are shown in millions, e.g. 2,500,000 bbl plots as 2.5
                        ' mmstb.
                        .Series("Cumulative").Points.AddXY _
                        (ReportDates(counter), ReportOilCum(counter) / (1000000))
                    ElseIf SeriesName = "Water" Then
                        .Series("Rate").Points.AddXY _
                        (ReportDates(counter), ReportWaterRate(counter))
                        .Series("Cumulative").Points.AddXY _
                        (ReportDates(counter), ReportWaterCum(counter) / (1000000))
                    ElseIf SeriesName = "Liquid" Then
                        ' Liquid is oil plus water, summed before any unit conversion.
                        .Series("Rate").Points.AddXY _
                        (ReportDates(counter), ReportOilRate(counter) + ReportWaterRate(counter))
                        ' The two cumulatives are added before dividing. For example, oil
                        ' 1,500,000 plus water 1,000,000 plots as 2.5 on the mmstb axis.
                        .Series("Cumulative").Points.AddXY _
                        (ReportDates(counter), (ReportOilCum(counter) + ReportWaterCum(counter)) / (1000000))
                    ElseIf SeriesName = "WaterInjection" Then
                        ' Injection volumes follow the same scaling as production: the rate as
                        ' stored, and the cumulative in millions.
                        .Series("Rate").Points.AddXY _
                        (ReportDates(counter), ReportWIRate(counter))
                        .Series("Cumulative").Points.AddXY _
                        (ReportDates(counter), ReportWICum(counter) / (1000000))
                    End If
                Else
                    If SeriesName = "Oil" Then
                        ' The factor converts barrels to cubic metres, e.g. 1,000 bbl/d plots as
                        ' about 159 m³/d.
                        .Series("Rate").Points.AddXY _
                        (ReportDates(counter), ReportOilRate(counter) * 0.15898730400000016)
                        ' Scaled to millions first and then converted, e.g. 2,500,000 bbl plots as
                        ' about 0.397 Msm³.
                        .Series("Cumulative").Points.AddXY _
                        (ReportDates(counter), ReportOilCum(counter) / (1000000) * 0.15898730400000016)
                    ElseIf SeriesName = "Water" Then
                        .Series("Rate").Points.AddXY _
                        (ReportDates(counter), ReportWaterRate(counter) * 0.15898730400000016)
                        .Series("Cumulative").Points.AddXY _
                        (ReportDates(counter), ReportWaterCum(counter) / (1000000) * 0.15898730400000016)
                    ElseIf SeriesName = "Liquid" Then
                        ' The sum is converted as a whole. For example, 1,000 + 500 bbl/d gives
                        ' 1,500 × 0.158987 ≈ 238.5 m³/d.
                        .Series("Rate").Points.AddXY _
                        (ReportDates(counter), (ReportOilRate(counter) + ReportWaterRate(counter)) * 0.15898730400000016)
                        .Series("Cumulative").Points.AddXY _
                        (ReportDates(counter), (ReportOilCum(counter) + ReportWaterCum(counter)) / (1000000) * 0.15898730400000016)
                    ElseIf SeriesName = "WaterInjection" Then
                        ' The injection cumulative is scaled to millions and then converted, in
                        ' the same way as the production cumulatives.
                        .Series("Rate").Points.AddXY _
                        (ReportDates(counter), ReportWIRate(counter) * 0.15898730400000016)
                        .Series("Cumulative").Points.AddXY _
                        (ReportDates(counter), ReportWICum(counter) / (1000000) * 0.15898730400000016)
                    End If
                End If
                ' This test sits outside the unit branches, so watercut is plotted unchanged in
                ' both unit systems, and only on the Rate series.
                If SeriesName = "Watercut" Then
                    ' Reportfw is added without scaling, and no point goes to Cumulative, so that
                    ' series stays in the legend with nothing drawn.
                    .Series("Rate").Points.AddXY _
                    (ReportDates(counter), Reportfw(counter))
                End If
            Next counter
            ' The chart is repainted once, after all points are in place, and not once for each
            ' point.
            .Invalidate()
            ' Axis limits are recomputed from the new points; otherwise the scale left over from
            ' the previous series would still apply.
            .ResetAutoValues()
            ' Refresh repaints at once, after ResetAutoValues has recomputed the axis limits from
            ' the new points.
            .Refresh()
            ' Visible is set last, so a chart that was hidden before the first call appears only
            ' once it holds a full profile.
            .Visible = True
        End With
    End Sub
    ''' <summary>
    ''' Same as the simple profile routine, but it draws on chartExtendedProfile; the two must be
    ''' kept in step.
    ''' </summary>
    Private Sub chartExtendedProfile_AddXY(ByVal SeriesName As String, ByVal NoPoints As Integer)
        'Purpose: Adds data series to the extended profile chart
        If NoPoints <= 0 Then
            ' A count of zero or less leaves chartExtendedProfile untouched, with its earlier
            ' series and titles still shown.
            Exit Sub
        End If
        ' Only the target chart differs from the simple profile routine. The arrays, settings,
        ' titles and conversion factor are the same, so the two charts plot identical data for the
        ' same arguments.
        With chartExtendedProfile
            'Check if a series called Rate/Cumulative already exists; if so, remove that series
            If .Series.IndexOf("Rate") > -1 Then .Series.RemoveAt(.Series.IndexOf("Rate"))
            If .Series.IndexOf("Cumulative") > -1 Then _
            .Series.RemoveAt(.Series.IndexOf("Cumulative"))
            'Add series collection
            .Series.Add("Rate")
            ' Rate is added before Cumulative, which sets their order in the legend.
            .Series.Add("Cumulative")
            ' Rates go on the primary axis and cumulatives on the secondary one, matching the
            ' AxisY and AxisY2 titles set in the branch that follows.
            With .Series("Rate")
                .IsVisibleInLegend = True
                .ChartType = SeriesChartType.Line
                .BorderWidth = 2
                .MarkerSize = MarkerSize
                .XValueType = ChartValueType.Date
                .YAxisType = AxisType.Primary
                .ShadowOffset = SeriesShadowOffset
            End With
            With .Series("Cumulative")
                .IsVisibleInLegend = True
                .ChartType = SeriesChartType.Line
                .BorderWidth = 2
                .MarkerSize = MarkerSize
                .XValueType = ChartValueType.Date
                .YAxisType = AxisType.Secondary
                .ShadowOffset = SeriesShadowOffset
            End With
            ' If SeriesName matches none of these strings, both series are left with no colour, no
            ' marker and no points.
            If SeriesName = "Oil" Then
                .Series("Rate").Color = _
                SelectColorOilRate
                .Series("Cumulative").Color = _
                SelectColorOilCum
                .Series("Rate").MarkerStyle = _
                SelectMarkerOilRate
                .Series("Cumulative").MarkerStyle = _
                SelectMarkerOilCum
                ' The unit test here must agree with the one in the loop, or the titles would name
                ' units the points do not use.
                If AppUnits = "Oilfield" Then
                    .ChartAreas("ChartArea1").AxisY.Title = _
                    "Oil Production Rate [bbl/d]"
                    .ChartAreas("ChartArea1").AxisY2.Title = _
                    "Cumulative Oil Production [mmstb]"
                Else
                    .ChartAreas("ChartArea1").AxisY.Title = _
                    "Oil Production Rate [m³/d]"
                    .ChartAreas("ChartArea1").AxisY2.Title = _
                    "Cumulative Oil Production [Msm³]"
                End If
            ElseIf SeriesName = "Water" Then
                .Series("Rate").Color = _
                SelectColorWaterRate
                .Series("Cumulative").Color = _
                SelectColorWaterCum
                .Series("Rate").MarkerStyle = _
                SelectMarkerWaterRate
                .Series("Cumulative").MarkerStyle = _
                SelectMarkerWaterCum
                If AppUnits = "Oilfield" Then
                    .ChartAreas("ChartArea1").AxisY.Title = _
                    "Water Production Rate [bbl/d]"
                    .ChartAreas("ChartArea1").AxisY2.Title = _
                    "Cumulative Water Production [mmstb]"
                Else
                    .ChartAreas("ChartArea1").AxisY.Title = _
                    "Water Production Rate [m³/d]"
                    .ChartAreas("ChartArea1").AxisY2.Title = _
                    "Cumulative Water Production [Msm³]"
                End If
            ElseIf SeriesName = "Liquid" Then
                .Series("Rate").Color = _
                SelectColorLiquidRate
                .Series("Cumulative").Color = _
                SelectColorLiquidCum
                .Series("Rate").MarkerStyle = _
                SelectMarkerLiquidRate
                .Series("Cumulative").MarkerStyle = _
                SelectMarkerLiquidCum
                If AppUnits = "Oilfield" Then
                    .ChartAreas("ChartArea1").AxisY.Title = _
                    "Liquid Production Rate [bbl/d]"
                    .ChartAreas("ChartArea1").AxisY2.Title = _
                    "Cumulative Liquid Production [mmstb]"
                Else
                    .ChartAreas("ChartArea1").AxisY.Title = _
                    "Liquid Production Rate [m³/d]"
                    .ChartAreas("ChartArea1").AxisY2.Title = _
                    "Cumulative Liquid Production [Msm³]"
                End If
            ElseIf SeriesName = "WaterInjection" Then
                .Series("Rate").Color = _
                SelectColorWatInjRate
                .Series("Cumulative").Color = _
                SelectColorWatInjCum
                .Series("Rate").MarkerStyle = _
                SelectMarkerWatInjRate
                .Series("Cumulative").MarkerStyle = _
                SelectMarkerWatInjCum
                If AppUnits = "Oilfield" Then
                    .ChartAreas("ChartArea1").AxisY.Title = _
                    "Water Injection Rate [bbl/d]"
                    .ChartAreas("ChartArea1").AxisY2.Title = _
                    "Cumulative Water Injection [mmstb]"
                Else
                    .ChartAreas("ChartArea1").AxisY.Title = _
                    "Water Injection Rate [m³/d]"
                    .ChartAreas("ChartArea1").AxisY2.Title = _
                    "Cumulative Water Injection [Msm³]"
                End If
            ElseIf SeriesName = "Watercut" Then
                ' Watercut takes the water colour and marker pair here as well.
                .Series("Rate").Color = _
                SelectColorWaterRate
                .Series("Cumulative").Color = _
                SelectColorWaterCum
                .Series("Rate").MarkerStyle = _
                SelectMarkerWaterRate
                .Series("Cumulative").MarkerStyle = _
                SelectMarkerWaterCum
                .ChartAreas("ChartArea1").AxisY.Title = _
                "Watercut [fraction]"
                ' A single space replaces any cumulative title from an earlier fluid, since
                ' Cumulative gets no points for watercut.
                .ChartAreas("ChartArea1").AxisY2.Title = _
                " "
            End If
            Dim counter As Integer
            ' One point is added per index from 1 to NoPoints to each series that the branch
            ' fills.
            For counter = 1 To NoPoints
                If AppUnits = "Oilfield" Then
                    If SeriesName = "Oil" Then
                        .Series("Rate").Points.AddXY _
                        (ReportDates(counter), ReportOilRate(counter))
                        .Series("Cumulative").Points.AddXY _
                        (ReportDates(counter), ReportOilCum(counter) / (1000000))
                    ElseIf SeriesName = "Water" Then
                        .Series("Rate").Points.AddXY _
                        (ReportDates(counter), ReportWaterRate(counter))
                        .Series("Cumulative").Points.AddXY _
                        (ReportDates(counter), ReportWaterCum(counter) / (1000000))
                    ElseIf SeriesName = "Liquid" Then
                        .Series("Rate").Points.AddXY _
                        (ReportDates(counter), ReportOilRate(counter) + ReportWaterRate(counter))
                        ' Oil and water cumulatives are added before the division by one million,
                        ' in the same way as the liquid rate sum.
                        .Series("Cumulative").Points.AddXY _
                        (ReportDates(counter), (ReportOilCum(counter) + ReportWaterCum(counter)) / (1000000))
                    ElseIf SeriesName = "WaterInjection" Then
                        .Series("Rate").Points.AddXY _
                        (ReportDates(counter), ReportWIRate(counter))
                        .Series("Cumulative").Points.AddXY _
                        (ReportDates(counter), ReportWICum(counter) / (1000000))
                    End If
                Else
                    If SeriesName = "Oil" Then
                        .Series("Rate").Points.AddXY _
                        (ReportDates(counter), ReportOilRate(counter) * 0.15898730400000016)
                        ' The value is divided by one million and then multiplied by the factor.
                        ' For example, 10,000,000 bbl becomes 10 and then about 1.59 Msm³.
                        .Series("Cumulative").Points.AddXY _
                        (ReportDates(counter), ReportOilCum(counter) / (1000000) * 0.15898730400000016)
                    ElseIf SeriesName = "Water" Then
                        .Series("Rate").Points.AddXY _
                        (ReportDates(counter), ReportWaterRate(counter) * 0.15898730400000016)
                        .Series("Cumulative").Points.AddXY _
                        (ReportDates(counter), ReportWaterCum(counter) / (1000000) * 0.15898730400000016)
                    ElseIf SeriesName = "Liquid" Then
                        ' Liquid is summed in barrels and then converted, in the same way as in
                        ' the simple routine.
                        .Series("Rate").Points.AddXY _
                        (ReportDates(counter), (ReportOilRate(counter) + ReportWaterRate(counter)) * 0.15898730400000016)
                        .Series("Cumulative").Points.AddXY _
                        (ReportDates(counter), (ReportOilCum(counter) + ReportWaterCum(counter)) / (1000000) * 0.15898730400000016)
                    ElseIf SeriesName = "WaterInjection" Then
                        .Series("Rate").Points.AddXY _
                        (ReportDates(counter), ReportWIRate(counter) * 0.15898730400000016)
                        .Series("Cumulative").Points.AddXY _
                        (ReportDates(counter), ReportWICum(counter) / (1000000) * 0.15898730400000016)
                    End If
                End If
                If SeriesName = "Watercut" Then
                    ' Watercut goes to Rate in both unit systems, with no conversion.
                    .Series("Rate").Points.AddXY _
                    (ReportDates(counter), Reportfw(counter))
                End If
            Next counter
            .Invalidate()
            ' Without this step the limits of the previous plot would stay; for example, an oil
            ' rate scale would still apply to a watercut plot of fractions.
            .ResetAutoValues()
            .Refresh()
            ' The chart becomes visible only after it holds the new profile.
            .Visible = True
        End With
    End Sub
    ''' <summary>
    ''' Handles the zoom-reset button on the SWOR recovery chart. It resets both axes, whichever
    ''' scrollbar was clicked.
    ''' </summary>
    Private Sub chartSWORRecovery_AxisScrollBarClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ScrollBarEventArgs)

        'reset axis view to 100% upon clicking zoomreset
        If e.ButtonType = ScrollBarButtonType.ZoomReset Then
            ' Marks the click as handled, so the chart's own reset does not also run.
            e.IsHandled = True
            ' Only AxisX and AxisY are reset here; AxisY2 keeps whatever view it has.
            Me.chartSWORRecovery.ChartAreas("ChartArea1").AxisX.ScaleView.ZoomReset()
            Me.chartSWORRecovery.ChartAreas("ChartArea1").AxisY.ScaleView.ZoomReset()
        End If

    End Sub

    ''' <summary>
    ''' Fires while the cursor is moving, so the status bar follows the pointer live, not only after
    ''' the cursor settles.
    ''' </summary>
    Private Sub Chart_CursorPositionChanging(ByVal sender As Object, ByVal e As CursorEventArgs)
        ' e.Axis tells SetPosition which status panel to write, and a NaN position is dropped
        ' there.
        SetPosition(e.Axis, e.NewPosition)
    End Sub

    ''' <summary>
    ''' X readings go to the first status panel and readings from any other axis go to the second,
    ''' where the Y value is read as WOR.
    ''' </summary>
    Private Sub SetPosition(ByVal axis As Axis, ByVal position As Double)
        'Purpose: This Function writes the values of axes' coordinates to the status bar
        If Double.IsNaN(position) Then Exit Sub

        ' Only AxisName.X takes this branch; AxisY and any other axis go to the Else branch.
        If axis.AxisName = AxisName.X Then
            ' The position is written unrounded, in the current culture's number format.
            Me.StatusBarPanel1.Text = "Ev = " & position.ToString()
        Else
            ' fws = 1 / (1 + 1/WOR), the same as WOR / (1 + WOR). For WOR = 3 that is 1 / (1 +
            ' 0.333) = 75.00%. For WOR = 0, 1/0 gives infinity in floating-point division, so fws
            ' shows 0.00%.
            Me.StatusBarPanel2.Text = "WOR = " & position.ToString() & _
                " fws = " & Format((1 / ((1) + _
                (1 / (position.ToString)))), "0.00%")
        End If
    End Sub

    ''' <summary>
    ''' Captures the form and puts the image on the clipboard so it can be pasted into other
    ''' programs.
    ''' </summary>
    Private Sub btnScreen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnScreen.Click
        Dim FormBitmap As Bitmap
        ' Copies the form's client area as a bitmap.
        FormBitmap = captureForm(Me, area.clientRectangle)
        ' SetImage: Mono's clipboard holds no image for a Bitmap given to SetDataObject.
        Clipboard.SetImage(FormBitmap)
        ' The confirmation shows only after SetImage returns, with APP_NAME as the caption.
        MessageBox.Show("Active Screen Successfully Captured to Clipboard", APP_NAME, _
                        MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

    ''' <summary>
    ''' Runs on every size change of this form.
    ''' </summary>
    Private Sub frmDPRecPreds_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        'Purpose: Handles resize for document child windows
        If sbcProgressBar IsNot Nothing Then
            ' The guard skips the call while sbcProgressBar is Nothing, so a resize before the
            ' progress child is attached does nothing.
            sbcProgressBar.Resize()
        End If
    End Sub

End Class
