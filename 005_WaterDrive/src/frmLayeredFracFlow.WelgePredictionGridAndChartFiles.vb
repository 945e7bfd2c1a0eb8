' Fills the Welge prediction grid from the per-period report arrays, redraws the prediction chart
' when the chart selector changes, and saves or copies a chart image. The grid reads ReportDates
' and the Report rate, watercut and cumulative arrays by index 1 to gridReportPoints, so those
' arrays must be filled before Grid_WelgePrediction runs. Chart redraws wait until NumCalcPeriods
' is positive. SaveChart borrows the form's shared sdlgTextFile dialog and puts its title back
' afterwards.
Option Strict Off
Option Explicit On
Partial Friend Class frmLayeredFracFlow
	Inherits System.Windows.Forms.Form

    '------------------------Welge Report/Prediction -----------------------

    Private Sub Grid_WelgePrediction(ByVal ReportFrequency As Integer, ByVal gridReportPoints As Integer)

        Dim g As Integer


        ' ClearFlags.All removes old data and formatting. Row 0 stays as the caption row, so data
        ' rows 1 to gridReportPoints line up with the 1-based report arrays.
        With gridWelgePrediction
            .Clear(C1.Win.C1FlexGrid.ClearFlags.All)
            .Cols.Count = 14
            .Rows.Count = gridReportPoints + 1

            ' Doubles the caption row height so the two-line captions split by vbCrLf fit.
            .Rows(0).Height = 2 * (.Rows.DefaultSize)

            .Cols(0).Caption = "Date"
            .Cols(1).Caption = "Oil" & vbCrLf & "Capacity"
            .Cols(2).Caption = "Water" & vbCrLf & "Capacity"
            .Cols(3).Caption = "Liquid" & vbCrLf & "Capacity"
            .Cols(4).Caption = "WI Capacity"
            .Cols(5).Caption = "Oil Rate"
            .Cols(6).Caption = "Water Rate"
            .Cols(7).Caption = "Liquid Rate"
            .Cols(8).Caption = "WI Rate"

            .Cols(9).Caption = "Watercut"

            .Cols(10).Caption = "Cumulative" & vbCrLf & "Oil"
            .Cols(11).Caption = "Cumulative" & vbCrLf & "Water"
            .Cols(12).Caption = "Cumulative" & vbCrLf & "Liquid"
            .Cols(13).Caption = "Cumulative" & vbCrLf & "WI"

            For g = 1 To gridReportPoints


                ' Frequencies below Yearly show month and year, and Yearly shows only the year.
                ' Any higher value leaves the date cell empty, because the grid was cleared above.
                If ReportFrequency < eReportFrequencyEnum.Yearly Then
                    .Item(g, 0) = ReportDates(g).ToString("MMM-yyyy")
                ElseIf ReportFrequency = eReportFrequencyEnum.Yearly Then
                    .Item(g, 0) = ReportDates(g).ToString("yyyy")
                End If

                .Item(g, 1) = Format(ReportOilCapRate(g), "N1")
                .Item(g, 2) = Format(ReportWaterCapRate(g), "N1")
                .Item(g, 3) = Format(ReportLiquidCapRate(g), "N1")
                .Item(g, 4) = Format(ReportWICapRate(g), "N1")
                .Item(g, 5) = Format(ReportOilRate(g), "N1")
                .Item(g, 6) = Format(ReportWaterRate(g), "N1")
                ' Liquid rate is computed here as oil plus water. For example, 120.0 plus 80.0
                ' shows as "200.0".
                .Item(g, 7) = Format(ReportOilRate(g) + ReportWaterRate(g), "N1")
                .Item(g, 8) = Format(ReportWIRate(g), "N1")
                .Item(g, 9) = Format(Reportfw(g), "N6")

                ' Cumulatives are shown in millions to four decimals. For example, 2,345,678
                ' becomes "2.3457".
                .Item(g, 10) = Format(ReportOilCum(g) / 1000000, "N4")
                .Item(g, 11) = Format(ReportWaterCum(g) / 1000000, "N4")
                .Item(g, 12) = Format((ReportOilCum(g) + ReportWaterCum(g)) / 1000000, "N4")
                .Item(g, 13) = Format(ReportWICum(g) / 1000000, "N4")
            Next

            Dim c As Integer

            For c = 0 To .Cols.Count - 1
                .Cols(c).Width = -1
                .Cols(c).TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
            Next


            .Visible = True
        End With

    End Sub
    Private Sub cboPredictionChart_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPredictionChart.SelectedIndexChanged
        ' Only the four listed chart types trigger a redraw. Any other selected index does
        ' nothing.
        If NumCalcPeriods > 0 Then
            If cboPredictionChart.SelectedIndex = eChartTypeEnum.OilRateCapacity Then
                chartPrediction_AddXY("Oil")
            ElseIf cboPredictionChart.SelectedIndex = eChartTypeEnum.WaterRateCapacity Then
                chartPrediction_AddXY("Water")
            ElseIf cboPredictionChart.SelectedIndex = eChartTypeEnum.LiquidRateCapacity Then
                chartPrediction_AddXY("Liquid")
            ElseIf cboPredictionChart.SelectedIndex = eChartTypeEnum.WaterInjection Then
                chartPrediction_AddXY("WaterInjection")
            End If
        End If
    End Sub
    Private Sub SaveChart(ByVal ChartName As System.Windows.Forms.DataVisualization.Charting.Chart)

        Try
            Dim Saved As Boolean = False
            ' The dialog is shared with other save paths, so its title is reset to "Save As ..."
            ' after use.
            With sdlgTextFile
                .Title = "Save Chart Image As ..."
                .AddExtension = True
                .CheckPathExists = True
                .CreatePrompt = False
                .OverwritePrompt = True
                .ValidateNames = True

                .DefaultExt = "PNG"

                .Filter = "PNG (Portable Network Graphics) file (*.png)|*.png|Bitmap file (*.bmp)|*.bmp|JPEG file (*.jpg)|*.jpg"
                .FileName = ""
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Saved = True
                    ' The image format comes from the file name's ending. A name ending in none of
                    ' the three extensions writes nothing and skips the success message.
                    If .FileName.EndsWith("png", StringComparison.OrdinalIgnoreCase) Then
                        ChartName.SaveImage(.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    ElseIf .FileName.EndsWith("bmp", StringComparison.OrdinalIgnoreCase) Then
                        ChartName.SaveImage(.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Bmp)
                    ElseIf .FileName.EndsWith("jpg", StringComparison.OrdinalIgnoreCase) Then
                        ChartName.SaveImage(.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Jpeg)
                    Else
                        Saved = False
                    End If
                End If
                .Title = "Save As ..."
            End With


            If Saved Then
                MessageBox.Show("Saved Chart successfully", APP_NAME)
            End If
        Catch ex As Exception
            ' Errors from the dialog or from writing the image are shown to the user and go no
            ' further.
            MessageBox.Show(ex.Message, APP_NAME)
        Finally
        End Try
    End Sub

    Private Sub CopyChart(ByVal ChartName As System.Windows.Forms.DataVisualization.Charting.Chart)
        Dim MemoryStream As New System.IO.MemoryStream
        Dim ChartImage As Bitmap
        ' The chart is rendered as a bitmap into memory and a Bitmap is built from that stream.
        ' Because the Bitmap depends on its stream, the stream is disposed only after the Bitmap.
        ChartName.SaveImage(MemoryStream, Windows.Forms.DataVisualization.Charting.ChartImageFormat.Bmp)
        ChartImage = New Bitmap(MemoryStream)
        ' Passing True keeps a copy on the clipboard after this application exits, so the local
        ' Bitmap can be disposed right after.
        Clipboard.SetDataObject(ChartImage, True)
        ChartImage.Dispose()
        MemoryStream.Dispose()
        MsgBox("Chart copied to clipboard successfully", MsgBoxStyle.OkOnly, "Copy Chart to Clipboard")
    End Sub

End Class
