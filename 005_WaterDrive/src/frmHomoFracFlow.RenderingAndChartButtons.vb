' Handles the relative-permeability input switch, lays out report content in the PDF document held
' in _c1pdf, and runs the chart and table buttons. The report helpers share _c1pdf and pass a
' layout rectangle along: each draws at the rectangle it is given and returns it moved below what
' it drew, so the caller feeds that result into the next call. Page breaks happen inside
' RenderParagraph and RenderTableRow, and AddFooters stamps every page that already exists, so it
' has to run after all content is rendered. The chart buttons reapply the stored marker size, save
' or copy chart images, and copy result grids to the clipboard as tab-separated text.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports C1.C1Pdf
Imports System.Drawing
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1Command
Imports System.Resources
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar

Partial Friend Class frmHomoFracFlow
    Inherits Form
    Implements DocumentInterface

#Region "Rel Perm"
    ''' <summary>
    ''' CheckedChanged fires when rdoRelPerm1 is checked and also when it is cleared, so this one
    ''' handler covers both modes. The second branch runs when rdoRelPerm2 is the checked one. If
    ''' neither button is checked, RelPermInput and the tab visibility stay as they were.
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
#End Region


#Region "Reporting"
    ''' <summary>
    ''' Shrinks the PDF page by 72 units on every side to give the printable area. For example, a
    ''' page 612 wide gives a width of 612 − 144 = 468.
    ''' </summary>
    Friend Function GetPageRect() As RectangleF
        Dim rc As RectangleF = _c1pdf.PageRectangle
        rc.Inflate(-72, -72)
        Return rc
    End Function
    ''' <summary>
    ''' Measures the text at the rectangle's width to get its height. If that height pushes the
    ''' bottom past rcPage, it starts a new page and moves to the page top. The returned rectangle
    ''' sits directly below the paragraph, ready for the next call.
    ''' </summary>
    Friend Function RenderParagraph(ByVal text As String, ByVal font As Font, ByVal rcPage As RectangleF, ByVal rc As RectangleF, ByVal outline As Boolean, ByVal linkTarget As Boolean) As RectangleF
        ' check if we have enough space for the paragraph
        ' (new pages will never have enough space for the 
        ' paragraph, so we don't need to worry about 
        ' creating an infinite loop or clipping the 
        ' paragraph in the new page, though we would need
        ' to address this if we had very large paragraphs
        ' that barely fit in the page, since they could 
        ' be clipped)
        rc.Height = _c1pdf.MeasureString(text, font, rc.Width).Height
        If rc.Bottom > rcPage.Bottom Then
            _c1pdf.NewPage()
            rc.Y = rcPage.Top
        End If

        ' render paragraph, create outline entry and link target
        _c1pdf.DrawString(text, font, Brushes.Black, rc)
        If outline Then
            ' For outline entries, a rule is drawn along the top edge, and the bookmark points at
            ' that same Y on the current page.
            _c1pdf.DrawLine(Pens.Black, rc.X, rc.Y, rc.Right, rc.Y)
            _c1pdf.AddBookmark(text, 0, rc.Y)
        End If
        If linkTarget Then
            ' The paragraph text itself becomes the link target name, so any link to it must use
            ' the identical string.
            _c1pdf.AddTarget(text, rc)
        End If

        ' done
        rc.Offset(0, rc.Height)
        Return rc
    End Function
    ''' <summary>
    ''' Convenience overload that never registers a link target.
    ''' </summary>
    Friend Function RenderParagraph(ByVal text As String, ByVal font As Font, ByVal rcPage As RectangleF, ByVal rc As RectangleF, ByVal outline As Boolean) As RectangleF
        Return RenderParagraph(text, font, rcPage, rc, outline, False)
    End Function
    ''' <summary>
    ''' Convenience overload for plain paragraphs, with no outline entry and no link target.
    ''' </summary>
    Friend Function RenderParagraph(ByVal text As String, ByVal font As Font, ByVal rcPage As RectangleF, ByVal rc As RectangleF) As RectangleF
        Return RenderParagraph(text, font, rcPage, rc, False, False)
    End Function

    ''' <summary>
    ''' Stamps each page after the content is finished, because "Page x of n" needs the final page
    ''' count.
    ''' </summary>
    Private Sub AddFooters()
        Dim font As New Font("Tahoma", 7, FontStyle.Bold)
        Dim reporttitleFont As New Font("Viner Hand ITC", 14, FontStyle.Bold)
        Dim textFormat As New StringFormat()
        textFormat.Alignment = StringAlignment.Far
        Dim fmtv As New StringFormat()
        fmtv.FormatFlags = fmtv.FormatFlags Or StringFormatFlags.DirectionVertical
        fmtv.Alignment = StringAlignment.Center
        For ip As Integer = 0 To _c1pdf.Pages.Count - 1
            ' Switching CurrentPage makes the following draw calls land on page ip and not on the
            ' last page.
            _c1pdf.CurrentPage = ip
            Dim rcPage As RectangleF = GetPageRect()
            Dim rc As RectangleF = rcPage
            ' The footer band starts 6 units below the bottom margin and is 12 units tall.
            rc.Y = rc.Bottom + 6
            rc.Height = 12
            Dim rcv As RectangleF = rcPage
            rcv.X = rcPage.Right + 6
            Dim text As String = _c1pdf.DocumentInfo.Title
            ' The title is drawn left-aligned and the page counter right-aligned in the same
            ' rectangle, so they share one line.
            _c1pdf.DrawString(text, font, Brushes.Gray, rc)
            text = String.Format("Page {0} of {1}", ip + 1, _c1pdf.Pages.Count)
            _c1pdf.DrawString(text, font, Brushes.Silver, rc, textFormat)
            _c1pdf.DrawLine(Pens.Silver, rcPage.Left, rcPage.Bottom, rcPage.Right, rcPage.Bottom)
            ' Silver rules mark the bottom and right edges of the printable area on each page.
            _c1pdf.DrawLine(Pens.Silver, rcPage.Right, rcPage.Top, rcPage.Right, rcPage.Bottom)
        Next ip
        font.Dispose()
        reporttitleFont.Dispose()
    End Sub
    ''' <summary>
    ''' Draws one header row from fields, then one row for each DataRow element, using fonts 3 and 4
    ''' points below the report size. Row text uses the smaller (size − 4) font, and any header
    ''' repeated after a page break uses the size − 3 font.
    ''' </summary>
    Private Function RenderResultTable(ByVal rc As RectangleF, ByVal rcPage As RectangleF, ByVal fields() As String, ByVal DataRow() As String) As RectangleF
        ' helper fonts
        Dim fontData As New Font(_Shared.ReportFont, _Shared.ReportFontSize - 3, FontStyle.Regular)
        Dim fontHeader As New Font(_Shared.ReportFont, _Shared.ReportFontSize - 4, FontStyle.Regular)

        ' render header
        rc = Me.RenderTableHeader(fontData, rc, fields)

        For ctr As Integer = 0 To DataRow.Length - 1
            ' render row
            rc = Me.RenderTableRow(fontHeader, fontData, rcPage, rc, fields, DataRow(ctr))
        Next
        ' The fonts are created for each call and released once every row has been drawn.
        fontData.Dispose()
        fontHeader.Dispose()
        ' done
        Return rc
    End Function

    ''' <summary>
    ''' Same layout as RenderResultTable, with fonts only 1 and 2 points below the report size. Each
    ''' DataRow element is one row whose cell values are separated by ";".
    ''' </summary>
    Private Function RenderTable(ByVal rc As RectangleF, ByVal rcPage As RectangleF, ByVal fields() As String, ByVal DataRow() As String) As RectangleF
        ' helper fonts
        Dim fontData As New Font(_Shared.ReportFont, _Shared.ReportFontSize - 1, FontStyle.Regular)
        Dim fontHeader As New Font(_Shared.ReportFont, _Shared.ReportFontSize - 2, FontStyle.Regular)

        ' render header
        rc = Me.RenderTableHeader(fontData, rc, fields)

        For ctr As Integer = 0 To DataRow.Length - 1
            ' render row
            rc = Me.RenderTableRow(fontHeader, fontData, rcPage, rc, fields, DataRow(ctr))
        Next
        fontData.Dispose()
        fontHeader.Dispose()

        ' done
        Return rc
    End Function
    ''' <summary>
    ''' Splits the width evenly across the fields. For example, width 400 with 4 fields gives 100
    ''' per column. The header height is that of the tallest wrapped label. No page-break check
    ''' happens here.
    ''' </summary>
    Private Function RenderTableHeader(ByVal font As Font, ByVal rc As RectangleF, ByVal fields() As String) As RectangleF
        ' create empty rectangle
        Dim rct As RectangleF = rc
        rct.Width = rc.Width / fields.Length
        rct.Height = 0

        ' calculate maximum row height
        For Each field As String In fields
            Dim h As Single = _c1pdf.MeasureString(field, font, rct.Width).Height
            rct.Height = Math.Max(rct.Height, h)
        Next

        ' render cells
        For Each field As String In fields
            ' Dark blue fill with white text, drawn one column at a time from left to right.
            _c1pdf.FillRectangle(Brushes.DarkBlue, rct)
            _c1pdf.DrawString(field, font, Brushes.White, rct)
            rct.Offset(rct.Width, 0)
        Next

        ' done
        rc.Offset(0, rct.Height)
        ' Only the vertical offset changes, so the next row starts at the same X and full width.
        Return rc
    End Function
    ''' <summary>
    ''' Each row string must hold at least fields.Length ";"-separated values, or the indexing below
    ''' throws. The row is as tall as its tallest wrapped cell. If it would cross rcPage's bottom, a
    ''' new page is started and the header is repeated at the page top before the row is drawn.
    ''' </summary>
    Private Function RenderTableRow(ByVal font As Font, ByVal hdrFont As Font, ByVal rcPage As RectangleF, ByVal rc As RectangleF, ByVal fields() As String, ByVal DataRow As String) As RectangleF
        Dim i As Integer

        ' create empty rectangle
        Dim rct As RectangleF = rc
        rct.Width = rc.Width / fields.Length
        rct.Height = 0
        ' Text is measured 4 units in from each side. For example, a 100-wide cell is measured at
        ' 92, which matches the padding used when drawing.
        rct.Inflate(-4, 0)

        ' calculate maximum row height
        For Each field As String In fields
            Dim h As Single = _c1pdf.MeasureString(DataRow.Split(";")(i), font, rct.Width).Height
            rct.Height = Math.Max(rct.Height, h)
            i += 1
        Next

        ' Restores the full cell width after measuring, leaving X and width as they were before.
        rct.Inflate(4, 0)

        If rct.Bottom > rcPage.Bottom Then
            _c1pdf.NewPage()
            ' On the new page, the header is laid out from rcPage's top, and the returned
            ' rectangle places the row directly under it.
            rc = RenderTableHeader(hdrFont, rcPage, fields)
            rct.Y = rc.Y
        End If

        ' render cells
        Dim textFormat As New StringFormat()
        textFormat.LineAlignment = StringAlignment.Center
        Dim pn As New Pen(Brushes.Gray, 0.1)
        Dim arrData As String() = DataRow.Split(";")
        Dim val As Double
        For i = 0 To fields.Length - 1
            Dim text As String = arrData(i)
            ' Values that parse as numbers in the current culture are right-aligned, and
            ' everything else is left-aligned. Both are centred vertically in the cell.
            textFormat.Alignment = If(Double.TryParse(text, System.Globalization.NumberStyles.Any,
                System.Globalization.CultureInfo.CurrentCulture, val), StringAlignment.Far, StringAlignment.Near)
            _c1pdf.DrawRectangle(pn, rct)
            ' The border uses the full cell, while the text is drawn 4 units in from each side.
            ' The cell is then widened back before moving right by one column.
            rct.Inflate(-4, 0)
            _c1pdf.DrawString(text, font, Brushes.Black, rct, textFormat)
            rct.Inflate(4, 0)
            rct.Offset(rct.Width, 0)
        Next

        pn.Dispose()

        ' done
        rc.Offset(0, rct.Height)
        Return rc
    End Function
