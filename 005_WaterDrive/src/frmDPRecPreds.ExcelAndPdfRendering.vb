' Exports the water-drive prediction form to an Excel workbook and supplies the drawing helpers
' that lay out a paged PDF report. The Excel handler copies input fields, grid cells and chart
' images into three sheets, then saves the book to the path the user picks. The PDF helpers share
' one running rectangle: each render call draws at the rectangle it receives and returns it moved
' down, so callers chain calls and the next item lands below the last. RenderParagraph and
' RenderTableRow start a new page when the next block would cross the page bottom. AddFooters
' revisits every page afterwards, so it must run once all content has been rendered.
Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Math
Imports System.Windows.Forms
Imports System.Globalization
Imports C1.C1Excel
Imports System.Drawing.Printing
Imports System.Windows.Forms.DataVisualization
Imports C1.C1Pdf

Partial Friend Class frmDPRecPreds
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' Builds a three-sheet workbook from the form's current inputs, grids and charts, then writes
    ''' it to the chosen file. Nothing is written if the dialog is cancelled. Any exception is shown
    ''' in a message box under the form's caption, and the Finally block restores the cursor and
    ''' disposes every image and stream gathered in parts.
    ''' </summary>
    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        Dim k As Integer
        Dim CurCulture As IFormatProvider
        ' The fixed en-US culture and these number styles are used only to parse the two Corey
        ' exponents, so a period is read as the decimal point whatever the machine's regional
        ' settings.
        CurCulture = CultureInfo.CreateSpecificCulture("en-US")
        Dim Styles As NumberStyles = NumberStyles.AllowLeadingWhite Or NumberStyles.AllowTrailingWhite Or NumberStyles.AllowLeadingSign Or NumberStyles.AllowTrailingSign Or NumberStyles.AllowDecimalPoint Or NumberStyles.AllowThousands Or NumberStyles.AllowExponent
        Dim j As Integer
        Dim image As Drawing.Bitmap
        ' Each chart bitmap and the memory stream it was built from are collected here and
        ' disposed only in Finally. GDI+ needs a bitmap's source stream to stay open for the
        ' bitmap's lifetime, and the pictures must stay valid until XLBook.Save has written them.
        Dim parts As New System.Collections.Generic.List(Of IDisposable)

        Try
            With sdlgTextFile
                .Title = "Save Microsoft Excel Report As ..."
                .AddExtension = True
                .CheckPathExists = True
                .CreatePrompt = False
                ' The dialog object is shared with other exports, so its title is set here and put
                ' back to "Save As ..." after the save.
                .OverwritePrompt = False
                .ValidateNames = True
                .DefaultExt = "xls"
                .Filter = "Microsoft Excel Report (*.xls)|*.xls"
                .FileName = ""

                Dim a As Integer
                Dim bloRes As Boolean

                bloRes = .ShowDialog = Windows.Forms.DialogResult.OK
                If bloRes = True Then
                    Me.Cursor = Cursors.WaitCursor

                    Dim StreamRecovery As System.IO.MemoryStream
                    Dim StreamSimpleProfile As System.IO.MemoryStream
                    Dim StreamEWORRecovery As System.IO.MemoryStream
                    Dim StreamExtendedProfile As System.IO.MemoryStream

                    Dim xlPicture As XLPictureShape

                    ' Create new 3 "sheet" workbook
                    '##################################
                    Dim XLBook As New C1XLBook()
                    Dim XLSheet1 As XLSheet
                    Dim XLSheet2 As XLSheet
                    Dim XLSheet3 As XLSheet
                    Dim XLstyle As XLStyle

                    ' Sheets(1) and Sheets(2) are read below, so the book must hold three sheets
                    ' after these two additions.
                    For k = 1 To 2
                        XLBook.Sheets.Add()
                    Next

                    Me.Cursor = Cursors.WaitCursor
                    ' Write data into the first "sheet" of the XLS file
                    '##################################################

                    XLSheet1 = XLBook.Sheets(0)
                    XLSheet2 = XLBook.Sheets(1)
                    XLSheet3 = XLBook.Sheets(2)

                    XLstyle = New XLStyle(XLBook)
                    XLstyle.BorderBottom = XLLineStyleEnum.Medium
                    XLstyle.AlignHorz = XLAlignHorzEnum.Left

                    XLSheet1.Name = "Input Data"
                    ' Labels go in column 2 and their values in column 3, one pair per row. Row 18
                    ' is left empty to separate the fluid properties from the STOOIP and Qi rows.
                    XLSheet1(2, 2).Value = "File name"
                    XLSheet1(2, 3).Value = DPFileName

                    XLSheet1(4, 2).Value = lblUo.Text
                    XLSheet1(4, 3).Value = txtUo.Text
                    XLSheet1(5, 2).Value = lblUw.Text
                    XLSheet1(5, 3).Value = txtUw.Text
                    XLSheet1(6, 2).Value = lblkro.Text
                    XLSheet1(6, 3).Value = txtkro.Text
                    XLSheet1(7, 2).Value = lblkrw.Text
                    XLSheet1(7, 3).Value = txtkrw.Text
                    XLSheet1(8, 2).Value = lblCoreyNo.Text
                    ' The Corey exponents are written as numbers. All other inputs are copied as
                    ' their raw text, so Excel shows them as text cells.
                    XLSheet1(8, 3).Value = Double.Parse(txtCoreyNo.Text, Styles, CurC)
                    XLSheet1(9, 2).Value = lblCoreyNw.Text
                    XLSheet1(9, 3).Value = Double.Parse(txtCoreyNw.Text, Styles, CurC)
                    XLSheet1(10, 2).Value = lblMobility.Text
                    XLSheet1(10, 3).Value = txtMobility.Text
                    XLSheet1(11, 2).Value = lblDykstra.Text
                    XLSheet1(11, 3).Value = txtDykstra.Text

                    XLSheet1(12, 2).Value = lblPorosity.Text
                    XLSheet1(12, 3).Value = txtPorosity.Text

                    XLSheet1(13, 2).Value = lblSor.Text
                    XLSheet1(13, 3).Value = txtSor.Text

                    XLSheet1(14, 2).Value = lblSwc.Text
                    XLSheet1(14, 3).Value = txtSwc.Text

                    XLSheet1(15, 2).Value = lblSg.Text
                    XLSheet1(15, 3).Value = txtSg.Text

                    XLSheet1(16, 2).Value = lblBo.Text
                    XLSheet1(16, 3).Value = txtBo.Text

                    XLSheet1(17, 2).Value = lblBw.Text
                    XLSheet1(17, 3).Value = txtBw.Text

                    XLSheet1(19, 2).Value = lblSTOOIP.Text
                    XLSheet1(19, 3).Value = txtSTOOIP.Text

                    XLSheet1(20, 2).Value = lblQi.Text
                    XLSheet1(20, 3).Value = txtQi.Text

                    'Setup the Report
                    '################
                    XLSheet1(22, 2).Value = "Prediction Setup"
                    XLSheet1(22, 2).Style = XLstyle
                    XLSheet1(23, 2).Value = lblSStartDate.Text
                    XLSheet1(23, 3).Value = dtSStartDate.Text
                    XLSheet1(24, 2).Value = lblSEndDate.Text
                    XLSheet1(24, 3).Value = dtSEndDate.Text
                    XLSheet1(25, 2).Value = lblReport.Text
                    XLSheet1(25, 3).Value = cboReport.Text

                    XLSheet1(4, 5).Value = lblMethod.Text
                    XLSheet1(4, 6).Value = lstMethod.Text


                    'Rel. Perm.
                    '##########
                    If NoPoints > 0 Then

                        ' Row 0 of the relative permeability grid holds the headers. Their line
                        ' breaks are replaced with spaces so each header stays on one line in its
                        ' cell.
                        XLSheet1(6, 5).Value = gridRelPerms(0, 0).Replace(vbCrLf, " ")
                        XLSheet1(6, 6).Value = gridRelPerms(0, 1).Replace(vbCrLf, " ")
                        XLSheet1(6, 7).Value = gridRelPerms(0, 2).Replace(vbCrLf, " ")
                        ' Data rows 1 to NoPoints go to sheet rows 7 onward and are parsed with
                        ' the current culture. For example, NoPoints = 3 fills rows 7 to 9. A cell
                        ' that does not parse throws and ends up in the Catch block.
                        For a = 1 To NoPoints
                            XLSheet1(6 + a, 5).Value = Double.Parse(gridRelPerms(a, 0))
                            XLSheet1(6 + a, 6).Value = Double.Parse(gridRelPerms(a, 1))
                            XLSheet1(6 + a, 7).Value = Double.Parse(gridRelPerms(a, 2))
                        Next a
                    End If

                    'Draw Chart2
                    StreamRecovery = New MemoryStream()
                    ' The chart is rendered as a PNG into memory and loaded back as a bitmap for
                    ' the picture shape. No temporary file is used.
                    chartRelPerm.SaveImage(StreamRecovery, DataVisualization.Charting.ChartImageFormat.Png)
                    image = New Bitmap(StreamRecovery)
                    parts.Add(image)
                    parts.Add(StreamRecovery)
                    xlPicture = New XLPictureShape(image)
                    ' The relative permeability chart is anchored at row 6, column 10, to the
                    ' right of the three table columns.
                    XLSheet1(6, 10).Value = xlPicture


                    XLSheet1.Columns(1).Width = 390
                    XLSheet1.Columns(4).Width = 390


                    'Write the Simple Method Report
                    '______________________________
                    XLSheet2.Name = "Simple Method"

                    XLSheet2(2, 2).Value = lblBreakthoughTime.Text
                    XLSheet2(2, 3).Value = txtBreakthoughTime.Text

                    ' The whole SWOR recovery grid, header row included, is copied as text
                    ' starting at column 5. The simple profile grid starts at column 8, so a
                    ' recovery grid wider than three columns would have its extra cells
                    ' overwritten.
                    For a = 0 To gridSWORRecovery.Rows.Count - 1
                        For j = 0 To gridSWORRecovery.Cols.Count - 1
                            XLSheet2(2 + a, 5 + j).Value = gridSWORRecovery(a, j).Replace(vbCrLf, " ")
                        Next
                    Next

                    For a = 0 To gridSimpleProfile.Rows.Count - 1
                        For j = 0 To gridSimpleProfile.Cols.Count - 1
                            XLSheet2(2 + a, 8 + j).Value = gridSimpleProfile(a, j).Replace(vbCrLf, " ")
                        Next
                    Next

                    StreamRecovery = New MemoryStream()
                    chartSWORRecovery.SaveImage(StreamRecovery, DataVisualization.Charting.ChartImageFormat.Png)
                    image = New Bitmap(StreamRecovery)
                    parts.Add(image)
                    parts.Add(StreamRecovery)
                    xlPicture = New XLPictureShape(image)
                    ' The two charts are placed side by side at columns 19 and 26, past both
                    ' tables.
                    XLSheet2(2, 19).Value = xlPicture

                    StreamSimpleProfile = New MemoryStream()
                    chartSimpleProfile.SaveImage(StreamSimpleProfile, DataVisualization.Charting.ChartImageFormat.Png)
                    image = New Bitmap(StreamSimpleProfile)
                    parts.Add(image)
                    parts.Add(StreamSimpleProfile)
                    xlPicture = New XLPictureShape(image)
                    XLSheet2(2, 26).Value = xlPicture

                    XLSheet2.Columns(1).Width = 390
                    XLSheet2.Columns(4).Width = 390
                    XLSheet2.Columns(7).Width = 390

                    'Write the Extended Method Report
                    '______________________________
                    XLSheet3.Name = "Extended Method"

                    XLSheet3(2, 2).Value = lblBreakthoughTime3.Text
                    XLSheet3(2, 3).Value = txtBreakthoughTime3.Text

                    ' The extended method sheet uses the same layout as the simple one: recovery
                    ' grid from column 5, profile grid from column 8, and charts at columns 19 and
                    ' 26.
                    For a = 0 To gridEWORRecovery.Rows.Count - 1
                        For j = 0 To gridEWORRecovery.Cols.Count - 1
                            XLSheet3(2 + a, 5 + j).Value = gridEWORRecovery(a, j).Replace(vbCrLf, " ")
                        Next
                    Next

                    For a = 0 To gridExtendedProfile.Rows.Count - 1
                        For j = 0 To gridExtendedProfile.Cols.Count - 1
                            XLSheet3(2 + a, 8 + j).Value = gridExtendedProfile(a, j).Replace(vbCrLf, " ")
                        Next
                    Next

                    StreamEWORRecovery = New MemoryStream()
                    chartEWORRecovery.SaveImage(StreamEWORRecovery, DataVisualization.Charting.ChartImageFormat.Png)
                    image = New Bitmap(StreamEWORRecovery)
                    parts.Add(image)
                    parts.Add(StreamEWORRecovery)
                    xlPicture = New XLPictureShape(image)
                    XLSheet3(2, 19).Value = xlPicture

                    StreamExtendedProfile = New MemoryStream()
                    chartExtendedProfile.SaveImage(StreamExtendedProfile, DataVisualization.Charting.ChartImageFormat.Png)
                    image = New Bitmap(StreamExtendedProfile)
                    parts.Add(image)
                    parts.Add(StreamExtendedProfile)
                    xlPicture = New XLPictureShape(image)
                    XLSheet3(2, 26).Value = xlPicture

                    XLSheet3.Columns(1).Width = 390
                    XLSheet3.Columns(4).Width = 390
                    XLSheet3.Columns(7).Width = 390

                    Me.Cursor = Cursors.Default

                    ' Saving happens inside the Try, so a locked or unwritable file is reported
                    ' through the Catch block. The bitmaps are still alive at this point because
                    ' disposal waits for Finally.
                    XLBook.Save(.FileName)
                    MessageBox.Show("Microsoft Excel Report saved successfully", APP_NAME)
                End If
                .Title = "Save As ..."
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text)
        Finally
            Me.Cursor = Cursors.Default
            For Each part As IDisposable In parts
                part.Dispose()
            Next
        End Try

    End Sub

    ''' <summary>
    ''' Copies the saved marker styles, series colours and shadow offset from application settings
    ''' into the form's fields, so later chart drawing uses the user's stored choices.
    ''' </summary>
    Private Sub Setup_ChartSeriesOptions()
        SelectMarkerOilRate = My.Settings.MarkerOilRate
        SelectMarkerWaterRate = My.Settings.MarkerWaterRate
        SelectMarkerWatInjRate = My.Settings.MarkerWatInjRate
        SelectMarkerWatercut = My.Settings.MarkerWatercut
        SelectMarkerWOR = My.Settings.MarkerWOR
        SelectMarkerkro = My.Settings.Markerkro
        SelectMarkerkrw = My.Settings.Markerkrw
        SelectMarkerfw = My.Settings.Markerfw
        SelectMarkerWelgeSL = My.Settings.MarkerWelgeSL

        SelectColorOilRate = My.Settings.ColorOilRate
        SelectColorWaterRate = My.Settings.ColorWaterRate
        SelectColorWatInjRate = My.Settings.ColorWatInjRate
        SelectColorWatercut = My.Settings.ColorWatercut
        SelectColorWOR = My.Settings.ColorWOR
        SelectColorkro = My.Settings.Colorkro
        SelectColorkrw = My.Settings.Colorkrw
        SelectColorfw = My.Settings.Colorfw
        SelectColorWelgeSL = My.Settings.ColorWelgeSL

        SeriesShadowOffset = My.Settings.SeriesShadowOffset

    End Sub

    ''' <summary>
    ''' Only rdoRelPerm1's event is handled. Unchecking it when rdoRelPerm2 is selected still raises
    ''' this event, which reaches the ElseIf branch. RelPermInput 1 shows the Corey tab and 2 shows
    ''' the table tab. If neither button is checked, nothing changes.
    ''' </summary>
    Private Sub rdoRelPerm1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoRelPerm1.CheckedChanged
        If rdoRelPerm1.Checked Then
            RelPermInput = 1
            TabRelPermCorey.Visible = True
            TabRelPermTable.Visible = False
        ElseIf rdoRelPerm2.Checked Then
            RelPermInput = 2
            TabRelPermCorey.Visible = False
            TabRelPermTable.Visible = True
        End If
    End Sub

#Region " Drawing Functions "

    ''' <summary>
    ''' Returns the printable area as the page rectangle shrunk by 72 points on every side. For
    ''' example, a 612 by 792 point page gives a 468 by 648 area starting at (72, 72).
    ''' </summary>
    Friend Function GetPageRect() As System.Drawing.RectangleF
        Dim rc As RectangleF = _c1pdf.PageRectangle
        rc.Inflate(-72, -72)
        Return rc
    End Function

    ''' <summary>
    ''' Measures the text wrapped to rc's width and sets rc's height to match. If the block would
    ''' cross rcPage's bottom, it starts a new page at the top. It then draws the text and returns
    ''' rc moved down by that height. Text taller than a whole page is still drawn in one piece.
    ''' </summary>
    Friend Function RenderParagraph(ByVal text As String, ByVal font As Font, ByVal rcPage As RectangleF, ByVal rc As RectangleF, ByVal outline As Boolean, ByVal linkTarget As Boolean) As RectangleF
        Dim sz As SizeF = _c1pdf.MeasureString(text, font, rc.Width)
        rc.Height = sz.Height
        ' check page overflow
        If rc.Bottom > rcPage.Bottom Then
            ' start a new page
            _c1pdf.NewPage()
            rc.Y = rcPage.Top
        End If
        ' render text
        _c1pdf.DrawString(text, font, Brushes.Black, rc)
        ' show bookmark in outline
        If outline Then
            ' An outlined paragraph gets a rule along its top edge and a level-0 bookmark at its
            ' vertical position on the current page.
            _c1pdf.DrawLine(Pens.Black, rc.X, rc.Y, rc.Right, rc.Y)
            _c1pdf.AddBookmark(text, 0, rc.Y)
        End If
        ' add link target if requested
        If linkTarget Then
            ' The paragraph's text doubles as the link target name, so other links can refer to
            ' this heading by the same string.
            _c1pdf.AddTarget(text, rc)
        End If
        ' advance rectangle
        rc.Offset(0, rc.Height)
        ' done
        Return rc
    End Function

    Friend Function RenderParagraph(ByVal text As String, ByVal font As Font, ByVal rcPage As RectangleF, ByVal rc As RectangleF, ByVal outline As Boolean) As RectangleF
        Return RenderParagraph(text, font, rcPage, rc, outline, False)
    End Function

    Friend Function RenderParagraph(ByVal text As String, ByVal font As Font, ByVal rcPage As RectangleF, ByVal rc As RectangleF) As RectangleF
        ' render paragraph with default options
        Return RenderParagraph(text, font, rcPage, rc, False, False)
    End Function

    ''' <summary>
    ''' Draws every page's footer after the content exists, by switching CurrentPage to each page in
    ''' turn. The footer band sits 6 points below the content area and is 12 points tall. The
    ''' document title is drawn at its left and "Page n of total" right-aligned at its right.
    ''' </summary>
    Private Sub AddFooters()
        ' configure fonts
        Dim fntFooter As New Font("Tahoma", 7, FontStyle.Bold)
        Dim fntTitle As New Font("Viner Hand ITC", 14, FontStyle.Bold)
        ' configure alignment
        Dim sf As New StringFormat
        sf.Alignment = StringAlignment.Far
        Dim sfVert As New StringFormat
        sfVert.FormatFlags = sfVert.FormatFlags Or StringFormatFlags.DirectionVertical
        sfVert.Alignment = StringAlignment.Center

        Dim i As Integer
        For i = 0 To _c1pdf.Pages.Count - 1
            ' go to next page
            _c1pdf.CurrentPage = i
            ' get page rectangle
            Dim rcPage As RectangleF = GetPageRect()
            ' calculate rectangles
            Dim rcFooter As RectangleF = rcPage
            rcFooter.Y = rcFooter.Bottom + 6
            rcFooter.Height = 12
            Dim rcBand As RectangleF = rcPage
            rcBand.X = rcPage.Right + 6
            ' create footer text
            Dim text As String = _c1pdf.DocumentInfo.Title

            ' render footer text
            _c1pdf.DrawString(text, fntFooter, Brushes.Gray, rcFooter)
            ' The total comes from the page count at the time of the call, so pages added later
            ' would not be counted.
            text = String.Format("Page {0} of {1}", i + 1, _c1pdf.Pages.Count)
            _c1pdf.DrawString(text, fntFooter, Brushes.Silver, rcFooter, sf)
            ' render footer rule
            _c1pdf.DrawLine(Pens.Silver, rcPage.Left, rcPage.Bottom, rcPage.Right, rcPage.Bottom)
            _c1pdf.DrawLine(Pens.Silver, rcPage.Right, rcPage.Top, rcPage.Right, rcPage.Bottom)
        Next i
        fntFooter.Dispose()
        fntTitle.Dispose()
    End Sub

    ''' <summary>
    ''' Renders a header and then one row per DataRow entry, using fonts 3 and 4 points below
    ''' ReportFontSize. For example, size 12 gives 9 for the header and 8 for the body. It differs
    ''' from RenderTable only in these smaller sizes.
    ''' </summary>
    Private Function RenderResultTable(ByVal rc As RectangleF, ByVal rcPage As RectangleF, ByVal fields() As String, ByVal DataRow() As String) As RectangleF
        ' configure fonts
        Dim hdrFont As New Font(ReportFont, ReportFontSize - 3, FontStyle.Regular)
        Dim font As New Font(ReportFont, ReportFontSize - 4, FontStyle.Regular)
        ' render table header
        rc = RenderTableHeader(hdrFont, rc, fields)
        ' render table body
        Dim row As String
        Dim i As Integer
        ' An empty DataRow array renders the header alone. Each row receives hdrFont so the header
        ' can be repeated after a page break.
        For i = 0 To DataRow.Length - 1
            row = DataRow(i)
            rc = RenderTableRow(font, hdrFont, rcPage, rc, fields, row)
        Next i
        hdrFont.Dispose()
        font.Dispose()
        ' done
        Return rc
    End Function

    ''' <summary>
    ''' Same flow as RenderResultTable but with fonts 1 and 2 points below ReportFontSize. For
    ''' example, size 12 gives 11 for the header and 10 for the body.
    ''' </summary>
    Private Function RenderTable(ByVal rc As RectangleF, ByVal rcPage As RectangleF, ByVal fields() As String, ByVal DataRow() As String) As RectangleF
        ' configure fonts
        Dim hdrFont As New Font(ReportFont, ReportFontSize - 1, FontStyle.Regular)
        Dim font As New Font(ReportFont, ReportFontSize - 2, FontStyle.Regular)
        ' render table header
        rc = RenderTableHeader(hdrFont, rc, fields)
        ' render table body
        Dim Row As String
        Dim i As Integer
        For i = 0 To DataRow.Length - 1
            Row = DataRow(i)
            rc = RenderTableRow(font, hdrFont, rcPage, rc, fields, Row)
        Next i
        hdrFont.Dispose()
        font.Dispose()
        ' done
        Return rc
    End Function

    ''' <summary>
    ''' Splits rc's width evenly among the fields. The header height is the tallest field text
    ''' measured at that column width. Each cell is filled dark blue with white text, and rc is
    ''' returned moved down by the header height. No page overflow check is made here.
    ''' </summary>
    Private Function RenderTableHeader(ByVal font As Font, ByVal rc As RectangleF, ByVal fields() As String) As RectangleF
        ' get cell rectangle
        Dim rcCell As RectangleF = rc
        rcCell.Width = rc.Width / fields.Length
        rcCell.Height = 0
        ' calculate maximum cell height
        Dim text As String
        For Each text In fields
            Dim sz As SizeF = _c1pdf.MeasureString(text, font, rcCell.Width)
            rcCell.Height = Math.Max(rcCell.Height, sz.Height)
        Next
        ' render table header cells
        For Each text In fields
            _c1pdf.FillRectangle(Brushes.DarkBlue, rcCell)
            _c1pdf.DrawString(text, font, Brushes.White, rcCell)
            rcCell.Offset(rcCell.Width, 0)
        Next
        ' advance rectangle
        rc.Offset(0, rcCell.Height)
        ' done
        Return rc
    End Function

    ''' <summary>
    ''' The row height is the tallest cell of the row measured in the body font, 4 points narrower
    ''' each side.
    ''' </summary>
    Private Function RenderTableRow(ByVal font As Font, ByVal hdrFont As Font, ByVal rcPage As RectangleF, ByVal rc As RectangleF, ByVal fields() As String, ByVal DataRow As String) As RectangleF
        'draw a row of text
        Dim Field, Data() As String
        Dim i As Integer
        Dim Number As Double

        Dim rcCell As RectangleF = rc
        rcCell.Width = rc.Width / fields.Length
        rcCell.Height = 0
        ' Narrowing by 4 on each side measures text at the width it is drawn with. For example, a
        ' 468 point table with 3 fields has 156 point cells measured at 148. The following Inflate
        ' restores the full width for borders and offsets.
        rcCell.Inflate(-4, 0)

        ' calculate maximum cell height
        Dim text As String
        For Each text In fields
            Dim sz As SizeF = _c1pdf.MeasureString(DataRow.Split(";")(i), font, rcCell.Width)
            rcCell.Height = Math.Max(rcCell.Height, sz.Height)
            i += 1
        Next
        rcCell.Inflate(4, 0)
        ' check page overflow
        If rcCell.Bottom > rcPage.Bottom Then
            ' start a new page (and repeat column headers)
            _c1pdf.NewPage()
            ' On overflow the header is redrawn at the top of the new page, and the row starts
            ' just below it. The returned rc then advances from the new header's bottom rather
            ' than from the previous page.
            rc = RenderTableHeader(hdrFont, rcPage, fields)
            rcCell.Y = rc.Y
        End If

        ' render table cells and borders
        Dim sf As New StringFormat
        sf.LineAlignment = StringAlignment.Center
        Dim pen As New Pen(Brushes.Gray, 0.1)
        Data = DataRow.Split(";")

        For i = 0 To fields.Length - 1
            Field = Data(i)
            ' Cells that parse as a number in the current culture are right-aligned, and all
            ' others left-aligned. Text is always vertically centred in the cell.
            If Double.TryParse(Field, NumberStyles.Any, System.Globalization.CultureInfo.CurrentCulture, Number) = True Then
                sf.Alignment = StringAlignment.Far
            Else
                sf.Alignment = StringAlignment.Near
            End If

            ' draw the cell
            _c1pdf.DrawRectangle(pen, rcCell)
            ' The border uses the full cell, while the text is inset 4 points each side and then
            ' restored before moving to the next column.
            rcCell.Inflate(-4, 0)
            _c1pdf.DrawString(Field, font, Brushes.Black, rcCell, sf)
            rcCell.Inflate(4, 0)
            rcCell.Offset(rcCell.Width, 0)
        Next
        pen.Dispose()

        ' advance rectangle
        rc.Offset(0, rcCell.Height)
        ' done
        Return rc
    End Function
#End Region

End Class
