' Builds a six-sheet Excel workbook from the form's current inputs, result grids and charts, and
' saves it to a file the user picks. Control runs top to bottom in one click handler: after the
' save dialog returns OK, each sheet is filled in turn, the progress bar is advanced, and each
' chart is copied in as a PNG picture. The form-level string grids (gridLayerProps, gridRelPerm,
' gridWelge, gridHistory, gridHistoryCalc, gridFacCon, gridWelgePrediction) must hold headers in
' row 0 and data from row 1. The counts NoLayers, NoHistoryPoints, FacConPoints and ReportPoints
' must not exceed the rows those grids hold. A failure at any step is caught and reported, and no
' file is written if it happens before the final save.
Imports System.Drawing
Imports DevComponents.DotNetBar
Imports System.IO
Imports C1.Win.C1FlexGrid.Util
Imports C1.C1Excel
Imports C1.C1Pdf
Imports Microsoft.Win32
Imports C1.Win.C1FlexGrid
Imports System.Globalization
Imports System.Math
Imports alglib
Imports System.Windows.Forms.DataVisualization.Charting

Partial Friend Class frmLayeredFracFlow
    Inherits System.Windows.Forms.Form

#Region " Excel Report "
    ''' <summary>
    ''' Writes the workbook. Cell text is copied from labels and text boxes as strings, while grid
    ''' cells other than each table's first column are parsed to Double so Excel stores them as
    ''' numbers. Any cell that fails to parse aborts the whole export through the Catch block.
    ''' </summary>
    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click

        Dim Counter As Integer

        Dim MyProvider As IFormatProvider
        MyProvider = CultureInfo.CreateSpecificCulture("en-US")

        ' The style flags are distinct bits, so adding them as integers gives the same result as
        ' Or-ing them. Because of the thousands flag, "1,250.5" parses to 1250.5. Because of the
        ' exponent flag, "1.5E-3" parses to 0.0015. Because of the trailing-sign flag, "12-"
        ' parses to -12. The decimal and group separators come from the current culture, because
        ' Double.Parse is called without a format provider.
        Dim NumberStyle As System.Globalization.NumberStyles
        NumberStyle = Globalization.NumberStyles.AllowLeadingSign
        NumberStyle = CInt(NumberStyle) + Globalization.NumberStyles.AllowTrailingSign
        NumberStyle = CInt(NumberStyle) + Globalization.NumberStyles.AllowDecimalPoint
        NumberStyle = CInt(NumberStyle) + Globalization.NumberStyles.AllowThousands
        NumberStyle = CInt(NumberStyle) + Globalization.NumberStyles.AllowExponent
        NumberStyle = CInt(NumberStyle) + Globalization.NumberStyles.AllowLeadingWhite
        NumberStyle = CInt(NumberStyle) + Globalization.NumberStyles.AllowTrailingWhite

        Try
            ' Overwrite prompting is off, so picking an existing file name replaces that file
            ' without asking.
            With sdlgTextFile
                .Title = "Save Microsoft Excel Report As ..."
                .AddExtension = True
                .CheckPathExists = True
                .CreatePrompt = False
                .OverwritePrompt = False
                .ValidateNames = True
                .DefaultExt = "xls"
                .Filter = "Microsoft Excel Report (*.xls)|*.xls"
                ' Clearing the name stops the dialog from offering whatever name it last returned.
                .FileName = ""

                'Test file
                If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    ' A new book starts with one sheet. The five added below bring it to six, so
                    ' Sheets(0) to Sheets(5) below all exist.
                    Dim book As New C1XLBook()

                    'Create a further five sheets
                    For Counter = 1 To 5
                        book.Sheets.Add()
                    Next Counter

                    ' The wait cursor is set only after the dialog closes, so a cancelled dialog
                    ' never shows it.
                    Cursor = Cursors.WaitCursor

                    'Declare and name sheets
                    Dim sh1 As XLSheet = book.Sheets(0)
                    Dim sh2 As XLSheet = book.Sheets(1)
                    Dim sh3 As XLSheet = book.Sheets(2)
                    Dim sh4 As XLSheet = book.Sheets(3)
                    Dim sh5 As XLSheet = book.Sheets(4)
                    Dim sh6 As XLSheet = book.Sheets(5)

                    'Cell Styles
                    Dim sArial8U As New XLStyle(book)
                    ' Header style with a medium bottom rule, applied to every title and
                    ' column-header cell in the report. The other styles declared here are not
                    ' applied to any cell in this handler.
                    sArial8U.BorderBottom = XLLineStyleEnum.Medium
                    sArial8U.AlignHorz = XLAlignHorzEnum.Left

                    Dim sArial8 As New XLStyle(book)
                    sArial8.AlignHorz = XLAlignHorzEnum.Right

                    Dim sArial8Wrap As New XLStyle(book)
                    sArial8Wrap.AlignHorz = XLAlignHorzEnum.Right
                    sArial8Wrap.WordWrap = True
                    sArial8Wrap.BorderBottom = XLLineStyleEnum.Double
                    sArial8Wrap.BorderTop = XLLineStyleEnum.Thin

                    Dim sSci As New XLStyle(book)
                    sSci.Format = "0.00E+00"

                    Dim sDp4 As New XLStyle(book)
                    sDp4.Format = "N4"

                    'Sheet1   
                    'Titles
                    sh1.Name = "Input Data"

                    ' Sheet cells are addressed as (row, column) from zero, so (2, 2) is cell C3.
                    sh1(2, 2).Value = "File name"
                    sh1(2, 3).Value = LayeredFileName

                    sh1(4, 2).Value = "Input Data"
                    sh1(4, 2).Style = sArial8U
                    ' Each input row puts the label text in column 2, the raw text box text in
                    ' column 3 (stored as a string, not a number) and, for densities, the selected
                    ' unit in column 4.
                    sh1(5, 2).Value = lblOilDens.Text & " : "
                    sh1(5, 3).Value = txtOilDens.Text
                    sh1(5, 4).Value = cboOilDensityRC.SelectedItem
                    sh1(6, 2).Value = lblWatDens.Text & " : "
                    sh1(6, 3).Value = txtWatDens.Text
                    sh1(6, 4).Value = cboWatDensityRC.SelectedItem

                    sh1(7, 2).Value = lblMuo.Text & " : "
                    sh1(7, 3).Value = txtMuo.Text
                    sh1(8, 2).Value = lblMuw.Text & " : "
                    sh1(8, 3).Value = txtMuw.Text
                    sh1(9, 2).Value = lblBo.Text & " : "
                    sh1(9, 3).Value = txtBo.Text
                    sh1(10, 2).Value = lblBw.Text & " : "
                    sh1(10, 3).Value = txtBw.Text

                    sh1(11, 2).Value = lblLength.Text & " : "
                    sh1(11, 3).Value = txtLength.Text
                    sh1(12, 2).Value = lblWidth.Text & " : "
                    sh1(12, 3).Value = txtWidth.Text
                    sh1(13, 2).Value = lblDip.Text & " : "
                    sh1(13, 3).Value = txtDip.Text
                    sh1(14, 2).Value = lblQi.Text & " : "
                    sh1(14, 3).Value = txtQi.Text

                    sh1(16, 2).Value = "Selected Method : "
                    ' SelectedItem is an object. If no method is selected, the cell stays empty.
                    sh1(16, 3).Value = cboLayerMethod.SelectedItem

                    'FormatTable
                    sh1.Columns(2).Width = 3510
                    ' Columns 1 and 5 are narrow spacers that frame the input block. Columns 2 to
                    ' 4 are widened for labels and values.
                    sh1.Columns(3).Width = 1950
                    sh1.Columns(4).Width = 1950
                    sh1.Columns(1).Width = 390
                    sh1.Columns(5).Width = 390

                    ' Layer details
                    sh1(4, 6).Value = "Layer Input"
                    ' Styles and widens columns 6 to 13 of the header row, one for each of the
                    ' eight layer-property columns. This runs even when there are no layers.
                    For Counter = 6 To 13
                        sh1(4, Counter).Style = sArial8U
                        sh1.Columns(Counter).Width = 1950
                    Next
                    If NoLayers > 0 Then
                        ' Line breaks inside the grid headers are turned into spaces so each
                        ' header reads on one sheet line.
                        sh1(5, 6).Value = gridLayerProps(0, 0).Replace(vbCrLf, " ")
                        sh1(5, 7).Value = gridLayerProps(0, 1).Replace(vbCrLf, " ")
                        sh1(5, 8).Value = gridLayerProps(0, 2).Replace(vbCrLf, " ")
                        sh1(5, 9).Value = gridLayerProps(0, 3).Replace(vbCrLf, " ")
                        sh1(5, 10).Value = gridLayerProps(0, 4).Replace(vbCrLf, " ")
                        sh1(5, 11).Value = gridLayerProps(0, 5).Replace(vbCrLf, " ")
                        sh1(5, 12).Value = gridLayerProps(0, 6).Replace(vbCrLf, " ")
                        sh1(5, 13).Value = gridLayerProps(0, 7).Replace(vbCrLf, " ")
                        ' Grid row Counter goes to sheet row 5 + Counter, directly under the
                        ' header in row 5. With 3 layers, layers 1 to 3 land in rows 6 to 8. A
                        ' blank or non-numeric cell makes Double.Parse throw, which ends the
                        ' export.
                        For Counter = 1 To NoLayers
                            sh1(4 + 1 + Counter, 6).Value = Double.Parse(gridLayerProps(Counter, 0), NumberStyle)
                            sh1(4 + 1 + Counter, 7).Value = Double.Parse(gridLayerProps(Counter, 1), NumberStyle)
                            sh1(4 + 1 + Counter, 8).Value = Double.Parse(gridLayerProps(Counter, 2), NumberStyle)
                            sh1(4 + 1 + Counter, 9).Value = Double.Parse(gridLayerProps(Counter, 3), NumberStyle)
                            sh1(4 + 1 + Counter, 10).Value = Double.Parse(gridLayerProps(Counter, 4), NumberStyle)
                            sh1(4 + 1 + Counter, 11).Value = Double.Parse(gridLayerProps(Counter, 5), NumberStyle)
                            sh1(4 + 1 + Counter, 12).Value = Double.Parse(gridLayerProps(Counter, 6), NumberStyle)
                            sh1(4 + 1 + Counter, 13).Value = Double.Parse(gridLayerProps(Counter, 7), NumberStyle)
                        Next
                    End If

                    ' Progress steps of 10, 30, 50, 70 and 100 mark the completion of sheets 1 to
                    ' 5 and the charts.
                    ProgressBar1.Value = 10

                    'Sheet2
                    'Titles
                    sh2.Name = "Relative Permeability"

                    ' The title sits in row 2, and row 2 columns 2 to 6 carry the header rule. The
                    ' table headers then start in row 3.
                    sh2(2, 2).Value = "Analytical Relative Permeability"

                    'FormatTable
                    For Counter = 2 To 6
                        sh2(2, Counter).Style = sArial8U
                        sh2.Columns(Counter).Width = 1950
                    Next

                    If NoLayers > 0 Then
                        sh2(3, 2).Value = gridRelPerm(0, 0).Replace(vbCrLf, " ")
                        sh2(3, 3).Value = gridRelPerm(0, 1).Replace(vbCrLf, " ")
                        sh2(3, 4).Value = gridRelPerm(0, 2).Replace(vbCrLf, " ")
                        sh2(3, 5).Value = gridRelPerm(0, 3).Replace(vbCrLf, " ")
                        sh2(3, 6).Value = gridRelPerm(0, 4).Replace(vbCrLf, " ")

                        ' The relative permeability grid holds one data row more than there are
                        ' layers. With 3 layers, grid rows 1 to 4 go to sheet rows 4 to 7.
                        For Counter = 1 To NoLayers + 1
                            ' These parses use the default styles (Float plus thousands)
                            ' instead of NumberStyle, so a trailing sign is rejected here but
                            ' accepted on the other sheets. The layer number of the first row (the
                            ' start at Swc) is blank and is written as 0.
                            sh2(3 + Counter, 2).Value = Val(gridRelPerm(Counter, 0))
                            sh2(3 + Counter, 3).Value = Double.Parse(gridRelPerm(Counter, 1).Replace(vbCrLf, " "))
                            sh2(3 + Counter, 4).Value = Double.Parse(gridRelPerm(Counter, 2).Replace(vbCrLf, " "))
                            sh2(3 + Counter, 5).Value = Double.Parse(gridRelPerm(Counter, 3).Replace(vbCrLf, " "))
                            sh2(3 + Counter, 6).Value = Double.Parse(gridRelPerm(Counter, 4).Replace(vbCrLf, " "))
                        Next
                    End If

                    ' The chart is rendered as PNG into memory and loaded as a bitmap. The stream
                    ' stays open until after the save, because a GDI+ bitmap built from a stream
                    ' needs that stream for its lifetime.
                    Dim ms1 As New MemoryStream
                    Me.chartRelPerm.SaveImage(ms1, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)

                    Dim bmp1 As New Bitmap(ms1)
                    Dim p1 As New XLPictureShape(bmp1)
                    ' Assigning a picture shape to a cell's Value anchors the picture at that
                    ' cell. Here that is to the right of the table, which ends at column 6.
                    sh2(3, 8).Value = p1

                    ProgressBar1.Value = 30
                    'Sheet3
                    'Titles
                    sh3.Name = "Welge Displacement"
                    ' Column 2 is widened for the section titles. Columns 3 to 11 match the nine
                    ' Welge table columns.
                    sh3(2, 2).Value = "Welge Displacement Calculations"
                    sh3(2, 2).Style = sArial8U
                    sh3(2, 3).Style = sArial8U
                    sh3.Columns(2).Width = 3510
                    For Counter = 3 To 11
                        sh3.Columns(Counter).Width = 1950
                    Next

                    'Welge polynomial
                    sh3(4, 2).Value = "Bestfit Welge Polynomial"
                    sh3(4, 2).Style = sArial8U
                    sh3(4, 3).Style = sArial8U
                    ' Polynomial term labels go in row 7, and the coefficients, as entered text,
                    ' go in row 8 directly under them.
                    sh3(7, 3).Value = lblTerm1.Text
                    sh3(7, 4).Value = lblTerm2.Text
                    sh3(7, 5).Value = lblTerm3.Text
                    sh3(8, 3).Value = txtSwea.Text
                    sh3(8, 4).Value = txtSweb.Text
                    sh3(8, 5).Value = txtSwec.Text

                    ' The Welge table has nine columns, from column 3 to column 11, with headers
                    ' in row 10. Like the relative permeability grid, it has NoLayers + 1 data
                    ' rows, starting in row 11.
                    If NoLayers > 0 Then
                        sh3(10, 3).Value = gridWelge(0, 0).Replace(vbCrLf, " ")
                        sh3(10, 4).Value = gridWelge(0, 1).Replace(vbCrLf, " ")
                        sh3(10, 5).Value = gridWelge(0, 2).Replace(vbCrLf, " ")
                        sh3(10, 6).Value = gridWelge(0, 3).Replace(vbCrLf, " ")
                        sh3(10, 7).Value = gridWelge(0, 4).Replace(vbCrLf, " ")
                        sh3(10, 8).Value = gridWelge(0, 5).Replace(vbCrLf, " ")
                        sh3(10, 9).Value = gridWelge(0, 6).Replace(vbCrLf, " ")
                        sh3(10, 10).Value = gridWelge(0, 7).Replace(vbCrLf, " ")
                        sh3(10, 11).Value = gridWelge(0, 8).Replace(vbCrLf, " ")
                        For Counter = 1 To NoLayers + 1
                            sh3(10 + Counter, 3).Value = Double.Parse(gridWelge(Counter, 0).Replace(vbCrLf, " "), NumberStyle)
                            sh3(10 + Counter, 4).Value = Double.Parse(gridWelge(Counter, 1).Replace(vbCrLf, " "), NumberStyle)
                            sh3(10 + Counter, 5).Value = Double.Parse(gridWelge(Counter, 2).Replace(vbCrLf, " "), NumberStyle)
                            sh3(10 + Counter, 6).Value = Double.Parse(gridWelge(Counter, 3).Replace(vbCrLf, " "), NumberStyle)
                            sh3(10 + Counter, 7).Value = Double.Parse(gridWelge(Counter, 4).Replace(vbCrLf, " "), NumberStyle)
                            sh3(10 + Counter, 8).Value = Double.Parse(gridWelge(Counter, 5).Replace(vbCrLf, " "), NumberStyle)
                            sh3(10 + Counter, 9).Value = Double.Parse(gridWelge(Counter, 6).Replace(vbCrLf, " "), NumberStyle)
                            sh3(10 + Counter, 10).Value = Double.Parse(gridWelge(Counter, 7).Replace(vbCrLf, " "), NumberStyle)
                            sh3(10 + Counter, 11).Value = Double.Parse(gridWelge(Counter, 8).Replace(vbCrLf, " "), NumberStyle)
                        Next
                    End If

                    ' The header rule is applied whether or not the table was written.
                    For Counter = 3 To 11
                        sh3(10, Counter).Style = sArial8U
                    Next

                    'Plot
                    Dim ms2 As New MemoryStream
                    Me.chartWelge.SaveImage(ms2, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    Dim bmp2 As New Bitmap(ms2)
                    Dim p2 As New XLPictureShape(bmp2)
                    ' The picture starts at column 13, which leaves column 12 empty between the
                    ' table and the chart.
                    sh3(4, 13).Value = p2

                    ProgressBar1.Value = 50

                    'Sheet4
                    'Titles
                    sh4.Name = "History Match"
                    sh4(2, 2).Value = "History Match"
                    sh4(2, 2).Style = sArial8U
                    sh4(2, 3).Style = sArial8U

                    'Parameters
                    sh4(4, 2).Value = lblSTOOIP.Text & " : "
                    ' This row stores the up-down control's numeric value rather than text.
                    sh4(4, 3).Value = udIterate.Value
                    sh4(5, 2).Value = lblSTOOIPInter.Text & " : "
                    sh4(5, 3).Value = txtSTOOIPInter.Text
                    sh4(7, 2).Value = chkHArealSweep.Text & " : "
                    ' Checkbox states are written as Yes or No, because the checkbox itself cannot
                    ' be copied.
                    If chkHArealSweep.Checked = True Then
                        sh4(7, 3).Value = "Yes"
                    Else
                        sh4(7, 3).Value = "No"
                    End If
                    ' The sweep method row is written only when areal sweep is on. Otherwise row 8
                    ' stays empty.
                    If chkHArealSweep.Checked = True Then
                        sh4(8, 2).Value = lblHMethod.Text & " : "
                        sh4(8, 3).Value = lstHEaMethod.Text
                    End If
                    'FormatTable
                    sh4.Columns(2).Width = 3510
                    sh4.Columns(3).Width = 1950
                    sh4.Columns(4).Width = 390

                    ' Both history tables share NoHistoryPoints and start at sheet row 5. The
                    ' measured table takes columns 5 to 8, and the calculated table takes
                    ' columns 11 to 23 after spacer column 10.
                    If NoHistoryPoints > 0 Then
                        sh4(4, 5).Value = gridHistory(0, 0).Replace(vbCrLf, " ")
                        sh4(4, 6).Value = gridHistory(0, 1).Replace(vbCrLf, " ")
                        sh4(4, 7).Value = gridHistory(0, 2).Replace(vbCrLf, " ")
                        sh4(4, 8).Value = gridHistory(0, 3).Replace(vbCrLf, " ")
                        For Counter = 1 To NoHistoryPoints
                            ' The first history column is copied as text without parsing, so
                            ' non-numeric entries there do not stop the export.
                            sh4(4 + Counter, 5).Value = gridHistory(Counter, 0)
                            sh4(4 + Counter, 6).Value = Double.Parse(gridHistory(Counter, 1), NumberStyle)
                            sh4(4 + Counter, 7).Value = Double.Parse(gridHistory(Counter, 2), NumberStyle)
                            sh4(4 + Counter, 8).Value = Double.Parse(gridHistory(Counter, 3), NumberStyle)
                        Next

                        ' The calculated table has thirteen columns, with headers taken from grid
                        ' row 0. Its first data column is again copied as text.
                        sh4(4, 11).Value = gridHistoryCalc(0, 0).Replace(vbCrLf, " ")
                        sh4(4, 12).Value = gridHistoryCalc(0, 1).Replace(vbCrLf, " ")
                        sh4(4, 13).Value = gridHistoryCalc(0, 2).Replace(vbCrLf, " ")
                        sh4(4, 14).Value = gridHistoryCalc(0, 3).Replace(vbCrLf, " ")
                        sh4(4, 15).Value = gridHistoryCalc(0, 4).Replace(vbCrLf, " ")
                        sh4(4, 16).Value = gridHistoryCalc(0, 5).Replace(vbCrLf, " ")
                        sh4(4, 17).Value = gridHistoryCalc(0, 6).Replace(vbCrLf, " ")
                        sh4(4, 18).Value = gridHistoryCalc(0, 7).Replace(vbCrLf, " ")
                        sh4(4, 19).Value = gridHistoryCalc(0, 8).Replace(vbCrLf, " ")
                        sh4(4, 20).Value = gridHistoryCalc(0, 9).Replace(vbCrLf, " ")
                        sh4(4, 21).Value = gridHistoryCalc(0, 10).Replace(vbCrLf, " ")
                        sh4(4, 22).Value = gridHistoryCalc(0, 11).Replace(vbCrLf, " ")
                        sh4(4, 23).Value = gridHistoryCalc(0, 12).Replace(vbCrLf, " ")

                        For Counter = 1 To NoHistoryPoints
                            sh4(4 + Counter, 11).Value = gridHistoryCalc(Counter, 0)
                            sh4(4 + Counter, 12).Value = Double.Parse(gridHistoryCalc(Counter, 1), NumberStyle)
                            sh4(4 + Counter, 13).Value = Double.Parse(gridHistoryCalc(Counter, 2), NumberStyle)
                            sh4(4 + Counter, 14).Value = Double.Parse(gridHistoryCalc(Counter, 3), NumberStyle)
                            sh4(4 + Counter, 15).Value = Double.Parse(gridHistoryCalc(Counter, 4), NumberStyle)
                            sh4(4 + Counter, 16).Value = Double.Parse(gridHistoryCalc(Counter, 5), NumberStyle)
                            sh4(4 + Counter, 17).Value = Double.Parse(gridHistoryCalc(Counter, 6), NumberStyle)
                            sh4(4 + Counter, 18).Value = Double.Parse(gridHistoryCalc(Counter, 7), NumberStyle)
                            sh4(4 + Counter, 19).Value = Double.Parse(gridHistoryCalc(Counter, 8), NumberStyle)
                            sh4(4 + Counter, 20).Value = Double.Parse(gridHistoryCalc(Counter, 9), NumberStyle)
                            sh4(4 + Counter, 21).Value = Double.Parse(gridHistoryCalc(Counter, 10), NumberStyle)
                            sh4(4 + Counter, 22).Value = Double.Parse(gridHistoryCalc(Counter, 11), NumberStyle)
                            sh4(4 + Counter, 23).Value = Double.Parse(gridHistoryCalc(Counter, 12), NumberStyle)
                        Next
                    End If

                    ' The header rule and widths are applied to both history blocks even when
                    ' NoHistoryPoints is 0.
                    For Counter = 5 To 9
                        sh4(4, Counter).Style = sArial8U
                        sh4.Columns(Counter).Width = 1950
                    Next
                    For Counter = 11 To 23
                        sh4(4, Counter).Style = sArial8U
                        sh4.Columns(Counter).Width = 1950
                    Next

                    ' Columns 10 and 24 are narrow spacers on each side of the calculated table.
                    sh4.Columns(10).Width = 390
                    sh4.Columns(24).Width = 390

                    'Plot
                    Dim ms3 As New MemoryStream
                    Me.chartHistFw.SaveImage(ms3, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    Dim bmp3 As New Bitmap(ms3)
                    Dim p3 As New XLPictureShape(bmp3)
                    ' The fractional-flow chart is anchored at column 25, just past the spacer
                    ' that closes the calculated table.
                    sh4(4, 25).Value = p3

                    ProgressBar1.Value = 70

                    'Sheet5
                    'Titles
                    sh5.Name = "Prediction Calculations"
                    sh5(2, 2).Value = "Prediction Calculations"
                    sh5(2, 2).Style = sArial8U
                    sh5(2, 3).Style = sArial8U
                    ' Prediction settings follow the same pattern as the history sheet: the label
                    ' goes in column 2, and the text or a Yes/No goes in column 3.
                    sh5(4, 2).Value = lblPredictionSTOOIP.Text & " : "
                    sh5(4, 3).Value = txtPredictionSTOOIP.Text
                    sh5(5, 2).Value = chkPredfromHist.Text & " : "
                    If chkPredfromHist.Checked = True Then
                        sh5(5, 3).Value = "Yes"
                    Else
                        sh5(5, 3).Value = "No"
                    End If
                    ' The source row is written only when prediction from history is checked, so
                    ' row 6 can be blank.
                    If chkPredfromHist.Checked = True Then
                        sh5(6, 2).Value = lblPredictFrom.Text & " : "
                        sh5(6, 3).Value = lstPredictFrom.Text
                    End If
                    sh5(7, 2).Value = chkPArealSweep.Text & " : "
                    If chkPArealSweep.Checked = True Then
                        sh5(7, 3).Value = "Yes"
                    Else
                        sh5(7, 3).Value = "No"
                    End If
                    If chkPArealSweep.Checked = True Then
                        sh5(8, 2).Value = lblPMethod.Text & " : "
                        sh5(8, 3).Value = lstPEaMethod.Text
                    End If
                    sh5(9, 2).Value = chkUseWelgePoly.Text & " : "
                    If chkUseWelgePoly.Checked = True Then
                        sh5(9, 3).Value = "Yes"
                    Else
                        sh5(9, 3).Value = "No"
                    End If

                    'Format 
                    sh5.Columns(2).Width = 3510
                    sh5.Columns(3).Width = 1950
                    sh5.Columns(4).Width = 390

                    'Prediction Timings
                    sh5(11, 2).Value = "Prediction Timeframe"
                    sh5(11, 2).Style = sArial8U
                    sh5(11, 3).Style = sArial8U
                    sh5(13, 2).Value = lblStartDate.Text & " : "
                    ' Dates are written as the picker's displayed text, so the cells hold strings
                    ' in the picker's format, not Excel dates.
                    sh5(13, 3).Value = dtSStartDate.Text
                    sh5(14, 2).Value = lblEndDate.Text & " : "
                    sh5(14, 3).Value = dtSEndDate.Text
                    sh5(15, 2).Value = lblFrequency.Text & " : "
                    sh5(15, 3).Value = lstFrequency.Text

                    ' The FacCon table fills columns 5 to 9 from row 4. Its first column is kept
                    ' as text, and the other four are parsed.
                    If FacConPoints > 0 Then
                        sh5(4, 5).Value = gridFacCon(0, 0).Replace(vbCrLf, " ")
                        sh5(4, 6).Value = gridFacCon(0, 1).Replace(vbCrLf, " ")
                        sh5(4, 7).Value = gridFacCon(0, 2).Replace(vbCrLf, " ")
                        sh5(4, 8).Value = gridFacCon(0, 3).Replace(vbCrLf, " ")
                        sh5(4, 9).Value = gridFacCon(0, 4).Replace(vbCrLf, " ")
                        For Counter = 1 To FacConPoints
                            sh5(4 + Counter, 5).Value = gridFacCon(Counter, 0)
                            sh5(4 + Counter, 6).Value = Double.Parse(gridFacCon(Counter, 1), NumberStyle)
                            sh5(4 + Counter, 7).Value = Double.Parse(gridFacCon(Counter, 2), NumberStyle)
                            sh5(4 + Counter, 8).Value = Double.Parse(gridFacCon(Counter, 3), NumberStyle)
                            sh5(4 + Counter, 9).Value = Double.Parse(gridFacCon(Counter, 4), NumberStyle)
                        Next
                    End If

                    For Counter = 5 To 9
                        sh5(4, Counter).Style = sArial8U
                        sh5.Columns(Counter).Width = 1950
                    Next
                    sh5.Columns(10).Width = 390

                    ' The prediction table has fourteen columns, from column 11 to column 24. Its
                    ' first data column has line breaks replaced but is not parsed, while the
                    ' remaining thirteen are parsed as numbers.
                    If ReportPoints > 0 Then
                        sh5(4, 11).Value = gridWelgePrediction(0, 0).Replace(vbCrLf, " ")
                        sh5(4, 12).Value = gridWelgePrediction(0, 1).Replace(vbCrLf, " ")
                        sh5(4, 13).Value = gridWelgePrediction(0, 2).Replace(vbCrLf, " ")
                        sh5(4, 14).Value = gridWelgePrediction(0, 3).Replace(vbCrLf, " ")
                        sh5(4, 15).Value = gridWelgePrediction(0, 4).Replace(vbCrLf, " ")
                        sh5(4, 16).Value = gridWelgePrediction(0, 5).Replace(vbCrLf, " ")
                        sh5(4, 17).Value = gridWelgePrediction(0, 6).Replace(vbCrLf, " ")
                        sh5(4, 18).Value = gridWelgePrediction(0, 7).Replace(vbCrLf, " ")
                        sh5(4, 19).Value = gridWelgePrediction(0, 8).Replace(vbCrLf, " ")
                        sh5(4, 20).Value = gridWelgePrediction(0, 9).Replace(vbCrLf, " ")
                        sh5(4, 21).Value = gridWelgePrediction(0, 10).Replace(vbCrLf, " ")
                        sh5(4, 22).Value = gridWelgePrediction(0, 11).Replace(vbCrLf, " ")
                        sh5(4, 23).Value = gridWelgePrediction(0, 12).Replace(vbCrLf, " ")
                        sh5(4, 24).Value = gridWelgePrediction(0, 13).Replace(vbCrLf, " ")
                        For Counter = 1 To ReportPoints
                            sh5(4 + Counter, 11).Value = gridWelgePrediction(Counter, 0).Replace(vbCrLf, " ")
                            sh5(4 + Counter, 12).Value = Double.Parse(gridWelgePrediction(Counter, 1).Replace(vbCrLf, " "), NumberStyle)
                            sh5(4 + Counter, 13).Value = Double.Parse(gridWelgePrediction(Counter, 2).Replace(vbCrLf, " "), NumberStyle)
                            sh5(4 + Counter, 14).Value = Double.Parse(gridWelgePrediction(Counter, 3).Replace(vbCrLf, " "), NumberStyle)
                            sh5(4 + Counter, 15).Value = Double.Parse(gridWelgePrediction(Counter, 4).Replace(vbCrLf, " "), NumberStyle)
                            sh5(4 + Counter, 16).Value = Double.Parse(gridWelgePrediction(Counter, 5).Replace(vbCrLf, " "), NumberStyle)
                            sh5(4 + Counter, 17).Value = Double.Parse(gridWelgePrediction(Counter, 6).Replace(vbCrLf, " "), NumberStyle)
                            sh5(4 + Counter, 18).Value = Double.Parse(gridWelgePrediction(Counter, 7).Replace(vbCrLf, " "), NumberStyle)
                            sh5(4 + Counter, 19).Value = Double.Parse(gridWelgePrediction(Counter, 8).Replace(vbCrLf, " "), NumberStyle)
                            sh5(4 + Counter, 20).Value = Double.Parse(gridWelgePrediction(Counter, 9).Replace(vbCrLf, " "), NumberStyle)
                            sh5(4 + Counter, 21).Value = Double.Parse(gridWelgePrediction(Counter, 10).Replace(vbCrLf, " "), NumberStyle)
                            sh5(4 + Counter, 22).Value = Double.Parse(gridWelgePrediction(Counter, 11).Replace(vbCrLf, " "), NumberStyle)
                            sh5(4 + Counter, 23).Value = Double.Parse(gridWelgePrediction(Counter, 12).Replace(vbCrLf, " "), NumberStyle)
                            sh5(4 + Counter, 24).Value = Double.Parse(gridWelgePrediction(Counter, 13).Replace(vbCrLf, " "), NumberStyle)
                        Next
                    End If

                    ' Header rule and widths for the prediction table, applied even when
                    ' ReportPoints is 0.
                    For Counter = 11 To 24
                        sh5(4, Counter).Style = sArial8U
                        sh5.Columns(Counter).Width = 1950
                    Next

                    sh5.Columns(25).Width = 390

                    'sh6
                    sh6.Name = "Main Charts"

                    ' Changing the selection is what switches the view that ChartPrediction shows.
                    ' Each capture below is taken right after a selection change, so the four
                    ' pictures are views 0 to 3. The combo is left at index 3 when the export
                    ' ends.
                    cboPredictionChart.SelectedIndex = 0

                    'Plot
                    Dim ms4 As New MemoryStream
                    Me.ChartPrediction.SaveImage(ms4, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    Dim bmp4 As New Bitmap(ms4)
                    Dim p4 As New XLPictureShape(bmp4)
                    sh6(2, 2).Value = p4

                    'Next Chart Details
                    cboPredictionChart.SelectedIndex = 1

                    Dim ms5 As New MemoryStream
                    Me.ChartPrediction.SaveImage(ms5, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    Dim bmp5 As New Bitmap(ms5)
                    Dim p5 As New XLPictureShape(bmp5)
                    ' The four prediction charts are anchored 50 rows apart, at rows 2, 52, 102
                    ' and 152. This keeps them stacked without overlap as long as each image spans
                    ' fewer than 50 rows.
                    sh6(52, 2).Value = p5

                    'Next Chart Details
                    cboPredictionChart.SelectedIndex = 2

                    Dim ms6 As New MemoryStream
                    Me.ChartPrediction.SaveImage(ms6, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    Dim bmp6 As New Bitmap(ms6)
                    Dim p6 As New XLPictureShape(bmp6)
                    sh6(102, 2).Value = p6

                    'Next Chart Details
                    cboPredictionChart.SelectedIndex = 3

                    Dim ms7 As New MemoryStream
                    Me.ChartPrediction.SaveImage(ms7, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    Dim bmp7 As New Bitmap(ms7)
                    Dim p7 As New XLPictureShape(bmp7)
                    sh6(152, 2).Value = p7

                    ProgressBar1.Value = 100

                    Cursor = Cursors.Default
                    ' The progress bar is hidden and reset to 0 so the next export starts from an
                    ' empty bar.
                    ProgressBar1.Visible = False
                    ProgressBar1.Value = 0
                    Cursor = Cursors.Default

                    ' The save goes to the path the dialog returned. The added .xls extension
                    ' comes from AddExtension and DefaultExt.
                    book.Save(.FileName)
                    ' The bitmaps and their source streams are released only after the save,
                    ' because the picture shapes refer to the bitmaps until the book is written.
                    For Each d As IDisposable In New IDisposable() {bmp1, bmp2, bmp3, bmp4, bmp5, bmp6, bmp7, ms1, ms2, ms3, ms4, ms5, ms6, ms7}
                        d.Dispose()
                    Next
                    MessageBox.Show("Microsoft Excel Report saved successfully", APP_NAME)
                End If
                ' The dialog's title is restored to the generic caption whether or not a file was
                ' chosen, so later uses of this dialog do not show the Excel caption.
                .Title = "Save As ..."
            End With
        Catch ex As Exception
            ' Parse errors, chart rendering errors and file errors all end up here, and are shown
            ' with the form's caption. Any workbook that was partly built is abandoned.
            MessageBox.Show(ex.Message, Me.Text)
        Finally
            ' Runs on every path, including a cancelled dialog or an exception, so the wait cursor
            ' cannot stay on after a failure.
            Cursor = Cursors.Default
        End Try

    End Sub '---------------------Excel Report End------------------
#End Region

End Class
