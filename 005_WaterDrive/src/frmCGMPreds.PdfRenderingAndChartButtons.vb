' Renders report content into the C1 PDF document held in _c1pdf, and handles the chart and grid
' buttons on the form. Paragraphs and tables flow down a page rectangle and start a new page when
' the next block would pass its bottom. Each render method returns the rectangle moved below what
' it drew, so callers chain the calls. The table methods take one semicolon-separated string per
' row and draw a header row followed by the data rows. Footers are stamped on every page once
' layout is finished, and the button handlers resize chart markers, save or copy chart images, and
' copy grids to the clipboard as tab-separated text.
Imports C1.C1Pdf

Partial Friend Class frmCGMPreds
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' Shared save dialog; SaveChart sets its title for chart images and resets it to "Save As ..."
    ''' after each use.
    ''' </summary>
    Private WithEvents sdlgTextFile As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' Target document for every render method below; drawing goes to its current page, which
    ''' NewPage and AddFooters change.
    ''' </summary>
    Private WithEvents _c1pdf As C1.C1Pdf.C1PdfDocument

    ''' <summary>
    ''' Copies the stored marker style and colour for each series type, plus the shadow offset, from
    ''' My.Settings into the form's fields without checking them.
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
    ''' Caption for every message box raised by the chart and grid handlers.
    ''' </summary>
    Private Const APP_NAME As String = "Craig–Geffen–Morse Recovery Performance Method"
   
    ''' <summary>
    ''' The handler runs on both check and uncheck. On uncheck it acts only if rdoRelPerm2 is now
    ''' checked, so if neither button is checked, RelPermInput and tab visibility stay as they were.
    ''' </summary>
    Private Sub rdoRelPerm1_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoRelPerm1.CheckedChanged
        Select Case rdoRelPerm1.Checked
            Case True
                RelPermInput = 1
                TabRelPermCorey.Visible = True
                TabRelPermTable.Visible = False
            Case False
                If rdoRelPerm2.Checked Then
                    RelPermInput = 2
                    TabRelPermCorey.Visible = False
                    TabRelPermTable.Visible = True
                End If
        End Select
    End Sub

#Region " __ Paragraphs And Page Footers __ "
    ''' <summary>
    ''' Insets the page by 72 points on every side, one inch in PDF units. For example, a 612 by 792
    ''' page gives a 468 by 648 content area starting at (72, 72).
    ''' </summary>
    Friend Function GetPageRect() As RectangleF

        Dim rc As RectangleF = _c1pdf.PageRectangle
        rc.Inflate(-72 * 1, -72 * 1)
    
        Return rc 

    End Function

    ''' <summary>
    ''' Measures the text wrapped to rc.Width and uses that as the block height. If the block would
    ''' pass rcPage.Bottom, it starts a new page at rcPage.Top; the text is never split, so a block
    ''' taller than the page runs off it. For example, with rc.Y 700, height 30 and bottom 720, the
    ''' block moves to Y 72 and the returned rect starts at 102. The outline flag draws a rule and a
    ''' bookmark, and linkTarget names an anchor after the text.
    ''' </summary>
    Friend Function RenderParagraph(ByVal text As String, _
                                    ByVal font As Font, _
                                    ByVal rcPage As RectangleF, ByVal rc As RectangleF, _
                                    ByVal outline As Boolean, _
                                    ByVal linkTarget As Boolean) As RectangleF

        Dim sz As SizeF = _c1pdf.MeasureString(text, font, rc.Width)

        rc.Height = sz.Height
        If rc.Bottom > rcPage.Bottom Then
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
    ''' Overload that renders without a link target.
    ''' </summary>
    Friend Function RenderParagraph(ByVal text As String, ByVal font As Font, _
                                    ByVal rcPage As RectangleF, ByVal rc As RectangleF, _
                                    ByVal outline As Boolean) As RectangleF
        Return RenderParagraph(text, font, rcPage, rc, outline, False)
    End Function

    ''' <summary>
    ''' Overload that renders with neither an outline entry nor a link target.
    ''' </summary>
    Friend Function RenderParagraph(ByVal text As String, ByVal font As Font, _
                                    ByVal rcPage As RectangleF, ByVal rc As RectangleF) As RectangleF
        Return RenderParagraph(text, font, rcPage, rc, False, False)
    End Function


    ''' <summary>
    ''' Walks every page and makes each one current before drawing, because DrawString and DrawLine
    ''' act on the current page.
    ''' </summary>
    Private Sub AddFooters()

        ' draw footers (must be done after layout is complete)
        Dim footerFont As New Font("Tahoma", 7, FontStyle.Bold)
        Dim captionFont As New Font("Viner Hand ITC", 14, FontStyle.Bold)
        Dim farSF As New StringFormat()
        farSF.Alignment = StringAlignment.Far
        Dim VertSF As New StringFormat()
        VertSF.FormatFlags = VertSF.FormatFlags Or StringFormatFlags.DirectionVertical
        VertSF.Alignment = StringAlignment.Center

        For nPage As Integer = 0 To _c1pdf.Pages.Count - 1

            _c1pdf.CurrentPage = nPage

            Dim rc As RectangleF = GetPageRect()

            ' footer rects
            Dim rcLineFt As RectangleF = rc
            ' The footer band sits 6 points below the content area and is 12 points high, inside
            ' the bottom margin that GetPageRect leaves.
            rcLineFt.Y = rcLineFt.Bottom + 6
            rcLineFt.Height = 12

            Dim rcPgNo As RectangleF = rc
            rcPgNo.X = rc.Right + 6

            ' draw footer texts
            Dim footer As String = _c1pdf.DocumentInfo.Title

            ' The document title is drawn left-aligned in gray, and the page count is drawn
            ' right-aligned in silver in the same band.
            _c1pdf.DrawString(footer, footerFont, Brushes.Gray, rcLineFt)

            ' page numbers
            footer = String.Format("Page {0} of {1}", nPage + 1, _c1pdf.Pages.Count)
            _c1pdf.DrawString(footer, footerFont, Brushes.Silver, rcLineFt, farSF)

            ' draw lines in Silver
            _c1pdf.DrawLine(Pens.Silver, rc.Left, rc.Bottom, rc.Right, rc.Bottom)
            ' Silver rules along the bottom and right edges of the content area frame each page.
            _c1pdf.DrawLine(Pens.Silver, rc.Right, rc.Top, rc.Right, rc.Bottom)

        Next

    End Sub
#End Region

#Region " __ Tables __ "

    ''' <summary>
    ''' Same flow as RenderTable but with fonts 3 and 4 points below ReportFontSize instead of 1 and
    ''' 2, giving a denser table. Each DataRow element is one row whose ";"-separated cells follow
    ''' the order of fields.
    ''' </summary>
    Private Function RenderResultTable(ByVal rc As RectangleF, ByVal rcPage As RectangleF, ByVal fields() As String, ByVal DataRow() As String) As RectangleF

        Dim hdrFont As New Font(ReportFont, ReportFontSize - 3, FontStyle.Regular)
        Dim tableFont As New Font(ReportFont, ReportFontSize - 4, FontStyle.Regular)

        ' render headers
        rc = RenderTableHeader(hdrFont, rc, fields)

        ' render rows
        For i As Integer = 0 To DataRow.Length - 1
            rc = RenderTableRow(tableFont, hdrFont, rcPage, rc, fields, DataRow(i))
        Next

        Return rc

    End Function
    ''' <summary>
    ''' Draws the header, then feeds each row string through RenderTableRow. Each call gets back the
    ''' rect below the last row, so page breaks taken inside a row carry over to later rows.
    ''' </summary>
    Private Function RenderTable(ByVal rc As RectangleF, ByVal rcPage As RectangleF, ByVal fields() As String, ByVal DataRow() As String) As RectangleF

        Dim hdrFont As New Font(ReportFont, ReportFontSize - 1, FontStyle.Regular)
        Dim tableFont As New Font(ReportFont, ReportFontSize - 2, FontStyle.Regular)

        ' render headers
        rc = RenderTableHeader(hdrFont, rc, fields)

        ' render rows
        For i As Integer = 0 To DataRow.Length - 1
            rc = RenderTableRow(tableFont, hdrFont, rcPage, rc, fields, DataRow(i))
        Next

        Return rc

    End Function
    ''' <summary>
    ''' Splits rc.Width equally among the fields, for example 468 points across 4 fields gives 117
    ''' each. The header height is the tallest wrapped caption, so every cell shares one height. It
    ''' does no page-bottom check; RenderTableRow calls it again at the top of a new page.
    ''' </summary>
    Private Function RenderTableHeader(ByVal font As Font, _
                                       ByVal rc As RectangleF, _
                                       ByVal fields() As String) As RectangleF

        ' set-up
        Dim rcHdr As RectangleF = rc
        rcHdr.Width = rc.Width / fields.Length
        rcHdr.Height = 0

        ' calculate required height
        For Each field As String In fields
            Dim sz As SizeF = _c1pdf.MeasureString(field, font, rcHdr.Width)
            rcHdr.Height = Math.Max(rcHdr.Height, sz.Height)
        Next

        ' render one row
        For Each field As String In fields
            _c1pdf.FillRectangle(Brushes.DarkBlue, rcHdr)
            _c1pdf.DrawString(field, font, Brushes.White, rcHdr)
            rcHdr.Offset(rcHdr.Width, 0)
        Next

        ' update input rectangle
        rc.Offset(0, rcHdr.Height)
        Return rc

    End Function
    ''' <summary>
    ''' Makes two passes over the cells: the first finds the row height from the tallest wrapped
    ''' cell, and the second draws a border and text for each cell. The row string must hold at
    ''' least fields.Length ";"-separated parts; any extra parts are ignored.
    ''' </summary>
    Private Function RenderTableRow(ByVal font As Font, ByVal hdrFont As Font, ByVal rcPage As RectangleF, _
                                    ByVal rc As RectangleF, ByVal fields() As String, ByVal DataRow As String) As RectangleF

        ' calculate required row height
        Dim rcTbl As RectangleF = rc
        rcTbl.Width = rc.Width / fields.Length
        rcTbl.Height = 0
        ' Measuring inside a 4-point margin on each side matches the narrower box the text is
        ' drawn into later. Restoring the width afterwards lets the borders span the full cell.
        rcTbl.Inflate(-4, 0)
        Dim data() As String
        Dim i As Integer

        For Each text As String In fields
            ' i pairs each field with the cell at the same position in the row string.
            Dim table As String = DataRow.Split(";"c)(i)
            Dim sz As SizeF = _c1pdf.MeasureString(table, font, rcTbl.Width)
            rcTbl.Height = Math.Max(rcTbl.Height, sz.Height)
            i += 1
        Next
        rcTbl.Inflate(4, 0)

        ' if no room, create new page, re-draw header
        If rcTbl.Bottom > rcPage.Bottom Then
            _c1pdf.NewPage()
            ' The header is redrawn from rcPage, so the returned rc takes the page's X and width,
            ' and later rows line up with the page rather than the original rect.
            rc = RenderTableHeader(hdrFont, rcPage, fields)
            rcTbl.Y = rc.Y
        End If

        ' render one row
        Dim sf As New StringFormat()
        sf.LineAlignment = StringAlignment.Center
        Dim bpn As New Pen(Brushes.Gray, 0.1) ' thin borders
        data = DataRow.Split(";"c)
        Dim result As Double

        For i = 0 To fields.Length - 1
            Dim table As String = data(i)
            ' Cells that parse as numbers in the current culture, such as "1,234.5" under en-US,
            ' are right-aligned. Anything else is left-aligned.
            sf.Alignment = If(Double.TryParse(table, System.Globalization.NumberStyles.Any, _
                                              System.Globalization.CultureInfo.CurrentCulture, result), StringAlignment.Far, _
                                              StringAlignment.Near)
            ' The border is drawn on the full cell, and the text is drawn inside the 4-point
            ' padding.
            _c1pdf.DrawRectangle(bpn, rcTbl)
            rcTbl.Inflate(-4, 0)
            _c1pdf.DrawString(table, font, Brushes.Black, rcTbl, sf)
            rcTbl.Inflate(4, 0)
            rcTbl.Offset(rcTbl.Width, 0)
        Next
        ' The pen is created per row, so it is disposed before returning.
        bpn.Dispose()
        ' update input rectangle
        rc.Offset(0, rcTbl.Height)
        Return rc

    End Function
