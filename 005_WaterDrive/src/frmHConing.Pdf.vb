' Builds a printable PDF report of the horizontal well coning calculation in the form's shared
' _c1pdf document, then lets the user save and open it. The first page holds a title, the coning
' file name, the input parameters and three result groups. Each block is laid out as two columns,
' with captions on the left and values on the right, and the rows move down by a fixed step. The
' second page holds the results chart as an image. The third page holds the results grid as text
' rows, which are passed to RenderResultTable before AddFooters runs. The document is cleared at
' the start of every click, so nothing from an earlier report remains.
Imports C1.C1Excel
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Windows.Forms.DataVisualization.Charting
Imports C1.Win.C1FlexGrid
Imports C1.C1Pdf

Partial Friend Class frmHConing
    Inherits Form

#Region "Methods"

    Private Sub btnPDF_Click(sender As Object, e As EventArgs) Handles btnPDF.Click


        ' The wait cursor covers only the document build. It is reset before the save dialog
        ' opens, so the dialog shows the normal cursor.
        Me.Cursor = Cursors.WaitCursor

        Dim img As Bitmap
        ' Holds the chart's PNG bytes until they are read back as a bitmap. Both the stream and
        ' the bitmap are disposed at the end of the method.
        Dim imgStream As New MemoryStream

        With _c1pdf

            ' Discards pages and content left from an earlier click. Without this, each report
            ' would be appended to the last one.
            .Clear()
            .DocumentInfo.Title = Text
            'Get the name of the Creator (User)
            .DocumentInfo.Author = Environment.UserName.ToString
            .DocumentInfo.Subject = "WaterDrive [Petroleum Reservoir Waterdrive Analysis Software] Report"
            .DocumentInfo.Creator = "WaterDrive. " & _Shared.CopyRightString
            ' CreationDate receives a formatted string: the current date in the culture's long
            ' date pattern.
            .DocumentInfo.CreationDate = Format(Now, "Long Date")

            ' The three fonts are offsets from the shared report size. For example, a size of 10
            ' gives a 12-point bold title, 9-point body text and an 8-point figure header. All
            ' three are disposed at the end.
            Dim fntTitle1 As New Font(_Shared.ReportFont, _Shared.ReportFontSize + 2, FontStyle.Bold)
            Dim fntText As New Font(_Shared.ReportFont, _Shared.ReportFontSize - 1, FontStyle.Regular)
            Dim fntFigureHeader As New Font(_Shared.ReportFont, _Shared.ReportFontSize - 2, FontStyle.Regular)


            ' pageRect stays fixed as the page bounds, and rect is the moving drawing position.
            ' After every Y step, rect.Height is reset to pageRect.Height minus the new Y.
            Dim pageRect As RectangleF = GetPageRect()
            Dim rect As RectangleF = pageRect

            ' Title (Intro)
            .DrawString("WaterDrive Horizontal Well Coning Calculations Report", fntTitle1, Brushes.Silver, rect)
            ' Moves below the title by the title font size plus 12 points.
            rect.Y += fntTitle1.Size + 12
            rect.Height = pageRect.Height - rect.Y

            .DrawString("File Name : " & ConingFileName, fntFigureHeader, Brushes.Black, rect)
            ' This step uses the body-text size, even though the file name line is drawn with the
            ' figure-header font.
            rect.Y += fntText.Size + 12
            rect.Height = pageRect.Height - rect.Y


            ''
            ''Coning Input Parameters

            ' Coning input parameters
            .DrawString("Input Data", fntText, Brushes.Silver, rect)
            ' rect_CritInput describes the left-column block of the current section, and
            ' rectShift_CritInput describes its right-hand twin. Each later section redefines both
            ' from the heading position.
            Dim rect_CritInput As RectangleF = rect
            Dim rectShift_CritInput As RectangleF = rect_CritInput

            rect_CritInput = rect
            rect_CritInput.Width = pageRect.Width / 2 - 12
            ' Reserves 24 row steps, one for each of the 24 caption/value pairs below. Each step
            ' is the body font size plus 5. With a 9-point body font, the step is 14 and the block
            ' is 336 points tall.
            rect_CritInput.Height = (fntText.Size + 5) * 24

            rectShift_CritInput = rect_CritInput
            ' The right column has the same width as the left and sits flush with the page's right
            ' edge. Since each column is half the page width minus 12, the gap between them is
            ' always 24 points.
            rectShift_CritInput.X = pageRect.Right - rectShift_CritInput.Width

            ' The first row is drawn one step below the section heading, so the heading occupies
            ' the block's first step.
            rect = rect_CritInput
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(lblCalculate.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(lblOilZone.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(lblWaterZone.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(lblGOC.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(lblOWC.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(lblWellLength.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(lblWellRadius.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(lblXe.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(lblYe.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(lblPoro.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(lblRadPerm.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(lblVertPerm.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            ' Only the density captions get the unit selected in their combo box appended. The
            ' matching values in the right column are drawn without it.
            .DrawString(lblGasDens.Text & ", " & cboGasDensityRC.SelectedItem, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(lblOilDens.Text & ", " & cboOilDensityRC.SelectedItem, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(lblWatDens.Text & ", " & cboWatDensityRC.SelectedItem, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(lblOilBo.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(lblWaterBw.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(lblOilUo.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(lblWaterUw.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(lblSwc.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(lblSor.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(lblEPkro.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(lblEPkrw.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            ' The last caption does not advance rect, because rect is about to be reset to the
            ' right column's starting point.
            .DrawString(lblOilFlowRate.Text, fntText, Brushes.Black, rect)

            '

            rect = rectShift_CritInput
            ' The right column restarts at the same Y as the left one, so each value lines up with
            ' its caption. The values must be drawn in the same order as the captions.
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(cboCalculate.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(txtOilZone.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(txtWaterZone.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(txtGOC.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(txtOWC.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(txtWellLength.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(txtWellRadius.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(txtXe.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(txtYe.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(txtPoro.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(txtRadPerm.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(txtVertPerm.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(txtGasDens.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(txtOilDens.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(txtWatDens.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(txtOilBo.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(txtWaterBw.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(txtOilUo.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(txtWaterUw.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(txtSwc.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(txtSor.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(txtEPkro.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(txtEPkrw.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(txtOilFlowRate.Text, fntText, Brushes.Black, rect)


            ''
            '' Critical Rate Results

            rect = pageRect
            ' The next section starts below the reserved block height plus the body size and 10
            ' points. It is not placed after the last drawn row, so it depends on the row count
            ' reserved above.
            rect.Y = rect_CritInput.Y + rect_CritInput.Height
            rect.Y += (fntText.Size + 10)
            rect.Height = pageRect.Height - rect.Y

            ' Group captions may contain line breaks. Replacing them with spaces keeps the heading
            ' on a single line.
            .DrawString(grpCritRate.Text.Replace(vbCrLf, " "), fntText, Brushes.Silver, rect)
            rect_CritInput = rect
            rect_CritInput.Width = pageRect.Width / 2 - 12
            ' Four rows are reserved, matching the four critical rate caption/value pairs.
            rect_CritInput.Height = (fntText.Size + 5) * 4

            rectShift_CritInput = rect_CritInput
            rectShift_CritInput.X = pageRect.Right - rectShift_CritInput.Width

            rect = rect_CritInput
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(lblCritRate1.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(lblCritRate2.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(lblCritRate3.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(lblCritRate4.Text, fntText, Brushes.Black, rect)

            '

            rect = rectShift_CritInput
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(txtCritRate1.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(txtCritRate2.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(txtCritRate3.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(txtCritRate4.Text, fntText, Brushes.Black, rect)


            ''
            '' Critical Breakthrough Time Results

            rect = pageRect
            ' Uses the block that was just redefined for the critical rate section. Because of
            ' this, each section must be laid out after the one above it.
            rect.Y = rect_CritInput.Y + rect_CritInput.Height
            rect.Y += (fntText.Size + 10)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(grpTimeBT.Text.Replace(vbCrLf, " "), fntText, Brushes.Silver, rect)
            rect_CritInput = rect
            rect_CritInput.Width = pageRect.Width / 2 - 12
            ' Two rows are reserved for the two breakthrough time pairs.
            rect_CritInput.Height = (fntText.Size + 5) * 2

            rectShift_CritInput = rect_CritInput
            rectShift_CritInput.X = pageRect.Right - rectShift_CritInput.Width

            rect = rect_CritInput
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(lblTimeBT1.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(lblTimeBT2.Text, fntText, Brushes.Black, rect)

            '

            rect = rectShift_CritInput
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(txtTimeBT1.Text, fntText, Brushes.Black, rect)
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(txtTimeBT2.Text, fntText, Brushes.Black, rect)


            ''
            '' Optimum Height Results

            rect = pageRect
            rect.Y = rect_CritInput.Y + rect_CritInput.Height
            rect.Y += (fntText.Size + 10)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(grpOptHeight.Text.Replace(vbCrLf, " "), fntText, Brushes.Silver, rect)
            rect_CritInput = rect
            rect_CritInput.Width = pageRect.Width / 2 - 12
            ' A single row is reserved for the optimum height pair.
            rect_CritInput.Height = (fntText.Size + 5) * 1

            rectShift_CritInput = rect_CritInput
            rectShift_CritInput.X = pageRect.Right - rectShift_CritInput.Width

            rect = rect_CritInput
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(lblOptHeight.Text, fntText, Brushes.Black, rect)

            '

            rect = rectShift_CritInput
            rect.Y += (fntText.Size + 5)
            rect.Height = pageRect.Height - rect.Y

            .DrawString(txtOptHeight.Text, fntText, Brushes.Black, rect)

            ''---------------------------------------------------------------------------------------------------
            .NewPage()

            'Add Results Chart
            rect = pageRect

            .DrawString("Results for Production above Critical Rate", fntTitle1, Brushes.Silver, rect)

            ' The chart area ends up offset from the top by the body size plus 6, and then by the
            ' title size plus 6 again through Inflate. With report size 10, that is 9+6+12+6 = 33
            ' points. Its height is then fixed at 370 points, regardless of font size.
            rect.Y += (fntText.Size + 6)
            rect.Inflate(0, (-1) * _
                         (fntTitle1.Size + 6))
            rect.Height = 370

            'Save the chart to a memory stream
            chartMain.SaveImage(imgStream, ChartImageFormat.Png)
            ' Rewinds the stream after SaveImage. Otherwise the Bitmap constructor would start
            ' reading at the end of the written PNG.
            imgStream.Position = 0
            'Get the bitmap image from the memory stream
            img = New Bitmap(imgStream)

            'Add the image
            .DrawImage(img, rect, ContentAlignment.MiddleCenter, ImageSizeModeEnum.Scale)

            '
            'Add Results Table
            '
            .NewPage()

            ' The table page starts from the full page bounds. Inflate then moves the top down by
            ' the title size plus 6 and trims the same amount from the bottom.
            rect = pageRect

            .DrawString("Results for Production above Critical Rate", fntTitle1, Brushes.Silver, rect)

            rect.Inflate(0, (-1) * _
                (fntTitle1.Size + 6))

            '        source data
            With C1FlexGridResults

                ' The column captions come from the grid's column definitions, not from a grid
                ' row.
                Dim columns(.Cols.Count - 1) As String
                ' Exactly 40 result rows are exported. Row k is read from grid row k+1, so grid
                ' row 0 is skipped, and the grid must contain rows 1 through 40.
                Dim rows(39) As String

                For i As Integer = 0 To .Cols.Count - 1
                    columns(i) = .Cols(i).Caption
                Next

                ' Each text row joins that grid row's cells with ", ". For three columns holding
                ' a, b and c, the result is "a, b, c". Concatenation starts from an unassigned
                ' (Nothing) string, which VB treats as empty.
                For k As Integer = 0 To 39
                    For i As Integer = 0 To .Cols.Count - 1
                        ' The last column gets no trailing separator, so each row ends with its
                        ' final cell value.
                        If i < .Cols.Count - 1 Then
                            rows(k) = rows(k) & C1FlexGridResults(k + 1, i) & ", "
                        ElseIf i = .Cols.Count - 1 Then
                            rows(k) = rows(k) & C1FlexGridResults(k + 1, i)
                        End If
                    Next
                Next

                ' Passes the current drawing area, the page bounds, the captions and the joined
                ' rows on for table rendering.
                RenderResultTable(rect, pageRect, columns, rows)

                ' Called only after all three pages have been added.
                AddFooters()

            End With


            ' The cursor is restored before any user interaction begins.
            Me.Cursor = Cursors.Default


            ' Only saving and launching are guarded. Any error there is shown in a message box,
            ' and the method continues to the disposals below.
            Try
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

                    ' If the user cancels, the built document is not written to disk. It stays in
                    ' _c1pdf until the next click clears it.
                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                        ' Save the document to disk

                        _c1pdf.Save(.FileName)

                        ' Open the saved file
                        System.Diagnostics.Process.Start(.FileName)
                        ' The confirmation appears after the saved file has been handed to the
                        ' default PDF viewer.
                        MessageBox.Show("Adobe PDF Report saved successfully", APP_NAME)

                    End If

                    ' Only the dialog title is put back to a generic one. The PDF filter and
                    ' default extension set above remain on the dialog.
                    .Title = "Save As ..."
                End With

            Catch ex As Exception
                ' Shows the error text under the form's own caption.
                MessageBox.Show(ex.Message, Text)
            End Try

            ' The fonts, the chart bitmap and the stream are released here. This happens whether
            ' the report was saved, cancelled, or failed inside the Try block.
            fntTitle1.Dispose()
            fntText.Dispose()
            fntFigureHeader.Dispose()
            img.Dispose()
            imgStream.Dispose()

        End With

    End Sub


#End Region

End Class
