' Renders tables and page footers into the PDF document held in _c1pdf, and runs the chart,
' clipboard and example-data buttons of the heterogeneity form. RenderTable and RenderResultTable
' draw a header with RenderTableHeader and then each row with RenderTableRow. A rectangle is
' passed from call to call, and its top moves down after every header or row, so the caller gets
' back the position where its next drawing should start. AddFooters must run after all pages
' exist, because it revisits each page and prints the final page count on it. The chart buttons
' share SaveChart and CopyChart, and the example button loads fixed arrays and then calls
' Calculate.
Option Explicit On
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports C1.C1Pdf
Imports C1.C1Excel
Imports System.IO
Imports C1.C1Excel.XLStyle
Imports C1.Win.C1FlexGrid
Partial Class frmHeterogeneity
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

#Region "Common code to all applications"
    '--------------------------------------------------------Common code to all Applications-------------------------------------------

#Region "Footer"
    ''' <summary>
    ''' Formats the footer to indicate the page number and the total number of pages
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AddFooters()
        Dim fnt As Font = New System.Drawing.Font("Tahoma", 7, FontStyle.Bold)
        Dim fntHdr As Font = New System.Drawing.Font("Viner Hand ITC", 14, FontStyle.Bold)
        ' A right-aligned format lets the page number share the footer rectangle with the title,
        ' which is drawn left-aligned, so the two sit at opposite ends of one band.
        Dim strf As StringFormat = New StringFormat()
        strf.Alignment = StringAlignment.Far
        Dim strfVert As StringFormat = New StringFormat()
        strfVert.FormatFlags = strfVert.FormatFlags Or StringFormatFlags.DirectionVertical
        strfVert.Alignment = StringAlignment.Center

        Dim i As Integer
        ' Setting CurrentPage lets the loop draw on pages that were filled earlier, so each page
        ' gets its footer after the content is complete. Pages added after this loop would get no
        ' footer and would not be counted in "of N".
        For i = 0 To _c1pdf.Pages.Count - 1 Step 1
            _c1pdf.CurrentPage = i

            Dim rcPage As RectangleF = GetPageRect()

            ' The footer band starts 6 units below the bottom of the page rectangle and is 12
            ' units tall. For example, a page rectangle with a bottom edge at 720 gives a footer
            ' spanning 726 to 738, outside the area used by the tables.
            Dim rcFooter As RectangleF = rcPage
            rcFooter.Y = rcFooter.Bottom + 6
            rcFooter.Height = 12

            Dim rcVert As RectangleF = rcPage
            rcVert.X = rcPage.Right + 6

            Dim s As String = _c1pdf.DocumentInfo.Title
            _c1pdf.DrawString(s, fnt, Brushes.Gray, rcFooter)

            ' i is zero-based, so 1 is added; the third of five pages reads "Page 3 of 5".
            s = String.Format("Page {0} of {1}", i + 1, _c1pdf.Pages.Count)
            _c1pdf.DrawString(s, fnt, Brushes.Silver, rcFooter, strf)

            ' draw borders around main page:
            _c1pdf.DrawLine(Pens.Silver, rcPage.Left, rcPage.Bottom, rcPage.Right, rcPage.Bottom)
            _c1pdf.DrawLine(Pens.Silver, rcPage.Right, rcPage.Top, rcPage.Right, rcPage.Bottom)
        Next i
        fnt.Dispose()
        fntHdr.Dispose()
    End Sub

#End Region