#End Region

#Region "Help Menu Icons"

    ''' <summary>
    ''' Shared by both marker-size buttons. The prompt starts from the saved setting, not from the
    ''' current in-memory value. An empty reply, which includes pressing Cancel on the input box,
    ''' leaves everything unchanged.
    ''' </summary>
    Private Sub btnMarkerSizeWelge_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMarkerSizeWelge.Click, btnMarkerSizeRates.Click
        _Shared.MarkerSize = My.Settings.MarkerSize
        Dim m As String = InputBox("Please input Marker Size", "Change Series Marker Size", _Shared.MarkerSize)

        If m = "" Then
            Exit Sub
        End If

        ' Text that isn't a number, zero or a negative value keeps the current size, but it is
        ' still reapplied to the charts below.
        Dim newSize As Double
        ' Only a positive number is kept and saved to settings, so it carries over into later
        ' prompts.
        If Double.TryParse(m, newSize) AndAlso newSize > 0 Then
            _Shared.MarkerSize = newSize
            My.Settings.MarkerSize = _Shared.MarkerSize
        End If

        ' Series are addressed by name, and IndexOf returns -1 when a chart lacks one, so missing
        ' series are skipped instead of throwing.
        If chartRelPerm.Series.IndexOf("kro") > -1 Then
            chartRelPerm.Series("kro").MarkerSize = _Shared.MarkerSize
        End If
        If chartRelPerm.Series.IndexOf("krw") > -1 Then
            chartRelPerm.Series("krw").MarkerSize = _Shared.MarkerSize
        End If

        If chartDiffuseWelge.Series.IndexOf("fw") > -1 Then
            chartDiffuseWelge.Series("fw").MarkerSize = _Shared.MarkerSize
        End If
        If chartDiffuseWelge.Series.IndexOf("Welge") > -1 Then
            chartDiffuseWelge.Series("Welge").MarkerSize = _Shared.MarkerSize
        End If

        If chartProductionProfile.Series.IndexOf("Diffuse Y1") > -1 Then
            chartProductionProfile.Series("Diffuse Y1").MarkerSize = _Shared.MarkerSize
        End If
        If chartProductionProfile.Series.IndexOf("Diffuse Y2") > -1 Then
            chartProductionProfile.Series("Diffuse Y2").MarkerSize = _Shared.MarkerSize
        End If
        If chartProductionProfile.Series.IndexOf("Segregated Y1") > -1 Then
            chartProductionProfile.Series("Segregated Y1").MarkerSize = _Shared.MarkerSize
        End If
        If chartProductionProfile.Series.IndexOf("Segregated Y2") > -1 Then
            chartProductionProfile.Series("Segregated Y2").MarkerSize = _Shared.MarkerSize
        End If

    End Sub


#Region "Chart Help Icons"

    ''' <summary>
    ''' Reuses the form's sdlgTextFile dialog, so it overwrites that dialog's title, filter and
    ''' name, then restores a generic title afterwards. Any exception from the dialog or the save is
    ''' shown in a message box.
    ''' </summary>
    Private Sub SaveChart(ByVal ChartName As Chart)
        Try
            With sdlgTextFile
                .Title = "Save Chart Image As ..."
                .AddExtension = True
                .CheckPathExists = True
                .CreatePrompt = False
                .OverwritePrompt = True
                .ValidateNames = True
                ' The default extension is added when the user types a name with no ending, so
                ' such names are saved as PNG.
                .DefaultExt = "PNG"
                .Filter = "PNG (Portable Network Graphics) file (*.png)|*.png|Bitmap file (*.bmp)|*.bmp|JPEG file (*.jpg)|*.jpg"
                .FileName = ""
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' The format is picked from the file name ending, compared without regard to
                    ' case. A name ending in none of the three is not written.
                    If .FileName.EndsWith("png", StringComparison.OrdinalIgnoreCase) Then
                        ChartName.SaveImage(.FileName, ChartImageFormat.Png)
                    ElseIf .FileName.EndsWith("bmp", StringComparison.OrdinalIgnoreCase) Then
                        ChartName.SaveImage(.FileName, ChartImageFormat.Bmp)
                    ElseIf .FileName.EndsWith("jpg", StringComparison.OrdinalIgnoreCase) Then
                        ChartName.SaveImage(.FileName, ChartImageFormat.Jpeg)
                    End If
                    MessageBox.Show("Saved Chart successfully", APP_NAME)
                End If
                ' Puts back the title that other users of this shared dialog expect.
                .Title = "Save As ..."
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, APP_NAME)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Renders the chart as a BMP into memory and puts a Bitmap built from it on the clipboard.
    ''' Passing True keeps the clipboard data after the application exits. Errors are shown in a
    ''' message box.
    ''' </summary>
    Private Sub CopyChart(ByVal ChartName As Chart)

        Try
            Dim ms As New System.IO.MemoryStream
            ChartName.SaveImage(ms, ChartImageFormat.Bmp)

            ' The stream stays open until the bitmap is disposed, because a Bitmap built from a
            ' stream needs that stream for its whole lifetime.
            Dim bm As New Bitmap(ms)
            Clipboard.SetDataObject(bm, True)
            bm.Dispose()
            ms.Dispose()
            MessageBox.Show("Copied Chart successfully", APP_NAME)
        Catch ex As Exception
            MessageBox.Show(ex.Message, APP_NAME)
        Finally
        End Try
    End Sub


    ''' <summary>
    ''' Copies the production profile chart to the clipboard as an image.
    ''' </summary>
    Private Sub btnCopyChartRates_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopyChartRates.Click
        CopyChart(Me.chartProductionProfile)
    End Sub
    Private Sub btnCopyChartWelge_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopyChartWelge.Click
        CopyChart(Me.chartDiffuseWelge)
    End Sub

    ''' <summary>
    ''' Saves the production profile chart to an image file.
    ''' </summary>
    Private Sub btnSaveChartRates_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSaveChartRates.Click
        SaveChart(Me.chartProductionProfile)
    End Sub
    Private Sub btnSaveChartWelge_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSaveChartWelge.Click
        SaveChart(chartDiffuseWelge)
    End Sub


    ''' <summary>
    ''' Builds tab-separated text that pastes into a spreadsheet as columns. Row 0 is the header and
    ''' the other rows are data. Each row ends in CRLF, and cells are joined with tabs.
    ''' </summary>
    Private Sub btnCopyDiffResultsTable_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopyDiffResultsTable.Click
        Dim CopiedStr As String = ""
        Try
            For j As Integer = 0 To Me.gridDiffuseWelge.Cols.Count - 1
                If j < Me.gridDiffuseWelge.Cols.Count - 1 Then
                    ' Header captions may hold line breaks. They become spaces so that each
                    ' caption stays in one spreadsheet cell.
                    CopiedStr = CopiedStr & Me.gridDiffuseWelge(0, j).Replace(Chr(13) & Chr(10), " ") & Chr(9)
                ElseIf j = Me.gridDiffuseWelge.Cols.Count - 1 Then
                    CopiedStr = CopiedStr & Me.gridDiffuseWelge(0, j).Replace(Chr(13) & Chr(10), " ") & vbCrLf
                End If
            Next
            ' This also turns the header's own trailing CRLF into a space before adding a fresh
            ' CRLF. For example, captions "Sw" and "fw" give "Sw<tab>fw " and then a line break.
            CopiedStr = CopiedStr.Replace(vbCrLf, " ") & vbCrLf

            For i As Integer = 1 To Me.gridDiffuseWelge.Rows.Count - 1
                For j As Integer = 0 To Me.gridDiffuseWelge.Cols.Count - 1
                    If j < Me.gridDiffuseWelge.Cols.Count - 1 Then
                        ' Data cells are concatenated as they are, and an empty cell adds nothing
                        ' between its tabs.
                        CopiedStr = CopiedStr & Me.gridDiffuseWelge(i, j) & Chr(9)
                    ElseIf j = Me.gridDiffuseWelge.Cols.Count - 1 Then
                        CopiedStr = CopiedStr & Me.gridDiffuseWelge(i, j) & vbCrLf
                    End If
                Next
            Next
            ' True keeps the text on the clipboard after the application closes.
            Clipboard.SetDataObject(CopiedStr, True)

            MsgBox("Table data copied to clipboard successfully", MsgBoxStyle.Information, APP_NAME)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, APP_NAME)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Same tab-separated export as the diffuse results table, applied to the segregated results
    ''' grid.
    ''' </summary>
    Private Sub btnCopySegResultsTable_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopySegResultsTable.Click
        Dim CopiedStr As String = ""
        Try
            For j As Integer = 0 To Me.gridSegregatedResults.Cols.Count - 1
                If j < Me.gridSegregatedResults.Cols.Count - 1 Then
                    CopiedStr = CopiedStr & Me.gridSegregatedResults(0, j).Replace(Chr(13) & Chr(10), " ") & Chr(9)
                ElseIf j = Me.gridSegregatedResults.Cols.Count - 1 Then
                    CopiedStr = CopiedStr & Me.gridSegregatedResults(0, j).Replace(Chr(13) & Chr(10), " ") & vbCrLf
                End If
            Next
            ' Turns the header's trailing CRLF into a space and then adds one line break, as in
            ' the diffuse table export.
            CopiedStr = CopiedStr.Replace(vbCrLf, " ") & vbCrLf

            For i As Integer = 1 To Me.gridSegregatedResults.Rows.Count - 1
                For j As Integer = 0 To Me.gridSegregatedResults.Cols.Count - 1
                    If j < Me.gridSegregatedResults.Cols.Count - 1 Then
                        CopiedStr = CopiedStr & Me.gridSegregatedResults(i, j) & Chr(9)
                    ElseIf j = Me.gridSegregatedResults.Cols.Count - 1 Then
                        CopiedStr = CopiedStr & Me.gridSegregatedResults(i, j) & vbCrLf
                    End If
                Next
            Next
            Clipboard.SetDataObject(CopiedStr, True)

            MsgBox("Table data copied to clipboard successfully", MsgBoxStyle.Information, APP_NAME)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, APP_NAME)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Same tab-separated export, applied to the diffuse profile grid.
    ''' </summary>
    Private Sub btnCopyDiffuseTable_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopyDiffuseTable.Click
        Dim CopiedStr As String = ""
        Try
            For j As Integer = 0 To Me.gridDiffuseProfile.Cols.Count - 1
                If j < Me.gridDiffuseProfile.Cols.Count - 1 Then
                    CopiedStr = CopiedStr & Me.gridDiffuseProfile(0, j).Replace(Chr(13) & Chr(10), " ") & Chr(9)
                ElseIf j = Me.gridDiffuseProfile.Cols.Count - 1 Then
                    CopiedStr = CopiedStr & Me.gridDiffuseProfile(0, j).Replace(Chr(13) & Chr(10), " ") & vbCrLf
                End If
            Next
            CopiedStr = CopiedStr.Replace(vbCrLf, " ") & vbCrLf

            For i As Integer = 1 To Me.gridDiffuseProfile.Rows.Count - 1
                For j As Integer = 0 To Me.gridDiffuseProfile.Cols.Count - 1
                    If j < Me.gridDiffuseProfile.Cols.Count - 1 Then
                        CopiedStr = CopiedStr & Me.gridDiffuseProfile(i, j) & Chr(9)
                    ElseIf j = Me.gridDiffuseProfile.Cols.Count - 1 Then
                        CopiedStr = CopiedStr & Me.gridDiffuseProfile(i, j) & vbCrLf
                    End If
                Next
            Next
            Clipboard.SetDataObject(CopiedStr, True)

            MsgBox("Table data copied to clipboard successfully", MsgBoxStyle.Information, APP_NAME)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, APP_NAME)
        Finally
        End Try
    End Sub

#End Region
#End Region


End Class
