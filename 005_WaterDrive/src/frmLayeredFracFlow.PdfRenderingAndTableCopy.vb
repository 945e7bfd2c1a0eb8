' Lays out report content on the shared C1 PDF document held in _c1pdf, and copies the form's
' result grids to the clipboard as tab-separated text. Callers render from top to bottom by
' passing a RectangleF cursor into RenderParagraph or the table functions. Each of those draws at
' the cursor, starts a new page when the content would cross the bottom of the page rectangle, and
' returns the cursor moved down past what it drew. RenderResultTable and RenderTable draw a header
' through RenderTableHeader, then one row per semicolon-separated record through RenderTableRow,
' which repeats the header after a page break. AddFooters walks the pages that already exist, so
' it must run once all content is rendered.
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Net.Mail
Imports System.Windows.Forms
Imports C1.C1Pdf
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid

Partial Friend Class frmLayeredFracFlow : Inherits System.Windows.Forms.Form : Implements DocumentInterface

#Region "Renderig Text, tables and other Shapes on PDF Document"

    ''' <summary>
    ''' Returns the printable body: the page rectangle shrunk by 72 points (one inch) on every side,
    ''' so a 612 by 792 point page at the origin yields a body at 72,72 of size 468 by 648.
    ''' </summary>
    Friend Function GetPageRect() As RectangleF
        Dim rc As RectangleF = _c1pdf.PageRectangle
        rc.Inflate(-72, -72)
        Return rc
    End Function

    ''' <summary>
    ''' Draws text word-wrapped to rc.Width at rc's top-left and returns rc placed directly below
    ''' it, ready for the next call; rcPage only supplies the bottom limit and the top to restart at
    ''' on a new page.
    ''' </summary>
    Friend Function RenderParagraph(ByVal text As String, ByVal font As Font, ByVal rcPage As RectangleF, ByVal rc As RectangleF, ByVal outline As Boolean, ByVal linkTarget As Boolean) As RectangleF
        'measure text
        Dim sz As SizeF = _c1pdf.MeasureString(text, font, rc.Width)
        ' Height comes from the measured wrapped text, so the incoming rc.Height is ignored.
        rc.Height = sz.Height

        ' skip to new page if necessary
        If rc.Bottom > rcPage.Bottom Then
            _c1pdf.NewPage()
            rc.Y = rcPage.Top
        End If

        ' render text (and increment rectangle)
        _c1pdf.DrawString(text, font, Brushes.Black, rc)
        ' Outline headings get a rule along their top edge and a level-0 bookmark pointing at
        ' their Y position on the current page.
        If outline Then
            _c1pdf.DrawLine(Pens.Black, rc.X, rc.Y, rc.Right, rc.Y)
            _c1pdf.AddBookmark(text, 0, rc.Y)
        End If
        ' Registers the drawn area as a named target under the paragraph text, so a link elsewhere
        ' must use the exact same string to jump here.
        If linkTarget Then
            _c1pdf.AddTarget(text, rc)
        End If
        rc.Offset(0, rc.Height)
        Return rc
    End Function

    ''' <summary>
    ''' Same as the full overload, with no link target.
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

    ''' <summary>
    ''' Walks every page already in the document, so a page added after this call gets no footer or
    ''' border.
    ''' </summary>
    Private Sub AddFooters()

        ' create some fonts
        Dim font As New Font("Tahoma", 7, FontStyle.Bold)
        Dim fontsm As New Font("Viner Hand ITC", 14, FontStyle.Bold)
        Dim fmtr As New StringFormat()
        fmtr.Alignment = StringAlignment.Far
        Dim fmtc As New StringFormat()
        fmtc.FormatFlags = fmtc.FormatFlags Or StringFormatFlags.DirectionVertical
        fmtc.Alignment = StringAlignment.Center

        ' go to every page and add text and borders
        Dim text As String
        ' Page numbers come from Pages.Count at the time of the call, e.g. the third of five pages
        ' reads "Page 3 of 5".
        For i As Integer = 0 To _c1pdf.Pages.Count - 1
            ' select page (body)
            _c1pdf.CurrentPage = i

            ' get page rectangle
            Dim body As RectangleF = GetPageRect()

            ' footers on the left
            Dim rc As RectangleF = body
            ' The footer band sits 6 points below the body and is 12 points tall, inside the
            ' bottom margin left by GetPageRect.
            rc.Y = body.Bottom + 6
            rc.Height = 12
            Dim rct As RectangleF = body
            rct.X = body.Right + 6


            text = _c1pdf.DocumentInfo.Title
            _c1pdf.DrawString(text, font, Brushes.Gray, rc)

            ' page number
            text = [String].Format("Page {0} of {1}", i + 1, _c1pdf.Pages.Count)
            ' Uses the same rectangle as the title but is right-aligned through fmtr, so title and
            ' page number share one line at opposite ends.
            _c1pdf.DrawString(text, font, Brushes.Silver, rc, fmtr)

            ' Draws the bottom and right edges of the body as a light frame.
            _c1pdf.DrawLine(Pens.Silver, body.Left, body.Bottom, body.Right, body.Bottom)
            _c1pdf.DrawLine(Pens.Silver, body.Right, body.Top, body.Right, body.Bottom)
        Next i
        font.Dispose()
        fontsm.Dispose()
    End Sub

    ''' <summary>
    ''' Smaller-font variant of RenderTable: with ReportFontSize 10 the header uses 7 points and the
    ''' cells 6, against 9 and 8 in RenderTable. Each DataRow element is one record whose values are
    ''' separated by semicolons in the same order as fields.
    ''' </summary>
    Private Function RenderResultTable(ByVal rc As RectangleF, ByVal rcPage As RectangleF, ByVal fields() As String, ByVal DataRow() As String) As RectangleF
        ' build some fonts
        Dim boldFont As New Font(_Shared.ReportFont, _Shared.ReportFontSize - 3, FontStyle.Regular)
        Dim font As New Font(_Shared.ReportFont, _Shared.ReportFontSize - 4, FontStyle.Regular)

        ' render header
        rc = RenderTableHeader(boldFont, rc, fields)

        ' render table
        Dim i As Integer, Record As String
        ' Rows are drawn in array order; each call returns the cursor below its row, possibly on a
        ' new page.
        For i = 0 To DataRow.Length - 1
            Record = DataRow(i)
            rc = RenderTableRow(font, boldFont, rcPage, rc, fields, Record)
        Next

        ' Fonts are released only after every row is drawn, since RenderTableRow uses both, for
        ' the cells and for a repeated header.
        font.Dispose()
        boldFont.Dispose()
        Return rc
    End Function

    ''' <summary>
    ''' Draws a full table at rc and returns the cursor below its last row; layout is identical to
    ''' RenderResultTable, and only the font sizes differ.
    ''' </summary>
    Private Function RenderTable(ByVal rc As RectangleF, ByVal rcPage As RectangleF, ByVal fields() As String, ByVal DataRow() As String) As RectangleF
        ' build some fonts
        Dim boldFont As New Font(_Shared.ReportFont, _Shared.ReportFontSize - 1, FontStyle.Regular)
        Dim font As New Font(_Shared.ReportFont, _Shared.ReportFontSize - 2, FontStyle.Regular)

        ' render header
        rc = RenderTableHeader(boldFont, rc, fields)

        ' render table
        Dim i As Integer, Record As String
        For i = 0 To DataRow.Length - 1
            Record = DataRow(i)
            rc = RenderTableRow(font, boldFont, rcPage, rc, fields, Record)
        Next

        font.Dispose()
        boldFont.Dispose()
        Return rc
    End Function

    ''' <summary>
    ''' Splits rc.Width evenly among the fields, e.g. 468 points over 4 fields gives 117-point
    ''' columns, and makes the header as tall as the tallest wrapped caption so all cells line up.
    ''' No page-break check is made here.
    ''' </summary>
    Private Function RenderTableHeader(ByVal font As Font, ByVal rc As RectangleF, ByVal fields() As String) As RectangleF
        Dim rcCell As RectangleF = rc
        rcCell.Width = rc.Width / fields.Length
        ' Starts at zero so the Max below yields the tallest measured caption.
        rcCell.Height = 0

        ' measure header
        For Each s As String In fields
            Dim sz As SizeF = _c1pdf.MeasureString(s, font, rcCell.Width)
            Dim h As Single = sz.Height
            rcCell.Height = Math.Max(rcCell.Height, h)
        Next

        ' render header
        For Each s As String In fields
            _c1pdf.FillRectangle(Brushes.DarkBlue, rcCell)
            _c1pdf.DrawString(s, font, Brushes.White, rcCell)
            ' Steps right by one column width for the next caption.
            rcCell.Offset(rcCell.Width, 0)
        Next

        ' update rectangle
        rc.Offset(0, rcCell.Height)
        ' Only the vertical position has changed; rc keeps its X and width for the rows below.
        Return rc
    End Function

    ''' <summary>
    ''' Draws one record as a row of bordered cells whose height fits the tallest wrapped value.
    ''' DataRow must split on ';' into at least as many values as there are fields, or the indexing
    ''' below throws; extra values are ignored.
    ''' </summary>
    Private Function RenderTableRow(ByVal font As Font, ByVal hdrFont As Font, ByVal rcPage As RectangleF, ByVal rc As RectangleF, ByVal fields() As String, ByVal DataRow As String) As RectangleF
        Dim i As Integer
        Dim rcCell As RectangleF = rc
        rcCell.Width = rc.Width / fields.Length
        rcCell.Height = 0
        ' Measures with 4 points of padding on each side so values wrap the same way they are
        ' later drawn.
        rcCell.Inflate(-4, 0)

        ' measure row
        For i = 0 To fields.Length - 1
            Dim f As String = DataRow.Split(";"c)(i)
            Dim sz As SizeF = _c1pdf.MeasureString(f, font, rcCell.Width)
            Dim h As Single = sz.Height
            rcCell.Height = Math.Max(rcCell.Height, h)
        Next
        ' Restores the full column width before the borders are drawn.
        rcCell.Inflate(4, 0)

        ' did we get to the bottom of the page?
        If rcCell.Bottom > rcPage.Bottom Then
            _c1pdf.NewPage()
            rc = RenderTableHeader(hdrFont, rcPage, fields)
            rcCell.Y = rc.Y
        End If

        ' build formats and pens
        Dim fmt As New StringFormat()
        fmt.LineAlignment = StringAlignment.Center
        Dim pen As New Pen(Brushes.Gray, 0.1F)

        ' draw values
        Dim d As Double, s() As String = DataRow.Split(";"c)
        For i = 0 To fields.Length - 1
            Dim f As String = s(i)
            ' Values that parse as numbers in the current culture are right-aligned and anything
            ' else is left-aligned, e.g. "1,250.5" is right-aligned under an en-US culture while
            ' "n/a" is left-aligned.
            fmt.Alignment = If(Double.TryParse(f, Globalization.NumberStyles.Any, System.Globalization.CultureInfo.CurrentCulture, d), StringAlignment.Far, StringAlignment.Near)
            ' The border uses the full cell, while the text is drawn inside the 4-point padding.
            _c1pdf.DrawRectangle(pen, rcCell)
            rcCell.Inflate(-4, 0)
            _c1pdf.DrawString(f, font, Brushes.Black, rcCell, fmt)
            rcCell.Inflate(4, 0)
            rcCell.Offset(rcCell.Width, 0)
        Next

        ' update rectangle
        pen.Dispose()
        ' Moves the cursor down by the row height so the next row starts directly underneath.
        rc.Offset(0, rcCell.Height)
        Return rc
    End Function

