' Copies the Welge prediction grid to the clipboard as tab-separated text, lays out PDF content
' (paragraphs, tables, page footers) on the form's _c1pdf document, and rebuilds the main chart
' when an axis selection changes. The render functions take the current drawing rectangle and
' return it moved down by what they drew, so callers chain them to lay content from top to bottom.
' Page breaks come from comparing that rectangle with the page rectangle from GetPageRect.
' RenderTable and RenderResultTable differ only in font sizes, and both hand each row to
' RenderTableRow, which redraws the header after a break. AddFooters walks every existing page, so
' it must run after all content is rendered.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Globalization
Imports System.Windows.Forms.DataVisualization.Charting
Imports C1.C1Pdf


Partial Friend Class frmRevWelge
    Inherits System.Windows.Forms.Form

#Region "Form Declarations"

#End Region

#Region "Form Button and Menu Items"
    ''' <summary>
    ''' Row 0 of gridWelgePrediction holds the column headers and rows 1 to ReportPoints hold data,
    ''' with exactly columns 0 to 13 copied from each.
    ''' </summary>
    Private Sub btnCopyWelgeCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyWelgeCalc.Click

        Dim strCopy As String = ""
        Dim RW As Integer


        Try
            ' Newlines inside header cells become spaces, so every header stays on one clipboard
            ' line.
            strCopy = gridWelgePrediction(0, 0).Replace(ControlChars.NewLine, " ") & vbTab & gridWelgePrediction(0, 1).Replace(ControlChars.NewLine, " ") & vbTab & gridWelgePrediction(0, 2).Replace(ControlChars.NewLine, " ") & vbTab & gridWelgePrediction(0, 3).Replace(ControlChars.NewLine, " ") & vbTab & gridWelgePrediction(0, 4).Replace(ControlChars.NewLine, " ") & vbTab & gridWelgePrediction(0, 5).Replace(ControlChars.NewLine, " ") & vbTab & gridWelgePrediction(0, 6).Replace(ControlChars.NewLine, " ") & vbTab & gridWelgePrediction(0, 7).Replace(ControlChars.NewLine, " ") & vbTab & gridWelgePrediction(0, 8).Replace(ControlChars.NewLine, " ") & vbTab & gridWelgePrediction(0, 9).Replace(ControlChars.NewLine, " ") & vbTab & gridWelgePrediction(0, 10).Replace(ControlChars.NewLine, " ") & vbTab & gridWelgePrediction(0, 11).Replace(ControlChars.NewLine, " ") & vbTab & gridWelgePrediction(0, 12).Replace(ControlChars.NewLine, " ") & vbTab & gridWelgePrediction(0, 13).Replace(ControlChars.NewLine, " ") & ControlChars.NewLine
            ' This turns the newline added above into a space and appends a fresh one, so the
            ' header line ends with a trailing space before its break.
            strCopy = strCopy.Replace(ControlChars.NewLine, " ") & ControlChars.NewLine

            ' Data cells are copied as they are, without the newline replacement used for headers.
            ' Rows after ReportPoints are left out.
            For RW = 1 To ReportPoints
                strCopy = strCopy & gridWelgePrediction(RW, 0) & vbTab & gridWelgePrediction(RW, 1) & vbTab & gridWelgePrediction(RW, 2) & vbTab & gridWelgePrediction(RW, 3) & vbTab & gridWelgePrediction(RW, 4) & vbTab & gridWelgePrediction(RW, 5) & vbTab & gridWelgePrediction(RW, 6) & vbTab & gridWelgePrediction(RW, 7) & vbTab & gridWelgePrediction(RW, 8) & vbTab & gridWelgePrediction(RW, 9) & vbTab & gridWelgePrediction(RW, 10) & vbTab & gridWelgePrediction(RW, 11) & vbTab & gridWelgePrediction(RW, 12) & vbTab & gridWelgePrediction(RW, 13) & ControlChars.NewLine
            Next

            ' Passing True keeps the text on the clipboard after the application exits.
            System.Windows.Forms.Clipboard.SetDataObject(strCopy, True)
            MessageBox.Show("Grid data copied to clipboard successfully", APP_NAME)

        Catch ex As Exception
            ' Any failure while building or setting the text shows only the message, and nothing
            ' is copied.
            MessageBox.Show(ex.Message, Me.Text)
        Finally
        End Try

    End Sub