#Region "Rendering Function"
    ''' <summary>
    ''' Draws the borered data table
    ''' </summary>
    ''' <param name="rc"></param>
    ''' <param name="rcPage"></param>
    ''' <param name="fields"></param>
    ''' <param name="DataRow"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function RenderResultTable(ByVal rc As RectangleF, ByVal rcPage As RectangleF, ByVal fields() As String, ByVal DataRow() As String) As RectangleF
        ' These fonts are 3 and 4 points below ReportFontSize, smaller than the ones in
        ' RenderTable, so ReportFontSize must stay above 4 or the Font constructor rejects the
        ' size. The header font is also passed to each row so that a header repeated on a new page
        ' matches the first one.
        Dim font As Font = New Drawing.Font(ReportFont, ReportFontSize - 3, FontStyle.Regular)
        Dim fontData As Font = New Drawing.Font(ReportFont, ReportFontSize - 4, FontStyle.Regular)
        Dim i As Integer

        ' render table:
        rc = RenderTableHeader(font, rc, fields)
        ' Each DataRow element is one table row whose cells are separated by semicolons. The
        ' rectangle returned by each call gives the top of the next row.
        For i = 0 To DataRow.Length - 1 Step 1
            rc = RenderTableRow(fontData, font, rcPage, rc, fields, DataRow(i))
        Next i
        font.Dispose()
        fontData.Dispose()

        ' Only the top edge has moved; X and width are unchanged, so the caller can keep drawing
        ' from the returned rectangle.
        Return rc

    End Function
    ''' <summary>
    ''' Draws the borered data table
    ''' </summary>
    ''' <param name="rc"></param>
    ''' <param name="rcPage"></param>
    ''' <param name="fields"></param>
    ''' <param name="DataRow"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function RenderTable(ByVal rc As RectangleF, ByVal rcPage As RectangleF, ByVal fields() As String, ByVal DataRow() As String) As RectangleF
        ' Same layout as RenderResultTable, but the fonts are only 1 and 2 points below
        ' ReportFontSize, so the table is larger.
        Dim font As Font = New Drawing.Font(ReportFont, ReportFontSize - 1, FontStyle.Regular)
        Dim fontData As Font = New Drawing.Font(ReportFont, ReportFontSize - 2, FontStyle.Regular)
        Dim i As Integer

        ' render table:
        rc = RenderTableHeader(font, rc, fields)
        For i = 0 To DataRow.Length - 1 Step 1
            rc = RenderTableRow(fontData, font, rcPage, rc, fields, DataRow(i))
        Next i
        font.Dispose()
        fontData.Dispose()

        Return rc

    End Function
    ''' <summary>
    ''' Draws the header for tabular data
    ''' </summary>
    ''' <param name="font"></param>
    ''' <param name="rc"></param>
    ''' <param name="fields"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function RenderTableHeader(ByVal font As Font, ByVal rc As RectangleF, ByVal fields() As String) As RectangleF
        Dim rcTable As RectangleF = rc
        ' calculate table parameters:
        rcTable.Width = rc.Width / fields.Length
        rcTable.Height = 0

        Dim s As String
        ' Every header is measured before any is drawn so all header cells share the tallest
        ' height; headers measuring 12 and 24 high make the whole header row 24 high.
        For Each s In fields
            ' calculate heigth of the tallest string:
            Dim sz As SizeF = _c1pdf.MeasureString(s, font, rcTable.Width)
            rcTable.Height = Math.Max(rcTable.Height, sz.Height)
        Next s

        ' draw table headers:
        For Each s In fields

            ' draw cell:
            _c1pdf.FillRectangle(Brushes.DarkBlue, rcTable)
            _c1pdf.DrawString(s, font, Brushes.White, rcTable)
            ' The cell moves right by its own width, so headers are laid out left to right in the
            ' order of fields.
            rcTable.Offset(rcTable.Width, 0)
        Next s

        ' update "y":
        rc.Offset(0, rcTable.Height)

        Return rc
    End Function
    ''' <summary>
    ''' Draws a data row in table format
    ''' </summary>
    ''' <param name="font"></param>
    ''' <param name="rc"></param>
    ''' <param name="fields"></param>
    ''' <param name="DataRow"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function RenderTableRow(ByVal font As Font, ByVal hdrFont As Font, ByVal rcPage As RectangleF, ByVal rc As RectangleF, ByVal fields() As String, ByVal DataRow As String) As RectangleF
        ' The number of fields sets the number and width of the columns. DataRow must split into
        ' at least that many ';' parts, or the index into the split array throws.
        Dim rcTable As RectangleF = rc
        ' calculate table parameters:
        rcTable.Width = rc.Width / fields.Length
        rcTable.Height = 0
        rcTable.Inflate(-4, 0)
        Dim s As String
        Dim x As Integer

        For Each s In fields
            ' calculate heigth of the tallest string:
            Dim sCell As String = DataRow.Split(";"c)(x)
            Dim sz As SizeF = _c1pdf.MeasureString(sCell, font, rcTable.Width)
            rcTable.Height = Math.Max(rcTable.Height, sz.Height)
            x += 1
        Next s
        rcTable.Inflate(4, 0)

        ' see if there's enough room for the row, start new page if necessary:
        If rcTable.Bottom > rcPage.Bottom Then
            _c1pdf.NewPage()
            rc = RenderTableHeader(hdrFont, rcPage, fields)
            rcTable.Y = rc.Y
        End If

        ' draw table cells:
        Dim sf As StringFormat = New StringFormat()
        sf.LineAlignment = StringAlignment.Center

        Dim pen As Pen = New Pen(Brushes.Gray, 0.1)

        Dim data() As String = CStr(DataRow).Split(";"c)
        Dim s1 As String
        For x = 0 To fields.Length - 1 Step 1
            s1 = CStr(data(x))
            Dim rslt As Double
            ' Cells that parse as numbers in the current culture are right-aligned and all other
            ' cells are left-aligned. NumberStyles.Any also accepts thousands separators, signs
            ' and currency symbols, so "23.5" goes right and "Sand" goes left.
            sf.Alignment = If(Double.TryParse(s1, System.Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, rslt),
                                StringAlignment.Far,
                                StringAlignment.Near)
            ' draw cell:
            _c1pdf.DrawRectangle(pen, rcTable)
            rcTable.Inflate(-4, 0)
            _c1pdf.DrawString(s1, font, Brushes.Black, rcTable, sf)
            rcTable.Inflate(4, 0)
            rcTable.Offset(rcTable.Width, 0)
        Next x

        pen.Dispose()
        ' update "y":
        rc.Offset(0, rcTable.Height)

        Return rc
    End Function

#End Region

#Region "Saving/Copying Chart"
    ''' <summary>
    ''' Saves the chart as an image in PNG, BMP and JPEG formats
    ''' </summary>
    ''' <param name="ChartName"></param>
    ''' <remarks></remarks>
    Private Sub SaveChart(ByVal ChartName As System.Windows.Forms.DataVisualization.Charting.Chart)
        ' The form's shared save dialog is reused, so its title is set back to "Save As ..."
        ' afterwards whether the user saved or cancelled.
        Dim SaveAsFileName As SaveFileDialog
        Try
            SaveAsFileName = Me.sdlgTextFile
            With SaveAsFileName
                .Title = "Save Chart Image As ..."
                .AddExtension = True
                .CheckPathExists = True
                .CreatePrompt = False
                .OverwritePrompt = True
                .ValidateNames = True
                .DefaultExt = "PNG"

                .Filter = "PNG (Portable Network Graphics) file (*.png)|*.png|Bitmap file (*.bmp)|*.bmp|JPEG file (*.jpg)|*.jpg"
                .FileName = ""

                If .ShowDialog = DialogResult.OK Then
                    ' The image format follows the file name's ending, compared without regard
                    ' to case; any other ending is saved as PNG.
                    If .FileName.EndsWith("png", StringComparison.OrdinalIgnoreCase) Then
                        Call ChartName.SaveImage(.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    ElseIf .FileName.EndsWith("bmp", StringComparison.OrdinalIgnoreCase) Then
                        Call ChartName.SaveImage(.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Bmp)
                    ElseIf .FileName.EndsWith("jpg", StringComparison.OrdinalIgnoreCase) Then
                        Call ChartName.SaveImage(.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Jpeg)
                    Else
                        Call ChartName.SaveImage(.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    End If
                    MessageBox.Show("Saved Chart successfully", APP_NAME)
                End If
                .Title = "Save As ..."
            End With
            SaveAsFileName = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.Message, APP_NAME)
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' copy chart to clipboard
    ''' </summary>
    ''' <param name="ChartName"></param>
    ''' <remarks></remarks>
    Private Sub CopyChart(ByVal ChartName As System.Windows.Forms.DataVisualization.Charting.Chart)
        Try
            ' Copy the image to the clipboard
            Dim stream As New MemoryStream
            ' The chart is rendered into memory as a bitmap and loaded into a Bitmap. Passing True
            ' to SetDataObject keeps the image on the clipboard after the application exits.
            Call ChartName.SaveImage(stream, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Bmp)
            Dim bmp As New Bitmap(stream)
            System.Windows.Forms.Clipboard.SetDataObject(bmp, True)
            MessageBox.Show("Copied Chart successfully", APP_NAME)
        Catch ex As Exception
            MessageBox.Show(ex.Message, APP_NAME)
        Finally

        End Try
    End Sub
#End Region

#Region "Chart"
    ''' <summary>
    ''' Increases or decreases the size of series point marker size
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnMarkerSizeInput_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMarkerSizeInput.Click, btnMarkerSizeDykstra.Click, btnMarkerSizeLorenz.Click
        ' One handler serves three buttons and always starts from the saved setting, not from the
        ' size the charts currently show.
        MarkerSize = My.Settings.MarkerSize
        Dim SizeOfMarker As String
        SizeOfMarker = InputBox("Please input Marker Size", "Change Series Marker Size", CStr(MarkerSize))
        ' An empty reply, which is also what InputBox returns on Cancel, leaves everything
        ' unchanged.
        If SizeOfMarker = "" Then
            Exit Sub
        Else
            Dim NewMarkerSize As Double
            ' Text that is not a number, or is zero or below, keeps the previous size, and the
            ' charts are still set to it. A valid entry is rounded by CInt both for the setting
            ' and for the series, so "2.6" becomes 3. Only the Lorenz and Dykstra series change;
            ' the input chart keeps its markers.
            If Double.TryParse(SizeOfMarker, NewMarkerSize) AndAlso NewMarkerSize > 0.0 Then
                MarkerSize = CSng(NewMarkerSize)
                My.Settings.MarkerSize = CInt(MarkerSize)
            End If
            With chartLorenz
                .Series("Flow Capacity Distribution").MarkerSize = CInt(MarkerSize)
            End With
            With chartDykstra
                .Series("Permeability Distribution").MarkerSize = CInt(MarkerSize)
            End With
        End If
    End Sub
    ''' <summary>
    ''' Changes the X axis (depth) of the input chart to logarithmic scale
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnYAxisLinear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnYAxisLinear.Click, btnYAxisLog.Click
        ' Both buttons share this handler, and it flips the current state whichever one is
        ' clicked. Each click toggles the X axis of ChartArea2 between logarithmic and linear and
        ' keeps the two check marks opposite to each other.
        If btnYAxisLinear.Checked Then
            btnYAxisLinear.Checked = False
            btnYAxisLog.Checked = True
            chartInput.ChartAreas("ChartArea2").AxisX.IsLogarithmic = True
        Else
            btnYAxisLinear.Checked = True
            btnYAxisLog.Checked = False
            chartInput.ChartAreas("ChartArea2").AxisX.IsLogarithmic = False
        End If
    End Sub
#End Region

#Region "Copying/Saving Data"
    ''' <summary>
    ''' Copy the input Chart to clipboard
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnCopyChartInput_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopyChartInput.Click
        Call CopyChart(chartInput)
    End Sub
    ''' <summary>
    ''' Saves the input Chart to a file
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnSaveChartInput_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveChartInput.Click
        Call SaveChart(chartInput)
    End Sub
    ''' <summary>
    ''' Copy the Lorenz Chart to clipboard
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnCopyChartLorenz_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopyChartLorenz.Click
        Call CopyChart(chartLorenz)
    End Sub
    ''' <summary>
    ''' Saves the Lorenz Chart to a file
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnSaveChartLorenz_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveChartLorenz.Click
        Call SaveChart(chartLorenz)
    End Sub
    ''' <summary>
    ''' Copy the Dykstra-Parsons Chart to clipboard
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnCopyChartDykstra_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopyChartDykstra.Click
        Call CopyChart(chartDykstra)
    End Sub
    ''' <summary>
    ''' Saves the Dykstra-Parsons Chart to a file
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnSaveChartDykstra_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveChartDykstra.Click
        Call SaveChart(chartDykstra)
    End Sub
    ''' <summary>
    ''' Copies the calculated data table to clipboard
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnCopyStatsTable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopyStatsTable.Click
        ' Builds tab-separated text that spreadsheets can paste: columns are separated by tabs and
        ' each row ends with CRLF. Row 0 holds the headers, and their embedded line breaks become
        ' spaces so that each header stays on one line.
        Dim r, c As Integer
        Dim s As String = ""
        Try
            For c = 0 To gridStats.Cols.Count - 1
                If c < gridStats.Cols.Count - 1 Then
                    s = s & gridStats.Item(0, c).Replace(vbCrLf, " ") & Chr(9)
                ElseIf c = gridStats.Cols.Count - 1 Then
                    s = s & gridStats.Item(0, c).Replace(vbCrLf, " ") & vbCrLf
                End If
            Next c
            ' The CRLF that ended the header line is turned into a space and a new CRLF is
            ' appended, so the header line ends with a space. For example, headers A, B and C give
            ' "A", tab, "B", tab, "C", a space and CRLF.
            s = s.Replace(vbCrLf, " ") & vbCrLf
            ' Data rows start at row 1. Their cells are copied as they are, without replacing line
            ' breaks.
            For r = 1 To gridStats.Rows.Count - 1
                For c = 0 To gridStats.Cols.Count - 1
                    If c < gridStats.Cols.Count - 1 Then
                        s = s & gridStats.Item(r, c) & Chr(9)
                    ElseIf c = gridStats.Cols.Count - 1 Then
                        s = s & gridStats.Item(r, c) & vbCrLf
                    End If
                Next c
            Next r
            Clipboard.SetDataObject(s, True)
            MsgBox("Table data copied to clipboard successfully", MsgBoxStyle.Information, APP_NAME)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, APP_NAME)
        Finally

        End Try

    End Sub
#End Region

#End Region

#Region "Example data"
    Private Sub btnExample_Click(sender As Object, e As EventArgs) Handles btnExample.Click
        ' The units are set to oilfield before the data is loaded, and the units combo box is
        ' moved to its first entry to match.
        AppUnits = "Oilfield"
        cboAppUnits.SelectedIndex = 0

        NoPoints = 100
        Dim R As Integer
        ' Depths run from 6791 to 6890, one unit apart, which matches the thickness of 1 given to
        ' every layer.
        Dim _Depth() As Double = {6791, 6792, 6793, 6794, 6795, 6796, 6797, 6798, 6799, 6800, 6801, 6802,
           6803, 6804, 6805, 6806, 6807, 6808, 6809, 6810, 6811, 6812, 6813, 6814, 6815, 6816, 6817, 6818,
           6819, 6820, 6821, 6822, 6823, 6824, 6825, 6826, 6827, 6828, 6829, 6830, 6831, 6832, 6833, 6834,
            6835, 6836, 6837, 6838, 6839, 6840, 6841, 6842, 6843, 6844, 6845, 6846, 6847, 6848, 6849, 6850,
            6851, 6852, 6853, 6854, 6855, 6856, 6857, 6858, 6859, 6860, 6861, 6862, 6863, 6864, 6865, 6866,
            6867, 6868, 6869, 6870, 6871, 6872, 6873, 6874, 6875, 6876, 6877, 6878, 6879, 6880, 6881, 6882,
            6883, 6884, 6885, 6886, 6887, 6888, 6889, 6890}

        Dim _Thickness() As Double = {1, 1, 1, 1, 1, 1, 1, 1, 1, 1,
               1, 1, 1, 1, 1, 1, 1, 1, 1, 1,
               1, 1, 1, 1, 1, 1, 1, 1, 1, 1,
               1, 1, 1, 1, 1, 1, 1, 1, 1, 1,
               1, 1, 1, 1, 1, 1, 1, 1, 1, 1,
               1, 1, 1, 1, 1, 1, 1, 1, 1, 1,
               1, 1, 1, 1, 1, 1, 1, 1, 1, 1,
               1, 1, 1, 1, 1, 1, 1, 1, 1, 1,
               1, 1, 1, 1, 1, 1, 1, 1, 1, 1,
               1, 1, 1, 1, 1, 1, 1, 1, 1, 1}

        Dim _Porosity() As Double = {0.06, 0.08, 0.05, 0.16, 0.06, 0.09, 0.07, 0.12, 0.09, 0.1, 0.07, 0.05, 0.09,
                    0.05, 0.24, 0.1, 0.06, 0.11, 0.13, 0.08, 0.1, 0.09, 0.06, 0.06, 0.11, 0.07, 0.08, 0.04, 0.05,
                    0.05, 0.06, 0.1, 0.05, 0.1, 0.08, 0.1, 0.11, 0.09, 0.09, 0.09, 0.08, 0.07, 0.07, 0.08, 0.09,
                    0.08, 0.08, 0.09, 0.13, 0.08, 0.09, 0.07, 0.04, 0.07, 0.08, 0.08, 0.08, 0.1, 0.09, 0.07, 0.11, 0.07,
                    0.06, 0.13, 0.15, 0.09, 0.12, 0.1, 0.07, 0.09, 0.05, 0.06, 0.08, 0.1, 0.06, 0.08, 0.05, 0.12, 0.07, 0.06,
                    0.08, 0.04, 0.08, 0.05, 0.06, 0.06, 0.07, 0.06, 0.11, 0.08, 0.1, 0.14, 0.07, 0.07, 0.11, 0.07, 0.06, 0.13,
                    0.07, 0.12}

        Dim _Permeability() As Double = {2.9, 11.3, 2.1, 167.0, 3.6, 19.5, 6.9, 50.4, 16.0, 23.5, 7.4, 1.7, 21.2,
                     1.2, 920.0, 26.6, 3.2, 35.2, 71.5, 13.5, 30.4, 17.6, 4.4, 2.6, 37.0, 7.8, 13.1, 0.8, 1.8, 1.5,
                     3.8, 24.6, 2.4, 22.0, 10.4, 32.0, 41.8, 18.4, 14.0, 17.0, 8.6, 5.5, 5.0, 11.7, 16.5, 10.7, 9.4,
                     20.1, 84.0, 9.8, 14.5, 5.3, 1.0, 6.7, 11.0, 10.0, 12.9, 27.8, 15.0, 8.1, 39.9, 4.8, 3.9, 74.0, 120.0,
                     19.0, 55.2, 22.7, 6.0, 15.4, 2.3, 3.0, 8.4, 25.5, 4.1, 12.4, 2.0, 47.4, 6.3, 4.6, 12.0, 0.6, 8.9, 1.5, 3.5,
                     3.3, 5.2, 4.3, 44.5, 9.1, 29.0, 99.0, 7.6, 5.9, 33.5, 6.5, 2.7, 66.0, 5.7, 60.0}
        ' The target arrays are used from index 1, so the zero-based example arrays are read at R
        ' - 1. Every example array needs at least NoPoints entries, and each target array needs an
        ' upper bound of at least NoPoints.
        For R = 1 To NoPoints
            Depth(R) = _Depth(R - 1)
            Thickness(R) = _Thickness(R - 1)
            Porosity(R) = _Porosity(R - 1)
            Permeability(R) = _Permeability(R - 1)
        Next R
        Calculate(NoPoints)
        ' The axis title follows AppUnits as it stands after Calculate has run, and the PDF and
        ' Excel buttons are enabled only once there are results to export.
        If AppUnits = "Metric" Then
            chartInput.ChartAreas("ChartArea1").AxisY.Title = "Depth [m]"
        Else
            chartInput.ChartAreas("ChartArea1").AxisY.Title = "Depth [ft]"
        End If
        btnPDF.Enabled = True
        btnExcel.Enabled = True
    End Sub
#End Region

End Class
