Imports System.Globalization
Imports System.Windows.Forms.DataVisualization.Charting
Imports C1.C1Pdf

Partial Friend Class frmLogWOR

    ''' <summary>
    ''' Asks where to save the PDF report, writes it there (WriteReport) and opens it.
    ''' </summary>
    Private Sub btnPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPDF.Click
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

                ' Only an OK result writes and opens the report. Cancelling skips straight to the
                ' title reset below.
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Cursor = Cursors.WaitCursor
                    WriteReport(.FileName)
                    ' The cursor is put back before the PDF is opened, so it does not stay busy
                    ' while the viewer starts.
                    Cursor = Cursors.Default
                    ' Starting a process with a file path opens the file in whatever application
                    ' the system associates with .pdf files.
                    System.Diagnostics.Process.Start(.FileName)
                    MessageBox.Show("Adobe PDF Report saved successfully", APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                ' After the dialog closes, whether confirmed or cancelled, the shared save dialog
                ' gets its generic title back.
                .Title = "Save As ..."
            End With
        Catch ex As Exception
            ' An exception may come after the wait cursor was set, so it is reset here before the
            ' message.
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message, Text)
        End Try
    End Sub

    ''' <summary>
    ''' The PDF report: title and file name, the input data, each checked trend's settings with its
    ''' ultimate and remaining recovery, the history and history calculation tables, the prediction
    ''' table of each checked trend, then the history charts (WOR, rates) and the prediction charts
    ''' (oil, water, liquid), one page each, with the footers.
    ''' </summary>
    Friend Sub WriteReport(ByVal file_name As String)
        With _c1pdf
            ' The PDF object is a field reused across reports, so it is cleared first. Otherwise a
            ' second report would carry the earlier pages.
            .Clear()
            .DocumentInfo.Title = Text()
            .DocumentInfo.Author = System.Environment.UserName.ToString
            .DocumentInfo.Subject = "WaterDrive [Petroleum Reservoir Waterdrive Analysis Software] Report"
            .DocumentInfo.Creator = "WaterDrive. " & CopyRightString
            ' Formatting to a long date and converting back drops the time of day, so the creation
            ' date is today at midnight.
            .DocumentInfo.CreationDate = CDate(Format(Now, "Long Date"))

            ' namRectF stays the full body area. clnRectF is the moving cursor, whose Y advances
            ' after each block and whose Height is recomputed from it.
            Dim namRectF As RectangleF = GetPageRect()
            Dim clnRectF As RectangleF = namRectF

            Dim fntTitle As New Font(ReportFont, ReportFontSize + 2, FontStyle.Bold)
            Dim fntNormal As New Font(ReportFont, ReportFontSize - 1, FontStyle.Regular)
            Dim fntSmall As New Font(ReportFont, ReportFontSize - 2, FontStyle.Regular)

            .DrawString("WaterDrive Log(WOR) Decline Report", fntTitle, Brushes.Silver, clnRectF)
            clnRectF.Y = clnRectF.Y + fntTitle.Size + 12
            clnRectF.Height = namRectF.Height - clnRectF.Y

            .DrawString("File Name : " & WORFileName, fntSmall, Brushes.Black, clnRectF)
            clnRectF.Y = clnRectF.Y + fntNormal.Size + 12
            clnRectF.Height = namRectF.Height - clnRectF.Y

            '=================================================================================
            ' Input data: labels on the left, values on the right
            '=================================================================================
            .DrawString("Input Data", fntNormal, Brushes.Silver, clnRectF)
            ' labels and values are parallel arrays. Both must keep the same length and order, or
            ' a label is printed beside the wrong value.
            Dim labels() As String = {lblSTOOIP.Text, lblStartDate.Text, lblEndDate.Text, lblFrequency.Text, "History Months"}
            Dim values() As String = {txtSTOOIP.Text, dtSStartDate.Text, dtSEndDate.Text, lstFrequency.Text, CStr(NoHistoryPoints)}
            Dim r1 As RectangleF = clnRectF
            ' Two columns, each half the body width less 12 points. Labels go on the left, and
            ' values are pushed to the right edge through r11.X.
            r1.Width = namRectF.Width / 2 - 12
            r1.Height = (fntNormal.Size + 5) * labels.Length
            Dim r11 As RectangleF = r1
            r11.X = namRectF.Right - r11.Width
            For i As Integer = 0 To labels.Length - 1
                ' Y is advanced before drawing, so the first pair sits one row height below the
                ' heading. With a 9-point font each row steps 14 points.
                r1.Y = r1.Y + fntNormal.Size + 5
                r11.Y = r1.Y
                .DrawString(labels(i), fntNormal, Brushes.Black, r1)
                .DrawString(values(i), fntNormal, Brushes.Black, r11)
            Next
            clnRectF = namRectF
            ' The cursor moves past the last row and then a further gap of font size plus 10,
            ' measured from the last drawn row.
            clnRectF.Y = r1.Y + fntNormal.Size + 5 + fntNormal.Size + 10
            clnRectF.Height = namRectF.Height - clnRectF.Y

            '=================================================================================
            ' Trend settings and results: one column per checked trend
            '=================================================================================
            Dim checks() As CheckBox = {chkLowPrediction, chkMidPrediction, chkHighPrediction}
            Dim trends As New List(Of Integer)
            ' Index 0 is low, 1 is mid and 2 is high. This order matches the control columns in
            ' rows and the grids array below.
            For t As Integer = 0 To 2
                If checks(t).Checked Then trends.Add(t)
            Next
            If trends.Count > 0 Then
                .DrawString("Log(WOR) Trends and Recovery", fntNormal, Brushes.Silver, clnRectF)
                clnRectF.Y = clnRectF.Y + fntTitle.Size + 12
                clnRectF.Height = namRectF.Height - clnRectF.Y

                ' Each row holds its label, then the low, mid and high controls. Column t + 1
                ' therefore holds the control for trend t.
                Dim rows()() As Object = {
                    New Object() {lblGradient.Text, txtLowGradient, txtMidGradient, txtHighGradient},
                    New Object() {lblIntercept.Text, txtLowIntercept, txtMidIntercept, txtHighIntercept},
                    New Object() {lblInitialValue.Text, cboLowInitialValue, cboMidInitialValue, cboHighInitialValue},
                    New Object() {lblFinalValue.Text, txtLowFinalValue, txtMidFinalValue, txtHighFinalValue},
                    New Object() {lblConvertTime.Text, cboLowConvertTime, cboMidConvertTime, cboHighConvertTime},
                    New Object() {lblPredRate.Text, txtLowPredRate, txtMidPredRate, txtHighPredRate},
                    New Object() {lblUltimateRecovery.Text, txtLow_UltRec, txtMid_UltRec, txtHigh_UltRec},
                    New Object() {lblRemainingRecovery.Text, txtLow_RemRec, txtMid_RemRec, txtHigh_RemRec}}
                ' VB array bounds are inclusive, so this has trends.Count + 1 slots. Slot 0 is the
                ' blank heading over the label column.
                Dim aryTitles(trends.Count) As String
                aryTitles(0) = ""
                For j As Integer = 0 To trends.Count - 1
                    aryTitles(j + 1) = TrendName(trends(j))
                Next
                Dim aryValues(rows.Length - 1) As String
                For i As Integer = 0 To rows.Length - 1
                    aryValues(i) = CStr(rows(i)(0)).Trim()
                    For Each t As Integer In trends
                        ' Semicolons in control text become commas because RenderTableRow splits
                        ' cells on ';'. For example, with low and high checked a row reads
                        ' "Gradient; 0.5; 0.7".
                        aryValues(i) = aryValues(i) & "; " & CType(rows(i)(t + 1), Control).Text.Replace(";", ",")
                    Next
                Next
                RenderTable(clnRectF, namRectF, aryTitles, aryValues)
            End If

            '=================================================================================
            ' Tables, landscape: history, history calculations, each checked trend's prediction
            '=================================================================================
            Dim caRectF As RectangleF
            Dim tables As New List(Of Object())
            If NoHistoryPoints > 0 Then
                ' Each entry is title, grid, row count. History uses NoHistoryPoints, while the
                ' other grids use Rows.Count - 1 so that header row 0 is left out.
                tables.Add(New Object() {"Input History Data", GridHistory, NoHistoryPoints})
                tables.Add(New Object() {"Historical Calculations", gridHistoryCalc, gridHistoryCalc.Rows.Count - 1})
            End If
            ' Prediction tables are added only for checked trends. With no trend checked, none are
            ' added even when ReportPoints is positive.
            If ReportPoints > 0 Then
                Dim grids() As C1.Win.C1FlexGrid.C1FlexGrid = {gridLowPrediction, gridMidPrediction, gridHighPrediction}
                For Each t As Integer In trends
                    tables.Add(New Object() {TrendName(t) & " Prediction", grids(t), grids(t).Rows.Count - 1})
                Next
            End If
            For Each tbl As Object() In tables
                Dim grid As C1.Win.C1FlexGrid.C1FlexGrid = CType(tbl(1), C1.Win.C1FlexGrid.C1FlexGrid)
                Dim nRows As Integer = CInt(tbl(2))
                ' A grid with no data rows is skipped, so no page is started for an empty table.
                If nRows < 1 Then Continue For
                .NewPage()
                .Landscape = True
                caRectF = GetPageRect()
                clnRectF = caRectF
                .DrawString(CStr(tbl(0)), fntTitle, Brushes.Silver, clnRectF)
                ' Inflate with a negative height moves the top edge down past the title, by the
                ' title size plus 6 points, and shrinks the bottom by the same amount.
                clnRectF.Inflate(0, -fntTitle.Size - 6)

                Dim aryGridTitles(grid.Cols.Count - 1) As String
                Dim arySourceData(nRows - 1) As String
                For iCol As Integer = 0 To grid.Cols.Count - 1
                    ' Line breaks in captions become spaces, so each header stays one string.
                    aryGridTitles(iCol) = CStr(grid.Cols(iCol).Caption).Replace(vbCrLf, " ")
                Next
                For iRow As Integer = 0 To nRows - 1
                    For iCol As Integer = 0 To grid.Cols.Count - 1
                        ' Grid row iRow + 1 is read, so row 0 is skipped to match the Rows.Count -
                        ' 1 counts. Cells are joined with "; " with no trailing separator.
                        arySourceData(iRow) = arySourceData(iRow) & CStr(grid(iRow + 1, iCol)) & If(iCol < grid.Cols.Count - 1, "; ", "")
                    Next
                Next
                RenderResultTable(clnRectF, caRectF, aryGridTitles, arySourceData)
            Next

            '=================================================================================
            ' Charts, one landscape page each; the chart selections are put back afterwards
            '=================================================================================
            Dim charts As New List(Of Object())
            If NoHistoryPoints > 0 Then
                ' Each entry is title, chart, selector combo and the index to select. Both history
                ' pages image chartMain after its combo is set to 0 or 1.
                charts.Add(New Object() {"Log(WOR) v's Cumulative Oil", chartMain, cboHistoryChart, 0})
                charts.Add(New Object() {"Production Rates History", chartMain, cboHistoryChart, 1})
            End If
            ' One page is made for every item in the prediction chart combo, but only when
            ' predictions were calculated and the chart has series.
            If NumCalcPeriods > 0 AndAlso ChartPrediction.Series.Count > 0 Then
                For i As Integer = 0 To cboPredictionChart.Items.Count - 1
                    charts.Add(New Object() {"Prediction - " & CStr(cboPredictionChart.Items(i)), ChartPrediction, cboPredictionChart, i})
                Next
            End If
            ' The user's current chart selections are saved here and put back after the chart
            ' pages are drawn.
            Dim historyChart As Integer = cboHistoryChart.SelectedIndex
            Dim predictionChart As Integer = cboPredictionChart.SelectedIndex
            For Each ch As Object() In charts
                Dim cbo As DevComponents.DotNetBar.ComboBoxItem = CType(ch(2), DevComponents.DotNetBar.ComboBoxItem)
                ' The index is set only when it differs, so each page images the chart as it shows
                ' for that selection.
                If cbo.SelectedIndex <> CInt(ch(3)) Then cbo.SelectedIndex = CInt(ch(3))
                .NewPage()
                .Landscape = True
                caRectF = GetPageRect()
                clnRectF = caRectF
                .DrawString(CStr(ch(0)), fntTitle, Brushes.Silver, clnRectF)
                clnRectF.Inflate(0, -fntTitle.Size - 6)
                ' The image box is fixed at 350 points high under the title, whatever the page
                ' height.
                clnRectF.Height = 350
                Using ms As New System.IO.MemoryStream()
                    ' The chart is rendered to PNG in memory and then scaled to fit the box,
                    ' centred.
                    CType(ch(1), Chart).SaveImage(ms, ChartImageFormat.Png)
                    .DrawImage(New Bitmap(ms), clnRectF, ContentAlignment.MiddleCenter, ImageSizeModeEnum.Scale)
                End Using
            Next
            If cboHistoryChart.SelectedIndex <> historyChart Then cboHistoryChart.SelectedIndex = historyChart
            If cboPredictionChart.SelectedIndex <> predictionChart Then cboPredictionChart.SelectedIndex = predictionChart

            ' Footers go on once every page exists, so "Page n of m" is final.
            AddFooters()
            ' Any failure while saving, such as the target file being open elsewhere, goes up to
            ' the Catch in btnPDF_Click.
            .Save(file_name)
        End With
    End Sub

#Region "Report Functions"
    Friend Function GetPageRect() As RectangleF

        ' One inch (72 points) of margin on every side.
        Dim rc As RectangleF = _c1pdf.PageRectangle
        ' For example, a 612 by 792 point page gives a body rectangle of 468 by 648 starting at
        ' (72, 72).
        rc.Inflate(-72, -72)
        Return rc

    End Function

    ''' <summary>
    ''' Title and "Page n of m" under the body of every page, with the silver rules.
    ''' </summary>
    Private Sub AddFooters()

        Dim fnt As New Font("Tahoma", 7, FontStyle.Bold)
        Dim sfFar As New StringFormat()
        sfFar.Alignment = StringAlignment.Far

        ' Setting CurrentPage lets the loop draw onto pages created earlier, one by one.
        For ip As Integer = 0 To _c1pdf.Pages.Count - 1
            _c1pdf.CurrentPage = ip
            Dim rcpage As RectangleF = GetPageRect()
            Dim rcFooter As RectangleF = rcpage
            ' The footer band is 12 points high and starts 6 points below the body, inside the
            ' bottom margin.
            rcFooter.Y = rcFooter.Bottom + 6
            rcFooter.Height = 12
            _c1pdf.DrawString(_c1pdf.DocumentInfo.Title, fnt, Brushes.Gray, rcFooter)
            ' Far alignment puts the page number at the right end of the same band that holds the
            ' title.
            _c1pdf.DrawString(String.Format("Page {0} of {1}", ip + 1, _c1pdf.Pages.Count), fnt, Brushes.Silver, rcFooter, sfFar)
            ' These two rules trace the bottom and right edges of the body rectangle.
            _c1pdf.DrawLine(Pens.Silver, rcpage.Left, rcpage.Bottom, rcpage.Right, rcpage.Bottom)
            _c1pdf.DrawLine(Pens.Silver, rcpage.Right, rcpage.Top, rcpage.Right, rcpage.Bottom)
        Next ip

    End Sub

    ' Wide result tables: fonts 3 and 4 points under the report size.
    Private Function RenderResultTable(ByVal rc As RectangleF, ByVal rcPage As RectangleF, ByVal fields() As String, ByVal DataRow() As String) As RectangleF
        Return RenderRows(New Font(ReportFont, ReportFontSize - 3, FontStyle.Regular), New Font(ReportFont, ReportFontSize - 4, FontStyle.Regular), rc, rcPage, fields, DataRow)
    End Function

    ' Short tables: fonts 1 and 2 points under the report size.
    Private Function RenderTable(ByVal rc As RectangleF, ByVal rcPage As RectangleF, ByVal fields() As String, ByVal DataRow() As String) As RectangleF
        Return RenderRows(New Font(ReportFont, ReportFontSize - 1, FontStyle.Regular), New Font(ReportFont, ReportFontSize - 2, FontStyle.Regular), rc, rcPage, fields, DataRow)
    End Function

    Private Function RenderRows(ByVal fntHeader As Font, ByVal fntData As Font, ByVal rc As RectangleF, ByVal rcPage As RectangleF, ByVal fields() As String, ByVal DataRow() As String) As RectangleF
        ' The header is drawn first. Each row then gets the rectangle returned by the previous
        ' call, so rows stack down the page.
        rc = RenderTableHeader(fntHeader, rc, fields)
        For Each DR As String In DataRow
            rc = RenderTableRow(fntData, fntHeader, rcPage, rc, fields, DR)
        Next
        Return rc
    End Function

    ' Column headers in white on dark blue, the columns sharing the width equally.
    Private Function RenderTableHeader(ByVal font As Font, ByVal rc As RectangleF, ByVal fields() As String) As RectangleF

        Dim rcCol As RectangleF = rc
        ' Columns share the width equally. For example, 500 points over 5 fields gives 100 each.
        rcCol.Width = rc.Width / fields.Length
        rcCol.Height = 0
        For Each s As String In fields
            ' The header row is as tall as its longest wrapped caption, so every header cell is
            ' filled to the same height.
            rcCol.Height = Math.Max(rcCol.Height, _c1pdf.MeasureString(s, font, rcCol.Width).Height)
        Next
        For Each s As String In fields
            _c1pdf.FillRectangle(Brushes.DarkBlue, rcCol)
            _c1pdf.DrawString(s, font, Brushes.White, rcCol)
            rcCol.Offset(rcCol.Width, 0)
        Next
        ' Offset moves the whole rectangle down by the header height. Its height is unchanged.
        rc.Offset(0, rcCol.Height)
        Return rc

    End Function

    ''' <summary>
    ''' One row of ';'-separated values, as tall as its tallest cell; numbers right-aligned. A row
    ''' that would pass the page bottom starts a new page under a repeated header.
    ''' </summary>
    Private Function RenderTableRow(ByVal font As Font, ByVal hdrFont As Font, ByVal rcPage As RectangleF, ByVal rc As RectangleF, ByVal fields() As String, ByVal DataRow As String) As RectangleF

        ' A row string with more parts than fields ignores the extras, and one with fewer parts
        ' leaves the trailing cells empty.
        Dim table As String() = DataRow.Split(";"c)
        Dim rcCol As RectangleF = rc
        rcCol.Width = rc.Width / fields.Length
        rcCol.Height = 0
        ' Cells are measured 4 points narrower on each side, the same padding used when the text
        ' is drawn below.
        rcCol.Inflate(-4, 0)
        For i As Integer = 0 To fields.Length - 1
            Dim v As String = If(i < table.Length, table(i).Trim(), "")
            ' An empty cell is measured as a space, so a row of blanks still gets one line of
            ' height.
            rcCol.Height = Math.Max(rcCol.Height, _c1pdf.MeasureString(If(v = "", " ", v), font, rcCol.Width).Height)
        Next
        rcCol.Inflate(4, 0)
        ' If the row would cross the page bottom, a new page starts with the header repeated at
        ' the top of rcPage. The table then continues at the full page width.
        If rcCol.Bottom > rcPage.Bottom Then
            _c1pdf.NewPage()
            rc = RenderTableHeader(hdrFont, rcPage, fields)
            rcCol.Y = rc.Y
        End If

        Dim format1 As New StringFormat
        format1.LineAlignment = StringAlignment.Center
        Dim pn As New Pen(Brushes.Gray, 0.1)
        For i As Integer = 0 To fields.Length - 1
            Dim v As String = If(i < table.Length, table(i).Trim(), "")
            Dim val As Double
            ' Text that parses as a number in the current culture is right-aligned, and all other
            ' text is left-aligned.
            format1.Alignment = If(Double.TryParse(v, NumberStyles.Any, CultureInfo.CurrentCulture, val), StringAlignment.Far, StringAlignment.Near)
            ' The grey border covers the full cell, while the text is drawn inside the 4-point
            ' padding.
            _c1pdf.DrawRectangle(pn, rcCol)
            rcCol.Inflate(-4, 0)
            _c1pdf.DrawString(v, font, Brushes.Black, rcCol, format1)
            rcCol.Inflate(4, 0)
            rcCol.Offset(rcCol.Width, 0)
        Next
        pn.Dispose()
        ' The next row starts directly under this one, by the height of its tallest cell.
        rc.Offset(0, rcCol.Height)
        Return rc

    End Function
#End Region

End Class
