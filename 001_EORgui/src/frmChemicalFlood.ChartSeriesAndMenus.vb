' Builds and exports the prediction results chart on the chemical flood form. The combo box
' handler picks a product (Oil, Water, Liquid, Surfactant or Polymer) and one of two charting
' paths by CalcFrequency: chartPrediction_AddXY for values below 3, otherwise
' chartPrediction_AddXY2, which plots against time in years. Both paths fill a "Rate" series on
' the primary Y axis and a "Cumulative" series on the secondary Y axis. The tooltip handler tells
' the paths apart by the X value type of the Rate series, so it reads the same arrays the chart
' was built from. The context menu handlers copy the profile grid as tab-separated text, and copy
' or save the chart as an image.
Imports DevComponents.DotNetBar
Imports C1.Win.C1FlexGrid
Imports System.IO

Imports System.Windows.Forms.DataVisualization.Charting

Partial Friend Class frmChemicalFlood
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ' Title for message boxes

#Region "Result Chart Methods"

    ''' <summary>
    ''' Rebuilds both series from the 1-based arrays TimeYRS, OilRate, WaterRate, CumOil, CumWater,
    ''' CumSurf and CumPoly for k = 1 to NoCalcPoints. Surfactant and Polymer have no stored rate,
    ''' so each rate point is the slope of the cumulative curve. Those steps read index k - 1, so
    ''' each array must have an element 0. A SeriesName outside the five cases still creates both
    ''' styled series, but they get no colours, axis titles or points.
    ''' </summary>
    Private Sub chartPrediction_AddXY2(ByVal SeriesName As String)
        ' Purpose: This procedure adds points to the required prediction time series plot
        Dim k As Integer

        ' Runs before the NoCalcPoints check. When NoCalcPoints is zero nothing else in this
        ' method happens, and the old series stay as they were.
        InitChartPrediction2()
        If NoCalcPoints > 0 Then
            With ChartPrediction
                ' Series names must be unique within the chart's collection, so any existing Rate
                ' or Cumulative series is removed before the Add calls below.
                If .Series.IndexOf("Rate") > -1 Then .Series.RemoveAt(.Series.IndexOf("Rate"))
                If .Series.IndexOf("Cumulative") > -1 Then .Series.RemoveAt(.Series.IndexOf("Cumulative"))

                .Series.Add("Rate")
                .Series.Add("Cumulative")

                ' Set the chart properties
                .Series("Rate").IsVisibleInLegend = True
                .Series("Rate").ChartType = SeriesChartType.Line
                .Series("Rate").BorderWidth = 2
                .Series("Rate").XValueType = ChartValueType.Double
                ' Rates and cumulatives differ greatly in size, so each gets its own axis and
                ' scale: Rate on the primary Y axis, Cumulative on the secondary one.
                .Series("Rate").YAxisType = AxisType.Primary
                .Series("Rate").BackSecondaryColor = _Shared.SeriesEndColor
                .Series("Rate").BackGradientStyle = _Shared.SeriesBackGradientType
                .Series("Rate").BorderColor = _Shared.SeriesBorderColor
                .Series("Rate").ShadowOffset = _Shared.SeriesShadowOffset

                .Series("Cumulative").IsVisibleInLegend = True
                .Series("Cumulative").ChartType = SeriesChartType.Line
                .Series("Cumulative").BorderWidth = 2
                .Series("Cumulative").XValueType = ChartValueType.Double
                .Series("Cumulative").YAxisType = AxisType.Secondary
                .Series("Cumulative").ShadowOffset = _Shared.SeriesShadowOffset

                Select Case SeriesName
                    Case "Oil"
                        .Series("Rate").Color = _Shared.SelectColorOilRate
                        .Series("Cumulative").Color = _Shared.SelectColorCum
                        .ChartAreas("Default").AxisY.Title = "Oil Production Rate"
                        .ChartAreas("Default").AxisY2.Title = "Cumulative Oil Production"

                    Case "Water"
                        .Series("Rate").Color = _Shared.SelectColorWaterRate
                        .Series("Cumulative").Color = _Shared.SelectColorCum
                        .ChartAreas("Default").AxisY.Title = "Water Production Rate"
                        .ChartAreas("Default").AxisY2.Title = "Cumulative Water Production"

                    Case "Liquid"
                        .Series("Rate").Color = _Shared.SelectColorLiquidRate
                        .Series("Cumulative").Color = _Shared.SelectColorCum
                        .ChartAreas("Default").AxisY.Title = "Liquid Production Rate"
                        .ChartAreas("Default").AxisY2.Title = "Cumulative Liquid Production"

                    Case "Surfactant"
                        .Series("Rate").Color = _Shared.SelectColorSurfactantRate
                        .Series("Cumulative").Color = _Shared.SelectColorCum
                        .ChartAreas("Default").AxisY.Title = "Surfactant Injection Rate"
                        .ChartAreas("Default").AxisY2.Title = "Cumulative Surfactant Injection"

                    Case "Polymer"
                        .Series("Rate").Color = _Shared.SelectColorPolymerRate
                        .Series("Cumulative").Color = _Shared.SelectColorCum
                        .ChartAreas("Default").AxisY.Title = "Polymer Injection Rate"
                        .ChartAreas("Default").AxisY2.Title = "Cumulative Polymer Injection"
                End Select

                ' The loop starts at 1, matching the 1-based arrays. Element 0 is read only as the
                ' earlier point in the injection-rate differences.
                For k = 1 To NoCalcPoints
                    Select Case SeriesName
                        Case "Oil"
                            .Series("Rate").Points.AddXY(TimeYRS(k), OilRate(k))
                            ' Cumulatives are plotted divided by 1000, so a CumOil of 250000 plots
                            ' as 250. The tooltip shows the undivided value.
                            .Series("Cumulative").Points.AddXY(TimeYRS(k), CumOil(k) / 1000.0)
                        Case "Water"
                            .Series("Rate").Points.AddXY(TimeYRS(k), WaterRate(k))
                            .Series("Cumulative").Points.AddXY(TimeYRS(k), CumWater(k) / 1000.0)
                        Case "Liquid"
                            ' Liquid is oil plus water at each point. For example, an oil rate of
                            ' 70 and a water rate of 30 give a liquid rate of 100.
                            .Series("Rate").Points.AddXY(TimeYRS(k), OilRate(k) + WaterRate(k))
                            .Series("Cumulative").Points.AddXY(TimeYRS(k), (CumOil(k) + CumWater(k)) / 1000.0)
                        Case "Surfactant"
                            ' The rate is the change in cumulative over the change in time. For
                            ' example, CumSurf 500 and 300 at 2.0 and 1.5 years gives (500 - 300)
                            ' / 0.5 = 400. Points where TimeYRS(k) is not above zero get no rate
                            ' point, so the Rate series can end up shorter than Cumulative.
                            If TimeYRS(k) > 0 Then .Series("Rate").Points.AddXY(TimeYRS(k), (CumSurf(k) - CumSurf(k - 1)) / (TimeYRS(k) - TimeYRS(k - 1)))
                            .Series("Cumulative").Points.AddXY(TimeYRS(k), CumSurf(k) / 1000.0)
                        Case "Polymer"
                            If TimeYRS(k) > 0 Then .Series("Rate").Points.AddXY(TimeYRS(k), (CumPoly(k) - CumPoly(k - 1)) / (TimeYRS(k) - TimeYRS(k - 1)))
                            .Series("Cumulative").Points.AddXY(TimeYRS(k), CumPoly(k) / 1000.0)
                    End Select
                Next k


                ' Redraw and reset chart
                .Invalidate()
                ' Recalculates the automatic axis scales from the new points. The X-axis minimum
                ' is then forced to zero afterwards, so the reset does not undo it.
                .ResetAutoValues()
                .Refresh()
                .ChartAreas("Default").AxisX.IsStartedFromZero = True
                .ChartAreas("Default").AxisX.Minimum = 0
                .Visible = True
            End With
        End If
    End Sub

    ''' <summary>
    ''' Only data points of the series named "Rate" get tooltip text. Hovering a Cumulative point
    ''' leaves e.Text unset. Chart point indexes start at 0 and the arrays start at 1, so the arrays
    ''' are read at PointIndex + 1: the third point (PointIndex 2) reads element 3.
    ''' </summary>
    Private Sub chartPrediction_GetToolTipText(ByVal sender As Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ToolTipEventArgs) Handles chartPrediction.GetToolTipText
        ' Purpose: toolbar for the results chart
        Dim k As Integer
        Dim tmpHitTestResult As HitTestResult
        Dim sToolTip As String

        Select Case e.HitTestResult.ChartElementType
            Case ChartElementType.DataPoint

                ' Runs a fresh hit test at the mouse position and reads the series and point index
                ' from its result, not from e.HitTestResult.
                k = 1 : tmpHitTestResult = ChartPrediction.HitTest(e.X, e.Y)
                ' Check selected chart element and set tooltip text
                If tmpHitTestResult.ChartElementType = ChartElementType.DataPoint Then
                    ' A dated Rate series is the report chart, so the tooltip reads the dated
                    ' report arrays; otherwise it reads the per-period arrays, matching the two
                    ' charting paths in cboPredictionChart_SelectedIndexChanged.
                    If tmpHitTestResult.Series.Name = "Rate" And tmpHitTestResult.Series.XValueType = DataVisualization.Charting.ChartValueType.Date Then
                        ' Both branches are gated by NumCalcPeriods, not by ReportPoints or
                        ' NoCalcPoints. With NumCalcPeriods at zero no tooltip text is set.
                        If NumCalcPeriods > 0 Then
                            sToolTip = "Date : " & Format(ReportDates(tmpHitTestResult.PointIndex + 1), "dd-MMM-yyyy") & vbCrLf
                            sToolTip = sToolTip & "Oil Rate: " & Format(ReportOilRate(tmpHitTestResult.PointIndex + 1), "0.0") & vbCrLf
                            sToolTip = sToolTip & "Water Rate : " & Format(ReportWaterRate(tmpHitTestResult.PointIndex + 1), "0.0") & vbCrLf
                            sToolTip = sToolTip & "Gas Rate : " & Format(ReportGasRate(tmpHitTestResult.PointIndex + 1), "0.0") & vbCrLf
                            sToolTip = sToolTip & "Surfactant Injection Rate : " & Format(ReportSurfRate(tmpHitTestResult.PointIndex + 1), "0.0") & vbCrLf
                            sToolTip = sToolTip & "Polymer Injection Rate : " & Format(ReportPolyRate(tmpHitTestResult.PointIndex + 1), "0.0") & vbCrLf
                            sToolTip = sToolTip & "Cumulative Oil : " & Format(ReportOilCum(tmpHitTestResult.PointIndex + 1), "0.00") & vbCrLf
                            sToolTip = sToolTip & "Cumulative Water : " & Format(ReportWaterCum(tmpHitTestResult.PointIndex + 1), "0.00") & vbCrLf
                            sToolTip = sToolTip & "Cumulative Gas : " & Format(ReportGasCum(tmpHitTestResult.PointIndex + 1), "0.00") & vbCrLf
                            sToolTip = sToolTip & "Cumulative Surfactant : " & Format(ReportSurfCum(tmpHitTestResult.PointIndex + 1), "0.00") & vbCrLf
                            sToolTip = sToolTip & "Cumulative Polymer : " & Format(ReportPolyCum(tmpHitTestResult.PointIndex + 1), "0.00") & vbCrLf
                            ' Water-oil ratio is water over oil, and watercut is water over total
                            ' liquid. For example, water 30 and oil 70 give 0.43 and 0.3000.
                            sToolTip = sToolTip & "Water-Oil Ratio : " & Format(ReportWaterRate(tmpHitTestResult.PointIndex + 1) / ReportOilRate(tmpHitTestResult.PointIndex + 1), "0.00") & vbCrLf
                            sToolTip = sToolTip & "Watercut : " & Format(ReportWaterRate(tmpHitTestResult.PointIndex + 1) / (ReportWaterRate(tmpHitTestResult.PointIndex + 1) + ReportOilRate(tmpHitTestResult.PointIndex + 1)), "0.0000")
                            e.Text = sToolTip
                        End If
                    ElseIf tmpHitTestResult.Series.Name = "Rate" And tmpHitTestResult.Series.XValueType <> DataVisualization.Charting.ChartValueType.Date Then
                        If NumCalcPeriods > 0 Then
                            ' k is set so the injection-rate differences use the same indexes as
                            ' chartPrediction_AddXY2. For example, PointIndex 4 gives k = 5, so
                            ' the rate is (CumSurf(5) - CumSurf(4)) / (TimeYRS(5) - TimeYRS(4)).
                            k = tmpHitTestResult.PointIndex + 1
                            sToolTip = "Time (years) : " & Format(TimeYRS(tmpHitTestResult.PointIndex + 1), "0.00") & vbCrLf
                            sToolTip = sToolTip & "Oil Rate: " & Format(OilRate(tmpHitTestResult.PointIndex + 1), "0.0") & vbCrLf
                            sToolTip = sToolTip & "Water Rate : " & Format(WaterRate(tmpHitTestResult.PointIndex + 1), "0.0") & vbCrLf
                            sToolTip = sToolTip & "Gas Rate : " & Format(GasRate(tmpHitTestResult.PointIndex + 1), "0.0") & vbCrLf
                            ' Injection rates are left out when the point's time is not above
                            ' zero, the same condition under which chartPrediction_AddXY2 plots no
                            ' rate point.
                            If TimeYRS(tmpHitTestResult.PointIndex + 1) > 0 Then sToolTip = sToolTip & "Surfactant Injection Rate : " & Format((CumSurf(k) - CumSurf(k - 1)) / (TimeYRS(k) - TimeYRS(k - 1)), "0.0") & vbCrLf
                            If TimeYRS(tmpHitTestResult.PointIndex + 1) > 0 Then sToolTip = sToolTip & "Polymer Injection Rate : " & Format((CumPoly(k) - CumPoly(k - 1)) / (TimeYRS(k) - TimeYRS(k - 1)), "0.0") & vbCrLf
                            ' Cumulatives here are the raw array values, 1000 times the plotted
                            ' Cumulative values.
                            sToolTip = sToolTip & "Cumulative Oil : " & Format(CumOil(tmpHitTestResult.PointIndex + 1), "0.00") & vbCrLf
                            sToolTip = sToolTip & "Cumulative Water : " & Format(CumWater(tmpHitTestResult.PointIndex + 1), "0.00") & vbCrLf
                            sToolTip = sToolTip & "Cumulative Gas : " & Format(CumGas(tmpHitTestResult.PointIndex + 1), "0.00") & vbCrLf
                            sToolTip = sToolTip & "Cumulative Surfactant : " & Format(CumSurf(tmpHitTestResult.PointIndex + 1), "0.00") & vbCrLf
                            sToolTip = sToolTip & "Cumulative Polymer : " & Format(CumPoly(tmpHitTestResult.PointIndex + 1), "0.00") & vbCrLf
                            sToolTip = sToolTip & "Water-Oil Ratio : " & Format(WaterRate(tmpHitTestResult.PointIndex + 1) / OilRate(tmpHitTestResult.PointIndex + 1), "0.00") & vbCrLf
                            sToolTip = sToolTip & "Watercut : " & Format(WaterRate(tmpHitTestResult.PointIndex + 1) / (WaterRate(tmpHitTestResult.PointIndex + 1) + OilRate(tmpHitTestResult.PointIndex + 1)), "0.0000")
                            e.Text = sToolTip
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Combo indexes 0 to 4 map to Oil, Water, Liquid, Surfactant and Polymer. Any other index,
    ''' including -1 when nothing is selected, leaves the chart unchanged. Below a CalcFrequency of
    ''' 3 the dated path is used, gated by ReportPoints.
    ''' </summary>
    Private Sub cboPredictionChart_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPredictionChart.SelectedIndexChanged
        ' Purpose: load prediction chart
        If CalcFrequency < 3 Then
            If ReportPoints > 0 Then
                If cboPredictionChart.SelectedIndex = 0 Then
                    chartPrediction_AddXY("Oil")
                ElseIf cboPredictionChart.SelectedIndex = 1 Then
                    chartPrediction_AddXY("Water")
                ElseIf cboPredictionChart.SelectedIndex = 2 Then
                    chartPrediction_AddXY("Liquid")
                ElseIf cboPredictionChart.SelectedIndex = 3 Then
                    chartPrediction_AddXY("Surfactant")
                ElseIf cboPredictionChart.SelectedIndex = 4 Then
                    chartPrediction_AddXY("Polymer")
                End If
            End If
        Else
            ' Load prediction chart by XY pair
            If NoCalcPoints > 0 Then
                ' The time-in-years path is used for a CalcFrequency of 3 or more, and is gated by
                ' NoCalcPoints.
                If cboPredictionChart.SelectedIndex = 0 Then
                    chartPrediction_AddXY2("Oil")
                ElseIf cboPredictionChart.SelectedIndex = 1 Then
                    chartPrediction_AddXY2("Water")
                ElseIf cboPredictionChart.SelectedIndex = 2 Then
                    chartPrediction_AddXY2("Liquid")
                ElseIf cboPredictionChart.SelectedIndex = 3 Then
                    chartPrediction_AddXY2("Surfactant")
                ElseIf cboPredictionChart.SelectedIndex = 4 Then
                    chartPrediction_AddXY2("Polymer")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the clipboard text from columns 0 to 12 of gridProfiles. Row 0 is the header, and its
    ''' cells have line breaks replaced by spaces so each header stays on one text line. Rows 1 to
    ''' Rows.Count - 1 follow, one line each, with cells joined by tabs and written as they stand. A
    ''' grid with only the header row copies just the header line.
    ''' </summary>
    Private Sub ctmnuCopyProfile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmnuCopyProfile.Click
        ' copy profile to clipboard
        Dim sCopyString As String, k As Integer

        sCopyString = ""
        Try
            ' Replace is called on each header cell's value, so a header cell holding Nothing
            ' raises an exception here. The Catch then reports it and nothing is copied.
            sCopyString = gridProfiles.Item(0, 0).Replace(vbCrLf, " ") & vbTab & gridProfiles.Item(0, 1).Replace(vbCrLf, " ") & vbTab & _
                gridProfiles.Item(0, 2).Replace(vbCrLf, " ") & vbTab & gridProfiles.Item(0, 3).Replace(vbCrLf, " ") & vbTab & _
                gridProfiles.Item(0, 4).Replace(vbCrLf, " ") & vbTab & gridProfiles.Item(0, 5).Replace(vbCrLf, " ") & vbTab & _
                gridProfiles.Item(0, 6).Replace(vbCrLf, " ") & vbTab & gridProfiles.Item(0, 7).Replace(vbCrLf, " ") & vbTab & _
                gridProfiles.Item(0, 8).Replace(vbCrLf, " ") & vbTab & gridProfiles.Item(0, 9).Replace(vbCrLf, " ") & vbTab & _
                gridProfiles.Item(0, 10).Replace(vbCrLf, " ") & vbTab & gridProfiles.Item(0, 11).Replace(vbCrLf, " ") & vbTab & gridProfiles.Item(0, 12).Replace(vbCrLf, " ") & vbTab & vbCrLf
            ' The header string built above ends with a tab and a line break. This Replace turns
            ' that line break into a trailing space, and exactly one line break is then added
            ' before the data rows.
            sCopyString = sCopyString.Replace(vbCrLf, " ") & vbCrLf

            For k = 1 To gridProfiles.Rows.Count - 1
                sCopyString = sCopyString & gridProfiles.Item(k, 0) & vbTab & gridProfiles.Item(k, 1) & vbTab & _
                gridProfiles.Item(k, 2) & vbTab & gridProfiles.Item(k, 3) & vbTab & _
                gridProfiles.Item(k, 4) & vbTab & gridProfiles.Item(k, 5) & vbTab & _
                gridProfiles.Item(k, 6) & vbTab & gridProfiles.Item(k, 7) & vbTab & _
                gridProfiles.Item(k, 8) & vbTab & gridProfiles.Item(k, 9) & vbTab & _
                gridProfiles.Item(k, 10) & vbTab & gridProfiles.Item(k, 11) & vbTab & gridProfiles.Item(k, 12) & vbCrLf

            Next k

            ' Passing True keeps the text on the clipboard after the application exits.
            Clipboard.SetDataObject(sCopyString, True)
            MessageBox.Show("Grid data copied to clipboard successfully", APP_NAME)
        Catch ex As Exception
            ' Errors use the form's caption as the message box title, while the success message
            ' uses APP_NAME.
            MessageBox.Show(ex.Message, Me.Text)
        Finally
        End Try
    End Sub

    Private Sub ctmnuCopyChartPrediction_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmnuCopyChartPrediction.Click
        CopyChart(ChartPrediction)
    End Sub

    Private Sub ctmnuSaveChartPrediction_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmnuSaveChartPrediction.Click
        SaveChart(ChartPrediction)
    End Sub

    ''' <summary>
    ''' Reuses the form's sdlgTextFile dialog, setting every option needed for an image save. The
    ''' dialog title is set back to "Save As ..." afterwards, so later uses of the same dialog do
    ''' not show the chart title. A cancelled dialog saves nothing and shows no message.
    ''' </summary>
    Private Sub SaveChart(ByVal ChartName As System.Windows.Forms.DataVisualization.Charting.Chart)
        Try
            With sdlgTextFile
                .Title = "Save Chart Image As ..."
                .AddExtension = True
                .CheckPathExists = True
                .CreatePrompt = False
                .OverwritePrompt = True
                .ValidateNames = True
                ' With AddExtension on, a name typed without an extension gets ".PNG" added, so it
                ' matches the png check below.
                .DefaultExt = "PNG"
                .Filter = "PNG (Portable Network Graphics) file (*.png)|*.png|Bitmap file (*.bmp)|*.bmp|JPEG file (*.jpg)|*.jpg"
                .FileName = ""
                If .ShowDialog() = DialogResult.OK Then
                    ' The image format is chosen by the ending of the chosen file name, compared
                    ' without regard to case: png, bmp, jpg or jpeg.
                    If .FileName.ToLower().EndsWith("png") Then
                        ChartName.SaveImage(.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    ElseIf .FileName.ToLower().EndsWith("bmp") Then
                        ChartName.SaveImage(.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Bmp)
                    ElseIf .FileName.ToLower().EndsWith("jpg") Or .FileName.ToLower().EndsWith("jpeg") Then
                        ChartName.SaveImage(.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Jpeg)
                    End If
                    MessageBox.Show("Saved Chart successfully", APP_NAME)
                End If
                .Title = "Save As ..."
            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message, APP_NAME)
        Finally
        End Try
    End Sub

    Private Sub CopyChart(ByVal ChartName As System.Windows.Forms.DataVisualization.Charting.Chart)
        ' The stream is created before the Try, so the Finally block can dispose it on every path.
        Dim strm As New System.IO.MemoryStream()
        ' Starts as Nothing so the Finally block can tell whether a bitmap was created before
        ' disposing it.
        Dim Image As Bitmap = Nothing

        Try
            ' The chart is rendered as a bitmap into memory and rebuilt as a Bitmap for the
            ' clipboard. The stream stays open until the bitmap is released, because a Bitmap
            ' created from a stream needs that stream for as long as the bitmap exists.
            ChartName.SaveImage(strm, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Bmp)
            Image = New Bitmap(strm)
            Clipboard.SetDataObject(Image, True)
            MessageBox.Show("Chart copied to clipboard successfully", APP_NAME)
        Catch ex As Exception
            MessageBox.Show(ex.Message, APP_NAME)
        Finally
            ' The bitmap is released only after SetDataObject with True has placed it on the
            ' system clipboard. The stream is disposed after the bitmap, in line with the comment
            ' above.
            If Image IsNot Nothing Then Image.Dispose()
            strm.Dispose()
        End Try
    End Sub

#End Region

End Class
