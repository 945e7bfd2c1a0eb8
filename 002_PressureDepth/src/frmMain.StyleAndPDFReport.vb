' Builds the main form's ribbon actions: switching the visual theme, showing the About box and
' help file, copying a window capture to the clipboard, and exporting a multi-page PDF report
' through the _c1pdf document. The report handler draws pages in order and records each section's
' 1-based page number in an array. Only after every page exists does it go back to fill the table
' of contents and stamp footers, so page counts and link targets are final. GetPageRect gives
' every drawing routine the same margin rectangle. The table routines pass a running rectangle
' from header to rows, each returning where the next piece starts.
Imports System.Security.Permissions
Imports System.Drawing.Printing

Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    ''' <summary>
    ''' Maps combo index 0, 1 and 2 to the Office 2010 Black, Blue and Silver themes and applies the
    ''' choice to the DotNetBar style manager, the ribbon form and all three grids so they stay
    ''' matched. Any other index changes nothing on screen but still writes the current
    ''' UserVisualStyle to settings.
    ''' </summary>
    Private Sub VisualStyleComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VisualStyleComboBox.SelectedIndexChanged

        Select Case VisualStyleComboBox.SelectedIndex
            Case 0
                DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Black
                Me.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2010Black
                gridPressureDepth.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Black
                gridLayers.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Black
                gridLogs.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Black
                UserVisualStyle = "Black"

            Case 1
                DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Blue
                Me.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2010Blue
                gridPressureDepth.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
                gridLayers.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
                gridLogs.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
                UserVisualStyle = "Blue"

            Case 2
                DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Silver
                Me.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2010Silver
                gridPressureDepth.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
                gridLayers.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
                gridLogs.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
                UserVisualStyle = "Silver"
        End Select

        ' Persisting the name here means the last chosen theme is stored for later sessions.
        My.Settings.UserVisualStyle = UserVisualStyle

    End Sub

    Private Sub AboutButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutButton.Click

        ' The About form is shown modally and disposed straight after it closes, so each click
        ' builds a fresh instance.
        Dim frmAbout As New frmAbout
        frmAbout.ShowDialog(Me)
        frmAbout.Dispose()

    End Sub

    Private Sub F1HelpButton_Click(sender As Object, e As EventArgs) Handles F1HelpButton.Click

        ' The file is checked first so a missing help file gives a clear message instead of a
        ' failed ShowHelp call.
        ItsThere = FileExists(Application.StartupPath & "\PDPlotHelp.chm")

        If ItsThere = True Then
            Help.ShowHelp(Me, System.Windows.Forms.Application.StartupPath & "\PDPlotHelp.chm")
        Else
            MessageBox.Show("Error loading help file PDPlotHelp.chm", "Load Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

    End Sub

    Private Sub btnScreenCapture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScreenCapture.Click

        ' The window handle is passed as a 32-bit integer; the returned image is placed on the
        ' clipboard as-is.
        Dim img As Image = ScreenCapture.GrabWindow(Me.Handle.ToInt32)

        Clipboard.SetImage(img)

        MessageBox.Show("Active Screen Successfully Captured to Clipboard", APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' Handles both the ribbon and quick-access PDF buttons. Page order is: title page (index 0), a
    ''' blank page reserved for the contents (index 1), the main chart, the pressure table, the
    ''' optional excess and mobility charts, and the optional layer table. All bitmaps, streams and
    ''' fonts are released in Finally, even if the dialog is cancelled or drawing fails.
    ''' </summary>
    Private Sub btnPDFReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQATPDFReport.Click, btnPDFReport.Click

        ' Each chart gets its own PNG stream; Finally disposes all three even when a section was
        ' skipped.
        Dim msMainChartImage As New System.IO.MemoryStream
        Dim msExcessChartImage As New System.IO.MemoryStream
        Dim msMobilityChartImage As New System.IO.MemoryStream

        Dim imgMainChart, imgExcessChart, imgMobilityChart As Bitmap
        Dim page As Integer
        Dim PageNumbers() As Integer

        Dim NoFields, NoRecords As Integer
        Dim fields(), wline() As String
        Dim i, k As Integer
        Dim WellName As String

        Const cellheight As Single = 20
        Dim rc, rcPage As RectangleF

        Dim fntTitle As Font
        Dim fntBody As Font
        Dim ContentTable As String()

        Try

            With sdlgTextFile
                .Title = "Save PDPlot Adobe PDF Report As ..."
                .AddExtension = True
                .CheckPathExists = True
                .CreatePrompt = False
                .OverwritePrompt = True
                .ValidateNames = True
                .DefaultExt = "pdf"
                .Filter = "Adobe PDF Report (*.pdf)|*.pdf"
                .FileName = ""

                If sdlgTextFile.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    Me.Cursor = Cursors.WaitCursor

                    ' Clears any content left from an earlier report before the new document is
                    ' built.
                    _c1pdf.Clear()

                    _c1pdf.DocumentInfo.Title = Me.Text
                    _c1pdf.DocumentInfo.Author = Environment.UserName.ToString
                    _c1pdf.DocumentInfo.Subject = "PDPlot [Pressure v's Depth Analysis] Report"
                    _c1pdf.DocumentInfo.Creator = "PDPlot. Copyright © Northwind Reservoir Software"
                    _c1pdf.DocumentInfo.CreationDate = Format(Now(), "Long Date")

                    ' This first rectangle is only a placeholder; each page section fetches its
                    ' own after setting orientation.
                    rc = GetPageRect()
                    rcPage = rc

                    fntTitle = New Font(ReportFont, ReportFontSize + 2, FontStyle.Bold)
                    fntBody = New Font(ReportFont, ReportFontSize, FontStyle.Regular)

                    ' Five slots, one per entry in ReportSections and in the same order; a value
                    ' of 0 means the section was left out and AddTableContents skips it.
                    ReDim PageNumbers(4)

                    Dim ReportSections(4) As String

                    ReportSections(0) = "Main Pressure v's Depth Chart"
                    ReportSections(1) = "Well Pressure Data"
                    ReportSections(2) = "Excess Pressure Chart"
                    ReportSections(3) = "Mobility and Temperature Chart"
                    ReportSections(4) = "Well Layer Data"

                    ContentTable = ReportSections

                    ' =========================================== '
                    ' Page 1 ...
                    ' =========================================== '
                    ' Create, format and render Table of Contents.
                    ' =========================================== '
                    _c1pdf.Landscape = False

                    ' Page 1 is portrait, so the 72-point margin rectangle is taken after
                    ' Landscape is set to False.
                    rc = GetPageRect()
                    rcPage = rc


                    _c1pdf.DrawStringHtml("<b>PDPlot Pressure v's Depth Analysis Report</b>", fntTitle, Brushes.Black, rc)

                    ' Two title-height steps leave a blank line between the heading and the file
                    ' details.
                    rc.Y += fntTitle.Size + 12

                    rc.Y += fntTitle.Size + 12

                    _c1pdf.DrawStringHtml("File name : " & PDPlotFileName, fntBody, Brushes.Black, rc)

                    rc.Y += fntBody.Size + 12

                    _c1pdf.DrawStringHtml("Well name : " & lstWellName.Text, fntBody, Brushes.Black, rc)

                    rc.Y += fntBody.Size + 12

                    _c1pdf.DrawStringHtml("Report date : " & Format(Now(), "Long Date"), fntBody, Brushes.Black, rc)

                    ' =========================================== '
                    ' Page 2. ..
                    ' =========================================== '
                    ' Render Main Pressure v's Depth Chart
                    ' =========================================== '

                    _c1pdf.NewPage()

                    ' The first NewPage makes page index 1, which stays empty until
                    ' AddTableContents draws on it. This second call opens index 2 for the main
                    ' chart.
                    _c1pdf.NewPage()

                    ' Orientation is set before GetPageRect so the margin rectangle matches the
                    ' landscape page.
                    _c1pdf.Landscape = True

                    rc = GetPageRect()
                    rcPage = rc

                    _c1pdf.AddBookmark("Main Pressure v's Depth Chart", 0, rc.Y)

                    _c1pdf.DrawString("Well Name  : " & lstWellName.SelectedItem, fntTitle, Brushes.Silver, rc)
                    rc.Y += fntTitle.Size + 12
                    ' After the title the rectangle is stretched to the bottom of the page so the
                    ' next line has room to draw.
                    rc.Height = rcPage.Height - rc.Y

                    _c1pdf.DrawString("Well Date : " & Format(dtWellDate.Value, "dd MMM yyyy"), fntBody, Brushes.Black, rc)
                    rc.Y += fntBody.Size + 12
                    ' The chart is fitted into a fixed 400-point-high box below the date line;
                    ' Scale with MiddleCenter keeps its aspect ratio inside that box.
                    rc.Height = 400

                    ' The chart is written as PNG into memory and decoded back into a Bitmap,
                    ' which is the form DrawImage takes.
                    chartMain.SaveImage(msMainChartImage, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    imgMainChart = New Bitmap(msMainChartImage)

                    _c1pdf.DrawImage(imgMainChart, rc, ContentAlignment.MiddleCenter, C1.C1Pdf.ImageSizeModeEnum.Scale)

                    ' CurrentPage is zero-based, so adding 1 gives the printed number; here index
                    ' 2 becomes page 3 in the contents.
                    PageNumbers(0) = _c1pdf.CurrentPage + 1

                    ' =========================================== '
                    ' Page 3. ..
                    ' =========================================== '
                    ' Render Pressure Data Table ...
                    ' =========================================== '
                    _c1pdf.NewPage()

                    ' Reuses the landscape margin rectangle from the chart page, since orientation
                    ' is not changed for the table page.
                    rc = rcPage

                    _c1pdf.AddBookmark("Well Pressure Data", 0, rc.Y)

                    ' WellSelect is the 1-based well number; it indexes NoPoints_PD here and
                    ' LDepth in the layer table.
                    WellSelect = Val(lstWellName.SelectedIndex) + 1

                    ' The header always takes the captions of the first 11 grid columns (indices 0
                    ' to 10).
                    ReDim fields(10)
                    ReDim wline(NoPoints_PD(WellSelect) - 1)

                    For k = 0 To 10
                        fields(k) = gridPressureDepth.Cols(k).Caption
                    Next

                    ' Builds one comma-separated string per data point, starting at grid row 1 so
                    ' row 0 is not treated as data. For example, three cells holding 1000, 2500
                    ' and 0.45 give "1000, 2500, 0.45".
                    For i = 0 To NoPoints_PD(WellSelect) - 1

                        For k = 0 To gridPressureDepth.Cols.Count - 1

                            ' Only the last column is added without a trailing separator.
                            If k < gridPressureDepth.Cols.Count - 1 Then
                                wline(i) = wline(i) & gridPressureDepth.Item(i + 1, k) & ", "
                            ElseIf k = gridPressureDepth.Cols.Count - 1 Then
                                wline(i) = wline(i) & gridPressureDepth.Item(i + 1, k)
                            End If

                        Next

                    Next

                    ' Recorded before the table is drawn, so the contents point at the page where
                    ' the table starts.
                    PageNumbers(1) = _c1pdf.CurrentPage + 1

                    RenderResultTable(rc, rcPage, fields, wline)

                    ' The excess chart is drawn only when both a well and a PVT entry are selected
                    ' in its lists; otherwise its slot is set to 0 and it is dropped from the
                    ' contents.
                    If lstWellName2.SelectedIndex <> -1 And lstPVTName2.SelectedIndex <> -1 Then

                        ' =========================================== '
                        ' Page 4. ..
                        ' =========================================== '
                        ' Render Excess Pressure Chart
                        ' =========================================== '
                        _c1pdf.NewPage()

                        rc = rcPage

                        _c1pdf.AddBookmark("Excess Pressure Chart", 0, rc.Y)

                        _c1pdf.DrawString("Excess Pressure Chart for Well : " _
                                          & lstWellName2.SelectedItem, fntTitle, Brushes.Silver, rc)

                        ' Same layout as the main chart page: title, a full-height step, the date,
                        ' then a 400-point image box.
                        rc.Y += fntTitle.Size + 12
                        rc.Height = rcPage.Height - rc.Y

                        _c1pdf.DrawString("Well Date : " & Format(dtWellDate.Value, "dd MMM yyyy"), fntBody, Brushes.Black, rc)
                        rc.Y += fntBody.Size + 12
                        rc.Height = 400

                        chartExcess.SaveImage(msExcessChartImage, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                        imgExcessChart = New Bitmap(msExcessChartImage)

                        _c1pdf.DrawImage(imgExcessChart, rc, ContentAlignment.MiddleCenter, C1.C1Pdf.ImageSizeModeEnum.Scale)

                        PageNumbers(2) = _c1pdf.CurrentPage + 1

                    Else
                        ' Zero marks the section as missing so AddTableContents lists no row or
                        ' link for it.
                        PageNumbers(2) = 0
                    End If

                    ' The mobility chart page needs only a well selection in its own list.
                    If lstWellName3.SelectedIndex <> -1 Then

                        ' =========================================== '
                        ' Page 4. ..
                        ' =========================================== '
                        ' Render Mobility and Temperature Chart
                        ' =========================================== '
                        _c1pdf.NewPage()

                        rc = rcPage

                        _c1pdf.AddBookmark("Mobility and Temperature Chart", 0, rc.Y)

                        _c1pdf.DrawString("Mobility and Temperature Chart for Well : " _
                                          & lstWellName3.SelectedItem, fntTitle, Brushes.Silver, rc)

                        rc.Y += fntTitle.Size + 12
                        rc.Height = rcPage.Height - rc.Y

                        _c1pdf.DrawString("Well Date : " & Format(dtWellDate.Value, "dd MMM yyyy"), fntBody, Brushes.Black, rc)
                        rc.Y += fntBody.Size + 12
                        rc.Height = 400

                        chartMobility.SaveImage(msMobilityChartImage, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                        imgMobilityChart = New Bitmap(msMobilityChartImage)

                        _c1pdf.DrawImage(imgMobilityChart, rc, ContentAlignment.MiddleCenter, C1.C1Pdf.ImageSizeModeEnum.Scale)

                        PageNumbers(3) = _c1pdf.CurrentPage + 1

                    Else
                        ' As with the excess chart, 0 removes this section from the contents.
                        PageNumbers(3) = 0
                    End If

                    ' =========================================== '
                    ' Page 5. ..
                    ' =========================================== '
                    ' Render Layer Depths Table ...
                    ' =========================================== '
                    If NoLayers > 0 Then

                        ' The layer page switches back to portrait, so its margin rectangle is
                        ' fetched again after the orientation change.
                        _c1pdf.NewPage()
                        _c1pdf.Landscape = False
                        ' The number is taken after NewPage, so it is the layer page itself.
                        PageNumbers(4) = _c1pdf.CurrentPage + 1

                        rc = GetPageRect()
                        rcPage = rc

                        _c1pdf.AddBookmark("Well Layer Data", 0, rc.Y)

                        _c1pdf.DrawStringHtml("<u>Well Layer Depths</u>", fntTitle, Brushes.Silver, rc)
                        rc.Y += fntTitle.Size + 12
                        rc.Height = rcPage.Height - rc.Y

                        Dim rcCName, rcCDepth As RectangleF

                        rcCName = rc
                        rcCDepth = rcCName

                        ' Two columns split the page width with a 24-point gap. For a
                        ' 468-point-wide margin rectangle each column is 222 wide, the name column
                        ' starts at the left margin, and the depth column ends at the right
                        ' margin.
                        rcCName.Width = (rcPage.Width / 2) - 12
                        ' Height fits one header line plus one line per layer, each body size plus
                        ' 6 points; 4 layers at size 10 give 16 times 5, or 80.
                        rcCName.Height = (fntBody.Size + 6) * (NoLayers + 1)

                        rcCDepth = rcCName
                        rcCDepth.X = rcPage.Right - rcCDepth.Width

                        rc = rcCName

                        _c1pdf.DrawStringHtml("<u>Name</u>", fntBody, Brushes.Silver, rc)
                        rc.Y += fntBody.Size + 6
                        rc.Height = rcPage.Height - rc.Y

                        ' Layers are numbered from 1 to NoLayers in LayerName and LDepth.
                        For k = 1 To NoLayers
                            _c1pdf.DrawString(LayerName(k), fntBody, Brushes.Black, rc)
                            rc.Y += fntBody.Size + 6
                            rc.Height = rcPage.Height - rc.Y
                        Next

                        rc = rcCDepth

                        ' DepthUnits 0 labels depths in feet, and any other value in metres.
                        If DepthUnits = 0 Then
                            _c1pdf.DrawStringHtml("<u>feet tvd</u>", fntBody, Brushes.Silver, rc)
                        Else
                            _c1pdf.DrawStringHtml("<u>metres tvd</u>", fntBody, Brushes.Silver, rc)
                        End If
                        rc.Y += fntBody.Size + 6
                        rc.Height = rcPage.Height - rc.Y

                        For k = 1 To NoLayers
                            ' Depths come from the same well as the pressure table, through
                            ' WellSelect.
                            _c1pdf.DrawString(LDepth(WellSelect, k), fntBody, Brushes.Black, rc)
                            rc.Y += fntBody.Size + 6
                            rc.Height = rcPage.Height - rc.Y
                        Next

                    End If

                    ' The contents are drawn only now, when every section's page number is known.
                    AddTableContents(ContentTable, PageNumbers)

                    ' Footers come last so the "of N" page count covers every page, including the
                    ' contents page.
                    AddFooters()

                    FileName = .FileName

                    ' save the document
                    _c1pdf.Save(FileName)

                    ' display result
                    System.Diagnostics.Process.Start(FileName)

                End If

                ' Restores the dialog's generic title whether or not a report was saved; this step
                ' is skipped if an exception was thrown above.
                .Title = "Save As ..."

            End With

        Catch ex As Exception
            ' Any failure in building, saving or opening the report is shown as a message, and the
            ' Finally block still restores the cursor.
            MessageBox.Show(ex.Message, APP_NAME)
        Finally
            Me.Cursor = Cursors.Default
            ' Images exist only for charts that were drawn, hence the checks against Nothing.
            If imgMainChart IsNot Nothing Then imgMainChart.Dispose()
            If imgExcessChart IsNot Nothing Then imgExcessChart.Dispose()
            If imgMobilityChart IsNot Nothing Then imgMobilityChart.Dispose()
            msMainChartImage.Dispose()
            msExcessChartImage.Dispose()
            msMobilityChartImage.Dispose()
            If fntTitle IsNot Nothing Then fntTitle.Dispose()
            If fntBody IsNot Nothing Then fntBody.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Insets the current page rectangle by 72 points on every side, one inch at PDF's 72 points
    ''' per inch. A 612 by 792 page gives a rectangle at 72,72 that is 468 wide and 648 high. The
    ''' result depends on the page orientation set at the time of the call.
    ''' </summary>
    Friend Function GetPageRect() As RectangleF

        Dim rc = _c1pdf.PageRectangle
        rc.Inflate(-72, -72)
        Return rc

    End Function

    ''' <summary>
    ''' Measures the wrapped height of the text at the rectangle's width and sets rc to that height.
    ''' If the paragraph would pass the page bottom, a new page is started and drawing restarts at
    ''' the top. The returned rectangle is moved down by the paragraph height, so chained calls
    ''' stack paragraphs.
    ''' </summary>
    Friend Function RenderParagraph(ByVal text As String, ByVal font As Font, ByVal rcPage As RectangleF, _
                        ByVal rc As RectangleF, ByVal outline As Boolean, ByVal linkTarget As Boolean) As RectangleF

        Dim sz = _c1pdf.MeasureString(text, font, rc.Width)
        rc.Height = sz.Height

        If rc.Bottom > rcPage.Bottom Then
            _c1pdf.NewPage()
            rc.Y = rcPage.Top
        End If

        _c1pdf.DrawString(text, font, Brushes.Black, rc)

        If outline Then
            ' An outline paragraph gets a rule along its top edge and a bookmark with its own
            ' text.
            _c1pdf.DrawLine(Pens.Black, rc.X, rc.Y, rc.Right, rc.Y)
            _c1pdf.AddBookmark(text, 0, rc.Y)
        End If

        If linkTarget Then
            ' The text becomes a named target that AddLink calls can jump to using "#" plus the
            ' same text.
            _c1pdf.AddTarget(text, rc)
        End If

        rc.Offset(0, rc.Height)

        Return rc

    End Function

    Friend Function RenderParagraph(ByVal text As String, ByVal font As Font, ByVal rcPage As RectangleF, _
                         ByVal rc As RectangleF, ByVal outline As Boolean) As RectangleF

        ' Shorter overload: no link target.
        Return RenderParagraph(text, font, rcPage, rc, outline, False)

    End Function

    Friend Function RenderParagraph(ByVal text As String, ByVal font As Font, ByVal rcPage As RectangleF, _
                          ByVal rc As RectangleF) As RectangleF

        ' Shortest overload: plain paragraph with neither outline nor link target.
        Return RenderParagraph(text, font, rcPage, rc, False, False)

    End Function

    ''' <summary>
    ''' Returns drawing to page index 1, the page left blank by the report builder, and fills it
    ''' with two columns: section names that link to their pages, and the matching page numbers.
    ''' </summary>
    Private Sub AddTableContents(ByVal SectionName() As String, ByVal IndexPages() As Integer)

        Dim page, k As Integer

        ' Page indices are zero-based, so 1 is the second page, the one reserved for the contents.
        _c1pdf.CurrentPage = 1

        Dim rcPage As RectangleF = GetPageRect()
        Dim rc As RectangleF = rcPage
        Dim rcLink As RectangleF

        Dim fntTitle As New Font(ReportFont, ReportFontSize + 2, FontStyle.Bold)
        Dim fntBody As New Font(ReportFont, ReportFontSize, FontStyle.Regular)

        ' Render Table of Contents
        rc = rcPage
        _c1pdf.DrawStringHtml("<b>Table of Contents</b>", fntTitle, Brushes.Black, rc)
        ' Two steps leave a blank line below the heading, matching the title page.
        rc.Y += fntTitle.Size + 12
        rc.Y += fntTitle.Size + 12
        rc.Height = rcPage.Height - rc.Y

        Dim rcCName, rcCPageNo As RectangleF

        rcCName = rc
        rcCPageNo = rcCName

        rcCName.Width = (rcPage.Width / 2) - 12
        rcCName.Height = (fntBody.Size + 6) * (NoLayers + 1)

        rcCPageNo = rcCName
        ' The page column is right-aligned to the margin, the same way the layer table places its
        ' depth column.
        rcCPageNo.X = rcPage.Right - rcCPageNo.Width

        rc = rcCName

        '-------------------------------------------
        _c1pdf.DrawStringHtml("<u>Section</u>", fntBody, Brushes.Silver, rc)

        rc.Y += fntBody.Size + 6

        rc.Height = rcPage.Height - rc.Y

        ' Skipping sections with page 0 keeps the listed rows packed together with no gaps.
        For k = 0 To 4

            If IndexPages(k) > 0 Then

                rcLink = rc
                ' The clickable area is one row high, so links on neighbouring rows do not
                ' overlap.
                rcLink.Height = ((fntBody.Size + 6))

                ' The link name "#" plus the section name jumps to the target added on the next
                ' line.
                _c1pdf.AddLink("#" & SectionName(k), rcLink)

                ' The target sits on the section's zero-based page; for example, page number 3
                ' maps to index 2.
                _c1pdf.AddTarget(SectionName(k), (IndexPages(k) - 1), rcLink)

                _c1pdf.DrawString(SectionName(k), fntBody, Brushes.Black, rc)

                rc.Y += fntBody.Size + 6
                rc.Height = rcPage.Height - rc.Y

            End If

        Next

        rc = rcCPageNo

        _c1pdf.DrawStringHtml("<u>Page</u>", fntBody, Brushes.Silver, rc)

        rc.Y += fntBody.Size + 6

        rc.Height = rcPage.Height - rc.Y

        ' The same filter as the name column keeps each page number on the same row as its
        ' section.
        For k = 0 To 4

            If IndexPages(k) > 0 Then

                _c1pdf.DrawString(IndexPages(k), fntBody, Brushes.Black, rc)

                rc.Y += fntBody.Size + 6
                rc.Height = rcPage.Height - rc.Y

            End If

        Next

    End Sub

    ''' <summary>
    ''' Visits every page and draws the document title on the left and a right-aligned "Page n of N"
    ''' in a 12-point strip 6 points below the bottom margin, plus silver rules along the bottom and
    ''' right margins. Page index 0 of a five-page document reads "Page 1 of 5". It must run after
    ''' all pages exist for N to be right.
    ''' </summary>
    Private Sub AddFooters()

        ' Get fonts.
        Dim fnt As New Font("Tahoma", 7, FontStyle.Bold)
        Dim font2 As New Font("Viner Hand ITC", 14, FontStyle.Bold)

        ' Get string formats.
        Dim sfr As New StringFormat()
        ' Far alignment right-aligns the page number in the same strip as the left-aligned title.
        sfr.Alignment = StringAlignment.Far
        Dim sfv As New StringFormat()
        sfv.FormatFlags = sfv.FormatFlags Or StringFormatFlags.DirectionVertical
        sfv.Alignment = StringAlignment.Center

        Dim page As Integer

        ' Loop through pages.
        For page = 0 To _c1pdf.Pages.Count - 1

            ' Each page's margin rectangle follows that page's own orientation, so portrait and
            ' landscape pages each get footers that fit.
            _c1pdf.CurrentPage = page

            ' Get page rectangle.
            Dim rc As RectangleF = GetPageRect()

            ' Write footer rectangle.
            Dim rcFtr As RectangleF = rc
            rcFtr.Y = rc.Bottom + 6
            rcFtr.Height = 12

            Dim rcSide As RectangleF = rc
            rcSide.X = rc.Right + 6

            ' Write title and page number
            Dim txt As String = _c1pdf.DocumentInfo.Title
            _c1pdf.DrawString(txt, fnt, Brushes.Gray, rcFtr)
            txt = String.Format("Page {0} of {1}", page + 1, _c1pdf.Pages.Count)
            _c1pdf.DrawString(txt, fnt, Brushes.Silver, rcFtr, sfr)

            _c1pdf.DrawLine(Pens.Silver, rc.Left, rc.Bottom, rc.Right, rc.Bottom)
            _c1pdf.DrawLine(Pens.Silver, rc.Right, rc.Top, rc.Right, rc.Bottom)

        Next

    End Sub

    ''' <summary>
    ''' Draws a header in a font 3 points below the report size. Each row string then goes to
    ''' RenderTableRow in a font 4 points below, using the running rectangle. The rectangle each
    ''' call returns sets where the next row starts, and the last one is returned to the caller.
    ''' </summary>
    Private Function RenderResultTable(ByVal rc As RectangleF, ByVal rcPage As RectangleF, _
                    ByVal fields() As String, ByVal DataRow() As String) As RectangleF

        ' Set smaller font for table.
        Dim font As New Font(ReportFont, ReportFontSize - 3, FontStyle.Regular)

        ' Render table header.
        Dim k As Integer
        Dim dataValue As String
        Dim fntData As New Font(ReportFont, ReportFontSize - 4, FontStyle.Regular)

        rc = RenderTableHeader(font, rc, fields)

        ' Render table.
        For k = 0 To DataRow.Length - 1
            dataValue = DataRow(k)
            rc = RenderTableRow(fntData, font, rcPage, rc, fields, dataValue)
        Next

        Return rc

    End Function

    ''' <summary>
    ''' Same steps as RenderResultTable, but with larger fonts: 1 point below the report size for
    ''' the header and 2 points below for the rows.
    ''' </summary>
    Private Function RenderTable(ByVal rc As RectangleF, ByVal rcPage As RectangleF, _
            ByVal fields() As String, ByVal DataRow() As String) As RectangleF

        ' Set smaller font for table.
        Dim font As New Font(ReportFont, ReportFontSize - 1, FontStyle.Regular)

        ' Render table header.
        Dim k As Integer
        Dim dataValue As String
        Dim fntData As New Font(ReportFont, ReportFontSize - 2, FontStyle.Regular)

        rc = RenderTableHeader(font, rc, fields)

        ' Render table.
        For k = 0 To DataRow.Length - 1
            dataValue = DataRow(k)
            rc = RenderTableRow(fntData, font, rcPage, rc, fields, dataValue)
        Next

        Return rc

    End Function

    ''' <summary>
    ''' Splits the width evenly across the fields and sizes the header to the tallest caption. Each
    ''' cell is filled dark blue with white text. The returned rectangle is moved down by the header
    ''' height, so rows start just below it.
    ''' </summary>
    Private Function RenderTableHeader(ByVal font As Font, ByVal rc As RectangleF, ByVal fields As String()) As RectangleF

        ' Compute table page height.
        Dim rcField As RectangleF
        Dim col As Integer
        Dim colWidth As RectangleF = rc

        ' For example, 11 fields across a 648-point landscape margin rectangle give columns about
        ' 58.9 points wide.
        colWidth.Width = rc.Width / fields.Length
        colWidth.Height = 0

        For Each field In fields

            Dim sz As SizeF = _c1pdf.MeasureString(field, font, colWidth.Width)
            ' Each caption is measured wrapped to the column width, so a long caption makes the
            ' whole header taller instead of spilling into the next cell.
            colWidth.Height = Math.Max(colWidth.Height, sz.Height)

        Next

        ' Render table header.
        For Each Field In fields
            _c1pdf.FillRectangle(Brushes.DarkBlue, colWidth)
            _c1pdf.DrawString(Field, font, Brushes.White, colWidth)
            ' Each cell is moved right by one column width; rc itself keeps its original X for the
            ' rows.
            colWidth.Offset(colWidth.Width, 0)
        Next

        ' Advance in rectangle to next line.
        rc.Offset(0, colWidth.Height)

        ' Return rectangle after table.
        Return rc
    End Function

End Class
