' Exports the form's current inputs, computed results, result grids and charts to a six-sheet
' Excel workbook through the C1Excel library, once the user picks a file in the save dialog. A
' single click handler does the whole job in a fixed order. It builds the workbook and its cell
' styles, then fills an input-and-summary sheet from the form's labels and text boxes. Next it
' copies four FlexGrid tables onto their own sheets and embeds chart images rendered to PNG in
' memory. Each grid is copied only when its point count (NoPoints, NoSegPoints, ReportPointsD or
' ReportPointsS, kept elsewhere in the class) is above zero, and a parse failure stops the export
' before the book is saved.
Imports C1.Win.C1FlexGrid
Imports C1.C1Excel
Imports C1.C1Pdf
Imports System.Math
Imports System.IO
Imports System.Globalization

Partial Friend Class frmHomoFracFlow
    Inherits System.Windows.Forms.Form

#Region "Data Display Procedures"

    ''' <summary>
    ''' Does nothing unless the dialog returns OK; on Cancel only the dialog title changes. All work
    ''' from styling to saving sits in one Try, so the first text box or grid cell that fails to
    ''' parse aborts the export. The failure then shows in a message box, and XLBook.Save is never
    ''' reached.
    ''' </summary>
    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        ' PURPOSE: This procedure is run when the file is to be saved into an excel format

        Dim NumList As IFormatProvider
        NumList = System.Globalization.CultureInfo.CreateSpecificCulture("en-US")
        Dim NumStyle As NumberStyles
        ' Accepts text such as " -1,234.5E-3 " with leading or trailing sign, surrounding
        ' whitespace, thousands separators, a decimal point and an exponent; currency symbols and
        ' parentheses are rejected. Which characters act as separators depends on the culture
        ' passed alongside: curC on Sheet 1 and the current culture on the grid sheets.
        NumStyle = System.Globalization.NumberStyles.AllowLeadingWhite Or NumberStyles.AllowTrailingWhite Or NumberStyles.AllowLeadingSign Or NumberStyles.AllowTrailingSign Or NumberStyles.AllowDecimalPoint Or NumberStyles.AllowThousands Or NumberStyles.AllowExponent

        Dim sheet1, sheet2, sheet3, sheet4, sheet5, sheet6 As XLSheet ' Define the six pages in the Microsoft Excel file
        Dim primary, normalStyle, tableStyle, sciStyle, quarterStyle As XLStyle ' Define a number of Microsoft Excel styles that we will use within our document
        Dim a, b As Integer ' These will be our loop control variables

        Try
            With sdlgTextFile 'procedure used to name sdlgTextFile instance of SaveFileDialog control to control the properties of the dialog.
                .Title = "Save Microsoft Excel Report As ..."
                .AddExtension = True
                .CheckPathExists = True
                .CreatePrompt = False
                ' With no create or overwrite prompt, choosing an existing file goes straight on
                ' without asking the user to confirm.
                .OverwritePrompt = False
                .ValidateNames = True
                .DefaultExt = "xls"
                .Filter = "Microsoft Excel Report (*.xls)|*.xls"
                ' Clears any name left from an earlier use of the same dialog, so the box opens
                ' empty.
                .FileName = ""

                If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then

                    Dim XLBook As New C1XLBook() ' Open up a new Excel Workbook Object
                    ' Sheets(5) is read below, so this relies on a new book already holding one
                    ' sheet; adding five more gives indexes 0 to 5.
                    For a = 1 To 5 ' Add five new sheets to the workbook
                        XLBook.Sheets.Add()
                    Next

                    ' The wait cursor is set only after the dialog closes. It is reset both before
                    ' Save and in Finally, so an exception also restores it.
                    Me.Cursor = System.Windows.Forms.Cursors.WaitCursor ' Show the user that we are generating a report and that they should be patient

                    sheet1 = XLBook.Sheets(0) ' Name the sheets to what we what the tabs to say in the spreadsheet
                    sheet2 = XLBook.Sheets(1)
                    sheet3 = XLBook.Sheets(2)
                    sheet4 = XLBook.Sheets(3)
                    sheet5 = XLBook.Sheets(4)
                    sheet6 = XLBook.Sheets(5)

                    'These lines define the style for the different cell types within our final excel output.  The program gives you the ability to define the style for a particular cell, rather than the entire spreadsheet
                    'We will actually apply the style to the given cell later in the procedure.
                    tableStyle = New XLStyle(XLBook)
                    ' Used as the underline for section titles and table header rows throughout
                    ' the book.
                    tableStyle.BorderBottom = XLLineStyleEnum.Medium
                    tableStyle.AlignHorz = XLAlignHorzEnum.Right
                    normalStyle = New XLStyle(XLBook)
                    normalStyle.AlignHorz = XLAlignHorzEnum.Right

                    ' Only the relative-permeability title cells get this double-underlined,
                    ' wrapped style.
                    primary = New XLStyle(XLBook)
                    primary.AlignHorz = XLAlignHorzEnum.Right
                    primary.WordWrap = True
                    primary.BorderBottom = XLLineStyleEnum.Double
                    primary.BorderTop = XLLineStyleEnum.Thin
                    sciStyle = New XLStyle(XLBook)
                    sciStyle.Format = "0.00E+00"
                    quarterStyle = New XLStyle(XLBook)
                    quarterStyle.Format = "N4"

                    ' Create the various Sheets in the Microsoft Excel workbook.
                    '
                    ' In this section we have named the pages and assigned the values that will appear in
                    ' each cell of the output spreadsheet.  
                    '
                    ' Sheet 1  Input Data
                    sheet1.Name = "Input Data and Summary Results"
                    ' Cells are addressed as (row, column). On this sheet, column 2 holds the
                    ' captions, column 3 the values and column 4 the units.
                    sheet1(2, 2).Value = "File name"
                    ' HomoFileName is a class-level value, written as plain text.
                    sheet1(2, 3).Value = HomoFileName
                    sheet1(4, 3).Value = "Input Data"
                    sheet1(4, 2).Style = tableStyle
                    sheet1(4, 3).Style = tableStyle
                    sheet1(5, 2).Value = lblOilDens.Text & " : "
                    ' Values are stored as Double rather than text, so Excel can calculate with
                    ' them. An empty or malformed text box throws here and ends the whole export.
                    sheet1(5, 3).Value = Double.Parse(txtOilDens.Text, NumStyle, curC)
                    ' The unit cell takes the combo's selected item as it stands.
                    sheet1(5, 4).Value = cboOilDensityRC.SelectedItem
                    sheet1(6, 2).Value = lblWatDens.Text & " : "
                    sheet1(6, 3).Value = Double.Parse(txtWatDens.Text, NumStyle, curC)
                    sheet1(6, 4).Value = cboWatDensityRC.SelectedItem
                    sheet1(7, 2).Value = lblUo.Text & " : "
                    sheet1(7, 3).Value = Double.Parse(txtUo.Text, NumStyle, curC)
                    sheet1(8, 2).Value = lblUw.Text & " : "
                    sheet1(8, 3).Value = Double.Parse(txtUw.Text, NumStyle, curC)
                    sheet1(9, 2).Value = lblBoi.Text & " : "
                    sheet1(9, 3).Value = Double.Parse(txtBoi.Text, NumStyle, curC)
                    sheet1(10, 2).Value = lblBo.Text & " : "
                    sheet1(10, 3).Value = Double.Parse(txtBo.Text, NumStyle, curC)
                    sheet1(11, 2).Value = lblBw.Text & " : "
                    sheet1(11, 3).Value = Double.Parse(txtBw.Text, NumStyle, curC)
                    sheet1(12, 2).Value = lblkro.Text & " : "
                    sheet1(12, 3).Value = Double.Parse(txtkro.Text, NumStyle, curC)
                    sheet1(13, 2).Value = lblkrw.Text & " : "
                    sheet1(13, 3).Value = Double.Parse(txtkrw.Text, NumStyle, curC)
                    sheet1(14, 2).Value = lblSwc.Text & " : "
                    sheet1(14, 3).Value = Double.Parse(txtSwc.Text, NumStyle, curC)
                    sheet1(15, 2).Value = lblSor.Text & " : "
                    sheet1(15, 3).Value = Double.Parse(txtSor.Text, NumStyle, curC)
                    sheet1(16, 2).Value = lblCoreyNo.Text & " : "
                    sheet1(16, 3).Value = Double.Parse(txtCoreyNo.Text, NumStyle, curC)
                    sheet1(17, 2).Value = lblCoreyNw.Text & " : "
                    sheet1(17, 3).Value = Double.Parse(txtCoreyNw.Text, NumStyle, curC)
                    sheet1(18, 2).Value = lblPorosity.Text & " : "
                    sheet1(18, 3).Value = Double.Parse(txtPorosity.Text, NumStyle, curC)
                    sheet1(19, 2).Value = lblPermeability.Text & " : "
                    sheet1(19, 3).Value = Double.Parse(txtPermeability.Text, NumStyle, curC)
                    sheet1(20, 2).Value = lblThickness.Text & " : "
                    sheet1(20, 3).Value = Double.Parse(txtThickness.Text, NumStyle, curC)
                    sheet1(21, 2).Value = lblLength.Text & " : "
                    sheet1(21, 3).Value = Double.Parse(txtLength.Text, NumStyle, curC)
                    sheet1(22, 2).Value = lblWidth.Text & " : "
                    sheet1(22, 3).Value = Double.Parse(txtWidth.Text, NumStyle, curC)
                    sheet1(23, 2).Value = lblDip.Text & " : "
                    sheet1(23, 3).Value = Double.Parse(txtDip.Text, NumStyle, curC)
                    sheet1(24, 2).Value = lblQi.Text & " : "
                    sheet1(24, 3).Value = Double.Parse(txtQi.Text, NumStyle, curC)
                    ' Column 2 is widened for captions. The 390-wide columns 1, 5, 9 and 15 act as
                    ' narrow gaps: a left margin, then separators before the permeability table,
                    ' the chart and the results block.
                    sheet1.Columns(2).Width = 3510
                    sheet1.Columns(1).Width = 390
                    sheet1.Columns(5).Width = 390
                    sheet1.Columns(9).Width = 390
                    sheet1.Columns(15).Width = 390

                    ' The title sits in the table's last column, column 8; right alignment and the
                    ' border across columns 6 to 8 make it read as one underlined heading.
                    sheet1(4, 8).Value = "Input Relative Permeabilities"
                    sheet1(4, 6).Style = primary
                    sheet1(4, 7).Style = primary
                    sheet1(4, 8).Style = primary

                    ' Row 0 of each grid is its header and rows 1 to NoPoints are data. The grid
                    ' must hold at least NoPoints + 1 rows, or Item fails. Line breaks in the
                    ' headers are flattened so each title fits on one line. With Corey exponents
                    ' the table is not the input (it stays empty) and is left out.
                    If NoPoints > 0 AndAlso rdoRelPerm2.Checked Then
                        sheet1(5, 6).Value = gridRelPerms.Item(0, 0).Replace(vbCrLf, " ")
                        sheet1(5, 7).Value = gridRelPerms.Item(0, 1).Replace(vbCrLf, " ")
                        sheet1(5, 8).Value = gridRelPerms.Item(0, 2).Replace(vbCrLf, " ")
                        ' Worked example: with NoPoints = 3, grid rows 1 to 3 land on sheet rows 6
                        ' to 8, directly under the header on row 5.
                        For a = 1 To NoPoints
                            ' Parsed with the default number style and the current culture, not
                            ' with NumStyle or curC like the text boxes above.
                            sheet1(5 + a, 6).Value = Double.Parse(gridRelPerms.Item(a, 0))
                            sheet1(5 + a, 7).Value = Double.Parse(gridRelPerms.Item(a, 1))
                            sheet1(5 + a, 8).Value = Double.Parse(gridRelPerms.Item(a, 2))
                        Next
                    End If

                    ' The chart is rendered to PNG in memory and rebuilt as a Bitmap. GDI+ needs
                    ' the source stream to stay open while the Bitmap lives, so both are disposed
                    ' only after the book is saved.
                    Dim picStream As System.IO.MemoryStream ' Save the chart image as an image into the sheet
                    picStream = New System.IO.MemoryStream()
                    ' The relative-permeability chart is exported whether or not the table above
                    ' was written.
                    chartRelPerm.SaveImage(picStream, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    Dim picImage As System.Drawing.Bitmap = New System.Drawing.Bitmap(picStream)
                    Dim pic As New C1.C1Excel.XLPictureShape(picImage)
                    ' Assigning the picture shape to a cell's Value anchors the image at row 5,
                    ' column 10, just past the gap column 9.
                    sheet1(5, 10).Value = pic

                    sheet1(25, 3).Value = "Prediction Timeframe"
                    sheet1(25, 2).Style = tableStyle
                    sheet1(25, 3).Style = tableStyle
                    sheet1(26, 2).Value = lblStartDate.Text & " : "
                    ' Both dates are written as the pickers' display text, not as Excel date
                    ' values.
                    sheet1(26, 3).Value = dtSStartDate.Text
                    sheet1(27, 2).Value = lblEndDate.Text & " : "
                    sheet1(27, 3).Value = dtSEndDate.Text
                    sheet1(28, 2).Value = lblFrequency.Text & " : "
                    ' The reporting frequency is the combo's visible text.
                    sheet1(28, 3).Value = cboReport.Text

                    ' Only the three timeframe captions get the right-aligned style; the other
                    ' captions on this sheet keep the default alignment.
                    sheet1(26, 2).Style = normalStyle
                    sheet1(27, 2).Style = normalStyle
                    sheet1(28, 2).Style = normalStyle

                    ' The results block uses column 16 for captions and column 17 for values;
                    ' columns 16 to 18 are sized at the end of this sheet.
                    sheet1(4, 17).Value = "Results"
                    sheet1(4, 16).Style = tableStyle
                    sheet1(4, 17).Style = tableStyle
                    sheet1(6, 16).Value = lblSTOOIP.Text & " : "
                    sheet1(6, 17).Value = Double.Parse(txtSTOOIP.Text, NumStyle, curC)
                    sheet1(7, 16).Value = lblMobility.Text & " : "
                    sheet1(7, 17).Value = Double.Parse(txtMobility.Text, NumStyle, curC)
                    ' Sub-heading rows 8 and 18 carry a label text with no value, underlined like
                    ' the section titles. Row 17 is left blank between the two groups.
                    sheet1(8, 17).Value = lblDiffuseResults.Text
                    sheet1(8, 16).Style = tableStyle
                    sheet1(8, 17).Style = tableStyle
                    sheet1(9, 16).Value = lblMobilitySF.Text & " : "
                    sheet1(9, 17).Value = Double.Parse(txtMobilitySF.Text, NumStyle, curC)
                    sheet1(10, 16).Value = lblSwbt.Text & " : "
                    sheet1(10, 17).Value = Double.Parse(txtSwbt.Text, NumStyle, curC)
                    sheet1(11, 16).Value = lblFwbt.Text & " : "
                    sheet1(11, 17).Value = Double.Parse(txtFwbt.Text, NumStyle, curC)
                    sheet1(12, 16).Value = lblTimebt.Text & " : "
                    sheet1(12, 17).Value = Double.Parse(txtTimebt.Text, NumStyle, curC)
                    sheet1(13, 16).Value = lblNpdbt.Text & " : "
                    sheet1(13, 17).Value = Double.Parse(txtNpdbt.Text, NumStyle, curC)
                    sheet1(14, 16).Value = lblNpd.Text & " : "
                    sheet1(14, 17).Value = Double.Parse(txtNpd.Text, NumStyle, curC)
                    sheet1(15, 16).Value = lblNpbt.Text & " : "
                    sheet1(15, 17).Value = Double.Parse(txtNpbt.Text, NumStyle, curC)
                    sheet1(16, 16).Value = lblNp.Text & " : "
                    sheet1(16, 17).Value = Double.Parse(txtNp.Text, NumStyle, curC)
                    sheet1(18, 17).Value = lblSegregatedResults.Text
                    sheet1(18, 16).Style = tableStyle
                    sheet1(18, 17).Style = tableStyle
                    sheet1(19, 16).Value = lblCritRate.Text & " : "
                    sheet1(19, 17).Value = Double.Parse(txtCritRate.Text, NumStyle, curC)
                    sheet1(20, 16).Value = lblGravity.Text & " : "
                    sheet1(20, 17).Value = Double.Parse(txtGravity.Text, NumStyle, curC)
                    sheet1(21, 16).Value = lblDisplacement.Text & " : "
                    ' The displacement result is copied as text without parsing, so it may hold a
                    ' non-numeric description.
                    sheet1(21, 17).Value = txtDisplacement.Text
                    sheet1(22, 16).Value = lblNpdbtS.Text & " : "
                    sheet1(22, 17).Value = Double.Parse(txtNpdbtS.Text, NumStyle, curC)
                    sheet1(23, 16).Value = lblNpdS.Text & " : "
                    sheet1(23, 17).Value = Double.Parse(txtNpdS.Text, NumStyle, curC)
                    sheet1(24, 16).Value = lblNpbtS.Text & " : "
                    sheet1(24, 17).Value = Double.Parse(txtNpbtS.Text, NumStyle, curC)
                    sheet1(25, 16).Value = lblNpS.Text & " : "
                    sheet1(25, 17).Value = Double.Parse(txtNpS.Text, NumStyle, curC)

                    sheet1.Columns(16).Width = 3510
                    sheet1.Columns(17).Width = 1950
                    sheet1.Columns(18).Width = 390
                    'End Sheet 1

                    ' Sheet 2  Diffuse Results
                    sheet2.Name = "Diffuse Results"
                    ' Both start as Nothing because the diffuse chart is only rendered when there
                    ' are points. The disposal after Save checks for Nothing before releasing
                    ' them.
                    Dim picStreamD As System.IO.MemoryStream = Nothing
                    Dim picImageD As System.Drawing.Bitmap = Nothing
                    ' The title goes in the last table column, column 10, and the bottom border is
                    ' drawn across columns 2 to 10 even when the grid is skipped.
                    sheet2(2, 10).Value = "Diffuse Welge Results"
                    For b = 2 To 10
                        sheet2(2, b).Style = tableStyle
                    Next
                    ' The diffuse grid reuses NoPoints, so it must hold NoPoints + 1 rows and at
                    ' least nine columns, or Item throws and the export stops.
                    If NoPoints > 0 Then
                        sheet2(4, 2).Value = gridDiffuseWelge.Item(0, 0).Replace(vbCrLf, " ")
                        sheet2(4, 3).Value = gridDiffuseWelge.Item(0, 1).Replace(vbCrLf, " ")
                        sheet2(4, 4).Value = gridDiffuseWelge.Item(0, 2).Replace(vbCrLf, " ")
                        sheet2(4, 5).Value = gridDiffuseWelge.Item(0, 3).Replace(vbCrLf, " ")
                        sheet2(4, 6).Value = gridDiffuseWelge.Item(0, 4).Replace(vbCrLf, " ")
                        sheet2(4, 7).Value = gridDiffuseWelge.Item(0, 5).Replace(vbCrLf, " ")
                        sheet2(4, 8).Value = gridDiffuseWelge.Item(0, 6).Replace(vbCrLf, " ")
                        sheet2(4, 9).Value = gridDiffuseWelge.Item(0, 7).Replace(vbCrLf, " ")
                        sheet2(4, 10).Value = gridDiffuseWelge.Item(0, 8).Replace(vbCrLf, " ")
                        ' Worked example: point a = 1 goes to sheet row 5, directly under the
                        ' header on row 4; with NoPoints = 20 the last row written is 24.
                        For a = 1 To NoPoints
                            ' NumStyle without a provider parses with the current culture's
                            ' separators.
                            sheet2(4 + a, 2).Value = Double.Parse(gridDiffuseWelge.Item(a, 0), NumStyle)
                            sheet2(4 + a, 3).Value = Double.Parse(gridDiffuseWelge.Item(a, 1), NumStyle)
                            sheet2(4 + a, 4).Value = Double.Parse(gridDiffuseWelge.Item(a, 2), NumStyle)
                            sheet2(4 + a, 5).Value = Double.Parse(gridDiffuseWelge.Item(a, 3), NumStyle)
                            sheet2(4 + a, 6).Value = Double.Parse(gridDiffuseWelge.Item(a, 4), NumStyle)
                            sheet2(4 + a, 7).Value = Double.Parse(gridDiffuseWelge.Item(a, 5), NumStyle)
                            sheet2(4 + a, 8).Value = Double.Parse(gridDiffuseWelge.Item(a, 6), NumStyle)
                            sheet2(4 + a, 9).Value = Double.Parse(gridDiffuseWelge.Item(a, 7), NumStyle)
                            sheet2(4 + a, 10).Value = Double.Parse(gridDiffuseWelge.Item(a, 8), NumStyle)
                        Next

                        ' Gap columns are only narrowed when the table is written, so an empty
                        ' sheet keeps default widths.
                        sheet2.Columns(1).Width = 390
                        sheet2.Columns(11).Width = 390

                        ' The header row underline is applied after the header text is in place;
                        ' the order does not matter for the result.
                        For b = 2 To 10
                            sheet2(4, b).Style = tableStyle
                        Next

                        'This section generates the chart picture that is going to be stored in the spreadsheet
                        ' Save the chart image as an image into the sheet
                        picStreamD = New System.IO.MemoryStream()
                        ' The diffuse chart is only embedded when there is data, placed at column
                        ' 12, past the gap column 11.
                        chartDiffuseWelge.SaveImage(picStreamD, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                        picImageD = New System.Drawing.Bitmap(picStreamD)
                        pic = New C1.C1Excel.XLPictureShape(picImageD)
                        sheet2(5, 12).Value = pic
                    End If
                    'End Sheet 2

                    ' Sheet 3  Segregated Data
                    sheet3.Name = "Segregated Results"
                    sheet3(2, 6).Value = "Segregated Results"
                    For b = 2 To 6
                        sheet3(2, b).Style = tableStyle
                    Next
                    ' Segregated results have their own count, NoSegPoints, and five columns, so
                    ' the grid needs NoSegPoints + 1 rows.
                    If NoSegPoints > 0 Then
                        sheet3(4, 2).Value = gridSegregatedResults.Item(0, 0).Replace(vbCrLf, " ")
                        sheet3(4, 3).Value = gridSegregatedResults.Item(0, 1).Replace(vbCrLf, " ")
                        sheet3(4, 4).Value = gridSegregatedResults.Item(0, 2).Replace(vbCrLf, " ")
                        sheet3(4, 5).Value = gridSegregatedResults.Item(0, 3).Replace(vbCrLf, " ")
                        sheet3(4, 6).Value = gridSegregatedResults.Item(0, 4).Replace(vbCrLf, " ")
                        ' Worked example: with NoSegPoints = 4, data fills sheet rows 5 to 8 in
                        ' columns 2 to 6.
                        For a = 1 To NoSegPoints
                            sheet3(4 + a, 2).Value = Double.Parse(gridSegregatedResults.Item(a, 0), NumStyle)
                            sheet3(4 + a, 3).Value = Double.Parse(gridSegregatedResults.Item(a, 1), NumStyle)
                            sheet3(4 + a, 4).Value = Double.Parse(gridSegregatedResults.Item(a, 2), NumStyle)
                            sheet3(4 + a, 5).Value = Double.Parse(gridSegregatedResults.Item(a, 3), NumStyle)
                            sheet3(4 + a, 6).Value = Double.Parse(gridSegregatedResults.Item(a, 4), NumStyle)
                        Next
                    End If
                    ' Unlike sheets 2, 4 and 5, the gap widths here are set even when there are no
                    ' points.
                    sheet3.Columns(1).Width = 390
                    sheet3.Columns(7).Width = 390

                    ' Also runs when NoSegPoints is zero, leaving an empty bordered row 4 under
                    ' the title.
                    For b = 2 To 6
                        sheet3(4, b).Style = tableStyle
                    Next
                    'End Sheet 3

                    ' Sheet 4  Diffuse Profiles
                    sheet4.Name = "Diffuse Profile"
                    sheet4(2, 11).Value = "Diffuse Profile"
                    For b = 2 To 11
                        sheet4(2, b).Style = tableStyle
                    Next
                    ' The diffuse profile is driven by ReportPointsD and spans ten grid columns (0
                    ' to 9), written to sheet columns 2 to 11.
                    If ReportPointsD > 0 Then
                        sheet4(4, 2).Value = gridDiffuseProfile.Item(0, 0).Replace(vbCrLf, " ")
                        sheet4(4, 3).Value = gridDiffuseProfile.Item(0, 1).Replace(vbCrLf, " ")
                        sheet4(4, 4).Value = gridDiffuseProfile.Item(0, 2).Replace(vbCrLf, " ")
                        sheet4(4, 5).Value = gridDiffuseProfile.Item(0, 3).Replace(vbCrLf, " ")
                        sheet4(4, 6).Value = gridDiffuseProfile.Item(0, 4).Replace(vbCrLf, " ")
                        sheet4(4, 7).Value = gridDiffuseProfile.Item(0, 5).Replace(vbCrLf, " ")
                        sheet4(4, 8).Value = gridDiffuseProfile.Item(0, 6).Replace(vbCrLf, " ")
                        sheet4(4, 9).Value = gridDiffuseProfile.Item(0, 7).Replace(vbCrLf, " ")
                        sheet4(4, 10).Value = gridDiffuseProfile.Item(0, 8).Replace(vbCrLf, " ")
                        sheet4(4, 11).Value = gridDiffuseProfile.Item(0, 9).Replace(vbCrLf, " ")
                        For a = 1 To ReportPointsD
                            ' The first profile column is copied as the grid's text, while the
                            ' other nine are parsed to Double.
                            sheet4(4 + a, 2).Value = gridDiffuseProfile.Item(a, 0)
                            sheet4(4 + a, 3).Value = Double.Parse(gridDiffuseProfile.Item(a, 1), NumStyle)
                            sheet4(4 + a, 4).Value = Double.Parse(gridDiffuseProfile.Item(a, 2), NumStyle)
                            sheet4(4 + a, 5).Value = Double.Parse(gridDiffuseProfile.Item(a, 3), NumStyle)
                            sheet4(4 + a, 6).Value = Double.Parse(gridDiffuseProfile.Item(a, 4), NumStyle)
                            sheet4(4 + a, 7).Value = Double.Parse(gridDiffuseProfile.Item(a, 5), NumStyle)
                            sheet4(4 + a, 8).Value = Double.Parse(gridDiffuseProfile.Item(a, 6), NumStyle)
                            sheet4(4 + a, 9).Value = Double.Parse(gridDiffuseProfile.Item(a, 7), NumStyle)
                            sheet4(4 + a, 10).Value = Double.Parse(gridDiffuseProfile.Item(a, 8), NumStyle)
                            sheet4(4 + a, 11).Value = Double.Parse(gridDiffuseProfile.Item(a, 9), NumStyle)
                        Next
                        sheet4.Columns(1).Width = 390
                        sheet4.Columns(12).Width = 390

                        For b = 2 To 11
                            sheet4(4, b).Style = tableStyle
                        Next
                    End If
                    'End Sheet 4

                    'Sheet 5 Segregated Profiles
                    sheet5.Name = "Segregated Profile"
                    sheet5(2, 11).Value = "Segregated Profile"
                    For b = 2 To 11
                        sheet5(2, b).Style = tableStyle
                    Next
                    ' Same layout as the diffuse profile sheet, driven by ReportPointsS and the
                    ' segregated profile grid.
                    If ReportPointsS > 0 Then
                        sheet5(4, 2).Value = gridSegregatedProfile.Item(0, 0).Replace(vbCrLf, " ")
                        sheet5(4, 3).Value = gridSegregatedProfile.Item(0, 1).Replace(vbCrLf, " ")
                        sheet5(4, 4).Value = gridSegregatedProfile.Item(0, 2).Replace(vbCrLf, " ")
                        sheet5(4, 5).Value = gridSegregatedProfile.Item(0, 3).Replace(vbCrLf, " ")
                        sheet5(4, 6).Value = gridSegregatedProfile.Item(0, 4).Replace(vbCrLf, " ")
                        sheet5(4, 7).Value = gridSegregatedProfile.Item(0, 5).Replace(vbCrLf, " ")
                        sheet5(4, 8).Value = gridSegregatedProfile.Item(0, 6).Replace(vbCrLf, " ")
                        sheet5(4, 9).Value = gridSegregatedProfile.Item(0, 7).Replace(vbCrLf, " ")
                        sheet5(4, 10).Value = gridSegregatedProfile.Item(0, 8).Replace(vbCrLf, " ")
                        sheet5(4, 11).Value = gridSegregatedProfile.Item(0, 9).Replace(vbCrLf, " ")
                        For a = 1 To ReportPointsS
                            ' As on Sheet 4, the first column stays as text and the remaining nine
                            ' are parsed.
                            sheet5(4 + a, 2).Value = gridSegregatedProfile.Item(a, 0)
                            sheet5(4 + a, 3).Value = Double.Parse(gridSegregatedProfile.Item(a, 1), NumStyle)
                            sheet5(4 + a, 4).Value = Double.Parse(gridSegregatedProfile.Item(a, 2), NumStyle)
                            sheet5(4 + a, 5).Value = Double.Parse(gridSegregatedProfile.Item(a, 3), NumStyle)
                            sheet5(4 + a, 6).Value = Double.Parse(gridSegregatedProfile.Item(a, 4), NumStyle)
                            sheet5(4 + a, 7).Value = Double.Parse(gridSegregatedProfile.Item(a, 5), NumStyle)
                            sheet5(4 + a, 8).Value = Double.Parse(gridSegregatedProfile.Item(a, 6), NumStyle)
                            sheet5(4 + a, 9).Value = Double.Parse(gridSegregatedProfile.Item(a, 7), NumStyle)
                            sheet5(4 + a, 10).Value = Double.Parse(gridSegregatedProfile.Item(a, 8), NumStyle)
                            sheet5(4 + a, 11).Value = Double.Parse(gridSegregatedProfile.Item(a, 9), NumStyle)
                        Next
                        sheet5.Columns(1).Width = 390
                        sheet5.Columns(12).Width = 390

                        For b = 2 To 11
                            sheet5(4, b).Style = tableStyle
                        Next
                    End If
                    'End Sheet 5

                    'Sheet 6 Profile Chart
                    sheet6.Name = "Profile Chart"

                    Dim picStream2 As System.IO.MemoryStream ' Save the chart image as an image into the sheet
                    picStream2 = New System.IO.MemoryStream()
                    ' The production profile chart is always rendered and placed alone at (2, 2)
                    ' on the last sheet, whatever the point counts.
                    chartProductionProfile.SaveImage(picStream2, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    Dim picImage2 As System.Drawing.Bitmap = New System.Drawing.Bitmap(picStream2)
                    pic = New C1.C1Excel.XLPictureShape(picImage2)
                    sheet6(2, 2).Value = pic
                    'End Sheet 6

                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    ' .FileName is the dialog's chosen path; AddExtension has already appended
                    ' ".xls" if the user typed no extension.
                    XLBook.Save(.FileName)
                    ' Bitmaps and their streams are released only after Save, because the picture
                    ' shapes must still be readable while the book is written.
                    picImage.Dispose()
                    picStream.Dispose()
                    ' These exist only when NoPoints was above zero, hence the checks.
                    If picImageD IsNot Nothing Then picImageD.Dispose()
                    If picStreamD IsNot Nothing Then picStreamD.Dispose()
                    picImage2.Dispose()
                    picStream2.Dispose()

                    ' APP_NAME is used as the message box caption.
                    MessageBox.Show("Microsoft Excel Report saved successfully", APP_NAME)

                End If
                ' Runs after both OK and Cancel, leaving the shared dialog with a generic title
                ' for its next use; an exception thrown earlier skips it.
                .Title = "Save As ..."
            End With

        Catch eX As Exception
            ' The exception text is shown with the form's caption; nothing is rethrown, so the
            ' form stays open.
            MessageBox.Show(eX.Message, Text)
        Finally
            ' Runs on every path, covering the case where an exception fired while the wait cursor
            ' was showing.
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub
#End Region

End Class
