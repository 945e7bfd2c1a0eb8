' Exports the water-coning form's data in several ways: an Excel workbook with the inputs,
' results, time table and chart picture; tab-separated grid text and screen or chart images on the
' clipboard; and chart image files. The PDF helpers all draw into the shared _c1pdf document. Each
' one takes a RectangleF cursor and returns it moved below what it drew, so callers chain them,
' and they start a new page when a block would cross the page bottom. AddFooters stamps every
' existing page with "Page n of N", so it belongs after all content is rendered. The Excel export
' and SaveChart share sdlgTextFile, setting its options each time and putting the title back
' afterwards.
Option Explicit On

Imports System.Drawing.Printing, System.IO
Imports DevComponents.DotNetBar
Imports C1.Win.C1Ribbon, C1.Win.C1Command, C1.C1Excel, C1.C1PDF, C1.Win.C1FlexGrid, C1.C1Excel.Win32

Partial Friend Class frmWConing
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface
#Region " EVENT - CLICK "

    'BUTTON - Create Excel Report
    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        Dim i, j As Integer
        ' Holds the chart rendered as PNG so it can be read back as a Bitmap for the workbook
        ' picture.
        Dim picStream As New MemoryStream
        Dim nfi As IFormatProvider = Globalization.CultureInfo.CreateSpecificCulture("en-US")
        ' These flags allow surrounding blanks, a sign at either end, a decimal point, group
        ' separators and an exponent, so a box holding " -1.5E3 " parses when curC uses those
        ' symbols.
        Dim parseStyle As Globalization.NumberStyles = Globalization.NumberStyles.AllowLeadingWhite Or Globalization.NumberStyles.AllowTrailingWhite Or Globalization.NumberStyles.AllowLeadingSign Or Globalization.NumberStyles.AllowTrailingSign Or Globalization.NumberStyles.AllowDecimalPoint Or Globalization.NumberStyles.AllowThousands Or Globalization.NumberStyles.AllowExponent

        Try
            With Me.sdlgTextFile
                .Title = "Save Microsoft Excel Report As ..."
                .AddExtension = True
                .CheckPathExists = True
                .CreatePrompt = False
                ' With no overwrite prompt, picking an existing file replaces it without asking
                ' when the book is saved.
                .OverwritePrompt = False
                .ValidateNames = True
                .DefaultExt = "xls"
                .Filter = "Microsoft Excel Report (*.xls)|*.xls"
                .FileName = ""
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then

                    Dim xls As New C1.C1Excel.C1XLBook()
                    ' Sheets 0 to 2 are read right after this loop, so the book must hold three
                    ' sheets by then.
                    For j = 1 To 2
                        xls.Sheets.Add()
                    Next j

                    Me.Cursor = Cursors.WaitCursor
                    Dim sheet As C1.C1Excel.XLSheet = xls.Sheets(0)
                    Dim ChartSheet As C1.C1Excel.XLSheet = xls.Sheets(1)
                    Dim WellDataSheet As C1.C1Excel.XLSheet = xls.Sheets(2)
                    ' Medium bottom border and left alignment, applied only to the section heading
                    ' cells.
                    Dim styleHdr As New C1.C1Excel.XLStyle(xls)
                    With styleHdr
                        .BorderBottom = C1.C1Excel.XLLineStyleEnum.Medium
                        .AlignHorz = C1.C1Excel.XLAlignHorzEnum.Left
                    End With

                    'COVER SHEET
                    sheet.Name = "Coning Results"
                    ' Cells are addressed as (row, column): column 2 holds labels and column 3 the
                    ' matching values.
                    sheet(2, 2).Value = "File name"
                    sheet(2, 3).Value = ConingFileName

                    'Input Data
                    sheet(4, 2).Value = "Input Data"
                    sheet(4, 2).Style = styleHdr
                    sheet(5, 2).Value = lblPerf.Text
                    ' Each input box is parsed into a number with parseStyle and curC. Text that
                    ' does not parse throws, the Catch shows the message, and no file is written,
                    ' because Save comes after every cell is filled.
                    sheet(5, 3).Value = Double.Parse(Me.txtPerf.Text, parseStyle, _Shared.curC)
                    sheet(6, 2).Value = lblOilZone.Text
                    sheet(6, 3).Value = Double.Parse(Me.txtOilZone.Text, parseStyle, _Shared.curC)
                    sheet(7, 2).Value = lblThickness.Text
                    sheet(7, 3).Value = Double.Parse(Me.txtThickness.Text, parseStyle, _Shared.curC)
                    sheet(8, 2).Value = lblWellRadius.Text
                    sheet(8, 3).Value = Double.Parse(Me.txtWellRadius.Text, parseStyle, _Shared.curC)
                    sheet(9, 2).Value = lblDrainageRadius.Text
                    sheet(9, 3).Value = Double.Parse(Me.txtDrainageRadius.Text, parseStyle, _Shared.curC)
                    sheet(10, 2).Value = lblPoro.Text
                    sheet(10, 3).Value = Double.Parse(Me.txtPoro.Text, parseStyle, _Shared.curC)
                    sheet(11, 2).Value = lblRadPerm.Text
                    sheet(11, 3).Value = Double.Parse(Me.txtRadPerm.Text, parseStyle, _Shared.curC)
                    sheet(12, 2).Value = lblVertPerm.Text
                    sheet(12, 3).Value = Double.Parse(Me.txtVertPerm.Text, parseStyle, _Shared.curC)
                    sheet(13, 2).Value = lblkvkh.Text
                    ' kv/kh goes through ResultCell because its box can be empty, unlike the other
                    ' inputs.
                    sheet(13, 3).Value = ResultCell(txtkvkh)
                    sheet(14, 2).Value = lblEPkro.Text
                    sheet(14, 3).Value = Double.Parse(Me.txtEPkro.Text, parseStyle, _Shared.curC)
                    sheet(15, 2).Value = lblEPkrw.Text
                    sheet(15, 3).Value = Double.Parse(Me.txtEPkrw.Text, parseStyle, _Shared.curC)
                    ' The label is joined with the unit currently picked in the combo, e.g.
                    ' "label, unit".
                    sheet(16, 2).Value = lblOilDens.Text + ", " & cboOilDensityRC.SelectedItem
                    sheet(16, 3).Value = Double.Parse(Me.txtOilDens.Text, parseStyle, _Shared.curC)
                    sheet(17, 2).Value = lblWatDens.Text + ", " & cboWatDensityRC.SelectedItem
                    sheet(17, 3).Value = Double.Parse(Me.txtWatDens.Text, parseStyle, _Shared.curC)
                    sheet(18, 2).Value = lblOilBo.Text
                    sheet(18, 3).Value = Double.Parse(Me.txtOilBo.Text, parseStyle, _Shared.curC)
                    sheet(19, 2).Value = lblWatBw.Text
                    sheet(19, 3).Value = Double.Parse(Me.txtWatBw.Text, parseStyle, _Shared.curC)
                    sheet(20, 2).Value = lblOilUo.Text
                    sheet(20, 3).Value = Double.Parse(Me.txtOilUo.Text, parseStyle, _Shared.curC)
                    sheet(21, 2).Value = lblWatUw.Text
                    sheet(21, 3).Value = Double.Parse(Me.txtWatUw.Text, parseStyle, _Shared.curC)
                    sheet(22, 2).Value = lblOilFlowRate.Text
                    sheet(22, 3).Value = Double.Parse(Me.txtOilFlowRate.Text, parseStyle, _Shared.curC)


                    'Results
                    sheet(24, 2).Value = "Method"
                    ' Row 24 is a heading row whose column 3 carries the critical-rate column
                    ' caption.
                    sheet(24, 3).Value = Me.lblCritRate.Text
                    sheet(24, 2).Style = styleHdr

                    sheet(25, 2).Value = lblCritRate1.Text
                    sheet(25, 3).Value = ResultCell(txtCritRate1)
                    sheet(26, 2).Value = lblCritRate2.Text
                    sheet(26, 3).Value = ResultCell(txtCritRate2)
                    sheet(27, 2).Value = lblCritRate3.Text
                    sheet(27, 3).Value = ResultCell(txtCritRate3)
                    sheet(28, 2).Value = lblCritRate4.Text
                    sheet(28, 3).Value = ResultCell(txtCritRate4)
                    sheet(29, 2).Value = lblCritRate5.Text
                    sheet(29, 3).Value = ResultCell(txtCritRate5)

                    ' Rows 32 to 35 form a small table, with critical rate in column 3 and
                    ' breakthrough in column 4. The "Actual" row fills only column 4.
                    sheet(31, 2).Value = "Results for Production above Critical Rate"
                    sheet(31, 2).Style = styleHdr
                    sheet(32, 3).Value = Me.lblCritRate.Text
                    sheet(32, 4).Value = Me.lblBreakthrough.Text
                    sheet(33, 2).Value = Me.lblSC.Text
                    sheet(33, 3).Value = ResultCell(txtCritRateSC)
                    sheet(33, 4).Value = ResultCell(txtBreakthroughSC)

                    sheet(34, 2).Value = Me.lblBJ.Text
                    sheet(34, 3).Value = ResultCell(txtCritRateBJ)
                    sheet(34, 4).Value = ResultCell(txtBreakthroughBJ)
                    sheet(35, 2).Value = "Actual"
                    sheet(35, 4).Value = ResultCell(txtBreakthroughAct)

                    'column sizing
                    sheet.Columns(2).Width = 3510
                    ' Columns 3 to 5 share one width; columns 1 and 6 are narrow margins on either
                    ' side of the table in columns 2 to 5.
                    For i = 3 To 5
                        sheet.Columns(i).Width = 1950
                    Next i
                    sheet.Columns(1).Width = 390
                    sheet.Columns(6).Width = 390

                    ' Header row 36 copies the grid's four header cells, with line breaks turned
                    ' into spaces so each caption stays on one line.
                    sheet(36, 2).Value = C1FlexGridResults(0, 0).Replace(vbCrLf, " ")
                    sheet(36, 3).Value = C1FlexGridResults(0, 1).Replace(vbCrLf, " ")
                    sheet(36, 4).Value = C1FlexGridResults(0, 2).Replace(vbCrLf, " ")
                    sheet(36, 5).Value = C1FlexGridResults(0, 3).Replace(vbCrLf, " ")

                    ' Rows 38 to 77 take entries 1 to 40 of the four arrays, so each array must
                    ' reach index 40. Entry 0 is never written, and row 37 stays blank.
                    For i = 1 To 40
                        sheet(37 + i, 2).Value = timeRatio(i)
                        sheet(37 + i, 3).Value = timeSOBO(i)
                        sheet(37 + i, 4).Value = timeBOR(i)
                        sheet(37 + i, 5).Value = fwcalc(i)
                    Next i

                    'CHART
                    chartMain.SaveImage(picStream, DataVisualization.Charting.ChartImageFormat.Png)
                    ' The PNG bytes are read back into a Bitmap, wrapped as a picture shape and
                    ' placed at row 5, column 7, to the right of the input table.
                    Dim graph As New Bitmap(picStream)
                    Dim cp As New XLPictureShape(graph)
                    sheet(5, 7).Value = cp

                    Me.Cursor = Cursors.Default
                    xls.Save(.FileName)
                    MessageBox.Show("Microsoft Excel Report saved successfully", APP_NAME)
                End If
                ' Runs whether or not the user saved, so the shared dialog always goes back to the
                ' generic title.
                .Title = "Save As ..."
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text)
        End Try
    End Sub

    ' The critical-rate option leaves the results for production above the critical rate empty,
    ' and the actual breakthrough and kv/kh (set by the history match's kv) stay empty until a
    ' history is matched: an empty result box is written as an empty cell.
    Private Function ResultCell(ByVal box As Control) As Object
        ' Blank or all-space text gives an empty string cell; otherwise "12.5" becomes 12.5.
        ' Parsing uses _Shared.styles, and text that will not parse throws into the caller's
        ' Catch.
        If box.Text.Trim() = "" Then Return ""
        Return Double.Parse(box.Text, _Shared.styles, _Shared.curC)
    End Function

    'BUTTON - Copy Grid to Clipboard
    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Dim ctr As Integer
        Dim strData As String = ""
        Try
            'data source 
            'you can use any kind of data source, just remember to put the tabs(chr(9)) and carriage return/line feed(chr(13)&chr(10) or using vbcrlf constant)
            strData = C1FlexGridResults(0, 0).Replace(vbCrLf, " ") & vbTab & C1FlexGridResults(0, 1).Replace(vbCrLf, " ") & vbTab _
                        & C1FlexGridResults(0, 2).Replace(vbCrLf, " ") & vbTab & C1FlexGridResults(0, 3).Replace(vbCrLf, " ") & vbCrLf
            ' The header already ends in vbCrLf. This turns it into a space and appends a fresh
            ' vbCrLf, so the header line ends with a space before its break.
            strData = strData.Replace(vbCrLf, " ") + vbCrLf

            ' Only entries 1 to 15 are copied, fewer than the 40 in the Excel export. "N4" and
            ' "N1" give grouped numbers with 4 or 1 decimals in the current culture, e.g. 1234.5
            ' becomes "1,234.5000" with "N4" under en-US.
            For ctr = 1 To 15
                strData = strData + String.Concat(Format(timeRatio(ctr), "N4"), vbTab, Format(timeSOBO(ctr), "N1"), vbTab, Format(timeBOR(ctr), "N1"), _
                vbTab, Format(fwcalc(ctr), "N4"), vbCrLf)
            Next ctr

            'using the clipboard object to set the data and retain once the application is closed. 
            Clipboard.SetDataObject(strData, True)
            MessageBox.Show("Grid data copied to clipboard successfully", APP_NAME)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text)
        End Try
    End Sub

    'BUTTON - Copy Active Screen to Clipboard
    Private Sub btnScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScreen.Click
        ' Unlike the other handlers there is no Try here, so a capture or clipboard failure
        ' propagates out of the handler.
        Dim bmp As Bitmap = _Shared.captureForm(Me, _Shared.area.clientRectangle)
        ' SetImage: Mono's clipboard holds no image for a Bitmap given to SetDataObject.
        Clipboard.SetImage(bmp)
        MessageBox.Show("Active Screen Successfully Captured to Clipboard", APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

#Region " METHOD - REPORTING "

    Friend Function GetPageRect() As RectangleF
        ' PageRectangle is in points. Shrinking it by 72 on every side leaves a one-inch margin,
        ' e.g. a 612 × 792 page gives a content area at (72, 72) of 468 × 648.
        Dim rc As RectangleF = _c1pdf.PageRectangle
        rc.Inflate(-72, -72)
        Return rc
    End Function

    ''' <summary>
    ''' Measures the text at the cursor's width to get its height. If the block would end below the
    ''' content area, it moves to a new page at the top of rcPage. It then draws the text,
    ''' optionally with a rule above it plus a level-0 bookmark, and optionally a named link target.
    ''' Example: Y = 700 and height 30 on a page bottom of 720 gives 730 &gt; 720, so the text goes
    ''' on a new page at Y = 72, and the cursor comes back at Y = 102.
    ''' </summary>
    Friend Function RenderParagraph(ByVal text As String, ByVal font As Font, ByVal rcPage As RectangleF, ByVal rc As RectangleF, _
    ByVal outline As Boolean, ByVal linkTarget As Boolean) As RectangleF
        Dim size As SizeF = _c1pdf.MeasureString(text, font, rc.Width)
        rc.Height = size.Height
        If (rc.Bottom > rcPage.Bottom) Then
            _c1pdf.NewPage()
            rc.Y = rcPage.Top
        End If
        _c1pdf.DrawString(text, font, Brushes.Black, rc)
        If outline Then
            _c1pdf.DrawLine(Pens.Black, rc.X, rc.Y, rc.Right, rc.Y)
            _c1pdf.AddBookmark(text, 0, rc.Y)
        End If
        If linkTarget Then
            _c1pdf.AddTarget(text, rc)
        End If
        rc.Offset(0, rc.Height)
        Return rc
    End Function

    ''' <summary>
    ''' Same as the full overload with no link target.
    ''' </summary>
    Friend Function RenderParagraph(ByVal text As String, ByVal font As Font, ByVal rcPage As RectangleF, ByVal rc As RectangleF, ByVal outline As Boolean) As RectangleF
        Return RenderParagraph(text, font, rcPage, rc, outline, False)
    End Function

    ''' <summary>
    ''' Plain paragraph: no rule, bookmark or link target.
    ''' </summary>
    Friend Function RenderParagraph(ByVal text As String, ByVal font As Font, ByVal rcPage As RectangleF, ByVal rc As RectangleF) As RectangleF
        Return RenderParagraph(text, font, rcPage, rc, False, False)
    End Function


    'REPORT - Page Footers
    Private Sub AddFooters()
        Dim i As Integer
        'Print footer on each page

        Dim font As New Font("Tahoma", 7, FontStyle.Bold)
        Dim hdrfont As New Font("Viner Hand ITC", 14, FontStyle.Bold)
        Dim fmt As New StringFormat()
        fmt.Alignment = StringAlignment.Far
        Dim fmtVertical As New StringFormat()
        ' hdrfont, fmtVertical and rcLeft are prepared here, but only font and fmt are used in the
        ' drawing below.
        fmtVertical.FormatFlags = fmtVertical.FormatFlags Or StringFormatFlags.DirectionVertical
        fmtVertical.Alignment = StringAlignment.Center
        ' N in "Page n of N" is the page count at the time of this call, so pages added later get
        ' no footer and show wrong totals.
        For i = 0 To _c1pdf.Pages.Count - 1

            Dim rcPage As RectangleF
            Dim rcLeft As RectangleF
            Dim rc As RectangleF
            Dim text As String

            ' Drawing calls go to whichever page is current, so each pass must select its page
            ' first.
            _c1pdf.CurrentPage = i
            rcPage = Me.GetPageRect()

            rc = rcPage
            ' The 12-point footer band sits 6 points below the content area, inside the bottom
            ' margin.
            rc.Y = rc.Bottom + 6
            rc.Height = 12
            rcLeft = rcPage
            rcLeft.X = rcPage.Right + 6

            'page count
            text = _c1pdf.DocumentInfo.Title
            _c1pdf.DrawString(text, font, Brushes.Gray, rc)
            text = String.Format("Page {0} of {1}", i + 1, _c1pdf.Pages.Count)
            ' The title is drawn left-aligned and the page number right-aligned in the same band.
            ' The lines trace the bottom and right edges of the content area.
            _c1pdf.DrawString(text, font, Brushes.Silver, rc, fmt) 'right align
            _c1pdf.DrawLine(Pens.Silver, rcPage.Left, rcPage.Bottom, rcPage.Right, rcPage.Bottom)
            _c1pdf.DrawLine(Pens.Silver, rcPage.Right, rcPage.Top, rcPage.Right, rcPage.Bottom)
        Next
    End Sub

    'REPORT - results table
    Private Function RenderResultTable(ByVal rc As RectangleF, ByVal rcPage As RectangleF, ByVal fields As String(), ByVal DataRow As String()) As RectangleF
        Dim idx As Integer
        ' Both fonts sit below the report size by 3 and 4. RenderTableRow takes its cell font
        ' first, so rows here use the size-minus-4 font, and a header repeated on a new page uses
        ' size minus 3.
        Dim font As Font = New Font(_Shared.ReportFont, _Shared.ReportFontSize - 3, FontStyle.Regular), hdrFont As Font = New Font(_Shared.ReportFont, _Shared.ReportFontSize - 4, FontStyle.Regular)
        Dim strData As String

        rc = Me.RenderTableHeader(font, rc, fields)

        ' Each DataRow entry is one table row whose cells are joined with ", ".
        For idx = 0 To DataRow.Length - 1
            strData = DataRow(idx)
            rc = Me.RenderTableRow(hdrFont, font, rcPage, rc, fields, strData)
        Next

        Return rc
    End Function

    'REPORT - table
    Private Function RenderTable(ByVal rc As RectangleF, ByVal rcPage As RectangleF, ByVal fields As String(), ByVal DataRow As String()) As RectangleF
        Dim idx As Integer
        ' RenderTable is the same as RenderResultTable with larger fonts: rows are drawn at the
        ' report size minus 2, and the header and its repeats at minus 1.
        Dim fntTable As Font = New Font(_Shared.ReportFont, _Shared.ReportFontSize - 1, FontStyle.Regular), hdrFont As Font = New Font(_Shared.ReportFont, _Shared.ReportFontSize - 2, FontStyle.Regular)
        Dim strData As String

        rc = Me.RenderTableHeader(fntTable, rc, fields)

        For idx = 0 To DataRow.Length - 1
            strData = DataRow(idx)
            rc = Me.RenderTableRow(hdrFont, fntTable, rcPage, rc, fields, strData)
        Next

        Return rc
    End Function

    Private Function RenderTableHeader(ByVal font As Font, ByVal rc As RectangleF, ByVal fields As String()) As RectangleF
        Dim field As String, rcField As RectangleF = rc
        Dim width As Single, height As Single

        'determine column widths and row height
        rcField.Width = rc.Width / fields.Length
        rcField.Height = 0
        For Each field In fields
            Dim size As SizeF = _c1pdf.MeasureString(field, font, rcField.Width)

            height = size.Height
            rcField.Height = Math.Max(rcField.Height, height)
        Next
        'draw row
        For Each field In fields
            ' Does not check the page bottom itself. RenderTableRow repeats this header when a row
            ' spills onto a new page.
            _c1pdf.FillRectangle(Brushes.DarkBlue, rcField)
            _c1pdf.DrawString(field, font, Brushes.White, rcField)
            rcField.Offset(rcField.Width, 0)
        Next
        rc.Offset(0, rcField.Height)

        Return rc
    End Function

    Private Function RenderTableRow(ByVal font As Font, ByVal hdrFont As Font, ByVal rcPage As RectangleF, ByVal rc As RectangleF, ByVal fields() As String, ByVal DataRow As String) As RectangleF
        Dim cellData, colData() As String
        Dim iCol As Integer
        Dim isNumeric As Double

        Dim field, data As String
        Dim i, h As Integer
        Dim width As Single, height As Single

        Dim rcField As RectangleF = rc
        'determine column widths and row height
        rcField.Width = rc.Width / fields.Length
        rcField.Height = 0
        ' Cell heights are measured 4 points in from each side, matching the inset used when the
        ' text is drawn, so wrapped text fits the row height. Inflate(4, 0) afterwards restores
        ' the full cell rectangle.
        rcField.Inflate(-4, 0)
        For Each field In fields
            ' The row string is split again for every field, and iCol picks this field's value.
            data = DataRow.Split({", "}, StringSplitOptions.None)(iCol)
            Dim size As SizeF = _c1pdf.MeasureString(data, font, rcField.Width)
            height = size.Height
            rcField.Height = Math.Max(rcField.Height, height)
            iCol += 1
        Next
        rcField.Inflate(4, 0)
        ' If the row would cross the content bottom, a new page starts, the header is redrawn at
        ' the top of rcPage, and the row moves under it. The returned cursor then continues from
        ' there.
        If rcField.Bottom > rcPage.Bottom Then
            _c1pdf.NewPage()
            'repeat table header
            rc = Me.RenderTableHeader(hdrFont, rcPage, fields)
            rcField.Y = rc.Y
        End If
        'draw row
        Dim sf As New StringFormat()
        sf.LineAlignment = StringAlignment.Center

        Dim pn As New Pen(Brushes.Gray, 0.1)


        ' Each row string is split on ", ", as the report joins its cells, so a thousands separator
        ' stays inside its value; it must hold at least as many values as there are fields, or
        ' indexing colData throws.
        colData = DataRow.Split({", "}, StringSplitOptions.None)
        For i = 0 To fields.Length - 1
            cellData = colData(i)
            ' Any number format in the current culture counts as numeric, so "1,234.5" under en-US
            ' is right-aligned and text is left-aligned.
            If Double.TryParse(cellData, Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, isNumeric) Then 'numeric
                sf.Alignment = StringAlignment.Far 'right align
            Else
                sf.Alignment = StringAlignment.Near 'left align
            End If

            ' Each cell gets a thin gray border at full width, then its text is inset 4 points
            ' before the rectangle steps one column right.
            _c1pdf.DrawRectangle(pn, rcField)
            rcField.Inflate(-4, 0)
            _c1pdf.DrawString(cellData, font, Brushes.Black, rcField, sf)
            rcField.Inflate(4, 0)
            rcField.Offset(rcField.Width, 0)
        Next

        pn.Dispose()

        ' The cursor moves down by this row's height, the tallest cell measured above.
        rc.Offset(0, rcField.Height)

        Return rc

    End Function
#End Region

#Region " METHOD - SAVE / COPY "
    'SAVE CHART
    Private Sub SaveChart(ByVal ChartName As DataVisualization.Charting.Chart)
        Try
            With Me.sdlgTextFile
                .Title = "Save Chart Image As ..."
                .AddExtension = True
                .CheckPathExists = True
                .CreatePrompt = False
                ' Unlike the Excel export, this save asks before overwriting an existing file.
                .OverwritePrompt = True
                .ValidateNames = True
                .DefaultExt = "PNG"
                .Filter = "PNG (Portable Network Graphics) file (*.png)|*.png|Bitmap file (*.bmp)|*.bmp|JPEG file (*.jpg)|*.jpg"
                .FileName = ""
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' The image format follows the chosen file's ending regardless of case, so
                    ' "chart.PNG" is saved as PNG. AddExtension with DefaultExt supplies an ending
                    ' when none is typed.
                    If .FileName.EndsWith("png", StringComparison.OrdinalIgnoreCase) Then
                        ChartName.SaveImage(.FileName, DataVisualization.Charting.ChartImageFormat.Png)
                    ElseIf .FileName.EndsWith("bmp", StringComparison.OrdinalIgnoreCase) Then
                        ChartName.SaveImage(.FileName, DataVisualization.Charting.ChartImageFormat.Bmp)
                    ElseIf .FileName.EndsWith("jpg", StringComparison.OrdinalIgnoreCase) Then
                        ChartName.SaveImage(.FileName, DataVisualization.Charting.ChartImageFormat.Jpeg)
                    End If
                    MessageBox.Show("Saved Chart successfully", APP_NAME)
                End If
                .Title = "Save As ..."
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, APP_NAME)
        End Try
    End Sub

    'COPY CHART 
    Private Sub CopyChart(ByVal ChartName As DataVisualization.Charting.Chart)
        Dim bmp As Bitmap
        Dim picStream As New System.IO.MemoryStream

        Try
            ' The chart is rendered as BMP into memory and read back as a Bitmap so it can go on
            ' the clipboard as an image.
            ChartName.SaveImage(picStream, DataVisualization.Charting.ChartImageFormat.Bmp)
            bmp = New Bitmap(picStream)
            ' SetImage: Mono's clipboard holds no image for a Bitmap given to SetDataObject.
            Clipboard.SetImage(bmp)
            MessageBox.Show("Copied Chart successfully", APP_NAME)
        Catch ex As Exception
            MessageBox.Show(ex.Message, APP_NAME)
        End Try
    End Sub

#End Region

End Class
