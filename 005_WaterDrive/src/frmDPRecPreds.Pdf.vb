' Builds a multi-page PDF report of the Dykstra–Parsons recovery results from whatever the form's
' controls currently show, then lets the user save and open it. A single click handler lays out
' the pages on the shared _c1pdf document. It writes a portrait title page of input label/value
' pairs with the relative-permeability chart, an optional input table, and simple and extended
' method tables with their charts. Two profile chart pages follow, then two landscape profile
' tables. Tables go through RenderResultTable as caption arrays plus semicolon-joined rows,
' GetPageRect supplies each page's layout area, and AddFooters runs only after the last page
' exists. Chart bitmaps and fonts are kept alive until the save has finished and are then
' disposed.
Imports C1.C1Excel
Imports C1.C1Pdf
Imports System.IO
Imports System.Collections.Generic
Imports DevComponents.DotNetBar
Partial Friend Class frmDPRecPreds
    Inherits Form
    Implements DocumentInterface


#Region "Report Design Utilities"

    ''' <summary>
    ''' Reads every value straight from the form's labels, text boxes, grids and charts, so the form
    ''' must already hold computed results when the button is clicked. Page order is fixed: input
    ''' page, optional relative-permeability table, simple and extended method pages, two profile
    ''' chart pages, then two landscape profile tables.
    ''' </summary>
    Private Sub btnPDF_Click(sender As Object, e As EventArgs) Handles btnPDF.Click
        Dim pageRect As RectangleF
        Dim reportRect As RectangleF
        Dim titleRect As RectangleF
        Dim contentRect As RectangleF
        Dim rectTemp As RectangleF
        Dim titleFont As Font
        Dim headerFont As Font
        Dim footerFont As Font

        ' The wait cursor stays on through layout and is reset just before the save dialog opens.
        Me.Cursor = Cursors.WaitCursor
        _c1pdf.Landscape = False
        ' Clearing discards pages left from an earlier click, so each report starts from an empty
        ' portrait document.
        _c1pdf.Clear()

        _c1pdf.DocumentInfo.Title = Text
        _c1pdf.DocumentInfo.Author = Environment.UserName.ToString
        _c1pdf.DocumentInfo.Subject = "WaterDrive [Petroleum Reservoir Waterdrive Analysis Software] Report"
        _c1pdf.DocumentInfo.Creator = "WaterDrive. " & _Shared.CopyRightString
        _c1pdf.DocumentInfo.CreationDate = Format(Now, "Long Date")

        ' All three fonts derive from one base size: with a base of 10 the title is 12pt bold, the
        ' header 10pt and the footer 8pt. They are disposed at the very end, after saving.
        titleFont = New Font(_Shared.ReportFont, _Shared.ReportFontSize + 2, FontStyle.Bold)
        headerFont = New Font(_Shared.ReportFont, _Shared.ReportFontSize, FontStyle.Regular)
        footerFont = New Font(_Shared.ReportFont, _Shared.ReportFontSize - 2, FontStyle.Regular)

        '-- Report Printing
        reportRect = GetPageRect() '-- returns the report rectangle as a reference to each page

        Dim bmp As Bitmap
        Dim stream As MemoryStream
        ' Collects each chart bitmap and the stream it was decoded from. A GDI+ Bitmap built from
        ' a stream needs that stream open for its lifetime, so both are kept until the PDF is
        ' saved and only then disposed.
        Dim reportImages As New List(Of IDisposable)

        '-- Title
        titleRect = reportRect
        ' Drawn at the top of the page rectangle; later lines step downward from here by a font
        ' size plus a fixed gap.
        _c1pdf.DrawString("WaterDrive Dykstra–Parsons Recovery Performance Methods Report", titleFont, Brushes.Silver, titleRect)

        '-- show FileName
        titleRect.Y = titleRect.Y + (titleFont.Size + 12)
        ' After each move down, the height is reset to the page height minus the new Y, so the
        ' text box shrinks as the position moves down the page.
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString("File Name : " & DPFileName, footerFont, Brushes.Black, titleRect)

        '-- Input Data
        '=========================================================================
        titleRect.Y = titleRect.Y + (headerFont.Size + 12)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString("Input Data", headerFont, Brushes.Silver, titleRect)

        contentRect = titleRect
        rectTemp = contentRect
        contentRect = titleRect
        ' The input block is split into two columns, each half the page width less 12 points.
        ' contentRect is the left (label) column, and rectTemp, shifted so its right edge meets
        ' the page's right edge, is the right (value) column.
        contentRect.Width = (reportRect.Width / 2) - 12
        ' Twenty rows are reserved because the block prints exactly twenty label/value pairs.
        contentRect.Height = (headerFont.Size + 6) * 20
        rectTemp = contentRect
        rectTemp.X = reportRect.Right - rectTemp.Width

        titleRect = contentRect
        ' Each row steps down by the header font size plus 6, so with a 10pt font the labels sit
        ' 16 points apart, the first one a step below the "Input Data" heading.
        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(lblUo.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(lblUw.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(lblkro.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(lblkrw.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(lblCoreyNo.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(lblCoreyNw.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(lblMobility.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(lblDykstra.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(lblPorosity.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(lblSor.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(lblSwc.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(lblSg.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(lblBo.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(lblBw.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(lblSTOOIP.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(lblQi.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(lblMethod.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(lblSStartDate.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(lblSEndDate.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(lblReport.Text, headerFont, Brushes.Black, titleRect)

        ' The value column restarts from the same Y as the label column and uses the same step, so
        ' the nth value lines up with the nth label. Adding or removing a row on one side only
        ' misaligns every following row.
        titleRect = rectTemp
        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(txtUo.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(txtUw.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(txtkro.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(txtkrw.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(txtCoreyNo.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(txtCoreyNw.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(txtMobility.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(txtDykstra.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(txtPorosity.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(txtSor.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(txtSwc.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(txtSg.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(txtBo.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(txtBw.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(txtSTOOIP.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(txtQi.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        ' Method, dates and report choice come from list, date and combo controls, printing
        ' whatever text they currently display.
        _c1pdf.DrawString(lstMethod.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(dtSStartDate.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(dtSEndDate.Text, headerFont, Brushes.Black, titleRect)

        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(cboReport.Text, headerFont, Brushes.Black, titleRect)

        '=========================================================================================================================
        '-- relative permeability curves
        titleRect = reportRect
        ' This Y is an absolute offset, not relative to reportRect.Y: two heading steps plus 26
        ' row steps. With a 10pt header font that is 22*2 + 16*26 = 460 points, and the chart box
        ' below it is 250 points high.
        titleRect.Y = ((headerFont.Size + 12) * 2) + ((headerFont.Size + 6) * 26)
        titleRect.Height = 250

        stream = New MemoryStream
        ' The chart is rendered to PNG in memory and decoded into a Bitmap so C1Pdf can scale it
        ' into the box, centred.
        chartRelPerm.SaveImage(stream, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
        bmp = New Bitmap(stream)
        reportImages.Add(bmp)
        reportImages.Add(stream)
        _c1pdf.DrawImage(bmp, titleRect, ContentAlignment.MiddleCenter, ImageSizeModeEnum.Scale)

        '-- RelPerm Data
        If (NoPoints > 0) Then
            _c1pdf.NewPage()
            titleRect = reportRect
            _c1pdf.DrawString("Input Relative Permeabilities", titleFont, Brushes.Silver, titleRect)
            ' Inflate with a negative amount shrinks both top and bottom by the title size plus 6.
            ' With a 12pt title, the table area starts 18 points lower and is 36 points shorter.
            titleRect.Inflate(0, -titleFont.Size - 6)

            Dim rptGridWash As C1.Win.C1FlexGrid.C1FlexGrid = gridRelPerms
            Dim colHeaders() As String = New String(rptGridWash.Cols.Count - 1) {}
            ' One string per input point, not per grid row: only the first NoPoints data rows are
            ' printed, so NoPoints must not exceed the grid's data row count.
            Dim colData() As String = New String(NoPoints - 1) {}

            'headers
            Dim iCol As Integer
            For iCol = 0 To rptGridWash.Cols.Count - 1
                colHeaders(iCol) = rptGridWash.Cols.Item(iCol).Caption
            Next
            'data
            Dim iRow As Integer
            For iRow = 0 To NoPoints - 1
                For iCol = 0 To rptGridWash.Cols.Count - 1
                    If iCol < (rptGridWash.Cols.Count - 1) Then
                        ' Grid row 0 holds the captions, so data row i is read from grid row i +
                        ' 1. Cells are joined with "; " and the last cell gets no trailing
                        ' separator, so three cells a, b, c give "a; b; c". The row string starts
                        ' as Nothing, which & treats as empty.
                        colData(iRow) &= rptGridWash.Item(iRow + 1, iCol) & "; "
                    ElseIf iCol = (rptGridWash.Cols.Count - 1) Then
                        colData(iRow) &= rptGridWash.Item(iRow + 1, iCol)
                    End If
                Next
            Next iRow
            ' Setting the local alias to Nothing only drops this variable's reference; the grid
            ' itself is untouched.
            rptGridWash = Nothing
            ' Captions and joined rows go to RenderResultTable, with titleRect as the starting
            ' area and reportRect as the page bounds.
            RenderResultTable(titleRect, reportRect, colHeaders, colData)
        End If

        '==========================================================================================================================================================

        _c1pdf.NewPage()

        '- Simple Method
        titleRect = reportRect
        _c1pdf.DrawString("Simple Method", titleFont, Brushes.Silver, titleRect)
        titleRect.Y = titleRect.Y + (headerFont.Size + 12)
        titleRect.Height = reportRect.Height - titleRect.Y
        ' The breakthrough line pairs the label's caption with the text box value, separated by "
        ' : ".
        _c1pdf.DrawString(lblBreakthoughTime.Text & " : " & txtBreakthoughTime.Text, headerFont, Brushes.Black, titleRect)

        titleRect = reportRect
        ' The table starts at the page top plus the header size plus 30, leaving room for the
        ' heading and breakthrough line above it.
        titleRect.Y = titleRect.Y + (headerFont.Size + 30)

        '-- SWOR Data
        Dim rptGrid As C1.Win.C1FlexGrid.C1FlexGrid = gridSWORRecovery
        Dim colHeaders2() As String = New String(rptGrid.Cols.Count - 1) {}
        ' An upper bound of Rows.Count - 2 gives one entry per grid row after the caption row, so
        ' every data row is printed. A grid holding only its caption row yields an empty table.
        Dim colData2() As String = New String(rptGrid.Rows.Count - 2) {}

        'headers
        Dim iCol2 As Integer
        For iCol2 = 0 To rptGrid.Cols.Count - 1
            colHeaders2(iCol2) = rptGrid.Cols.Item(iCol2).Caption
        Next
        'data
        Dim iRow2 As Integer
        For iRow2 = 0 To rptGrid.Rows.Count - 2
            For iCol2 = 0 To rptGrid.Cols.Count - 1
                If iCol2 < (rptGrid.Cols.Count - 1) Then
                    colData2(iRow2) &= rptGrid.Item(iRow2 + 1, iCol2) & "; "
                ElseIf iCol2 = (rptGrid.Cols.Count - 1) Then
                    colData2(iRow2) &= rptGrid.Item(iRow2 + 1, iCol2)
                End If
            Next
        Next iRow2
        rptGrid = Nothing
        RenderResultTable(titleRect, reportRect, colHeaders2, colData2)

        ' The chart is placed one row step per grid row below the table's start, caption row
        ' included. With 11 grid rows and a 10pt header font it moves down 16*11 = 176 points, and
        ' the chart box then gets a fixed 370-point height.
        titleRect.Y = titleRect.Y + (headerFont.Size + 6) * gridSWORRecovery.Rows.Count
        titleRect.Height = 370

        stream = New MemoryStream
        chartSWORRecovery.SaveImage(stream, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
        bmp = New Bitmap(stream)
        reportImages.Add(bmp)
        reportImages.Add(stream)
        _c1pdf.DrawImage(bmp, titleRect, ContentAlignment.MiddleCenter, ImageSizeModeEnum.Scale)

        '==============================================================================================================
        '  Extended Method
        _c1pdf.NewPage()


        ' Mirrors the simple method page, reading the extended breakthrough controls, grid and
        ' chart instead.
        titleRect = reportRect
        _c1pdf.DrawString("Extended Method", titleFont, Brushes.Silver, titleRect)
        titleRect.Y = titleRect.Y + (headerFont.Size + 12)
        titleRect.Height = reportRect.Height - titleRect.Y
        _c1pdf.DrawString(lblBreakthoughTime3.Text & " : " & txtBreakthoughTime3.Text, headerFont, Brushes.Black, titleRect)

        titleRect = reportRect
        titleRect.Y = titleRect.Y + (headerFont.Size + 30)

        '-- EWOR Data
        Dim rptGrid2 As C1.Win.C1FlexGrid.C1FlexGrid = gridEWORRecovery
        Dim colHeaders3() As String = New String(rptGrid2.Cols.Count - 1) {}
        ' Sized like the simple table: one string per grid row after the caption row.
        Dim colData3() As String = New String(rptGrid2.Rows.Count - 2) {}

        'headers
        Dim iCol3 As Integer
        For iCol3 = 0 To rptGrid2.Cols.Count - 1
            colHeaders3(iCol3) = rptGrid2.Cols.Item(iCol3).Caption
        Next
        'data
        Dim iRow3 As Integer
        For iRow3 = 0 To rptGrid2.Rows.Count - 2
            For iCol3 = 0 To rptGrid2.Cols.Count - 1
                If iCol3 < (rptGrid2.Cols.Count - 1) Then
                    colData3(iRow3) &= rptGrid2.Item(iRow3 + 1, iCol3) & "; "
                ElseIf iCol3 = (rptGrid2.Cols.Count - 1) Then
                    colData3(iRow3) &= rptGrid2.Item(iRow3 + 1, iCol3)
                End If
            Next
        Next iRow3
        rptGrid2 = Nothing
        RenderResultTable(titleRect, reportRect, colHeaders3, colData3)

        ' Same rule as the simple page: one row step per grid row, caption row included, then a
        ' fixed 370-point chart box.
        titleRect.Y = titleRect.Y + (headerFont.Size + 6) * gridEWORRecovery.Rows.Count

        titleRect.Height = 370

        stream = New MemoryStream
        chartEWORRecovery.SaveImage(stream, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
        bmp = New Bitmap(stream)
        reportImages.Add(bmp)
        reportImages.Add(stream)
        _c1pdf.DrawImage(bmp, titleRect, ContentAlignment.MiddleCenter, ImageSizeModeEnum.Scale)

        '===============================================================================================
        'Simple Profile
        _c1pdf.NewPage()


        titleRect = reportRect
        _c1pdf.DrawString("Simple Method Production Profile", titleFont, Brushes.Silver, titleRect)
        ' The box moves down one header step, then Inflate lowers it by the title size plus 6.
        ' With a 10pt header and 12pt title the chart starts 16 + 18 = 34 points below the page
        ' top. The fixed height set next replaces the height Inflate reduced.
        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Inflate(0, -titleFont.Size - 6)
        titleRect.Height = 370
        stream = New MemoryStream
        chartSimpleProfile.SaveImage(stream, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
        bmp = New Bitmap(stream)
        reportImages.Add(bmp)
        reportImages.Add(stream)
        _c1pdf.DrawImage(bmp, titleRect, ContentAlignment.MiddleCenter, ImageSizeModeEnum.Scale)

        '--------------------------------------
        'Extended Profile
        _c1pdf.NewPage()


        titleRect = reportRect
        _c1pdf.DrawString("Extended Method Production Profile", titleFont, Brushes.Silver, titleRect)
        ' Same offset as the simple profile chart: 34 points down with a 10pt header and 12pt
        ' title, then a 370-point box.
        titleRect.Y = titleRect.Y + (headerFont.Size + 6)
        titleRect.Inflate(0, -titleFont.Size - 6)
        titleRect.Height = 370
        stream = New MemoryStream
        chartExtendedProfile.SaveImage(stream, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
        bmp = New Bitmap(stream)
        reportImages.Add(bmp)
        reportImages.Add(stream)
        _c1pdf.DrawImage(bmp, titleRect, ContentAlignment.MiddleCenter, ImageSizeModeEnum.Scale)

        '==================================================================================================
        _c1pdf.NewPage()
        ' The profile tables print in landscape. The page rectangle is read again after the switch
        ' so the table is laid out against the landscape extent rather than the portrait
        ' reportRect used above.
        _c1pdf.Landscape = True
        pageRect = GetPageRect()

        titleRect = pageRect
        _c1pdf.DrawString("Simple Method Production Profile", titleFont, Brushes.Silver, titleRect)

        titleRect.Inflate(0, -titleFont.Size - 6)

        Dim rptGrid3 As C1.Win.C1FlexGrid.C1FlexGrid = gridSimpleProfile
        Dim colHeaders4() As String = New String(rptGrid3.Cols.Count - 1) {}
        ' One string per grid row after the caption row, joined the same way as the earlier
        ' tables.
        Dim colData4() As String = New String(rptGrid3.Rows.Count - 2) {}

        'headers
        Dim iCol4 As Integer
        For iCol4 = 0 To rptGrid3.Cols.Count - 1
            colHeaders4(iCol4) = rptGrid3.Cols.Item(iCol4).Caption
        Next
        'data
        Dim iRow4 As Integer
        For iRow4 = 0 To rptGrid3.Rows.Count - 2
            For iCol4 = 0 To rptGrid3.Cols.Count - 1
                If iCol4 < (rptGrid3.Cols.Count - 1) Then
                    colData4(iRow4) &= rptGrid3.Item(iRow4 + 1, iCol4) & "; "
                ElseIf iCol4 = (rptGrid3.Cols.Count - 1) Then
                    colData4(iRow4) &= rptGrid3.Item(iRow4 + 1, iCol4)
                End If
            Next
        Next iRow4
        rptGrid3 = Nothing
        ' pageRect, not reportRect, is passed as the bounds, so the wide profile table gets the
        ' landscape width.
        RenderResultTable(titleRect, pageRect, colHeaders4, colData4)

        '--------------------------------------------

        _c1pdf.NewPage()
        ' Orientation and page rectangle are set again for this second landscape page, in the same
        ' order as before.
        _c1pdf.Landscape = True
        pageRect = GetPageRect()

        titleRect = pageRect
        _c1pdf.DrawString("Extended Method Production Profile", titleFont, Brushes.Silver, titleRect)
        titleRect.Inflate(0, -titleFont.Size - 6)

        Dim rptGrid4 As C1.Win.C1FlexGrid.C1FlexGrid = gridExtendedProfile
        Dim colHeaders5() As String = New String(rptGrid4.Cols.Count - 1) {}
        ' Sized like the simple profile table: one entry per data row of the extended profile
        ' grid.
        Dim colData5() As String = New String(rptGrid4.Rows.Count - 2) {}

        'headers
        Dim iCol5 As Integer
        For iCol5 = 0 To rptGrid4.Cols.Count - 1
            colHeaders5(iCol5) = rptGrid4.Cols.Item(iCol5).Caption
        Next
        'data
        Dim iRow5 As Integer
        For iRow5 = 0 To rptGrid4.Rows.Count - 2
            For iCol5 = 0 To rptGrid4.Cols.Count - 1
                If iCol5 < (rptGrid4.Cols.Count - 1) Then
                    colData5(iRow5) &= rptGrid4.Item(iRow5 + 1, iCol5) & "; "
                ElseIf iCol5 = (rptGrid4.Cols.Count - 1) Then
                    colData5(iRow5) &= rptGrid4.Item(iRow5 + 1, iCol5)
                End If
            Next
        Next iRow5
        rptGrid4 = Nothing
        RenderResultTable(titleRect, pageRect, colHeaders5, colData5)

        '=========================================================================================
        'footers
        AddFooters()

        ' Restored here because layout is complete and the next step waits on the user in the save
        ' dialog.
        Me.Cursor = Cursors.Default


        '-- Save the report
        Try
            ' This dialog is shared with other commands, so every PDF-specific setting is applied
            ' here and the generic title is restored afterwards. Blanking the file name keeps an
            ' earlier name from being offered.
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

                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' After saving, the file is opened with the system's default handler for .pdf
                    ' and a confirmation is shown. On cancel nothing is written, and the built
                    ' document stays in _c1pdf until the next Clear.
                    _c1pdf.Save(.FileName)
                    Process.Start(.FileName)
                    MessageBox.Show("Adobe PDF Report saved successfully", APP_NAME)
                End If
                .Title = "Save As ..."
            End With
        Catch ex As Exception
            ' Any failure while saving or opening the file is shown with the form caption as the
            ' title and does not stop the cleanup below.
            MessageBox.Show(ex.Message, Me.Text)
        Finally
        End Try

        ' Runs whether the user saved, cancelled or the save failed, releasing every chart bitmap
        ' and its stream together with the three fonts.
        For Each item As IDisposable In reportImages
            item.Dispose()
        Next
        titleFont.Dispose()
        headerFont.Dispose()
        footerFont.Dispose()

    End Sub


#End Region


End Class