#End Region

    ''' <summary>
    ''' Shared by four buttons, and resizes markers on all five charts whichever button was pressed.
    ''' An empty reply, which is also what Cancel returns, aborts. Input that is not a number or is
    ''' not above zero keeps the stored size and still reapplies it. The size is stored through
    ''' CInt, which rounds half to even, so 2.5 is saved as 2.
    ''' </summary>
    Private Sub btnMarkerSizeRates_Click(sender As Object, e As System.EventArgs) Handles btnMarkerSizeRates.Click, btnMarkerSizeWOR.Click, btnMarkerSizeCRates.Click, btnMarkerSizeCWOR.Click
        MarkerSize = My.Settings.MarkerSize
        Dim aInputVals As String = InputBox("Please input Marker Size", "Change Series Marker Size", CStr(MarkerSize))
        Dim dblSize As Double
        If aInputVals = "" Then
            Return
        ElseIf Double.TryParse(aInputVals, dblSize) AndAlso dblSize > 0 Then
            MarkerSize = CSng(dblSize)
            My.Settings.MarkerSize = CInt(MarkerSize)
        End If

        With chartBaseProfile
            ' Each series is looked up by name first, so a chart missing a series is skipped
            ' rather than throwing.
            If .Series.IndexOf("Oil Rate") > -1 Then
                .Series("Oil Rate").MarkerSize = CInt(MarkerSize)
            End If
            If .Series.IndexOf("Water Rate") > -1 Then
                .Series("Water Rate").MarkerSize = CInt(MarkerSize)
            End If
            If .Series.IndexOf("WI Rate") > -1 Then
                .Series("WI Rate").MarkerSize = CInt(MarkerSize)
            End If
            If .Series.IndexOf("Watercut") > -1 Then
                .Series("Watercut").MarkerSize = CInt(MarkerSize)
            End If

        End With
        With chartBaseWORRecovery
            If .Series.IndexOf("WOR") > -1 Then
                .Series("WOR").MarkerSize = CInt(MarkerSize)
            End If
        End With

        With chartSimpleProfile
            If .Series.IndexOf("Oil Rate") > -1 Then
                .Series("Oil Rate").MarkerSize = CInt(MarkerSize)
            End If
            If .Series.IndexOf("Water Rate") > -1 Then
                .Series("Water Rate").MarkerSize = CInt(MarkerSize)
            End If
            If .Series.IndexOf("WI Rate") > -1 Then
                .Series("WI Rate").MarkerSize = CInt(MarkerSize)
            End If
            If .Series.IndexOf("Watercut") > -1 Then
                .Series("Watercut").MarkerSize = CInt(MarkerSize)
            End If
        End With
        With chartWORRecovery
            If .Series.IndexOf("WOR") > -1 Then
                .Series("WOR").MarkerSize = CInt(MarkerSize)
            End If
        End With

        With chartRelPerm
            If .Series.IndexOf("kro") > -1 Then
                .Series("kro").MarkerSize = CInt(MarkerSize)
            End If
            If .Series.IndexOf("krw") > -1 Then
                .Series("krw").MarkerSize = CInt(MarkerSize)
            End If
            If .Series.IndexOf("fw") > -1 Then
                .Series("fw").MarkerSize = CInt(MarkerSize)
            End If
            If .Series.IndexOf("Welge") > -1 Then
                .Series("Welge").MarkerSize = CInt(MarkerSize)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Picks the image format from the chosen file name's ending: png, bmp or jpg, ignoring case.
    ''' Any failure, such as a locked file, is caught and shown in a message box instead of
    ''' propagating.
    ''' </summary>
    Private Sub SaveChart(ByVal ChartName As DataVisualization.Charting.Chart)
        Try
            With sdlgTextFile
                .Title = "Save Chart Image As ..."
                .AddExtension = True
                .CheckPathExists = True
                .CreatePrompt = False
                .OverwritePrompt = True
                .ValidateNames = True
                .DefaultExt = "PNG"
                .Filter = "PNG (Portable Network Graphics) file (*.png)|*.png|Bitmap file (*.bmp)|*.bmp|JPEG file (*.jpg)|*.jpg"
                .FileName = ""

                If (.ShowDialog = Windows.Forms.DialogResult.OK) Then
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
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Renders the chart as a BMP into memory and rebuilds a Bitmap from that stream for the
    ''' clipboard, so no temporary file is written.
    ''' </summary>
    Private Sub CopyChart(ByVal ChartName As DataVisualization.Charting.Chart)
        Try
            Dim aMS As New System.IO.MemoryStream
            Dim aBitMap As Bitmap
            ChartName.SaveImage(aMS, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Bmp)
            aBitMap = New Bitmap(aMS)
            ' SetImage: Mono's clipboard holds no image for a Bitmap given to SetDataObject.
            Clipboard.SetImage(aBitMap)
            MessageBox.Show("Copied Chart successfully", APP_NAME)
        Catch ex As Exception
            MessageBox.Show(ex.Message, APP_NAME)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Each Copy and Save button maps to one chart. The Rates buttons map to the profile charts and
    ''' the WOR buttons to the WOR recovery charts; the C-prefixed ones use the simple and
    ''' unprefixed chartWORRecovery charts, and the rest use the base charts.
    ''' </summary>
    Private Sub btnCopyChartRates_Click(sender As Object, e As System.EventArgs) Handles btnCopyChartRates.Click
        CopyChart(chartBaseProfile)
    End Sub
    Private Sub btnCopyChartWOR_Click(sender As Object, e As System.EventArgs) Handles btnCopyChartWOR.Click
        CopyChart(chartBaseWORRecovery)
    End Sub

    Private Sub btnCopyChartCRates_Click(sender As Object, e As System.EventArgs) Handles btnCopyChartCRates.Click
        CopyChart(chartSimpleProfile)
    End Sub
    Private Sub btnCopyChartCWOR_Click(sender As Object, e As System.EventArgs) Handles btnCopyChartCWOR.Click
        CopyChart(chartWORRecovery)
    End Sub

    Private Sub btnSaveChartRates_Click(sender As Object, e As System.EventArgs) Handles btnSaveChartRates.Click
        SaveChart(chartBaseProfile)
    End Sub
    Private Sub btnSaveChartWOR_Click(sender As Object, e As System.EventArgs) Handles btnSaveChartWOR.Click
        SaveChart(chartBaseWORRecovery)
    End Sub

    Private Sub btnSaveChartCRates_Click(sender As Object, e As System.EventArgs) Handles btnSaveChartCRates.Click
        SaveChart(chartSimpleProfile)
    End Sub
    Private Sub btnSaveChartCWOR_Click(sender As Object, e As System.EventArgs) Handles btnSaveChartCWOR.Click
        SaveChart(chartWORRecovery)
    End Sub

    ''' <summary>
    ''' Builds tab-separated text with row 0 as the header line and rows 1 onward as data. Line
    ''' breaks are turned into spaces only in header cells. Passing True to SetDataObject keeps the
    ''' text on the clipboard after the program exits.
    ''' </summary>
    Private Sub btnCopyStartTable_Click(sender As Object, e As EventArgs) Handles btnCopyStartTable.Click
        Dim row As Integer, col As Integer
        Dim str As String = ""
        Try
            For col = 0 To gridInterference.Cols.Count - 1
                ' Every column but the last is followed by a tab, and the last is followed by a
                ' line break.
                If col < gridInterference.Cols.Count - 1 Then
                    str = str & gridInterference.Item(0, col).Replace(vbCrLf, " ") & vbTab
                ElseIf col = gridInterference.Cols.Count - 1 Then
                    str = str & gridInterference.Item(0, col).Replace(vbCrLf, " ") & vbCrLf
                End If
            Next
            ' This also turns the header's own trailing line break into a space, so headers "Time"
            ' and "Oil" plus a line break plus "Rate" end up as "Time", tab, "Oil Rate", then a
            ' space and a line break.
            str = str.Replace(vbCrLf, " ") & vbCrLf
            For row = 1 To gridInterference.Rows.Count - 1
                For col = 0 To gridInterference.Cols.Count - 1
                    If col < gridInterference.Cols.Count - 1 Then
                        str = str & gridInterference.Item(row, col) & vbTab
                    ElseIf col = gridInterference.Cols.Count - 1 Then
                        str = str & gridInterference.Item(row, col) & vbCrLf
                    End If
                Next
            Next
            Clipboard.SetDataObject(str, True)
            MsgBox("Table data copied to clipboard successfully", MsgBoxStyle.Information, APP_NAME)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, APP_NAME)
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Same text layout as btnCopyStartTable_Click, built from gridBreakthrough instead.
    ''' </summary>
    Private Sub btnCopyFillupTable_Click(sender As Object, e As EventArgs) Handles btnCopyFillupTable.Click
        Dim row As Integer, col As Integer
        Dim str As String = ""
        Try
            For col = 0 To gridBreakthrough.Cols.Count - 1
                If col < gridBreakthrough.Cols.Count - 1 Then
                    str = str & gridBreakthrough.Item(0, col).Replace(vbCrLf, " ") & vbTab
                ElseIf col = gridBreakthrough.Cols.Count - 1 Then
                    str = str & gridBreakthrough.Item(0, col).Replace(vbCrLf, " ") & vbCrLf
                End If
            Next
            str = str.Replace(vbCrLf, " ") & vbCrLf
            For row = 1 To gridBreakthrough.Rows.Count - 1
                For col = 0 To gridBreakthrough.Cols.Count - 1
                    If col < gridBreakthrough.Cols.Count - 1 Then
                        str = str & gridBreakthrough.Item(row, col) & vbTab
                    ElseIf col = gridBreakthrough.Cols.Count - 1 Then
                        str = str & gridBreakthrough.Item(row, col) & vbCrLf
                    End If
                Next
            Next
            Clipboard.SetDataObject(str, True)
            MsgBox("Table data copied to clipboard successfully", MsgBoxStyle.Information, APP_NAME)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, APP_NAME)
        Finally

        End Try
    End Sub
End Class
