' Builds a multi-page PDF report of the reverse Welge analysis from the form's labels, text boxes,
' grids and charts, then lets the user save and open it. btnPDF_Click works on the shared _c1pdf
' document. It first lays out input parameters and prediction setup as label/value columns on a
' portrait page, with the polynomial, Sw and facies constraint tables rendered through
' RenderResultTable. It then adds landscape pages for each data grid that has rows and one page
' per chart image, and adds footers before saving. The remaining handlers copy the form to the
' clipboard, switch and persist the unit system, and keep the status bar progress control sized
' with the form.
Imports DevComponents.DotNetBar
Imports C1.C1Excel
Imports System.IO
Imports System.Linq
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization.Charting


Partial Class frmRevWelge
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface




    ''' <summary>
    ''' Every page is drawn into _c1pdf before the save dialog appears, so a cancelled dialog still
    ''' leaves the finished document in _c1pdf until the next Clear. The layout moves one RectangleF
    ''' (clnRectF) down the page while namRectF or caRectF keeps the page bounds.
    ''' </summary>
    Private Sub btnPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPDF.Click
        Cursor = Cursors.WaitCursor
        With _c1pdf
            .Clear()
            .DocumentInfo.Title = Text()
            .DocumentInfo.Author = System.Environment.UserName.ToString
            .DocumentInfo.Subject = "WaterDrive [Petroleum Reservoir Waterdrive Analysis Software] Report"
            .DocumentInfo.Creator = "WaterDrive. " & CopyRightString
            ' Formatting Now as a long date and parsing it back with CDate drops the time of day,
            ' so the creation date is midnight of the current day. The parse uses the current
            ' culture's date format.
            .DocumentInfo.CreationDate = CDate(Format(Now, "Long Date"))


            ' Retrieve the boundaries of the current page
            Dim namRectF As RectangleF = GetPageRect()


            ' Clone the main recatngle
            Dim clnRectF As RectangleF = namRectF

            ' Sizes are relative to ReportFontSize: with ReportFontSize 10 the title is 12, normal
            ' text 9 and small text 8. All three fonts are disposed in the Finally block at the
            ' end.
            Dim fntTitle As System.Drawing.Font = New Font(ReportFont, ReportFontSize + 2, FontStyle.Bold)
            Dim fntNormal As System.Drawing.Font = New Font(ReportFont, ReportFontSize - 1, FontStyle.Regular)
            Dim fntSmall As System.Drawing.Font = New Font(ReportFont, ReportFontSize - 2, FontStyle.Regular)

            .DrawString("WaterDrive Reverse Welge Report", fntTitle, Brushes.Silver, clnRectF)
            ' Each step moves the top down by a font size plus a gap and then sets the height to
            ' the page rectangle's height minus the new Y, so later text cannot be laid out past
            ' that limit.
            clnRectF.Y = clnRectF.Y + fntTitle.Size + 12
            clnRectF.Height = namRectF.Height - clnRectF.Y

            .DrawString("File Name : " & RWelgeFileName, fntSmall, Brushes.Black, clnRectF)
            ' The step uses the normal font's size even though the line above was drawn with the
            ' small font.
            clnRectF.Y = clnRectF.Y + fntNormal.Size + 12
            clnRectF.Height = namRectF.Height - clnRectF.Y


            '=================================================================================
            '=================================================================================
            '=================================================================================
            ' Print out table of parameters
            '=================================================================================
            '=================================================================================
            '=================================================================================
            .DrawString("Input Data", fntNormal, Brushes.Silver, clnRectF)
            ' r1 becomes the left column and r11 the right column. Each is half the page width
            ' less 12, and r11 is pushed against the page's right edge. For example, a 540-wide
            ' page gives 258-wide columns, with r11.X at namRectF.Right minus 258. The height
            ' reserves six rows of normal text plus 5 each.
            Dim r1 As RectangleF = clnRectF
            Dim r11 As RectangleF
            r11 = r1
            r1 = clnRectF
            r1.Width = namRectF.Width / 2 - 12
            r1.Height = (fntNormal.Size + 5) * 6
            r11 = r1
            r11.X = namRectF.Right - r11.Width()
            clnRectF = r1

            ' Each row advances before it is drawn, so the first label lands one row below the
            ' "Input Data" heading rather than on top of it.
            clnRectF.Y = clnRectF.Y + fntNormal.Size + 5
            clnRectF.Height = namRectF.Height - clnRectF.Y
            .DrawString(lblSTOOIP.Text, fntNormal, Brushes.Black, clnRectF)

            clnRectF.Y = clnRectF.Y + fntNormal.Size + 5
            clnRectF.Height = namRectF.Height - clnRectF.Y
            .DrawString(lblBoi.Text, fntNormal, Brushes.Black, clnRectF)

            clnRectF.Y = clnRectF.Y + fntNormal.Size + 5
            clnRectF.Height = namRectF.Height - clnRectF.Y
            .DrawString(lblBo.Text, fntNormal, Brushes.Black, clnRectF)

            clnRectF.Y = clnRectF.Y + fntNormal.Size + 5
            clnRectF.Height = namRectF.Height - clnRectF.Y
            .DrawString(lblBw.Text, fntNormal, Brushes.Black, clnRectF)

            clnRectF.Y = clnRectF.Y + fntNormal.Size + 5
            clnRectF.Height = namRectF.Height - clnRectF.Y
            .DrawString(lblSwc.Text, fntNormal, Brushes.Black, clnRectF)

            clnRectF.Y = clnRectF.Y + fntNormal.Size + 5
            clnRectF.Height = namRectF.Height - clnRectF.Y
            .DrawString(lblSor.Text, fntNormal, Brushes.Black, clnRectF)

            ' The right column starts at the same Y as the left one, so the six values line up row
            ' by row with the six labels above. Labels and values must be kept in the same order
            ' and count.
            clnRectF = r11
            clnRectF.Y = clnRectF.Y + fntNormal.Size + 5
            clnRectF.Height = namRectF.Height - clnRectF.Y
            .DrawString(txtSTOOIP.Text, fntNormal, Brushes.Black, clnRectF)

            clnRectF.Y = clnRectF.Y + fntNormal.Size + 5
            clnRectF.Height = namRectF.Height - clnRectF.Y
            .DrawString(txtBoi.Text, fntNormal, Brushes.Black, clnRectF)

            clnRectF.Y = clnRectF.Y + fntNormal.Size + 5
            clnRectF.Height = namRectF.Height - clnRectF.Y
            .DrawString(txtBo.Text, fntNormal, Brushes.Black, clnRectF)

            clnRectF.Y = clnRectF.Y + fntNormal.Size + 5
            clnRectF.Height = namRectF.Height - clnRectF.Y
            .DrawString(txtBw.Text, fntNormal, Brushes.Black, clnRectF)

            clnRectF.Y = clnRectF.Y + fntNormal.Size + 5
            clnRectF.Height = namRectF.Height - clnRectF.Y
            .DrawString(txtSwc.Text, fntNormal, Brushes.Black, clnRectF)

            clnRectF.Y = clnRectF.Y + fntNormal.Size + 5
            clnRectF.Height = namRectF.Height - clnRectF.Y
            .DrawString(txtSor.Text, fntNormal, Brushes.Black, clnRectF)

            ' The next heading is placed below the whole six-row block plus one more row and a
            ' 10-point gap. With a 9-point normal font, each row is 14, the block is 84 and the
            ' extra offset is 19.
            clnRectF = namRectF
            clnRectF.Y = r1.Y + r1.Height
            clnRectF.Y = clnRectF.Y + fntNormal.Size + 10
            clnRectF.Height = namRectF.Height - clnRectF.Y
            .DrawString("Prediction Setup", fntNormal, Brushes.Silver, clnRectF)


            ' The same two-column layout is used here, sized for three rows: start date, end date
            ' and frequency.
            Dim r2 As RectangleF = clnRectF
            Dim r22 As RectangleF
            r2.Width = namRectF.Width / 2 - 12
            r2.Height = (fntNormal.Size + 5) * 3
            r22 = r2
            r22.X = namRectF.Right - r22.Width()
            clnRectF = r2

            clnRectF.Y = clnRectF.Y + fntNormal.Size + 5
            clnRectF.Height = namRectF.Height - clnRectF.Y
            .DrawString(lblStartDate.Text, fntNormal, Brushes.Black, clnRectF)

            clnRectF.Y = clnRectF.Y + fntNormal.Size + 5
            clnRectF.Height = namRectF.Height - clnRectF.Y
            .DrawString(lblEndDate.Text, fntNormal, Brushes.Black, clnRectF)

            clnRectF.Y = clnRectF.Y + fntNormal.Size + 5
            clnRectF.Height = namRectF.Height - clnRectF.Y
            .DrawString(lblFrequency.Text, fntNormal, Brushes.Black, clnRectF)

            clnRectF = r22
            clnRectF.Y = clnRectF.Y + fntNormal.Size + 5
            clnRectF.Height = namRectF.Height - clnRectF.Y
            .DrawString(dtSStartDate.Text, fntNormal, Brushes.Black, clnRectF)

            clnRectF.Y = clnRectF.Y + fntNormal.Size + 5
            clnRectF.Height = namRectF.Height - clnRectF.Y
            .DrawString(dtSEndDate.Text, fntNormal, Brushes.Black, clnRectF)

            clnRectF.Y = clnRectF.Y + fntNormal.Size + 5
            clnRectF.Height = namRectF.Height - clnRectF.Y
            .DrawString(lstFrequency.Text, fntNormal, Brushes.Black, clnRectF)


            clnRectF = namRectF
            clnRectF.Y = r2.Y + r2.Height
            clnRectF.Y = clnRectF.Y + fntNormal.Size + 10
            clnRectF.Height = namRectF.Height - clnRectF.Y
            .DrawString("Bestfit a Prediction Polynomial", fntNormal, Brushes.Silver, clnRectF)
            ' The advance uses the title font size, although the heading above is drawn in the
            ' normal font, which leaves a larger gap before the table.
            clnRectF.Y = clnRectF.Y + fntTitle.Size + 12
            clnRectF.Height = namRectF.Height - clnRectF.Y


            ' One title slot per polynomial term, as many as the row below has values.
            Dim aryRowTitles(2) As String
            ' The three coefficient boxes are joined with "; " into a single row, in the same
            ' order as the three term titles.
            Dim aryRowValues(0) As String

            aryRowTitles(0) = lblTerm1.Text
            aryRowTitles(1) = lblTerm2.Text
            aryRowTitles(2) = lblTerm3.Text


            aryRowValues(0) = txtSwea.Text & "; " & txtSweb.Text & "; " & txtSwec.Text


            '=================================================================================
            '                          Print out Prediction Polynomial Table
            '=================================================================================
            RenderResultTable(clnRectF, namRectF, aryRowTitles, aryRowValues)

            ' The polynomial table closes the first page, so the Sw table always starts on a fresh
            ' page.
            .NewPage()
            '=================================================================================
            '
            '                          Print out Sw table
            '
            '=================================================================================
            clnRectF = namRectF
            ' The top is first moved down by the title size plus 12. Inflate with a negative
            ' height then trims the title size plus 6 from both top and bottom. With a 12-point
            ' title, Y moves 24 and then 18 more, and the height shrinks by a further 36.
            clnRectF.Y = clnRectF.Y + fntTitle.Size + 12
            clnRectF.Height = namRectF.Height - clnRectF.Y
            clnRectF.Inflate(0, -fntTitle.Size - 6)


            ' Both arrays are filled in place by PrepareSwTable: two column titles and one string
            ' per selected point. When SelectNumberPoints is zero, the row array is empty.
            Dim clnColumnTitles(1) As String
            Dim clnRowVals(SelectNumberPoints - 1) As String

            Call PrepareSwTable(clnColumnTitles, clnRowVals)

            RenderResultTable(clnRectF, namRectF, clnColumnTitles, clnRowVals)
            .NewPage()

            '=================================================================================
            '                          Print out facies constraint table
            '=================================================================================
            clnRectF = namRectF
            ' The constraint page is headed with the group box's caption and has no Y step, so the
            ' Inflate below is what moves the table under the heading.
            .DrawString(grpConstraints.Text, fntTitle, Brushes.Silver, clnRectF)
            clnRectF.Inflate(0, -fntTitle.Size - 6)
            With gridFacCon
                Dim iRow As Integer
                Dim iCol As Integer


                ' Titles come from the grid's column captions. The row count comes from
                ' FacConPoints, not from the grid's own row count.
                Dim aryGridTitles(.Cols.Count - 1) As String  '>>> Number of columns
                Dim arySourceData(FacConPoints - 1) As String '>>> Number of rows

                For iCol = 0 To .Cols.Count - 1
                    aryGridTitles(iCol) = .Cols(iCol).Caption
                Next iCol

                ' Array row iRow is read from grid row iRow + 1, so grid row 0 is never copied.
                ' Cells are joined with "; " and the last column gets no separator: three columns
                ' a, b and c give "a; b; c". Each string starts as Nothing, which VB concatenates
                ' as empty.
                For iRow = 0 To FacConPoints - 1

                    For iCol = 0 To .Cols.Count - 1
                        If iCol < .Cols.Count - 1 Then
                            arySourceData(iRow) = arySourceData(iRow) & gridFacCon(iRow + 1, iCol) & "; "
                        ElseIf iCol = .Cols.Count - 1 Then
                            arySourceData(iRow) = arySourceData(iRow) & gridFacCon(iRow + 1, iCol)
                        End If

                    Next iCol
                Next iRow
                RenderResultTable(clnRectF, namRectF, aryGridTitles, arySourceData)
            End With

            ' caRectF starts as the portrait page and is recomputed after each switch to landscape
            ' below.
            Dim caRectF As RectangleF = GetPageRect()

            ' The history page is added only when there are history points. NewPage comes before
            ' Landscape is set and before GetPageRect is called again, so the table is laid out
            ' against the rectangle fetched after the switch.
            If NoHistoryPoints > 0 Then
                .NewPage()
                .Landscape = True
                caRectF = GetPageRect()
                clnRectF = caRectF

                .DrawString("Input History Data", fntTitle, Brushes.Silver, clnRectF)
                clnRectF.Inflate(0, -fntTitle.Size - 6)

                With GridHistory

                    Dim iRow As Integer
                    Dim iCol As Integer

                    Dim aryGridTitles(.Cols.Count - 1) As String
                    Dim arySourceData(NoHistoryPoints - 1) As String

                    For iCol = 0 To .Cols.Count - 1
                        aryGridTitles(iCol) = .Cols(iCol).Caption
                    Next iCol

                    For iRow = 0 To NoHistoryPoints - 1

                        For iCol = 0 To .Cols.Count - 1
                            If iCol < .Cols.Count - 1 Then
                                arySourceData(iRow) = arySourceData(iRow) & GridHistory(iRow + 1, iCol) & "; "
                            ElseIf iCol = .Cols.Count - 1 Then
                                arySourceData(iRow) = arySourceData(iRow) & GridHistory(iRow + 1, iCol)
                            End If

                        Next iCol
                    Next iRow
                    ' Here the page bounds passed in are caRectF, the rectangle fetched after
                    ' setting Landscape, rather than the first page's namRectF.
                    RenderResultTable(clnRectF, caRectF, aryGridTitles, arySourceData)
                End With

            End If

            ' Prediction input data follows the same pattern as the history page, using the
            ' GridPrediction grid and NoPredictionPoints rows.
            If NoPredictionPoints > 0 Then
                .NewPage()
                .Landscape = True
                caRectF = GetPageRect()
                clnRectF = caRectF

                .DrawString("Input Prediction Data", fntTitle, Brushes.Silver, clnRectF)
                clnRectF.Inflate(0, -fntTitle.Size - 6)

                With GridPrediction

                    Dim iRow As Integer
                    Dim iCol As Integer

                    Dim aryGridTitles(.Cols.Count - 1) As String
                    Dim arySourceData(NoPredictionPoints - 1) As String

                    For iCol = 0 To .Cols.Count - 1
                        aryGridTitles(iCol) = .Cols(iCol).Caption
                    Next iCol

                    For iRow = 0 To NoPredictionPoints - 1

                        For iCol = 0 To .Cols.Count - 1
                            If iCol < .Cols.Count - 1 Then
                                arySourceData(iRow) = arySourceData(iRow) & GridPrediction(iRow + 1, iCol) & "; "
                            ElseIf iCol = .Cols.Count - 1 Then
                                arySourceData(iRow) = arySourceData(iRow) & GridPrediction(iRow + 1, iCol)
                            End If

                        Next iCol
                    Next iRow
                    RenderResultTable(clnRectF, caRectF, aryGridTitles, arySourceData)
                End With

            End If

            ' The calculated Welge prediction grid is exported with ReportPoints rows, using the
            ' same row-joining scheme as the input grids.
            If ReportPoints > 0 Then

                .NewPage()
                .Landscape = True
                caRectF = GetPageRect()
                clnRectF = caRectF

                .DrawString("Welge Prediction Calculations", fntTitle, Brushes.Silver, clnRectF)
                clnRectF.Inflate(0, -fntTitle.Size - 6)

                With gridWelgePrediction

                    Dim iRow As Integer
                    Dim iCol As Integer

                    Dim aryGridTitles(.Cols.Count - 1) As String
                    Dim arySourceData(ReportPoints - 1) As String

                    For iCol = 0 To .Cols.Count - 1
                        aryGridTitles(iCol) = .Cols(iCol).Caption
                    Next iCol

                    For iRow = 0 To ReportPoints - 1

                        For iCol = 0 To .Cols.Count - 1
                            If iCol < .Cols.Count - 1 Then
                                arySourceData(iRow) = arySourceData(iRow) & gridWelgePrediction(iRow + 1, iCol) & "; "
                            ElseIf iCol = .Cols.Count - 1 Then
                                arySourceData(iRow) = arySourceData(iRow) & gridWelgePrediction(iRow + 1, iCol)
                            End If

                        Next iCol
                    Next iRow
                    RenderResultTable(clnRectF, caRectF, aryGridTitles, arySourceData)
                End With

            End If

            ' The chart pages are added every time, whether or not any of the grid pages above
            ' were produced.
            .NewPage()
            .Landscape = True
            caRectF = GetPageRect()
            clnRectF = caRectF

            .DrawString("Welge Fractional Flow Chart", fntTitle, Brushes.Silver, clnRectF)
            clnRectF.Inflate(0, -fntTitle.Size - 6)
            ' The image box is fixed at 350 points high below the heading. Scale mode fits the
            ' chart inside it, centred.
            clnRectF.Height = 350


            '================================================================================
            ' Copy the Chart from the application to the PDF
            '================================================================================
            Dim ms As New System.IO.MemoryStream()
            ' The chart is rendered to PNG in memory and loaded as a Bitmap. A Bitmap read from a
            ' stream needs that stream kept open, which is why the streams are only disposed
            ' together with the bitmaps in Finally.
            chartMain.SaveImage(ms, ChartImageFormat.Png)
            Dim bm As New Bitmap(ms)
            .DrawImage(bm, clnRectF, ContentAlignment.MiddleCenter, C1.C1Pdf.ImageSizeModeEnum.Scale)

            '================================================================================
            ' Copy the Chart from the application to the PDF
            '================================================================================
            .NewPage()
            .Landscape = True
            caRectF = GetPageRect()
            clnRectF = caRectF

            ' This chart page has no heading, so the image box starts at the top of the page
            ' rectangle.
            clnRectF.Height = 350

            Dim ms2 As New System.IO.MemoryStream()
            chartRates.SaveImage(ms2, ChartImageFormat.Png)
            Dim bm2 As New Bitmap(ms2)
            .DrawImage(bm2, clnRectF, ContentAlignment.MiddleCenter, C1.C1Pdf.ImageSizeModeEnum.Scale)

            '================================================================================
            ' Copy the Chart from the application to the PDF
            '================================================================================
            .NewPage()
            .Landscape = True
            caRectF = GetPageRect()
            clnRectF = caRectF

            clnRectF.Height = 350
            ' The same ChartPrediction control is captured four times, each time after a different
            ' cboPredictionChart index (0 to 3) has been set.
            cboPredictionChart.SelectedIndex = 0

            Dim ms3 As New System.IO.MemoryStream()
            ChartPrediction.SaveImage(ms3, ChartImageFormat.Png)
            Dim bm3 As New Bitmap(ms3)
            .DrawImage(bm3, clnRectF, ContentAlignment.MiddleCenter, C1.C1Pdf.ImageSizeModeEnum.Scale)

            '================================================================================
            ' Copy the Chart from the application to the PDF
            '================================================================================
            .NewPage()
            .Landscape = True
            caRectF = GetPageRect()
            clnRectF = caRectF

            clnRectF.Height = 350
            ' This sets the second prediction chart selection before the next capture.
            cboPredictionChart.SelectedIndex = 1

            Dim ms4 As New System.IO.MemoryStream()
            ChartPrediction.SaveImage(ms4, ChartImageFormat.Png)
            Dim bm4 As New Bitmap(ms4)
            .DrawImage(bm4, clnRectF, ContentAlignment.MiddleCenter, C1.C1Pdf.ImageSizeModeEnum.Scale)

            '================================================================================
            ' Copy the Chart from the application to the PDF
            '================================================================================
            .NewPage()
            .Landscape = True
            caRectF = GetPageRect()
            clnRectF = caRectF

            clnRectF.Height = 350
            ' This sets the third prediction chart selection before the next capture.
            cboPredictionChart.SelectedIndex = 2

            Dim ms5 As New System.IO.MemoryStream()
            ChartPrediction.SaveImage(ms5, ChartImageFormat.Png)
            Dim bm5 As New Bitmap(ms5)
            .DrawImage(bm5, clnRectF, ContentAlignment.MiddleCenter, C1.C1Pdf.ImageSizeModeEnum.Scale)

            '================================================================================
            ' Copy the Chart from the application to the PDF
            '================================================================================
            .NewPage()
            .Landscape = True
            caRectF = GetPageRect()
            clnRectF = caRectF

            clnRectF.Height = 350
            ' This sets the fourth and last prediction chart selection before its capture.
            cboPredictionChart.SelectedIndex = 3

            Dim ms6 As New System.IO.MemoryStream()
            ChartPrediction.SaveImage(ms6, ChartImageFormat.Png)
            Dim bm6 As New Bitmap(ms6)
            .DrawImage(bm6, clnRectF, ContentAlignment.MiddleCenter, C1.C1Pdf.ImageSizeModeEnum.Scale)

            ' The prediction chart selection is put back to the first entry after the report has
            ' used all four.
            cboPredictionChart.SelectedIndex = 0

            ' Footers are added after every page exists and before saving.
            Call AddFooters()

            ' The wait cursor is cleared before the save dialog opens, so the dialog is shown with
            ' the normal pointer.
            Cursor = Cursors.Default
            Try


                ' sdlgTextFile is a dialog shared with other saves. It is set up for PDF here with
                ' an empty file name, and its title is put back to "Save As ..." afterwards.
                With sdlgTextFile
                    .Title = "Save Adobe PDF Report As ..."
                    .AddExtension = True
                    .CheckPathExists = True
                    .CreatePrompt = False
                    .OverwritePrompt = True
                    .ValidateNames = True
                    .DefaultExt = "pdf"
                    .Filter = "Adobe PDF Report (*.pdf)|*.pdf"
                    .FileName = ""

                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then

                        _c1pdf.Save(.FileName)
                        ' Process.Start on the saved file opens it with whatever program the
                        ' system associates with .pdf files.
                        System.Diagnostics.Process.Start(.FileName)
                        MessageBox.Show("Adobe PDF Report saved successfully", APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                    .Title = "Save As ..."
                End With

            Catch ex As Exception
                ' An error while saving or opening the file is shown in a message box captioned
                ' with the form's title instead of ending the handler.
                MessageBox.Show(ex.Message, Text)
            Finally
                ' These are disposed whether the user saved, cancelled or hit an error. Each
                ' bitmap is released before the stream it was read from.
                fntTitle.Dispose()
                fntNormal.Dispose()
                fntSmall.Dispose()
                bm.Dispose()
                bm2.Dispose()
                bm3.Dispose()
                bm4.Dispose()
                bm5.Dispose()
                bm6.Dispose()
                ms.Dispose()
                ms2.Dispose()
                ms3.Dispose()
                ms4.Dispose()
                ms5.Dispose()
                ms6.Dispose()
            End Try

        End With


    End Sub

    ''' <summary>
    ''' The capture is limited to area.clientRectangle of this form and placed on the clipboard as
    ''' an image.
    ''' </summary>
    Private Sub btnScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScreen.Click
        Dim bmpScreen As Bitmap = captureForm(Me, area.clientRectangle)
        ' SetImage: Mono's clipboard holds no image for a Bitmap given to SetDataObject.
        Clipboard.SetImage(bmpScreen)
        MessageBox.Show("Active Screen Successfully Captured to Clipboard", APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' Index 0 means Oilfield and index 1 means Metric. The change is applied only when it differs
    ''' from the current AppUnits, so reselecting the active unit does not rerun RWelgeUnits. The
    ''' choice is also stored in My.Settings.
    ''' </summary>
    Private Sub cboAppUnits_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAppUnits.SelectedIndexChanged


        If cboAppUnits.SelectedIndex = 0 And AppUnits <> "Oilfield" Then
            AppUnits = "Oilfield"
            My.Settings.AppUnits = AppUnits
            Call RWelgeUnits(AppUnits)
        ElseIf cboAppUnits.SelectedIndex = 1 And AppUnits <> "Metric" Then
            AppUnits = "Metric"
            My.Settings.AppUnits = AppUnits
            Call RWelgeUnits(AppUnits)
        End If

    End Sub

    ''' <summary>
    ''' The Nothing check skips the progress bar resize whenever sbcProgressBar has not been
    ''' assigned.
    ''' </summary>
    Private Sub frmRevWelge_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        If sbcProgressBar IsNot Nothing Then sbcProgressBar.Resize()

    End Sub


End Class