#End Region 'Lower Level Renderig functions

    'Copy Data Table Events
    Private Sub btnCopyFFlowCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyFFlowCalc.Click
        ' Builds the relative-permeability grid as tab-separated text, one line per grid row, for
        ' pasting into a spreadsheet.
        Dim RwIndx As Integer
        Dim ColIndx As Integer
        Dim myStr As String = ""

        Try
            For ColIndx = 0 To (gridRelPerm.Cols.Count - 1)
                ' Columns are separated by tabs, and the last column ends the line.
                If ColIndx < gridRelPerm.Cols.Count - 1 Then
                    ' Multi-line captions are flattened so each header stays on a single pasted
                    ' line.
                    myStr &= gridRelPerm(0, ColIndx).Replace(vbNewLine, " ") & vbTab
                ElseIf ColIndx = gridRelPerm.Cols.Count - 1 Then
                    myStr &= gridRelPerm(0, ColIndx).Replace(vbNewLine, " ") & vbNewLine
                End If
            Next

            ' Turns the header's closing newline into a space and appends a single newline, so the
            ' header line ends with a trailing space.
            myStr = myStr.Replace(vbNewLine, " ") & vbNewLine

            ' Data starts at row 1 because row 0 holds the captions already written.
            For RwIndx = 1 To gridRelPerm.Rows.Count - 1
                For ColIndx = 0 To (gridRelPerm.Cols.Count - 1)
                    If ColIndx < gridRelPerm.Cols.Count - 1 Then
                        myStr &= gridRelPerm(RwIndx, ColIndx) & vbTab
                    ElseIf ColIndx = gridRelPerm.Cols.Count - 1 Then
                        myStr &= gridRelPerm(RwIndx, ColIndx) & vbNewLine
                    End If
                Next
            Next

            ' Passing True keeps the text on the clipboard after the application exits.
            Clipboard.SetDataObject(myStr, True)
            MsgBox("Table data copied to clipboard successfully", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, APP_NAME)
        Catch ex As Exception
            ' Any failure while reading cells or writing to the clipboard is shown in a message
            ' box in place of the success message.
            MsgBox(ex.Message, MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, APP_NAME)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Same tab-separated export as the relative-permeability copy, applied to gridWelge.
    ''' </summary>
    Private Sub btnCopyWelgeCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyWelgeCalc.Click
        Dim RwIndx As Integer
        Dim ColIndx As Integer
        Dim myStr As String = ""

        Try
            For ColIndx = 0 To (gridWelge.Cols.Count - 1)
                If ColIndx < gridWelge.Cols.Count - 1 Then
                    myStr &= gridWelge(0, ColIndx).Replace(vbNewLine, " ") & vbTab
                ElseIf ColIndx = gridWelge.Cols.Count - 1 Then
                    myStr &= gridWelge(0, ColIndx).Replace(vbNewLine, " ") & vbNewLine
                End If
            Next

            ' Same header-line ending as in the other copy handlers.
            myStr = myStr.Replace(vbNewLine, " ") & vbNewLine

            For RwIndx = 1 To gridWelge.Rows.Count - 1
                For ColIndx = 0 To (gridWelge.Cols.Count - 1)
                    If ColIndx < gridWelge.Cols.Count - 1 Then
                        myStr &= gridWelge(RwIndx, ColIndx) & vbTab
                    ElseIf ColIndx = gridWelge.Cols.Count - 1 Then
                        myStr &= gridWelge(RwIndx, ColIndx) & vbNewLine
                    End If
                Next
            Next

            Clipboard.SetDataObject(myStr, True)
            MsgBox("Table data copied to clipboard successfully", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, APP_NAME)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, APP_NAME)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Same tab-separated export, applied to gridPLTTable.
    ''' </summary>
    Private Sub btnCopyPLTCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyPLTCalc.Click
        Dim RwIndx As Integer
        Dim ColIndx As Integer
        Dim myStr As String = ""

        Try
            For ColIndx = 0 To (gridPLTTable.Cols.Count - 1)
                If ColIndx < gridPLTTable.Cols.Count - 1 Then
                    myStr &= gridPLTTable(0, ColIndx).Replace(vbNewLine, " ") & vbTab
                ElseIf ColIndx = gridPLTTable.Cols.Count - 1 Then
                    myStr &= gridPLTTable(0, ColIndx).Replace(vbNewLine, " ") & vbNewLine
                End If
            Next

            myStr = myStr.Replace(vbNewLine, " ") & vbNewLine

            ' Rows after the caption row, each ending with a newline.
            For RwIndx = 1 To gridPLTTable.Rows.Count - 1
                For ColIndx = 0 To (gridPLTTable.Cols.Count - 1)
                    If ColIndx < gridPLTTable.Cols.Count - 1 Then
                        myStr &= gridPLTTable(RwIndx, ColIndx) & vbTab
                    ElseIf ColIndx = gridPLTTable.Cols.Count - 1 Then
                        myStr &= gridPLTTable(RwIndx, ColIndx) & vbNewLine
                    End If
                Next
            Next

            Clipboard.SetDataObject(myStr, True)
            MsgBox("Table data copied to clipboard successfully", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, APP_NAME)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, APP_NAME)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Same tab-separated export, applied to gridHistoryCalc.
    ''' </summary>
    Private Sub btnCopyHistCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyHistCalc.Click
        Dim RwIndx As Integer
        Dim ColIndx As Integer
        Dim myStr As String = ""

        Try
            For ColIndx = 0 To (gridHistoryCalc.Cols.Count - 1)
                If ColIndx < gridHistoryCalc.Cols.Count - 1 Then
                    myStr &= gridHistoryCalc(0, ColIndx).Replace(vbNewLine, " ") & vbTab
                ElseIf ColIndx = gridHistoryCalc.Cols.Count - 1 Then
                    myStr &= gridHistoryCalc(0, ColIndx).Replace(vbNewLine, " ") & vbNewLine
                End If
            Next

            myStr = myStr.Replace(vbNewLine, " ") & vbNewLine

            For RwIndx = 1 To gridHistoryCalc.Rows.Count - 1
                For ColIndx = 0 To (gridHistoryCalc.Cols.Count - 1)
                    If ColIndx < gridHistoryCalc.Cols.Count - 1 Then
                        myStr &= gridHistoryCalc(RwIndx, ColIndx) & vbTab
                    ElseIf ColIndx = gridHistoryCalc.Cols.Count - 1 Then
                        myStr &= gridHistoryCalc(RwIndx, ColIndx) & vbNewLine
                    End If
                Next
            Next

            Clipboard.SetDataObject(myStr, True)
            MsgBox("Table data copied to clipboard successfully", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, APP_NAME)
        Catch ex As Exception
            ' Errors are shown rather than rethrown, so a failed copy leaves the form usable.
            MsgBox(ex.Message, MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, APP_NAME)
        Finally
        End Try
    End Sub

End Class
