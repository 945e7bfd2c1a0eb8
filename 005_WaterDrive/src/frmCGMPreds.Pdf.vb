' Builds the PDF report for the Craig–Geffen–Morse recovery performance form and then offers to
' save it. The click handler clears the document, fills in its metadata and draws one page after
' another from the form's current labels, text boxes, grids and charts. Layout is positioned by
' hand: GetPageRect gives the page area, and a moving RectangleF has its Y advanced one line step
' per string. Label and value columns are drawn in two separate passes. Each grid is flattened
' into a caption array plus one semicolon-joined string per data row, and RenderResultTable draws
' the result. Fonts, chart bitmaps and their streams are created along the way and disposed
' together in the Finally block once saving is done.
Option Explicit On

Imports System.IO
Imports System.Math
Imports System.Drawing.Imaging
Imports System.Windows.Forms.DataVisualization.Charting

Imports C1.C1Excel
Imports C1.Win.C1FlexGrid
Imports C1.C1Pdf


Partial Friend Class frmCGMPreds
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' The order of steps matters. The document is cleared first, then the two-column input page is
    ''' drawn. The optional layer and relative-permeability pages follow, then the chart, result and
    ''' landscape table pages. Footers and the save dialog come last. All values are taken as
    ''' displayed text, so the report shows exactly what the form shows now, including blank or
    ''' unformatted boxes.
    ''' </summary>
    Private Sub btnPDF_Click(sender As System.Object, e As System.EventArgs) Handles btnPDF.Click

        ' The wait cursor covers the whole layout pass. It is reset to the default just before the
        ' save dialog opens.
        Cursor = Cursors.WaitCursor

        ' Starts from an empty document so that a second click builds a new report instead of
        ' adding pages after the previous one.
        _c1pdf.Clear()

        ' document info
        _c1pdf.DocumentInfo.Title = Text
        ' The author is the Windows login name of whoever runs the report.
        _c1pdf.DocumentInfo.Author = Environment.UserName.ToString
        _c1pdf.DocumentInfo.Subject = "WaterDrive [Petroleum Reservoir Waterdrive Analysis Software] Report"
        _c1pdf.DocumentInfo.Creator = "WaterDrive. " & _Shared.CopyRightString
        _c1pdf.DocumentInfo.CreationDate = Format(Now, "Long Date")

        ' r is the page area and r2 is the moving draw box. rc and rcRight hold the left (label)
        ' and right (value) column boxes. The three fonts derive from the shared report size: with
        ' a base of 10, s is 11 bold for headings, f1 is 9 and f2 is 8.
        Dim r As RectangleF = GetPageRect()
        Dim r2 As RectangleF
        Dim rc As RectangleF
        Dim rcRight As RectangleF
        Dim s As New Font(_Shared.ReportFont, _Shared.ReportFontSize + 1, FontStyle.Bold)
        Dim f1 As New Font(_Shared.ReportFont, _Shared.ReportFontSize - 1, FontStyle.Regular)
        Dim f2 As New Font(_Shared.ReportFont, _Shared.ReportFontSize - 2, FontStyle.Regular)

        ' title
        r2 = r
        ' Headings are drawn in silver in the bold font, while body lines use black.
        _c1pdf.DrawString("WaterDrive Craig–Geffen–Morse Recovery Performance Method Report", s, Brushes.Silver, r2)
        ' Moves down past the heading by its point size plus 14, which is 25 points when s is 11.
        ' The height is then reset to the page height less the new top.
        r2.Y += s.Size + 14
        r2.Height = r.Height - r2.Y

        _c1pdf.DrawString("File Name : " & CGMFileName, f2, Brushes.Black, r2)
        ' Advances by f1.Size + 12 to reach the line for the silver "Input Data" heading.
        r2.Y += f1.Size + 12
        r2.Height = r.Height - r2.Y

        _c1pdf.DrawString("Input Data", f1, Brushes.Silver, r2)

        ' Both column boxes begin at the heading line's position before they are narrowed and
        ' placed.
        rc = r2
        rcRight = rc
        rc = r2
        ' left column
        rc.Width = r.Width / 2 - 12
        rc.Height = (f1.Size + 4.5) * 22

        ' setup right column
        rcRight = rc
        ' The value column is the same box slid right so that its right edge meets the page's
        ' right edge.
        rcRight.X = r.Right - rcRight.Width

        ' reset to left column
        r2 = rc
        ' The first advance skips the heading line, so labels start beneath it. Each following
        ' pair of lines repeats the same step, which keeps labels and values on matching rows only
        ' while both lists keep the same count and order.
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblkro.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblkrw.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblCoreyNo.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblCoreyNw.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblUo.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblUw.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblBo.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblBw.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblSor.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblSwc.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblSg.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblWellRadius.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblDP.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblrei.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblDistinjprod.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        ' The area row adds the combo box's current text after a comma. The matching value row
        ' prints only the area text box.
        _c1pdf.DrawString(lblArea.Text & ", " & DirectCast(cboArea, ComboBox).Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblThickness.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblPermeability.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblPorosity.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblSStartDate.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblSEndDate.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblReport.Text, f1, Brushes.Black, r2)

        ' reset to right column
        r2 = rcRight
        ' The value column restarts at the same top as the labels, so the nth value sits beside
        ' the nth label. Adding or removing one side without the other shifts every later pair out
        ' of line.
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(txtkro.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(txtkrw.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(txtCoreyNo.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(txtCoreyNw.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(txtUo.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(txtUw.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(txtBo.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(txtBw.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(txtSor.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(txtSwc.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(txtSg.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(txtWellRadius.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(txtDP.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(txtrei.Text,  f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(txtDistinjprod.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(txtArea.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(txtThickness.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(txtPermeability.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(txtPorosity.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        ' Date pickers are printed through their Text, so they appear in the picker's own display
        ' format.
        _c1pdf.DrawString(dtSStartDate.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(dtSEndDate.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 4.5
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(DirectCast(cboReport, ComboBox).Text, f1, Brushes.Black, r2)

        ' f0 keeps a reference to the smaller font so it can still be disposed in Finally. f1 is
        ' replaced by a regular font at the full report size, and that font is used for all the
        ' result pages.
        Dim f0 As Font = f1
        f1 = New Font(_Shared.ReportFont, _Shared.ReportFontSize, FontStyle.Regular)

        r = GetPageRect()

#Region "Input Layers"
        ' input layers grid
        If NoLayers > 0 Then
            ' The layer page is added only when layers exist; with none, the report moves on to
            ' the relative-permeability or chart pages.
            _c1pdf.NewPage()

            r = GetPageRect()
            r2 = r
            _c1pdf.DrawString("Input Layer Data", s, Brushes.Silver, r2)
            ' Inflate with a negative height pulls both the top and the bottom in by s.Size + 6.
            ' The table area therefore starts below the heading and ends that far above the page
            ' bottom; with s at 11, Y grows by 17 and the height shrinks by 34.
            r2.Inflate(0, -s.Size - 6)

            ' populate the grid
            With gridLayerInput
                Dim values() As String
                Dim rows() As String
                ' rows holds the column captions, one per column despite its name, and values
                ' holds one string per data row. The upper bound Rows.Count - 2 leaves out the
                ' fixed caption row: a grid with 4 rows gives 3 entries, and one with only its
                ' caption row gives an empty array.
                ReDim rows(.Cols.Count - 1)
                ReDim values(.Rows.Count - 2)
                Dim col As Integer
                Dim row As Integer
                For col = 0 To .Cols.Count - 1
                    rows(col) = .Cols(col).Caption
                Next
                For row = 0 To .Rows.Count - 2
                    For col = 0 To .Cols.Count - 1
                        ' Cells are read at row + 1 to step past the caption row, and joined with
                        ' "; " except after the last column, so a three-column row reads "a; b;
                        ' c". Each entry starts as Nothing, which VB string concatenation treats
                        ' as empty text.
                        If col < .Cols.Count - 1 Then
                            values(row) = values(row) & gridLayerInput(row + 1, col) & "; "
                        ElseIf col = .Cols.Count - 1 Then
                            values(row) = values(row) & gridLayerInput(row + 1, col)
                        End If
                    Next
                Next
                ' Passes the shrunk table box, the full page rectangle, the captions and the
                ' joined rows.
                RenderResultTable(r2, r, rows, values)
            End With
        End If
#End Region

#Region "Input Relative Perms"
        ' input relative permeabilities
        If NoPoints > 0 Then
            ' The relative-permeability page appears only when NoPoints is positive.
            _c1pdf.NewPage()

            r = GetPageRect()
            r2 = r
            _c1pdf.DrawString("Input Relative Permeabilities", s, Brushes.Silver, r2)
            r2.Inflate(0, -s.Size - 6)

            ' populate the grid
            With gridRelPerms
                Dim values() As String
                Dim rows() As String
                ReDim rows(.Cols.Count - 1)
                ' The array is sized by NoPoints rather than by the grid's row count, so only the
                ' first NoPoints data rows are printed. Because row + 1 is read, the grid must
                ' hold at least NoPoints + 1 rows.
                ReDim values(NoPoints - 1)
                Dim col As Integer
                Dim row As Integer
                For col = 0 To .Cols.Count - 1
                    rows(col) = .Cols(col).Caption
                Next
                For row = 0 To NoPoints - 1
                    For col = 0 To .Cols.Count - 1
                        If col < .Cols.Count - 1 Then
                            values(row) = values(row) & gridRelPerms(row + 1, col) & "; "
                        ElseIf col = .Cols.Count - 1 Then
                            values(row) = values(row) & gridRelPerms(row + 1, col)
                        End If
                    Next
                Next
                RenderResultTable(r2, r, rows, values)
            End With
        End If
#End Region

#Region "Charts"
        ' charts
        _c1pdf.NewPage()

        ' The chart pages are always added, whatever the values of NoLayers and NoPoints.
        r = GetPageRect()
        r2 = r
        _c1pdf.DrawString("Base Layer Charts", s, Brushes.Silver, r2)
        r2.Inflate(0, -s.Size - 6)

        ' Each chart gets a fixed box 310 points high. The second chart sits 15 points below the
        ' first, so its top is 325 points lower.
        r2.Height = 310

        Dim m1 As New MemoryStream
        Dim bmp As Bitmap
        ' The chart is rendered as PNG into a memory stream and then reloaded as a Bitmap for
        ' DrawImage. GDI+ needs a Bitmap's source stream to stay open for the Bitmap's lifetime,
        ' which is why m1–m4 are disposed only in Finally, after the bitmaps.
        chartBaseProfile.SaveImage(m1, ChartImageFormat.Png)
        bmp = New Bitmap(m1)
        ' The image is centred in r2 and scaled to fit the box.
        _c1pdf.DrawImage(bmp, r2, ContentAlignment.MiddleCenter, ImageSizeModeEnum.Scale)

        r2.Y += r2.Height + 15
        Dim m2 As New MemoryStream
        chartBaseWORRecovery.SaveImage(m2, ChartImageFormat.Png)
        Dim bmp2 As New Bitmap(m2)
        _c1pdf.DrawImage(bmp2, r2, ContentAlignment.MiddleCenter, ImageSizeModeEnum.Scale)

        ' combined layer charts
        _c1pdf.NewPage()

        r = GetPageRect()
        r2 = r
        _c1pdf.DrawString("Combined All Layers Results", s, Brushes.Silver, r2)
        r2.Inflate(0, -s.Size - 6)

        r2.Height = 310

        Dim m3 As New MemoryStream
        chartSimpleProfile.SaveImage(m3, ChartImageFormat.Png)
        Dim bmp3 As New Bitmap(m3)
        _c1pdf.DrawImage(bmp3, r2, ContentAlignment.MiddleCenter, ImageSizeModeEnum.Scale)

        r2.Y += r2.Height + 15
        Dim m4 As New MemoryStream
        chartWORRecovery.SaveImage(m4, ChartImageFormat.Png)
        Dim bmp4 As New Bitmap(m4)
        _c1pdf.DrawImage(bmp4, r2, ContentAlignment.MiddleCenter, ImageSizeModeEnum.Scale)
#End Region

#Region "Results"
        ' output results
        _c1pdf.NewPage()

        ' The results page uses the larger f1 with a line step of f1.Size + 6, which is 16 points
        ' for a base size of 10.
        r = GetPageRect()
        r2 = r
        _c1pdf.DrawString("Calculation Results", s, Brushes.Silver, r2)
        r2.Inflate(0, -s.Size - 6)

        ' left column
        rc = r2
        rc.Width = r.Width / 2 - 12
        ' Reserves three rows for the mobility and saturation pairs drawn below.
        rc.Height = (f1.Size + 6) * 3
        ' setup right column
        rcRight = rc
        rcRight.X = r.Right - rcRight.Width

        ' reset to left column
        r2 = rc
        r2.Y += f1.Size + 6
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblMobility.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 6
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblBTSwbarMobility.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 6
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblSwbar.Text, f1, Brushes.Black, r2)

        ' reset to right column
        r2 = rcRight
        r2.Y += f1.Size + 6
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(txtMobility.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 6
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(txtBTSwbarMobility.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 6
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(txtSwbar.Text, f1, Brushes.Black, r2)

        ' left column        
        r2 = r
        ' The next block starts below the first one: its top plus its reserved height, plus
        ' f1.Size + 10 of space for the silver sub-heading.
        r2.Y = rc.Y + rc.Height
        r2.Y += f1.Size + 10
        _c1pdf.DrawString("Start to Interference", f1, Brushes.Silver, r2)
        rc = r2
        rc.Width = r.Width / 2 - 12
        ' Reserves two rows for the interference time and rate pairs.
        rc.Height = (f1.Size + 6) * 2
        ' setup right column
        rcRight = rc
        rcRight.X = r.Right - rcRight.Width

        ' reset to left column
        r2 = rc
        r2.Y += f1.Size + 6
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblTimeInterference.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 6
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblQwiInter.Text, f1, Brushes.Black, r2)

        ' reset to right column
        r2 = rcRight
        r2.Y += f1.Size + 6
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(txtTimeInterference.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 6
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(txtQwiInter.Text, f1, Brushes.Black, r2)

        r2 = r
        ' The interference table is placed at a fixed Y of 300 instead of following the text
        ' above. It has room for 21 lines, which is 336 points for a base size of 10.
        r2.Y = 300
        r2.Height = (f1.Size + 6) * 21

        With gridInterference
                Dim values() As String
                Dim rows() As String
                ReDim rows(.Cols.Count - 1)
                ReDim values(.Rows.Count - 2)
                Dim col As Integer
                Dim row As Integer
                For col = 0 To .Cols.Count - 1
                    rows(col) = .Cols(col).Caption
                Next
                For row = 0 To .Rows.Count - 2
                    For col = 0 To .Cols.Count - 1
                        If col < .Cols.Count - 1 Then
                            values(row) = values(row) & gridInterference(row + 1, col) & "; "
                        ElseIf col = .Cols.Count - 1 Then
                            values(row) = values(row) & gridInterference(row + 1, col)
                        End If
                    Next
                Next
                ' Uses the same caption-and-joined-rows flattening as the input grids.
                RenderResultTable(r2, r, rows, values)
            End With

        ' interference to fillup
        _c1pdf.NewPage()

        ' "Interference to Fillup" and "Fillup to Water Breakthrough" share one portrait page.
        r = GetPageRect()
        r2 = r
        _c1pdf.DrawString("Interference to Fillup", s, Brushes.Silver, r2)
        r2.Inflate(0, -s.Size - 6)

        ' left column
        rc = r2
        rc.Width = r.Width / 2 - 12
        ' Reserves six rows, matching the six label/value pairs drawn next.
        rc.Height = (f1.Size + 6) * 6
        ' setup right column
        rcRight = rc
        rcRight.X = r.Right - rcRight.Width

        ' reset to left column
        r2 = rc
        r2.Y += f1.Size + 6
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblWif.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 6
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblEafu.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 6
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblTimeFillup.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 6
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblQwi_fu.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 6
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblQwiFillup.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 6
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblConductRatio.Text, f1, Brushes.Black, r2)

        ' reset to right column
        r2 = rcRight
        r2.Y += f1.Size + 6
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(txtWif.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 6
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(txtEafu.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 6
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(txtTimeFillup.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 6
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(txtQwi_fu.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 6
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(txtQwiFillup.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 6
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(txtConductRatio.Text, f1, Brushes.Black, r2)

        ' left column        
        r2 = r
        ' Chains below the previous block in the same way as the "Start to Interference" section.
        r2.Y = rc.Y + rc.Height
        r2.Y += f1.Size + 10
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString("Fillup to Water Breakthrough", f1, Brushes.Silver, r2)
        rc = r2
        rc.Width = r.Width / 2 - 12
        rc.Height = (f1.Size + 6) * 6
        ' setup right column
        rcRight = rc
        rcRight.X = r.Right - rcRight.Width

        ' reset to left column
        r2 = rc
        r2.Y += f1.Size + 6
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblTimeBreakthrough.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 6
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblEaBT.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 6
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblQwiBreakthrough.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 6
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblQoiBreakthrough.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 6
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblWiBreakthrough.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 6
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(lblNpBreakthrough.Text, f1, Brushes.Black, r2)

        ' reset to right column
        r2 = rcRight
        r2.Y += f1.Size + 6
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(txtTimeBreakthrough.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 6
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(txtEaBT.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 6
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(txtQwiBreakthrough.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 6
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(txtQoiBreakthrough.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 6
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(txtWiBreakthrough.Text, f1, Brushes.Black, r2)
        r2.Y += f1.Size + 6
        r2.Height = r.Height - r2.Y
        _c1pdf.DrawString(txtNpBreakthrough.Text, f1, Brushes.Black, r2)


        r2 = r
        ' The breakthrough table also starts at a fixed top, 330, and keeps the full page height
        ' taken from r.
        r2.Y = 330

        With gridBreakthrough
            Dim values() As String
            Dim rows() As String
            ReDim rows(.Cols.Count - 1)
            ReDim values(.Rows.Count - 2)
            Dim col As Integer
            Dim row As Integer
            For col = 0 To .Cols.Count - 1
                rows(col) = .Cols(col).Caption
            Next
            For row = 0 To .Rows.Count - 2
                For col = 0 To .Cols.Count - 1
                    If col < .Cols.Count - 1 Then
                        values(row) = values(row) & gridBreakthrough(row + 1, col) & "; "
                    ElseIf col = .Cols.Count - 1 Then
                        values(row) = values(row) & gridBreakthrough(row + 1, col)
                    End If
                Next
            Next
            RenderResultTable(r2, r, rows, values)
        End With

#End Region

        ' post breakthrough
        _c1pdf.NewPage()
        ' Landscape is switched on right after the page is created and before GetPageRect is
        ' called again. This page rectangle is therefore read after the orientation change, for
        ' the wide post-breakthrough table.
        _c1pdf.Landscape = True

        r = GetPageRect()
        r2 = r
        _c1pdf.DrawString("Post Water Breakthrough", s, Brushes.Silver, r2)
        r2.Inflate(0, -s.Size - 6)
        ' Here the table starts directly under the heading instead of at a fixed Y.
        With gridPostBreakthrough
            Dim values() As String
            Dim rows() As String
            ReDim rows(.Cols.Count - 1)
            ReDim values(.Rows.Count - 2)
            Dim col As Integer
            Dim row As Integer
            For col = 0 To .Cols.Count - 1
                rows(col) = .Cols(col).Caption
            Next
            For row = 0 To .Rows.Count - 2
                For col = 0 To .Cols.Count - 1
                    If col < .Cols.Count - 1 Then
                        values(row) = values(row) & gridPostBreakthrough(row + 1, col) & "; "
                    ElseIf col = .Cols.Count - 1 Then
                        values(row) = values(row) & gridPostBreakthrough(row + 1, col)
                    End If
                Next
            Next
            RenderResultTable(r2, r, rows, values)
        End With

        ' combined results
        _c1pdf.NewPage()
        ' Landscape is set again on each wide table page.
        _c1pdf.Landscape = True

        r = GetPageRect()
        r2 = r
        _c1pdf.DrawString("Combined Results", s, Brushes.Silver, r2)
        r2.Inflate(0, -s.Size - 6)
        ' The combined grid is flattened the same way, with the caption row left out.
        With gridCombinedResults
            Dim values() As String
            Dim rows() As String
            ReDim rows(.Cols.Count - 1)
            ReDim values(.Rows.Count - 2)
            Dim col As Integer
            Dim row As Integer
            For col = 0 To .Cols.Count - 1
                rows(col) = .Cols(col).Caption
            Next
            For row = 0 To .Rows.Count - 2
                For col = 0 To .Cols.Count - 1
                    If col < .Cols.Count - 1 Then
                        values(row) = values(row) & gridCombinedResults(row + 1, col) & "; "
                    ElseIf col = .Cols.Count - 1 Then
                        values(row) = values(row) & gridCombinedResults(row + 1, col)
                    End If
                Next
            Next
            RenderResultTable(r2, r, rows, values)
        End With

        ' combined results (All layers)
        _c1pdf.NewPage()
        _c1pdf.Landscape = True

        r = GetPageRect()
        r2 = r
        _c1pdf.DrawString("Combined All Layers Results", s, Brushes.Silver, r2)
        r2.Inflate(0, -s.Size - 6)
        With gridCombinedLayerResults
            Dim values() As String
            Dim rows() As String
            ReDim rows(.Cols.Count - 1)
            ReDim values(.Rows.Count - 2)
            Dim col As Integer
            Dim row As Integer
            For col = 0 To .Cols.Count - 1
                rows(col) = .Cols(col).Caption
            Next
            For row = 0 To .Rows.Count - 2
                For col = 0 To .Cols.Count - 1
                    If col < .Cols.Count - 1 Then
                        values(row) = values(row) & gridCombinedLayerResults(row + 1, col) & "; "
                    ElseIf col = .Cols.Count - 1 Then
                        values(row) = values(row) & gridCombinedLayerResults(row + 1, col)
                    End If
                Next
            Next
            RenderResultTable(r2, r, rows, values)
        End With

        ' output footers/headers
        AddFooters()

        ' Layout is finished at this point, so the normal cursor returns before the interactive
        ' save.
        Cursor = Cursors.Default

        ' Only the dialog, save and open steps sit inside Try. A failure there is shown in a
        ' message box titled with the form's caption, and resources are still released.
        Try
            ' sdlgTextFile is a shared dialog. Its settings are overwritten for PDF, and FileName
            ' is cleared so no earlier name is offered. Afterwards only the title is put back to
            ' "Save As ..."; the filter and default extension stay as set here.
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
                ' Cancelling skips saving. The built document stays in _c1pdf until the next
                ' Clear.
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    _c1pdf.Save(.FileName)
                    ' Process.Start on a file path opens the saved report in the shell's
                    ' associated viewer.
                    Process.Start(.FileName)
                    MessageBox.Show("Adobe PDF Report saved successfully", APP_NAME)
                End If
                .Title = "Save As ..."
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text)
        Finally
            ' Fonts, bitmaps and streams are released together, with each bitmap disposed before
            ' its backing stream.
            s.Dispose()
            f0.Dispose()
            f1.Dispose()
            f2.Dispose()
            bmp.Dispose()
            bmp2.Dispose()
            bmp3.Dispose()
            bmp4.Dispose()
            m1.Dispose()
            m2.Dispose()
            m3.Dispose()
            m4.Dispose()

        End Try

    End Sub

End Class
