Imports C1.C1Pdf

Partial Public Class frmProfile
    Inherits C1.Win.C1Ribbon.C1RibbonForm

#Region "Rendering tables and footers on the PDF document"

    ''' <summary>
    ''' The page less a one-inch (72 point) margin on each side.
    ''' </summary>
    Friend Function GetPageRect() As RectangleF
        Dim rc As RectangleF = _c1pdf.PageRectangle
        rc.Inflate(-72, -72)
        Return rc
    End Function

    ''' <summary>
    ''' Runs after all content is drawn, because "Page i of n" needs the final page count: it goes
    ''' back to every page and draws the title, the page number and the body's edges.
    ''' </summary>
    Private Sub AddFooters()
        Dim font As New Font("Tahoma", 7, FontStyle.Bold)
        Dim fmtr As New StringFormat()
        fmtr.Alignment = StringAlignment.Far

        For i As Integer = 0 To _c1pdf.Pages.Count - 1
            _c1pdf.CurrentPage = i
            Dim body As RectangleF = GetPageRect()
            Dim rc As RectangleF = body
            rc.Y = body.Bottom + 6
            rc.Height = 12

            _c1pdf.DrawString(_c1pdf.DocumentInfo.Title, font, Brushes.Gray, rc)
            _c1pdf.DrawString(String.Format("Page {0} of {1}", i + 1, _c1pdf.Pages.Count), font, Brushes.Silver, rc, fmtr)

            _c1pdf.DrawLine(Pens.Silver, body.Left, body.Bottom, body.Right, body.Bottom)
            _c1pdf.DrawLine(Pens.Silver, body.Right, body.Top, body.Right, body.Bottom)
        Next i
    End Sub

    ''' <summary>
    ''' Input tables: each DataRow element is one row, its cells separated by commas.
    ''' </summary>
    Private Function RenderTable(ByVal rc As RectangleF, ByVal rcPage As RectangleF, ByVal fields() As String, ByVal DataRow() As String) As RectangleF
        Return RenderRows(rc, rcPage, fields, DataRow, 1, ","c)
    End Function

    ''' <summary>
    ''' The result table: two points smaller than RenderTable to fit its 24 columns, cells separated
    ''' by semicolons.
    ''' </summary>
    Private Function RenderResultTable(ByVal rc As RectangleF, ByVal rcPage As RectangleF, ByVal fields() As String, ByVal DataRow() As String) As RectangleF
        Return RenderRows(rc, rcPage, fields, DataRow, 3, ";"c)
    End Function

    ''' <summary>
    ''' Draws the header, then one row per DataRow element, with the header repeated at the top of
    ''' each new page. The fonts are the report font less sizeDown (header) and sizeDown + 1
    ''' (cells), never below 4 points.
    ''' </summary>
    Private Function RenderRows(ByVal rc As RectangleF, ByVal rcPage As RectangleF, ByVal fields() As String, ByVal DataRow() As String, ByVal sizeDown As Single, ByVal separator As Char) As RectangleF
        Dim boldFont As New Font(ReportFont, Math.Max(4, ReportFontSize - sizeDown), FontStyle.Regular)
        Dim font As New Font(ReportFont, Math.Max(4, ReportFontSize - sizeDown - 1), FontStyle.Regular)

        rc = RenderTableHeader(boldFont, rc, fields)
        For Each record As String In DataRow
            rc = RenderTableRow(font, boldFont, rcPage, rc, fields, record, separator)
        Next
        Return rc
    End Function

    Private Function RenderTableHeader(ByVal font As Font, ByVal rc As RectangleF, ByVal fields() As String) As RectangleF
        Dim rcCell As RectangleF = rc
        rcCell.Width = rc.Width / fields.Length
        rcCell.Height = 0

        For Each s As String In fields
            rcCell.Height = Math.Max(rcCell.Height, _c1pdf.MeasureString(s, font, rcCell.Width).Height)
        Next

        For Each s As String In fields
            _c1pdf.FillRectangle(Brushes.DarkBlue, rcCell)
            _c1pdf.DrawString(s, font, Brushes.White, rcCell)
            rcCell.Offset(rcCell.Width, 0)
        Next

        rc.Offset(0, rcCell.Height)
        Return rc
    End Function

    Private Function RenderTableRow(ByVal font As Font, ByVal hdrFont As Font, ByVal rcPage As RectangleF, ByVal rc As RectangleF, ByVal fields() As String, ByVal DataRow As String, ByVal separator As Char) As RectangleF
        Dim values() As String = If(DataRow, "").Split(separator)
        Dim rcCell As RectangleF = rc
        rcCell.Width = rc.Width / fields.Length
        rcCell.Height = 0

        ' The row is as tall as its tallest value, measured inside a 4-point inset.
        rcCell.Inflate(-4, 0)
        For i As Integer = 0 To Math.Min(values.Length, fields.Length) - 1
            rcCell.Height = Math.Max(rcCell.Height, _c1pdf.MeasureString(values(i).Trim(), font, rcCell.Width).Height)
        Next
        rcCell.Height = Math.Max(rcCell.Height, font.Size + 4)
        rcCell.Inflate(4, 0)

        If rcCell.Bottom > rcPage.Bottom Then
            _c1pdf.NewPage()
            rc = RenderTableHeader(hdrFont, rcPage, fields)
            rcCell.Y = rc.Y
        End If

        Dim fmt As New StringFormat()
        fmt.LineAlignment = StringAlignment.Center
        Dim pen As New Pen(Brushes.Gray, 0.1F)
        Dim d As Double
        For i As Integer = 0 To fields.Length - 1
            Dim f As String = If(i < values.Length, values(i).Trim(), "")
            ' Numbers are right-aligned, text left-aligned.
            fmt.Alignment = If(Double.TryParse(f, Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, d), StringAlignment.Far, StringAlignment.Near)
            _c1pdf.DrawRectangle(pen, rcCell)
            rcCell.Inflate(-4, 0)
            _c1pdf.DrawString(f, font, Brushes.Black, rcCell, fmt)
            rcCell.Inflate(4, 0)
            rcCell.Offset(rcCell.Width, 0)
        Next
        pen.Dispose()

        rc.Offset(0, rcCell.Height)
        Return rc
    End Function

#End Region

End Class