#End Region

#Region "Report Functions"
    ''' <summary>
    ''' Shrinks the page by 72 units on each side. For example, a 612 by 792 page gives a 468 by 648
    ''' rectangle starting at (72, 72).
    ''' </summary>
    Friend Function GetPageRect() As RectangleF

        Dim rc As RectangleF = _c1pdf.PageRectangle
        rc.Inflate(-72, -72)

        Return rc

    End Function
    ''' <summary>
    ''' The height comes from measuring the text at the rectangle's width. The returned rectangle
    ''' starts just below the drawn text, ready for the next call.
    ''' </summary>
    Friend Function RenderParagraph(ByVal text As String, ByVal font As Font, ByVal rcPage As RectangleF, ByVal rc As RectangleF, ByVal outline As Boolean, ByVal linkTarget As Boolean) As RectangleF
        ' get size of text
        ' (this could start with 0/0 because it depends only on text/font/width)
        Dim sz As SizeF = _c1pdf.MeasureString(text, font, rc.Width)
        rc.Height = sz.Height

        ' special page break treatment
        If rc.Bottom > rcPage.Bottom Then
            ' Only one new page is started, so a paragraph taller than the whole page still runs
            ' past the bottom.
            _c1pdf.NewPage()
            rc.Y = rcPage.Top
        End If

        ' draw text
        _c1pdf.DrawString(text, font, Brushes.Black, rc)

        ' add optional outline (level one only)
        If outline Then
            ' A rule is drawn above the heading, and a top-level bookmark points to its vertical
            ' position.
            _c1pdf.DrawLine(Pens.Black, rc.X, rc.Y, rc.Right, rc.Y)
            _c1pdf.AddBookmark(text, 0, rc.Y)
        End If

        ' add optional hyper-link target
        If linkTarget Then
            ' The paragraph text doubles as the target name, so a link using the same text can
            ' jump here.
            _c1pdf.AddTarget(text, rc)
        End If

        ' prepare for next paint
        rc.Offset(0, rc.Height)
        Return rc

    End Function
    ''' <summary>
    ''' Same as the full overload, with no link target.
    ''' </summary>
    Friend Function RenderParagraph(ByVal text As String, ByVal font As Font, ByVal rcPage As RectangleF, ByVal rc As RectangleF, _
     ByVal outline As Boolean) As RectangleF
        Return Me.RenderParagraph(text, font, rcPage, rc, outline, False)

    End Function
    ''' <summary>
    ''' Plain paragraph, with no outline and no link target.
    ''' </summary>
    Friend Function RenderParagraph(ByVal text As String, ByVal font As Font, ByVal rcPage As RectangleF, ByVal rc As RectangleF) As RectangleF
        Return Me.RenderParagraph(text, font, rcPage, rc, False, False)

    End Function
    ''' <summary>
    ''' For every page, the title is drawn at the left and "Page n of m" at the right of a strip
    ''' below the content area, plus silver lines along the content's bottom and right edges. The
    ''' total count is read per page, so pages added later would not be counted.
    ''' </summary>
    Private Sub AddFooters()

        Dim fnt As New Font("Tahoma", 7, FontStyle.Bold)
        Dim hdrfont As New Font("Viner Hand ITC", 14, FontStyle.Bold)

        ' right alignment
        Dim sfFar As New StringFormat()
        sfFar.Alignment = StringAlignment.Far

        ' vertical text
        Dim sf As New StringFormat()
        sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.DirectionVertical
        sf.Alignment = StringAlignment.Center

        For ip As Integer = 0 To _c1pdf.Pages.Count - 1

            ' select page
            _c1pdf.CurrentPage = ip

            ' get right and left rectangles
            Dim rcpage As RectangleF = GetPageRect()
            Dim rcRight As RectangleF = rcpage
            Dim rcLeft As RectangleF = rcpage
            ' The footer strip starts 6 units below the content rectangle and is 12 units tall, so
            ' it sits in the margin.
            rcRight.Y = rcRight.Bottom + 6
            rcRight.Height = 12
            rcLeft.X = rcpage.Right + 6

            Dim s As String = _c1pdf.DocumentInfo.Title

            ' draw title and page numbers on the bottom:
            _c1pdf.DrawString(s, fnt, Brushes.Gray, rcRight)
            ' For example, the third of five pages reads "Page 3 of 5".
            s = String.Format("Page {0} of {1}", ip + 1, _c1pdf.Pages.Count)
            _c1pdf.DrawString(s, fnt, Brushes.Silver, rcRight, sfFar)
            _c1pdf.DrawLine(Pens.Silver, rcpage.Left, rcpage.Bottom, rcpage.Right, rcpage.Bottom)
            _c1pdf.DrawLine(Pens.Silver, rcpage.Right, rcpage.Top, rcpage.Right, rcpage.Bottom)

        Next ip

        fnt.Dispose()
        hdrfont.Dispose()
        sfFar.Dispose()
        sf.Dispose()

    End Sub
    ''' <summary>
    ''' Header and data fonts are 3 and 4 sizes below ReportFontSize. Each DataRow entry is one
    ''' semicolon-separated row. The header is drawn once at rc, and only rows check for page
    ''' breaks.
    ''' </summary>
    Private Function RenderResultTable(ByVal rc As RectangleF, ByVal rcPage As RectangleF, ByVal fields() As String, ByVal DataRow() As String) As RectangleF

        'Create two font styles, one for the data and a larger one for the header
        Dim fntHeader As New Font(_Shared.ReportFont, _Shared.ReportFontSize - 3, FontStyle.Regular)
        Dim ii As Integer
        Dim DR As String
        Dim fntData As New Font(_Shared.ReportFont, _Shared.ReportFontSize - 4, FontStyle.Regular)

        rc = RenderTableHeader(fntHeader, rc, fields)

        For ii = 0 To DataRow.Length - 1
            DR = DataRow(ii)
            rc = RenderTableRow(fntData, fntHeader, rcPage, rc, fields, DR)
        Next

        fntHeader.Dispose()
        fntData.Dispose()
        Return rc

    End Function
    ''' <summary>
    ''' Same layout as RenderResultTable, with fonts 1 and 2 sizes below ReportFontSize.
    ''' </summary>
    Private Function RenderTable(ByVal rc As RectangleF, ByVal rcPage As RectangleF, ByVal fields() As String, ByVal DataRow() As String) As RectangleF

        'Create two font styles, one for the data and a larger one for the header
        Dim fntHeader As New Font(_Shared.ReportFont, _Shared.ReportFontSize - 1, FontStyle.Regular)
        Dim ii As Integer
        Dim DR As String
        Dim fntData As New Font(_Shared.ReportFont, _Shared.ReportFontSize - 2, FontStyle.Regular)

        rc = RenderTableHeader(fntHeader, rc, fields)

        For ii = 0 To DataRow.Length - 1
            DR = DataRow(ii)
            rc = RenderTableRow(fntData, fntHeader, rcPage, rc, fields, DR)
        Next

        fntHeader.Dispose()
        fntData.Dispose()
        Return rc

    End Function
    Private Function RenderTableHeader(ByVal font As Font, ByVal rc As RectangleF, ByVal fields() As String) As RectangleF

        Dim rcCol As RectangleF = rc
        ' Columns share the width equally. For example, 468 units across 6 fields gives 78 per
        ' column.
        rcCol.Width = rc.Width / fields.Length
        rcCol.Height = 0
        For Each s As String In fields
            Dim sz As SizeF = _c1pdf.MeasureString(s, font, rcCol.Width)
            Dim h As Single = sz.Height
            ' Every header cell takes the tallest measured height, so the header band is even.
            rcCol.Height = Math.Max(rcCol.Height, h)
        Next
        For Each s As String In fields
            _c1pdf.FillRectangle(Brushes.DarkBlue, rcCol)
            _c1pdf.DrawString(s, font, Brushes.White, rcCol)
            rcCol.Offset(rcCol.Width, 0)
        Next
        ' Only the vertical position moves. The caller's X and width are kept for the rows.
        rc.Offset(0, rcCol.Height)

        Return rc

    End Function
    ''' <summary>
    ''' DataRow must split on ';' into at least fields.Length values, matched to columns in order.
    ''' Extra values are ignored.
    ''' </summary>
    Private Function RenderTableRow(ByVal font As Font, ByVal hdrFont As Font, ByVal rcPage As RectangleF, ByVal rc As RectangleF, ByVal fields() As String, ByVal DataRow As String) As RectangleF

        Dim i As Integer
        Dim rcCol As RectangleF = rc
        rcCol.Width = rc.Width / fields.Length
        rcCol.Height = 0

        ' Measuring at 4 units narrower on each side matches the padding used when the text is
        ' drawn below.
        rcCol.Inflate(-4, 0)
        For Each s As String In fields
            Dim v As String = DataRow.Split(";"c)(i)
            Dim sz As SizeF = _c1pdf.MeasureString(v, font, rcCol.Width)
            Dim h As Single = sz.Height
            rcCol.Height = Math.Max(rcCol.Height, h)
            i += 1
        Next
        rcCol.Inflate(4, 0)
        ' A row that would cross the page bottom moves whole to a new page. The header is repeated
        ' at the top using rcPage's position and width, and the row goes just below it.
        If rcCol.Bottom > rcPage.Bottom Then
            _c1pdf.NewPage()
            ' render header on top of next page
            rc = RenderTableHeader(hdrFont, rcPage, fields)
            rcCol.Y = rc.Y
        End If

        ' paint row and advance rcCol
        Dim format1 As New StringFormat
        format1.LineAlignment = StringAlignment.Center

        ' A thin gray pen draws each cell border.
        Dim Str As Pen = New Pen(Brushes.Gray, 0.1)

        Dim table As String() = DataRow.Split(";"c)
        For i = 0 To fields.Length - 1
            Dim v As String = table(i)
            Dim val As Double
            ' Values that parse as numbers in the current culture are right-aligned and all others
            ' left-aligned. For example, "12.5" goes right and "n/a" goes left.
            format1.Alignment = If(Double.TryParse(v, NumberStyles.Any, CultureInfo.CurrentCulture, val), StringAlignment.Far, StringAlignment.Near)
            _c1pdf.DrawRectangle(Str, rcCol)
            rcCol.Inflate(-4, 0)
            _c1pdf.DrawString(v, font, Brushes.Black, rcCol, format1)
            rcCol.Inflate(4, 0)
            rcCol.Offset(rcCol.Width, 0)
        Next

        Str.Dispose()
        ' rc, not rcCol, is advanced, so after a page break the next row follows the repeated
        ' header.
        rc.Offset(0, rcCol.Height)

        Return rc

    End Function
#End Region

#Region "Form Footer Elements"
    ''' <summary>
    ''' Handles both axis combos. The chart is rebuilt empty, then each series with a nonzero count
    ''' is added back for the new axes.
    ''' </summary>
    Private Sub cboWYaxis_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboWYaxis.SelectedIndexChanged, cboWXaxis.SelectedIndexChanged

        Call InitChartMain()
        ' The series is checked by name before it is indexed. It is shown only when both combos
        ' are at index 0 and points have been selected.
        If chartMain.Series.IndexOf("Welge Selection") > -1 Then
            If cboWYaxis.SelectedIndex = 0 And cboWXaxis.SelectedIndex = 0 And SelectNumberPoints > 0 Then
                chartMain.Series("Welge Selection").Enabled = True
            Else
                chartMain.Series("Welge Selection").Enabled = False
            End If
        End If

        ' Adding points is allowed only with both combos at their first entry.
        If cboWYaxis.SelectedIndex = 0 And cboWXaxis.SelectedIndex = 0 Then
            btnAddPoints.Enabled = True
        Else
            btnAddPoints.Enabled = False
        End If

        If NoHistoryPoints > 0 Then
            chartMain_HistoryAddXY(NoHistoryPoints)
        End If

        If NoPredictionPoints > 0 Then
            chartMain_PredictionAddXY(NoPredictionPoints)
        End If

        ' The Welge series is added once with 0 and again with NumCalcPeriods when calculation
        ' periods exist.
        If SelectNumberPoints > 0 Then
            chartMain_WelgeAddXY(NumPolyPoints, 0)
        End If

        If NumCalcPeriods > 0 Then
            chartMain_WelgeAddXY(NumPolyPoints, NumCalcPeriods)
        End If

    End Sub
#End Region

End Class
