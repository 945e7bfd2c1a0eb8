' Builds a PDF report of the layer assistant's inputs, its layer table and its charts, then saves
' the file and opens it. The button handler clears the shared C1 PDF document and draws each
' section top-down with rectangles from GetPageRect. The table goes through RenderResultTable,
' which draws a header and then calls RenderTableRow once per row; rows are passed as ", "-joined
' strings that RenderTableRow splits back into cells. AddFooters must run after the last page has
' been added, because it walks the finished page list and stamps each page.
Imports System.IO
Imports System.Math
Imports System.Globalization
Imports alglib
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid
Imports C1.C1Pdf
Imports C1.Win.C1Command
Imports C1.Win.C1Ribbon
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Windows.Forms.DataVisualization
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.Editors
Imports DevComponents.DotNetBar
Imports System.Drawing

Partial Friend Class frmLayerAssist
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' The PDF being built. Every draw and NewPage call in these methods goes to its current page.
    ''' </summary>
    Private WithEvents _c1pdf As C1.C1Pdf.C1PdfDocument

    ''' <summary>
    ''' Runs the whole report: it asks for a file name, then draws the title block and input values,
    ''' then the summary table on a new page, then one chart page for each enabled log, then the
    ''' footers, and finally saves and opens the file.
    ''' </summary>
    Private Sub btnPDF_Click(sender As System.Object, e As System.EventArgs) Handles btnPDF.Click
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

                ' On Cancel nothing is drawn; only the dialog title is reset, here and again in
                ' Finally.
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    Cursor = Cursors.WaitCursor

                    ' Clearing drops the pages of any earlier report, so each save starts from an
                    ' empty document.
                    _c1pdf.Clear()  '  Clear contents
                    ' Set document info for text search and outline
                    _c1pdf.DocumentInfo.Title = Me.Text
                    _c1pdf.DocumentInfo.Author = Environment.UserName.ToString
                    _c1pdf.DocumentInfo.Subject = "WaterDrive [Petroleum Reservoir Waterdrive Analysis Software] Report"
                    _c1pdf.DocumentInfo.Creator = "WaterDrive. " & _Shared.CopyRightString
                    _c1pdf.DocumentInfo.CreationDate = Format(Now, "Long Date")

                    ' rc walks down the page. After each string its Y moves down by a font size
                    ' plus a gap, and its Height is recomputed so the box still ends at the page
                    ' bottom.
                    Dim rcPage As RectangleF = GetPageRect()
                    Dim rc As RectangleF = rcPage
                    Dim fnt As New Font(_Shared.ReportFont, _Shared.ReportFontSize + 2, FontStyle.Bold)
                    Dim fnt1 As New Font(_Shared.ReportFont, _Shared.ReportFontSize, FontStyle.Regular)
                    Dim fnt2 As New Font(_Shared.ReportFont, _Shared.ReportFontSize - 2, FontStyle.Regular)

                    _c1pdf.DrawString("WaterDrive Layer Assistant Report", fnt, Brushes.Silver, rc)
                    ' For example, with ReportFontSize 10 the title font is 12, so the next line
                    ' starts 24 points lower.
                    rc.Y += fnt.Size + 12
                    rc.Height = rcPage.Height - rc.Y

                    _c1pdf.DrawString("File Name : " & AssistFileName, fnt2, Brushes.Black, rc)
                    rc.Y += fnt1.Size + 12
                    rc.Height = rcPage.Height - rc.Y

                    _c1pdf.DrawString("Input Data", fnt1, Brushes.Silver, rc)
                    rc.Y += fnt1.Size + 6
                    rc.Height = rcPage.Height - rc.Y

                    Dim rc2 As RectangleF = rc
                    Dim rc3 As RectangleF = rc2

                    rc2 = rc
                    ' The input block is split into two columns: rc2 is the left half less a
                    ' 12-point gutter, seven lines tall. rc3 has the same size but is pushed
                    ' against the right edge. On a 468-point-wide area each column is 222 wide,
                    ' and rc3 starts at Right - 222.
                    rc2.Width = rcPage.Width / 2 - 12
                    rc2.Height = (fnt1.Size + 6) * 7

                    rc3 = rc2
                    rc3.X = rcPage.Right - rc3.Width

                    rc = rc2

                    ' The first step leaves one blank line between the "Input Data" heading and
                    ' the first label.
                    rc.Y += fnt1.Size + 6
                    rc.Height = rcPage.Height - rc.Y
                    _c1pdf.DrawString(lblVarLag.Text & " : ", fnt1, Brushes.Black, rc)

                    rc.Y += fnt1.Size + 6
                    rc.Height = rcPage.Height - rc.Y
                    _c1pdf.DrawString(lblLayerTolerance.Text & " : ", fnt1, Brushes.Black, rc)

                    rc.Y += fnt1.Size + 6
                    rc.Height = rcPage.Height - rc.Y
                    _c1pdf.DrawString(lblNoLayers.Text & " : ", fnt1, Brushes.Black, rc)

                    ' Values restart from the top of the right column and use the same line steps,
                    ' so each value lines up with its label on the left.
                    rc = rc3
                    rc.Y += fnt1.Size + 6
                    rc.Height = rcPage.Height - rc.Y
                    _c1pdf.DrawString(udVarLag.Value, fnt1, Brushes.Black, rc)

                    rc.Y += fnt1.Size + 6
                    rc.Height = rcPage.Height - rc.Y
                    _c1pdf.DrawString(txtLayerTolerance.Text, fnt1, Brushes.Black, rc)

                    rc.Y += fnt1.Size + 6
                    rc.Height = rcPage.Height - rc.Y
                    _c1pdf.DrawString(txtNoLayers.Text, fnt1, Brushes.Black, rc)

                    '   New page for table
                    _c1pdf.NewPage()

                    ' Every page has the same page rectangle, so the table page uses the same
                    ' margins as the first page.
                    Dim rcTablePage As RectangleF = GetPageRect()
                    rc = rcTablePage

                    _c1pdf.DrawString("Summary Layer Table", fnt, Brushes.Silver, rc)
                    ' Inflate with a negative height moves Y down and trims the bottom by the same
                    ' amount. With a 12-point heading font, Y drops by 18 and Height shrinks by
                    ' 36.
                    rc.Inflate(0, -fnt.Size - 6)

                    Dim flxGrid As C1FlexGrid = Me.gridLayers

                    ' There is one caption per grid column and one joined string per calculated
                    ' layer. DataRow elements start as Nothing, which VB concatenation treats as
                    ' an empty string.
                    Dim fields(flxGrid.Cols.Count - 1) As String
                    Dim DataRow(CalcLayers - 1) As String

                    For i = 0 To flxGrid.Cols.Count - 1
                        fields(i) = flxGrid.Cols(i).Caption
                    Next

                    ' Grid row 0 holds the captions, so layer i is read from grid row i + 1. The
                    ' grid must have at least CalcLayers data rows.
                    For i = 0 To CalcLayers - 1
                        For j = 0 To flxGrid.Cols.Count - 1
                            If j < flxGrid.Cols.Count - 1 Then
                                ' Cells are joined with ", " and RenderTableRow splits them on
                                ' ", ", so a cell value must not contain ", " or its row gets an
                                ' extra item and the later columns shift.
                                DataRow(i) &= gridLayers(i + 1, j) & ", "
                            Else
                                If j = flxGrid.Cols.Count - 1 Then
                                    DataRow(i) &= gridLayers(i + 1, j)
                                End If
                            End If
                        Next
                    Next

                    ' This only clears the local reference; the grid itself is untouched.
                    flxGrid = Nothing

                    ' Render table
                    RenderResultTable(rc, rcTablePage, fields, DataRow)

                    ' Each chart page follows the same steps. It picks the log in cboChartLog,
                    ' runs the change handler so chartLayers redraws for that log, and saves the
                    ' chart as a PNG in memory. It then draws the image scaled and centred in a
                    ' 450-point-high box below the heading.
                    If GRCheck = True Then
                        '   New page for chart
                        _c1pdf.NewPage()

                        rc = rcPage
                        _c1pdf.DrawString("Layer Chart - Gamma Ray", fnt, Brushes.Silver, rc)

                        ' The handler is called directly because assigning the index that is
                        ' already selected may not raise the change event, and the chart would
                        ' then show the previous log.
                        cboChartLog.SelectedIndex = 0
                        cboChartLog_SelectedIndexChanged(cboChartLog, New System.EventArgs)

                        rc.Y += fnt1.Size + 6
                        rc.Height = 450
                        Dim ms As New IO.MemoryStream
                        chartLayers.SaveImage(ms, ChartImageFormat.Png)
                        Dim bmpChart As New Bitmap(ms)
                        _c1pdf.DrawImage(bmpChart, rc, ContentAlignment.MiddleCenter, ImageSizeModeEnum.Scale)
                        bmpChart.Dispose()
                        ms.Dispose()
                    End If

                    ' Index 1 selects the porosity log; the steps are the same as for the gamma
                    ' ray page.
                    If PoroCheck = True Then
                        '   New page for chart
                        _c1pdf.NewPage()

                        rc = rcPage
                        _c1pdf.DrawString("Layer Chart - Porosity", fnt, Brushes.Silver, rc)

                        cboChartLog.SelectedIndex = 1
                        cboChartLog_SelectedIndexChanged(cboChartLog, New System.EventArgs)

                        rc.Y += fnt1.Size + 6
                        rc.Height = 450
                        Dim ms As New IO.MemoryStream
                        chartLayers.SaveImage(ms, ChartImageFormat.Png)
                        Dim bmpChart As New Bitmap(ms)
                        _c1pdf.DrawImage(bmpChart, rc, ContentAlignment.MiddleCenter, ImageSizeModeEnum.Scale)
                        bmpChart.Dispose()
                        ms.Dispose()
                    End If

                    ' Index 2 selects the permeability log.
                    If PermCheck = True Then
                        '   New page for chart
                        _c1pdf.NewPage()

                        rc = rcPage
                        _c1pdf.DrawString("Layer Chart - Permeability", fnt, Brushes.Silver, rc)

                        cboChartLog.SelectedIndex = 2
                        cboChartLog_SelectedIndexChanged(cboChartLog, New System.EventArgs)

                        rc.Y += fnt1.Size + 6
                        rc.Height = 450
                        Dim ms As New IO.MemoryStream
                        chartLayers.SaveImage(ms, ChartImageFormat.Png)
                        Dim bmpChart As New Bitmap(ms)
                        _c1pdf.DrawImage(bmpChart, rc, ContentAlignment.MiddleCenter, ImageSizeModeEnum.Scale)
                        bmpChart.Dispose()
                        ms.Dispose()
                    End If

                    ' Index 3 selects the water saturation log.
                    If SwCheck = True Then
                        '   New page for chart
                        _c1pdf.NewPage()

                        rc = rcPage
                        _c1pdf.DrawString("Layer Chart - Water Saturation", fnt, Brushes.Silver, rc)

                        cboChartLog.SelectedIndex = 3
                        cboChartLog_SelectedIndexChanged(cboChartLog, New System.EventArgs)

                        rc.Y += fnt1.Size + 6
                        rc.Height = 450
                        Dim ms As New IO.MemoryStream
                        chartLayers.SaveImage(ms, ChartImageFormat.Png)
                        Dim bmpChart As New Bitmap(ms)
                        _c1pdf.DrawImage(bmpChart, rc, ContentAlignment.MiddleCenter, ImageSizeModeEnum.Scale)
                        bmpChart.Dispose()
                        ms.Dispose()
                    End If

                    ' This leaves the selector back on the first log after the chart snapshots.
                    cboChartLog.SelectedIndex = 0
                    '   Add footers
                    AddFooters()

                    '   Save result
                    _c1pdf.Save(.FileName)

                    '   View result
                    System.Diagnostics.Process.Start(.FileName)

                    fnt.Dispose()
                    fnt1.Dispose()
                    fnt2.Dispose()
                    Cursor = Cursors.Default
                End If

                .Title = "Save As ..."
            End With
        Catch err As Exception
            ' Errors from any step, such as a failed save, are shown with the form caption.
            ' Finally then restores the cursor and the dialog title on both paths.
            MessageBox.Show(err.Message, Me.Text)
        Finally
            Cursor = Cursors.Default
            sdlgTextFile.Title = "Save As ..."
        End Try
    End Sub

    ''' <summary>
    ''' Builds a tab-separated text of the first seven grid columns. The header row comes first,
    ''' with line breaks inside captions replaced by spaces, and then CalcLayers data rows. Rows end
    ''' in CRLF except the last, so with CalcLayers = 2 the text has three lines and no trailing
    ''' break.
    ''' </summary>
    Private Sub PrepareTable(ByRef ResultString As String)
        ResultString = ""
        ResultString = gridLayers(0, 0).Replace(vbCrLf, " ") & vbTab & gridLayers(0, 1).Replace(vbCrLf, " ") & vbTab & gridLayers(0, 2).Replace(vbCrLf, " ") & vbTab & gridLayers(0, 3).Replace(vbCrLf, " ") & vbTab & gridLayers(0, 4).Replace(vbCrLf, " ") & vbTab & gridLayers(0, 5).Replace(vbCrLf, " ") & vbTab & gridLayers(0, 6).Replace(vbCrLf, " ") & vbCrLf
        For n = 1 To CalcLayers
            If n < CalcLayers Then
                ResultString &= gridLayers(n, 0) & vbTab & gridLayers(n, 1) & vbTab & gridLayers(n, 2) & vbTab & gridLayers(n, 3) & vbTab & gridLayers(n, 4) & vbTab & gridLayers(n, 5) & vbTab & gridLayers(n, 6) & vbCrLf
            Else
                ResultString &= gridLayers(n, 0) & vbTab & gridLayers(n, 1) & vbTab & gridLayers(n, 2) & vbTab & gridLayers(n, 3) & vbTab & gridLayers(n, 4) & vbTab & gridLayers(n, 5) & vbTab & gridLayers(n, 6)
            End If
        Next
    End Sub

    ''' <summary>
    ''' The content area is the page inset by 72 points (one inch) on every side. A 612 by 792 page
    ''' gives a 468 by 648 box at (72, 72).
    ''' </summary>
    Friend Function GetPageRect() As RectangleF
        Dim rc As RectangleF = _c1pdf.PageRectangle
        rc.Inflate(-72, -72)
        Return rc
    End Function

    ''' <summary>
    ''' Measures the text wrapped to rc.Width and sizes rc to fit. If the box would pass the page
    ''' bottom, it starts a new page and moves rc to the top. Outline draws a rule above the text
    ''' and adds a bookmark at that height; linkTarget registers the text as a named link target.
    ''' The returned box sits directly below the paragraph, so chained calls stack paragraphs.
    ''' </summary>
    Friend Function RenderParagraph(ByVal text As String, _
         ByVal font As Font, ByVal rcPage As RectangleF, _
         ByVal rc As RectangleF, _
         ByVal outline As Boolean, _
         ByVal linkTarget As Boolean) As RectangleF
        With _c1pdf
            Dim sz As SizeF = .MeasureString(text, font, rc.Width)
            rc.Height = sz.Height
            If rc.Bottom > rcPage.Bottom Then
                _c1pdf.NewPage()
                rc.Y = rcPage.Top
            End If
            .DrawString(text, font, Brushes.Black, rc)
            If outline Then
                .DrawLine(Pens.Black, rc.X, rc.Y, rc.Right, rc.Y)
                .AddBookmark(text, 0, rc.Y)
            End If
            If linkTarget Then .AddTarget(text, rc)
        End With

        rc.Offset(0, rc.Height)
        Return rc
    End Function
    ''' <summary>
    ''' Same as the full overload, without a link target.
    ''' </summary>
    Friend Function RenderParagraph(ByVal text As String, _
        ByVal font As Font, ByVal rcPage As RectangleF, _
        ByVal rc As RectangleF, _
        ByVal outline As Boolean) As RectangleF

        Return RenderParagraph(text, font, rcPage, rc, outline, False)
    End Function
    ''' <summary>
    ''' Same as the full overload, with neither an outline entry nor a link target.
    ''' </summary>
    Friend Function RenderParagraph(ByVal text As String, _
        ByVal font As Font, ByVal rcPage As RectangleF, _
        ByVal rc As RectangleF) As RectangleF

        Return RenderParagraph(text, font, rcPage, rc, False, False)
    End Function

    ''' <summary>
    ''' Visits every page by setting CurrentPage. On each page it draws the document title at the
    ''' left and "Page n of N" at the right in a 12-point strip 6 points below the content area. It
    ''' also draws silver lines along the content area's bottom and right edges.
    ''' </summary>
    Private Sub AddFooters()
        Dim fntFooter As New Font("Tahoma", 7, FontStyle.Bold)
        Dim fntCaption As New Font("Viner Hand ITC", 14, FontStyle.Bold)
        Dim fmt As New StringFormat()
        fmt.Alignment = StringAlignment.Far

        Dim fmt2 As New StringFormat()
        fmt2.FormatFlags = fmt2.FormatFlags Or StringFormatFlags.DirectionVertical
        fmt2.Alignment = StringAlignment.Center

        ' n is zero-based, so the printed page number is n + 1 and the total is the final page
        ' count.
        For n As Integer = 0 To _c1pdf.Pages.Count - 1

            _c1pdf.CurrentPage = n
            Dim rcPage As RectangleF = GetPageRect()
            Dim rcFooter As RectangleF = rcPage
            rcFooter.Y = rcFooter.Bottom + 6
            rcFooter.Height = 12
            Dim rcCaption As RectangleF = rcPage
            rcCaption.X = rcPage.Right + 6

            Dim s As String = _c1pdf.DocumentInfo.Title

            _c1pdf.DrawString(s, fntFooter, Brushes.Gray, rcFooter)

            s = String.Format("Page {0} of {1}", n + 1, _c1pdf.Pages.Count)
            _c1pdf.DrawString(s, fntFooter, Brushes.Silver, rcFooter, fmt)

            '' Draw lines along the bottom and right edges of the page
            _c1pdf.DrawLine(Pens.Silver, rcPage.Left, rcPage.Bottom, rcPage.Right, rcPage.Bottom)
            _c1pdf.DrawLine(Pens.Silver, rcPage.Right, rcPage.Top, rcPage.Right, rcPage.Bottom)

        Next
        fntFooter.Dispose()
        fntCaption.Dispose()
    End Sub

    ''' <summary>
    ''' Header text is 3 points and cell text 4 points below the report font size. The returned box
    ''' starts just under the last row, and rcPage sets where rows trigger a page break.
    ''' </summary>
    Private Function RenderResultTable(ByVal rc As RectangleF, ByVal rcPage As RectangleF, _
        ByVal fields() As String, ByVal DataRow() As String) As RectangleF

        Dim fnt As New Font(_Shared.ReportFont, _Shared.ReportFontSize - 3, FontStyle.Regular)
        Dim fnt2 As New Font(_Shared.ReportFont, _Shared.ReportFontSize - 4, FontStyle.Regular)

        '   render table header
        rc = RenderTableHeader(fnt, rc, fields)

        For n = 0 To DataRow.Length - 1
            Dim s As String = DataRow(n)

            '   render row
            rc = RenderTableRow(fnt2, fnt, rcPage, rc, fields, s)
        Next
        fnt.Dispose()
        fnt2.Dispose()

        Return rc

    End Function

    ''' <summary>
    ''' Same steps as RenderResultTable, with larger fonts: 1 point smaller for the header and 2
    ''' points smaller for the cells.
    ''' </summary>
    Private Function RenderTable(ByVal rc As RectangleF, ByVal rcPage As RectangleF, _
        ByVal fields() As String, ByVal DataRow() As String) As RectangleF

        Dim fnt As New Font(_Shared.ReportFont, _Shared.ReportFontSize - 1, FontStyle.Regular)
        Dim fnt2 As New Font(_Shared.ReportFont, _Shared.ReportFontSize - 2, FontStyle.Regular)

        '   render table header
        rc = RenderTableHeader(fnt, rc, fields)

        For n = 0 To DataRow.Length - 1
            Dim s As String = DataRow(n)

            '   render row
            rc = RenderTableRow(fnt2, fnt, rcPage, rc, fields, s)
        Next
        fnt.Dispose()
        fnt2.Dispose()

        Return rc

    End Function

    ''' <summary>
    ''' Gives every column an equal share of rc.Width, for example 468 / 7 ≈ 66.9 points. The header
    ''' height is that of the tallest wrapped caption, so all header cells have the same height.
    ''' This method never breaks the page itself; the box it returns starts just below the header.
    ''' </summary>
    Private Function RenderTableHeader(ByVal font As Font, _
        ByVal rc As RectangleF, ByVal fields() As String) As RectangleF

        '   calc height based on header contents
        Dim rcFld As RectangleF = rc
        rcFld.Width = rc.Width / fields.Length
        rcFld.Height = 0
        For Each fld As String In fields
            Dim height As Single = _c1pdf.MeasureString(fld, font, rcFld.Width).Height
            rcFld.Height = Max(rcFld.Height, height)
        Next

        '   render header
        For Each fld As String In fields
            _c1pdf.FillRectangle(Brushes.DarkBlue, rcFld)
            _c1pdf.DrawString(fld, font, Brushes.White, rcFld)
            rcFld.Offset(rcFld.Width, 0)
        Next

        rc.Offset(0, rcFld.Height)
        Return rc
    End Function

    ''' <summary>
    ''' Splits the row on ", ", sizes it to its tallest cell, and moves to a new page with a
    ''' repeated header if the row would pass rcPage's bottom. It then draws each cell with a thin
    ''' grey border. The row must split into at least fields.Length items or indexing throws; items
    ''' beyond that are not drawn.
    ''' </summary>
    Private Function RenderTableRow(ByVal font As Font, ByVal hdrFont As Font, _
        ByVal rcPage As RectangleF, ByVal rc As RectangleF, _
        ByVal fields() As String, ByVal DataRow As String) As RectangleF

        Dim n As Integer

        '   calc row height
        Dim rcFld As RectangleF = rc
        rcFld.Width = rc.Width / fields.Length
        rcFld.Height = 0
        ' Measuring with 4 points of padding on each side keeps wrapping in step with the inset
        ' text drawn later; a 66.9-point column wraps at 58.9.
        rcFld.Inflate(-4, 0)

        For Each fld As String In DataRow.Split(New String() {", "}, StringSplitOptions.None)
            Dim height As Single = _c1pdf.MeasureString(fld, font, rcFld.Width).Height
            rcFld.Height = Max(rcFld.Height, height)
        Next

        ' Restoring the full width makes the cell borders span the whole column.
        rcFld.Inflate(4, 0)

        '   handle page break
        If rcFld.Bottom > rcPage.Bottom Then

            ' add new page with column headers
            _c1pdf.NewPage()
            ' The repeated header is drawn at the top of the content area. The row is placed just
            ' under it, and rc now tracks the new page.
            rc = RenderTableHeader(hdrFont, rcPage, fields)
            rcFld.Y = rc.Y

        End If

        Dim da As StringFormat = New StringFormat()
        ' Vertical centring keeps single-line cells in the middle of rows made taller by a wrapped
        ' neighbour.
        da.LineAlignment = StringAlignment.Center
        Dim pen As New Pen(Brushes.Gray, 0.1)

        Dim DataItemArray As String() = DataRow.Split(New String() {", "}, StringSplitOptions.None)

        For n = 0 To fields.Length - 1
            Dim DataItem As String = DataItemArray(n)
            Dim TestNumber As Double
            ' Numbers are right-aligned and text left-aligned. NumberStyles.Any accepts surrounding
            ' white space, and parsing uses the current culture's separators.
            da.Alignment = If(Double.TryParse(DataItem, Globalization.NumberStyles.Any, CultureInfo.CurrentCulture, TestNumber), _
                              StringAlignment.Far, StringAlignment.Near)

            ' The border uses the full column width, and the text is drawn inside it with the
            ' 4-point padding.
            _c1pdf.DrawRectangle(pen, rcFld)

            rcFld.Inflate(-4, 0)
            _c1pdf.DrawString(DataItem, font, Brushes.Black, rcFld, da)
            rcFld.Inflate(4, 0)
            rcFld.Offset(rcFld.Width, 0)
        Next

        pen.Dispose()
        ' Moving rc down by the row height gives the next row its starting line, on whichever page
        ' this row ended up.
        rc.Offset(0, rcFld.Height)
        Return rc
    End Function

End Class
