' Builds a six-sheet Excel workbook (.xls) from the profile form when the Excel button is clicked,
' copying text boxes, labels, grids, form-level arrays and chart images into fixed cell positions.
' Control runs from a save dialog, through creating the book and its shared cell styles, to
' filling each sheet in turn, with the first sheet laid out differently for field and well
' profiles. Charts are rendered to PNG in memory streams, wrapped as bitmaps and placed as picture
' shapes; the shared chartMain is redrawn for each picture by changing cboMainChart and calling
' its handler, then put back to its first view. The book is saved before the bitmaps are disposed,
' and the streams are disposed last in the Finally block.
Imports C1.C1Excel
Imports System.Data.OleDb
Imports C1.Win.C1Ribbon
Imports C1.Win.C1FlexGrid
Imports DevComponents.DotNetBar
Imports System.Windows.Forms
Imports C1.Win.C1Command
Imports System.IO
Imports System.Math
Imports C1.C1Zip
Imports System.Windows.Forms.DataVisualization.Charting
Imports C1.C1Pdf


Partial Public Class frmProfile
    Inherits C1RibbonForm

#Region "Handling Excel and other Files"
    'Excel Output
    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        ' Declared before the Try so the Finally block can dispose them on every path; each stream
        ' holds one chart's PNG and has to stay open while the Bitmap built from it is in use,
        ' because GDI+ reads a stream-based bitmap lazily.
        Dim Mem1 As New MemoryStream
        Dim Mem2 As New MemoryStream

        ' Mem9, Mem10 and Mem_11 hold the pictures for the bottom row of the chart sheet.
        Dim Mem9 As New MemoryStream
        Dim Mem10 As New MemoryStream
        Dim Mem_11 As New MemoryStream

        ' Mem3 to Mem8 hold the first six chartMain views; MemLogo, despite its name, also holds a
        ' chartMain view.
        Dim Mem3 As New MemoryStream
        Dim Mem4 As New MemoryStream
        Dim Mem5 As New MemoryStream
        Dim Mem6 As New MemoryStream
        Dim Mem7 As New MemoryStream
        Dim Mem8 As New MemoryStream

        ' MemLogo receives the chartMain image placed at row 59, column 14 of the chart sheet.
        Dim MemLogo As New MemoryStream

        Try
            With sdlgTextFile
                .Title = "Save Profile Microsoft Excel Report As ..."
                .AddExtension = True
                .CheckPathExists = True
                .CreatePrompt = False
                ' With OverwritePrompt off, picking an existing file replaces it without a
                ' confirmation.
                .OverwritePrompt = False
                .ValidateNames = True
                .DefaultExt = "xls"
                .Filter = "Microsoft Excel Report (*.xls)|*.xls"
                .FileName = ""
                ' Only OK builds and saves the workbook; on Cancel nothing is written and only the
                ' dialog title is reset below.
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' i counts added sheets, J walks data rows, and l and llw walk rows or columns
                    ' when styles and widths are applied.
                    Dim i, J, l, llw As Integer
                    Dim book As New C1XLBook
                    ' The code below addresses book.Sheets(0) through book.Sheets(5), so the book
                    ' must hold six sheets once this loop has run.
                    For i = 1 To 5
                        book.Sheets.Add()
                    Next

                    ' The wait cursor is set only after the dialog closes, so the user is not
                    ' shown it while choosing a file.
                    Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

                    ' Create sheets and define cell formatting
                    Dim Sheet1 As C1.C1Excel.XLSheet

                    Sheet1 = book.Sheets(0)
                    Dim Sheet12 As C1.C1Excel.XLSheet

                    Sheet12 = book.Sheets(1)
                    Dim Sheet2 As C1.C1Excel.XLSheet

                    Sheet2 = book.Sheets(2)
                    Dim Sheet3 As C1.C1Excel.XLSheet

                    Sheet3 = book.Sheets(3)
                    Dim Sheet4 As C1.C1Excel.XLSheet

                    Sheet4 = book.Sheets(4)
                    Dim Sheet5 As C1.C1Excel.XLSheet

                    Sheet5 = book.Sheets(5)

                    ' All styles belong to this book; assigning a cell's Style replaces the style
                    ' it had, so where one cell is given several styles the last assignment is
                    ' what is saved.
                    Dim Underline As New C1.C1Excel.XLStyle(book)
                    Underline.BorderBottom = XLLineStyleEnum.Medium
                    Underline.AlignHorz = XLAlignHorzEnum.Right

                    Dim Right_Align As New C1.C1Excel.XLStyle(book)
                    Right_Align.AlignHorz = XLAlignHorzEnum.Right

                    ' Used for column-header rows: wrapped text with a thin top and double bottom
                    ' border, so multi-word captions stay inside narrow columns.
                    Dim North_Sea_Style As New C1.C1Excel.XLStyle(book)
                    North_Sea_Style.AlignHorz = XLAlignHorzEnum.Right
                    North_Sea_Style.WordWrap = True
                    North_Sea_Style.BorderBottom = XLLineStyleEnum.Double
                    North_Sea_Style.BorderTop = XLLineStyleEnum.Thin

                    ' Scientific format for very small inputs such as the compressibilities
                    ' written further down.
                    Dim Small_Input_Style As New C1.C1Excel.XLStyle(book)
                    Small_Input_Style.Format = "0.00E+00"

                    Dim Decimals_Input_Style As New C1.C1Excel.XLStyle(book)
                    Decimals_Input_Style.Format = "0.0000"


                    ' Define, rename sheet and write to the sheet
                    Sheet1.Name = "Field Description"
                    ' Cell indices are zero-based row, column, so (2, 2) is the third row and
                    ' third column; column 1 is kept as a narrow margin.
                    Sheet1(2, 2).Value = "Field Name / Description"
                    Sheet1(2, 3).Value = txtFieldName.Text

                    Sheet1(5, 2).Style = Right_Align
                    Sheet1(5, 3).Style = Right_Align

                    Sheet1(2, 2).Style = Underline
                    Sheet1(4, 2).Value = "Hydrocarbon Type "
                    ' SelectedItem is stored as an object; a combo with nothing selected leaves
                    ' the cell empty.
                    Sheet1(4, 3).Value = cboFieldtype.SelectedItem

                    ' The area unit chosen in cboArea is folded into the label so the value cell
                    ' holds only the number text.
                    Sheet1(5, 2).Value = "Field Area [" & cboArea.SelectedItem & "]"
                    Sheet1(5, 3).Value = txtArea.Text

                    ' Field profiles write single-field inputs, build-up and results in three
                    ' column groups; any other profile type writes a per-well table and a well
                    ' schedule instead.
                    If ProfileType = "Field" Then
                        Sheet1(7, 2).Value = "Field Input"
                        Sheet1(7, 2).Style = Underline

                        Sheet1(7, 2).Style = Underline
                        ' Two trailing spaces keep the right-aligned label from touching the value
                        ' cell next to it.
                        Sheet1(9, 2).Value = lblFSTOOIP.Text & "  "
                        Sheet1(9, 3).Value = txtFSTOOIP.Text

                        Sheet1(10, 2).Value = lblRecovery.Text & "  "
                        Sheet1(10, 3).Value = txtRecovery.Text

                        Sheet1(11, 2).Value = lblStart.Text & "  "
                        ' Dates are written as text formatted month-year rather than as Excel date
                        ' values.
                        Sheet1(11, 3).Value = Format(dtStart.Value, "MMM-yyyy")

                        Sheet1(12, 2).Value = lblPlateauDuration.Text & "  "
                        Sheet1(12, 3).Value = txtPlateauDuration.Text

                        Sheet1(13, 2).Value = lblSwing.Text & "  "
                        Sheet1(13, 3).Value = txtSwing.Text

                        Sheet1(14, 2).Value = lblDecType.Text & "  "
                        Sheet1(14, 3).Value = cboDecType.SelectedItem

                        Sheet1(15, 2).Value = lblDecline.Text & "  "
                        Sheet1(15, 3).Value = txtDecline.Text

                        Sheet1(16, 2).Value = lblnfactor.Text & "  "
                        Sheet1(16, 3).Value = txtnfactor.Text

                        Sheet1(17, 2).Value = lblAband.Text & "  "
                        Sheet1(17, 3).Value = txtAband.Text

                        Sheet1(18, 2).Value = chkFacilitiesAbandonmentF.Text & "  "
                        If chkFacilitiesAbandonmentF.Checked = True Then
                            Sheet1(18, 3).Value = "Yes"
                        Else : Sheet1(18, 3).Value = "No"
                        End If

                        ' The facilities abandonment date row appears only when FieldFacAband is
                        ' set; otherwise row 19 stays empty.
                        If FieldFacAband = True Then
                            Sheet1(19, 2).Value = lblFacAbandDateF.Text & "  "
                            Sheet1(19, 3).Value = Format(dtFacAbandDateF.Value, "MMM-yyyy")
                        End If

                        Sheet1(21, 2).Value = "Well Input Details"
                        Sheet1(21, 2).Style = Underline
                        Sheet1(20, 3).Style = Underline

                        Sheet1(23, 2).Value = chkWellDecline.Text & "  "
                        If chkWellDecline.Checked = True Then
                            Sheet1(23, 3).Value = "Yes"
                        Else : Sheet1(23, 3).Value = "No"
                        End If

                        ' Both rows reuse lblFWellQi's caption, prefixed with First Year or Final
                        ' Year, while the values come from the Qi and Qf text boxes.
                        Sheet1(24, 2).Value = "First Year " & lblFWellQi.Text & "  "
                        Sheet1(24, 3).Value = txtFWellQi.Text

                        Sheet1(25, 2).Value = "Final Year " & lblFWellQi.Text & "  "
                        Sheet1(25, 3).Value = txtFWellQf.Text

                        Sheet1(26, 2).Value = lblFWYears.Text & "  "
                        Sheet1(26, 3).Value = txtFWYears.Text

                        Sheet1(27, 2).Value = lblFWDecline.Text & "  "
                        Sheet1(27, 3).Value = txtFWDecline.Text

                        Sheet1(28, 2).Value = lblFWQa.Text & "  "
                        Sheet1(28, 3).Value = txtFWQa.Text

                        ' The build-up block sits in columns 5 and 6, between the input column
                        ' group and the results column group.
                        Sheet1(7, 6).Value = grpBuildup.Text
                        Sheet1(7, 6).Style = Underline
                        Sheet1(7, 6).Style = Right_Align
                        Sheet1(7, 6).Style = Right_Align
                        ' Grid row J - 1 is paired with BU(J), so BU is read from index 1; with
                        ' BUPeriods = 3 the loop fills sheet rows 9 to 12 from grid rows 0 to 3
                        ' and BU(1) to BU(4).
                        For J = 1 To BUPeriods + 1
                            Sheet1(J + 8, 5).Value = gridBuildUp(J - 1, 0)
                            Sheet1(J + 8, 6).Value = BU(J)
                        Next


                        ' Each result pairs a caption label (name ending in 1) with the label
                        ' holding the computed value; the same fourteen rows are written to
                        ' columns 12 and 13 in the well branch.
                        Sheet1(7, 8).Value = "Main Results"
                        Sheet1(9, 8).Value = lblBUProduction1.Text & "  "
                        Sheet1(9, 9).Value = lblBUProduction.Text

                        Sheet1(10, 8).Value = lblOfftakeRate1.Text & "  "
                        Sheet1(10, 9).Value = lblOfftakeRate.Text

                        Sheet1(11, 8).Value = lblPlatEnd1.Text & "  "
                        Sheet1(11, 9).Value = lblPlatEnd.Text

                        Sheet1(12, 8).Value = lblPlatEndProd1.Text & "  "
                        Sheet1(12, 9).Value = lblPlatEndProd.Text

                        Sheet1(13, 8).Value = lblPlatEndProdPercent1.Text & "  "
                        Sheet1(13, 9).Value = lblPlatEndProdPercent.Text

                        Sheet1(14, 8).Value = lblDeclineDuration1.Text & "  "
                        Sheet1(14, 9).Value = lblDeclineDuration.Text

                        Sheet1(15, 8).Value = lblTotalDuration1.Text & "  "
                        Sheet1(15, 9).Value = lblTotalDuration.Text

                        Sheet1(16, 8).Value = lblTotalProduction1.Text & "  "
                        Sheet1(16, 9).Value = lblTotalProduction.Text

                        Sheet1(17, 8).Value = lblAbandonRate1.Text & "  "
                        Sheet1(17, 9).Value = lblAbandonRate.Text

                        Sheet1(18, 8).Value = lblAcreWell1.Text & "  "
                        Sheet1(18, 9).Value = lblAcreWell.Text

                        Sheet1(19, 8).Value = lblNoProdWells1.Text & "  "
                        Sheet1(19, 9).Value = lblNoProdWells.Text

                        Sheet1(20, 8).Value = lblNoInjWells1.Text & "  "
                        Sheet1(20, 9).Value = lblNoInjWells.Text

                        Sheet1(21, 8).Value = lblResPerWell1.Text & "  "
                        Sheet1(21, 9).Value = lblResPerWell.Text

                        Sheet1(22, 8).Value = lblNoWorkovers1.Text & "  "
                        Sheet1(22, 9).Value = lblNoWorkovers.Text

                        Sheet1(23, 8).Value = lblResPerWO1.Text & "  "
                        Sheet1(23, 9).Value = lblResPerWO.Text


                        ' Columns 1, 4 and 7 are narrow spacers separating the input, build-up and
                        ' results groups.
                        Sheet1.Columns(1).Width = 390
                        Sheet1.Columns(4).Width = 390
                        Sheet1.Columns(7).Width = 390


                        Sheet1.Columns(2).Width = 3250
                        Sheet1.Columns(3).Width = 1950
                        Sheet1.Columns(5).Width = 1950
                        Sheet1.Columns(6).Width = 1950

                        Sheet1.Columns(8).Width = 3250
                        Sheet1.Columns(9).Width = 1950
                        ' Right-aligns the captions in rows 4 to 23 of both caption columns; this
                        ' also overwrites the Underline given to the headings in row 7.
                        l = 4
                        Do While l <= 23
                            Sheet1(l, 2).Style = Right_Align
                            Sheet1(l, 8).Style = Right_Align
                            l += 1
                        Loop

                        ' Right-aligns the input values from row 9 down so text-box strings line
                        ' up with numbers.
                        llw = 9
                        Do While llw <= 23
                            Sheet1(llw, 3).Style = Right_Align
                            llw += 1
                        Loop

                        ' Re-applied after the alignment loops because those loops replaced the
                        ' heading style in row 7.
                        Sheet1(7, 2).Style = Underline
                        Sheet1(7, 8).Style = Underline
                        Sheet1(7, 9).Style = Underline

                    Else
                        ' Well profile: column headers come from the first row of gridDefineWells
                        ' and one sheet row is written per defined well.
                        Sheet1(7, 2).Value = "Define Wells Input"
                        ' Line breaks in the grid captions become spaces so each header fits on
                        ' one line of a cell.
                        Sheet1(9, 2).Value = gridDefineWells(0, 0).Replace(vbCrLf, " ")
                        Sheet1(9, 3).Value = gridDefineWells(0, 1).Replace(vbCrLf, " ")
                        Sheet1(9, 4).Value = gridDefineWells(0, 2).Replace(vbCrLf, " ")
                        Sheet1(9, 5).Value = gridDefineWells(0, 3).Replace(vbCrLf, " ")
                        Sheet1(9, 6).Value = gridDefineWells(0, 4).Replace(vbCrLf, " ")
                        Sheet1(9, 7).Value = gridDefineWells(0, 5).Replace(vbCrLf, " ")

                        Sheet1(9, 8).Value = gridDefineWells(0, 6).Replace(vbCrLf, " ")
                        Sheet1(9, 9).Value = gridDefineWells(0, 7).Replace(vbCrLf, " ")
                        Sheet1(9, 10).Value = gridDefineWells(0, 8).Replace(vbCrLf, " ")


                        ' Well J goes to row J + 9, right under the header row 9; with NoWell = 0
                        ' the table has only its header.
                        If NoWell > 0 Then
                            For J = 1 To NoWell
                                Sheet1(J + 9, 2).Value = WellName(J)
                                Sheet1(J + 9, 3).Value = monthly_WWellQi(J)
                                Sheet1(J + 9, 4).Value = monthly_WYears(J)
                                Sheet1(J + 9, 5).Value = monthly_WDecType(J)
                                Sheet1(J + 9, 6).Value = monthly_WDecline(J)
                                Sheet1(J + 9, 7).Value = monthly_Wnfactor(J)
                                Sheet1(J + 9, 8).Value = monthly_WQa(J)

                                ' Cumulative production and well life per well fill columns 9 and
                                ' 10 next to the eight input columns.
                                Sheet1(J + 9, 9).Value = monthly_wlCumProd(J)
                                Sheet1(J + 9, 10).Value = monthly_wlWelllife(J)
                            Next


                        End If

                        ' Sets header alignment and a 1560 width for the eight value columns; the
                        ' header row is restyled with North_Sea_Style further down, which replaces
                        ' this alignment.
                        For l = 3 To 10
                            Sheet1(9, l).Style = Right_Align
                            Sheet1.Columns(l).Width = 1560
                        Next

                        ' The schedule section is placed relative to NoWell so it always starts
                        ' two rows below the last well; with NoWell = 3 the heading is on row 14,
                        ' its column headers on row 16 and the first entry on row 17.
                        Sheet1(NoWell + 11, 2).Value = "Input Well Schedule"
                        Sheet1(NoWell + 11, 2).Style = Underline


                        Sheet1(NoWell + 13, 2).Value = "Point Enabled"
                        Sheet1(NoWell + 13, 3).Value = "Date"
                        Sheet1(NoWell + 13, 4).Value = "Well Name"
                        Sheet1(NoWell + 13, 5).Value = "No of Wells"

                        ' Schedule arrays are indexed from 1, like the well arrays.
                        If NoWellSched > 0 Then
                            For J = 1 To NoWellSched
                                ' The enabled flag is written as Yes or No text rather than as a
                                ' Boolean.
                                If SchedEnable(J) = True Then
                                    Sheet1(NoWell + J + 13, 2).Value = "Yes"
                                Else
                                    Sheet1(NoWell + J + 13, 2).Value = "No"
                                End If
                                ' Dates, names and well counts for the schedule are read from the
                                ' Shared_Variables module, not from a grid on this form.
                                Sheet1(NoWell + J + 13, 3).Value = Shared_Variables.calcDate(J)
                                Sheet1(NoWell + J + 13, 4).Value = Shared_Variables.calcWellName(J)
                                Sheet1(NoWell + J + 13, 5).Value = Shared_Variables.calcNoWells(J)
                            Next
                        End If


                        ' Results go to columns 12 and 13 so they sit to the right of the
                        ' ten-column well table.
                        Sheet1(7, 12).Value = "Main Results"
                        Sheet1(9, 12).Value = lblBUProduction1.Text & "  "
                        Sheet1(9, 13).Value = lblBUProduction.Text

                        Sheet1(10, 12).Value = lblOfftakeRate1.Text & "  "
                        Sheet1(10, 13).Value = lblOfftakeRate.Text

                        Sheet1(11, 12).Value = lblPlatEnd1.Text & "  "
                        Sheet1(11, 13).Value = lblPlatEnd.Text

                        Sheet1(12, 12).Value = lblPlatEndProd1.Text & "  "
                        Sheet1(12, 13).Value = lblPlatEndProd.Text

                        Sheet1(13, 12).Value = lblPlatEndProdPercent1.Text & "  "
                        Sheet1(13, 13).Value = lblPlatEndProdPercent.Text

                        Sheet1(14, 12).Value = lblDeclineDuration1.Text & "  "
                        Sheet1(14, 13).Value = lblDeclineDuration.Text

                        Sheet1(15, 12).Value = lblTotalDuration1.Text & "  "
                        Sheet1(15, 13).Value = lblTotalDuration.Text

                        Sheet1(16, 12).Value = lblTotalProduction1.Text & "  "
                        Sheet1(16, 13).Value = lblTotalProduction.Text

                        Sheet1(17, 12).Value = lblAbandonRate1.Text & "  "
                        Sheet1(17, 13).Value = lblAbandonRate.Text

                        Sheet1(18, 12).Value = lblAcreWell1.Text & "  "
                        Sheet1(18, 13).Value = lblAcreWell.Text

                        Sheet1(19, 12).Value = lblNoProdWells1.Text & "  "
                        Sheet1(19, 13).Value = lblNoProdWells.Text

                        Sheet1(20, 12).Value = lblNoInjWells1.Text & "  "
                        Sheet1(20, 13).Value = lblNoInjWells.Text

                        Sheet1(21, 12).Value = lblResPerWell1.Text & "  "
                        Sheet1(21, 13).Value = lblResPerWell.Text

                        Sheet1(22, 12).Value = lblNoWorkovers1.Text & "  "
                        Sheet1(22, 13).Value = lblNoWorkovers.Text

                        Sheet1(23, 12).Value = lblResPerWO1.Text & "  "
                        Sheet1(23, 13).Value = lblResPerWO.Text


                        Sheet1.Columns(2).Width = 3250
                        Sheet1.Columns(12).Width = 3250
                        ' Captions in rows 2 to 23 of columns 2 and 12 are right-aligned before
                        ' the headings are underlined again.
                        l = 2
                        Do While l <= 23
                            Sheet1(l, 2).Style = Right_Align
                            Sheet1(l, 12).Style = Right_Align
                            l += 1
                        Loop

                        ' Restores the heading style that the preceding loop replaced with
                        ' Right_Align.
                        Sheet1(7, 2).Style = Underline
                        Sheet1(7, 12).Style = Underline

                        ' Header row 9 of the well table, columns 2 to 10, gets the wrapped header
                        ' style, replacing the Right_Align set earlier.
                        l = 2
                        Do While l <= 10

                            Sheet1(9, l).Style = North_Sea_Style
                            l += 1
                        Loop

                        ' Styles the four schedule column headers, whose row moves with NoWell.
                        l = 2
                        Do While l <= 5
                            Sheet1(NoWell + 13, l).Style = North_Sea_Style
                            l += 1
                        Loop

                    End If

                    ' Second sheet: associated hydrocarbon inputs in columns 2 and 3, the GOR
                    ' chart from column 5, water production inputs in columns 12 and 13, and the
                    ' fractional-flow table and chart further right.
                    Sheet12.Name = "Associated Production"

                    Sheet12(2, 2).Value = grpAssocHydProd.Text
                    Sheet12(4, 2).Value = lblPRecovery2.Text & "  "
                    Sheet12(4, 3).Value = lblPRecovery.Text
                    Sheet12(4, 3).Style = Right_Align
                    Sheet12(5, 2).Value = lblSRecovery.Text & "  "
                    Sheet12(5, 3).Value = txtSRecovery.Text
                    Sheet12(6, 2).Value = lblRsi.Text & "  "
                    Sheet12(6, 3).Value = txtRsi.Text
                    Sheet12(7, 2).Value = lblRsf.Text & "  "
                    Sheet12(7, 3).Value = txtRsf.Text
                    ' In Simple recovery mode row 7 is overwritten with the curve control,
                    ' replacing the Rsf row just written.
                    If SRecoveryType = "Simple" Then
                        Sheet12(7, 2).Value = udCurve.Text & "  "
                        Sheet12(7, 3).Value = udCurve.Value
                    End If


                    ' Only the caption column gets a wide width; spacer widths for this sheet are
                    ' set after the chart is placed.
                    Sheet12.Columns(2).Width = 3250

                    l = 2
                    Do While l <= 7
                        Sheet12(l, 2).Style = Right_Align
                        l += 1
                    Loop
                    ' Applied after the alignment loop so the heading keeps its underline.
                    Sheet12(2, 2).Style = Underline
                    Sheet12(2, 3).Style = Underline

                    ' The chart is rendered to PNG in the stream, a Bitmap is built on that
                    ' stream, and the bitmap is wrapped as a picture shape anchored at row 4,
                    ' column 5.
                    chartGORNp.SaveImage(Mem1, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    Dim Pic1 As New Bitmap(Mem1)
                    Dim ShapePic1 As New XLPictureShape(Pic1)
                    Sheet12(4, 5).Value = ShapePic1

                    ' Rows 33 to 36 are written in both recovery modes, below the detailed inputs
                    ' that only the non-Simple mode adds.
                    Sheet12(33, 2).Value = chkGasShrinkage.Text
                    ' The Checked Boolean is stored as is, so the cell holds a Boolean value
                    ' rather than Yes or No text.
                    Sheet12(33, 3).Value = chkGasShrinkage.Checked
                    Sheet12(34, 2).Value = lblCondAPI.Text
                    Sheet12(34, 3).Value = CondensateAPI
                    ' In metric units the stored condensate-gas ratio is rescaled by a fixed
                    ' factor before writing; in other units it is written unchanged.
                    If Shared_Variables.ProfileUnits = "Metric" Then
                        Sheet12(35, 2).Value = lblCondCGR.Text
                        Sheet12(35, 3).Value = CondensateCGR * 0.15898730400000016 / 0.028316846591999994 / 1000000.0
                    Else
                        Sheet12(35, 2).Value = lblCondCGR.Text
                        Sheet12(35, 3).Value = CondensateCGR
                    End If
                    ' The shrinkage factor is written without unit conversion in both unit
                    ' systems.
                    Sheet12(36, 2).Value = lblGasSF.Text
                    Sheet12(36, 3).Value = ShrinkageFactor

                    ' The detailed reservoir, fluid and correlation inputs are written only when
                    ' recovery is not Simple; in Simple mode rows 9 to 30 stay empty.
                    If SRecoveryType <> "Simple" Then
                        ' Both branches write the same rows in the same order, so a row added to
                        ' one needs a matching row in the other.
                        If ProfileUnits = "Metric" Then
                            Sheet12(9, 2).Value = "Separator P [bar]  "
                            ' A separator pressure of zero or below leaves the value cell blank
                            ' rather than writing a converted zero.
                            If SepP > 0 Then
                                Sheet12(9, 3).Value = SepP * psitobar
                            End If

                            Sheet12(10, 2).Value = "Separator T [deg C]  "
                            If SepT > 0 Then
                                ' Temperatures are held in deg F, as the imperial branch labels
                                ' them, and are converted only for display.
                                Sheet12(10, 3).Value = DegFtoDegC(SepT)
                            End If
                            Sheet12(11, 2).Value = "Reservoir Pi [bar]  "
                            ' Reservoir pressure is written whatever its value, unlike the
                            ' separator pressure.
                            Sheet12(11, 3).Value = ResPi * psitobar

                            Sheet12(12, 2).Value = "Reservoir T [deg C]  "
                            Sheet12(12, 3).Value = DegFtoDegC(ResTi)

                            Sheet12(13, 2).Value = "Cw, [1/bar]  "
                            ' Compressibilities are held per psi, as the imperial labels show;
                            ' multiplying rescales them to the per-bar unit labelled here, while
                            ' the abandonment pressure below divides by the same factor because it
                            ' is a pressure, not a reciprocal pressure.
                            Sheet12(13, 3).Value = Cw * 14.503795425705976
                            Sheet12(13, 3).Style = Small_Input_Style

                            Sheet12(14, 2).Value = "Cf, [1/bar]  "
                            Sheet12(14, 3).Value = Cf * 14.503795425705976
                            Sheet12(14, 3).Style = Small_Input_Style


                            ' Saturations, relative permeability, gravities and gas composition
                            ' are written unconverted in both unit systems.
                            Sheet12(15, 2).Value = "krg' [fraction] : "
                            Sheet12(15, 3).Value = krgep

                            Sheet12(16, 2).Value = "Swc [fraction] : "
                            Sheet12(16, 3).Value = Swc

                            Sheet12(17, 2).Value = "Sor [fraction] : "
                            Sheet12(17, 3).Value = Sor

                            Sheet12(18, 2).Value = "Sgc [fraction] : "
                            Sheet12(18, 3).Value = Sgc

                            Sheet12(19, 2).Value = "API Gravity : "
                            Sheet12(19, 3).Value = APIGravity

                            Sheet12(20, 2).Value = "Gas Gravity : "
                            Sheet12(20, 3).Value = GasGravity

                            ' The composition heading sits in the value column; its final style is
                            ' Right_Align, replacing the Underline given to it just before.
                            Sheet12(21, 3).Value = "Gas Composition (Mole Percent)"
                            Sheet12(21, 2).Style = Underline
                            Sheet12(21, 3).Style = Underline
                            Sheet12(21, 3).Style = Right_Align


                            Sheet12(22, 2).Value = "N2 : "
                            Sheet12(22, 3).Value = N2

                            Sheet12(23, 2).Value = "CO2 : "
                            Sheet12(23, 3).Value = CO2

                            Sheet12(24, 2).Value = "H2S : "
                            Sheet12(24, 3).Value = H2S

                            Sheet12(25, 2).Value = "GOR at Pb [sm³/sm³] : "
                            ' GOR is held in scf/stb, as the imperial branch labels it, and the
                            ' divisor gives the sm³/sm³ shown here.
                            Sheet12(25, 3).Value = GOR / 5.614583653707997

                            ' Correlation names are written as they are held.
                            Sheet12(26, 2).Value = "Pb Correlation"
                            Sheet12(26, 3).Value = PbCorrelation

                            Sheet12(27, 2).Value = "Bo Correlation"
                            Sheet12(27, 3).Value = BoCorrelation

                            Sheet12(28, 2).Value = "Oil Viscosity"
                            Sheet12(28, 3).Value = UoCorrelation

                            Sheet12(30, 2).Value = "Abandonment Pressure [bar] : "
                            ' Abandonment pressure is divided by the same factor the
                            ' compressibilities were multiplied by, converting psi to bar.
                            Sheet12(30, 3).Value = ResPa / 14.503795425705976
                        Else
                            ' Imperial branch: values are written exactly as held, with the same
                            ' row layout as the metric branch.
                            Sheet12(9, 2).Value = "Separator P [psi] : "
                            If SepP > 0 Then
                                Sheet12(9, 3).Value = SepP
                            End If

                            Sheet12(10, 2).Value = "Separator T [deg F] : "
                            If SepT > 0 Then
                                Sheet12(10, 3).Value = SepT
                            End If

                            Sheet12(11, 2).Value = "Reservoir Pi [psi] : "
                            Sheet12(11, 3).Value = ResPi

                            Sheet12(12, 2).Value = "Reservoir T [deg F] : "
                            Sheet12(12, 3).Value = ResTi

                            Sheet12(13, 2).Value = "Cw, [1/psi] : "
                            Sheet12(13, 3).Value = Cw
                            Sheet12(13, 3).Style = Small_Input_Style

                            Sheet12(14, 2).Value = "Cf, [1/psi] : "
                            Sheet12(14, 3).Value = Cf
                            Sheet12(14, 3).Style = Small_Input_Style

                            Sheet12(15, 2).Value = "krg' [fraction] : "
                            Sheet12(15, 3).Value = krgep

                            Sheet12(16, 2).Value = "Swc [fraction] : "
                            Sheet12(16, 3).Value = Swc

                            Sheet12(17, 2).Value = "Sor [fraction] : "
                            Sheet12(17, 3).Value = Sor

                            Sheet12(18, 2).Value = "Sgc [fraction] : "
                            Sheet12(18, 3).Value = Sgc

                            Sheet12(19, 2).Value = "API Gravity : "
                            Sheet12(19, 3).Value = APIGravity

                            Sheet12(20, 2).Value = "Gas Gravity : "
                            Sheet12(20, 3).Value = GasGravity

                            Sheet12(21, 3).Value = "Gas Composition (Mole Percent)"
                            Sheet12(21, 2).Style = Underline
                            Sheet12(21, 3).Style = Underline
                            Sheet12(21, 3).Style = Right_Align


                            Sheet12(22, 2).Value = "N2 : "
                            Sheet12(22, 3).Value = N2

                            Sheet12(23, 2).Value = "CO2 : "
                            Sheet12(23, 3).Value = CO2

                            Sheet12(24, 2).Value = "H2S : "
                            Sheet12(24, 3).Value = H2S


                            ' GOR is written as held, in scf/stb.
                            Sheet12(25, 2).Value = "GOR at Pb [scf/stb] : "
                            Sheet12(25, 3).Value = GOR

                            Sheet12(26, 2).Value = "Pb Correlation"
                            Sheet12(26, 3).Value = PbCorrelation

                            Sheet12(27, 2).Value = "Bo Correlation"
                            Sheet12(27, 3).Value = BoCorrelation

                            Sheet12(28, 2).Value = "Oil Viscosity"
                            Sheet12(28, 3).Value = UoCorrelation

                            Sheet12(30, 2).Value = "Abandonment Pressure [psi] : "
                            Sheet12(30, 3).Value = ResPa
                        End If
                    End If


                    ' Water production inputs start on row 2 in columns 12 and 13, level with the
                    ' hydrocarbon block.
                    Sheet12(2, 12).Value = grpAssocWatProd.Text

                    Sheet12(2, 12).Style = Underline
                    Sheet12(2, 13).Style = Underline

                    ' Captions here end in a colon instead of the trailing spaces used on the
                    ' first sheet.
                    Sheet12(4, 12).Value = lblFwNp.Text & " : "
                    Sheet12(4, 13).Value = cboFwNp.Text

                    Sheet12(5, 12).Value = lblRF.Text & " : "
                    Sheet12(5, 13).Value = txtRF.Text

                    Sheet12(6, 12).Value = lblAbandfw.Text & " : "
                    Sheet12(6, 13).Value = txtAbandfw.Text

                    ' The up-down controls' Text becomes the caption and their Value the number.
                    Sheet12(7, 12).Value = udEarly.Text & " : "
                    Sheet12(7, 13).Value = udEarly.Value

                    Sheet12(8, 12).Value = udLate.Text & " : "
                    Sheet12(8, 13).Value = udLate.Value

                    Sheet12.Columns(12).Width = 3250

                    ' The last input row is underlined so the block ends with a rule.
                    Sheet12(8, 12).Style = Underline
                    Sheet12(8, 13).Style = Underline


                    ' The fractional-flow table starts at column 15, right of the water inputs and
                    ' their spacer.
                    Sheet12(4, 15).Value = "Fractional Flow"
                    Sheet12(4, 15).Style = Underline
                    Sheet12(4, 16).Style = Underline

                    ' Header row 6; point J of the Np/N and fw arrays goes to row J + 6, so arrays
                    ' are read from index 1 and NoNpPoints = 0 writes only the header.
                    Sheet12(6, 15).Value = "Np/N"
                    Sheet12(6, 16).Value = "fw [fraction]"

                    For J = 1 To NoNpPoints
                        Sheet12(J + 6, 15).Value = NpN(J)
                        Sheet12(J + 6, 16).Value = fw(J)
                        ' Four-decimal format for both columns of each data point.
                        Sheet12(J + 6, 15).Style = Decimals_Input_Style

                        Sheet12(J + 6, 16).Style = Decimals_Input_Style
                    Next

                    Sheet12(6, 15).Style = North_Sea_Style
                    Sheet12(6, 16).Style = North_Sea_Style

                    ' 390 * 10 / 100 * 40 evaluates to 1560, the same width used for data columns
                    ' on the other sheets.
                    Sheet12.Columns(15).Width = 390 * 10 / 100 * 40
                    Sheet12.Columns(16).Width = 390 * 10 / 100 * 40


                    ' The fractional-flow chart is placed at column 18, right of the table.
                    chartNpfw.SaveImage(Mem2, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    Dim Pic2 As New Bitmap(Mem2)
                    Dim ShapePic2 As New XLPictureShape(Pic2)
                    Sheet12(4, 18).Value = ShapePic2

                    ' Spacer widths are set last on this sheet; columns 1, 4, 11, 14 and 17
                    ' separate the blocks.
                    Sheet12.Columns(1).Width = 390
                    Sheet12.Columns(4).Width = 390
                    Sheet12.Columns(11).Width = 390
                    Sheet12.Columns(14).Width = 390
                    Sheet12.Columns(17).Width = 390

                    ' Third sheet: water injection, gas injection, gas lift, fuel and flare, and
                    ' workover frequency, each group heading followed by its caption and value
                    ' rows.
                    Sheet2.Name = "Workovers-Injectors-Gaslift"

                    Sheet2(2, 2).Value = grpWaterInj.Text
                    Sheet2(4, 2).Value = lblWInj.Text & " : "
                    Sheet2(4, 3).Value = txtWInj.Text

                    Sheet2(5, 2).Value = lblWVoidRep.Text & " : "
                    Sheet2(5, 3).Value = txtWVoidRep.Text

                    Sheet2(6, 2).Value = lblBo.Text & " : "
                    Sheet2(6, 3).Value = txtBo.Text

                    Sheet2(7, 2).Value = lblBw.Text & " : "
                    Sheet2(7, 3).Value = txtBw.Text

                    Sheet2(8, 2).Value = lblWInjRate.Text & " : "
                    Sheet2(8, 3).Value = txtWInjRate.Text

                    Sheet2(10, 2).Value = grpGasInj.Text

                    Sheet2(12, 2).Value = lblGInjWRate.Text & " : "
                    Sheet2(12, 3).Value = txtGInjWRate.Text

                    Sheet2(13, 2).Value = lblGInjPercent.Text & " : "
                    Sheet2(13, 3).Value = txtGInjPercent.Text

                    Sheet2(14, 2).Value = lblGInjRate.Text & " : "
                    Sheet2(14, 3).Value = txtGInjRate.Text

                    Sheet2(16, 2).Value = grpGaslift.Text

                    Sheet2(18, 2).Value = lblFieldGasLift.Text & " : "
                    Sheet2(18, 3).Value = txtFieldGasLift.Text

                    Sheet2(19, 2).Value = lblWellGasLift.Text & " : "
                    Sheet2(19, 3).Value = txtWellGasLift.Text

                    Sheet2(21, 2).Value = GroupBox3.Text

                    Sheet2(23, 2).Value = lblGasFuelFlare.Text & " : "
                    Sheet2(23, 3).Value = txtGasFuelFlare.Text

                    ' The workover heading joins the group box caption and the frequency label
                    ' into one cell.
                    Sheet2(25, 2).Value = GroupBox8.Text & " " & lblFrequency.Text
                    Sheet2(27, 2).Value = lblPWorkoverFreq.Text & " : "
                    Sheet2(27, 3).Value = txtPWorkoverFreq.Text

                    Sheet2(28, 2).Value = lblWIWorkoverFreq.Text & " : "
                    Sheet2(28, 3).Value = txtWIWorkoverFreq.Text

                    Sheet2(29, 2).Value = lblGIWorkoverFreq.Text & " : "
                    Sheet2(29, 3).Value = txtGIWorkoverFreq.Text

                    ' One wide caption column; value column 3 keeps its default width.
                    Sheet2.Columns(1).Width = 390
                    Sheet2.Columns(2).Width = 4550

                    ' Right-aligns every caption row from 2 to 29, which also replaces the heading
                    ' styles, so the headings are underlined again after both loops.
                    l = 2
                    Do While l <= 29
                        Sheet2(l, 2).Style = Right_Align
                        l += 1
                    Loop
                    l = 4
                    Do While l <= 29
                        Sheet2(l, 3).Style = Right_Align
                        l += 1
                    Loop

                    ' Group headings in rows 2, 10, 16, 21 and 25 are underlined after the
                    ' alignment loops so the underline is their final style.
                    Sheet2(2, 2).Style = Underline
                    Sheet2(2, 3).Style = Underline

                    Sheet2(10, 2).Style = Underline
                    Sheet2(10, 3).Style = Underline

                    Sheet2(16, 2).Style = Underline
                    Sheet2(16, 3).Style = Underline

                    Sheet2(21, 2).Style = Underline
                    Sheet2(21, 3).Style = Underline

                    Sheet2(25, 2).Style = Underline
                    Sheet2(25, 3).Style = Underline

                    ' Fourth sheet: one row per facilities constraint year, with the column
                    ' captions taken from the form's labels.
                    Sheet3.Name = "Facilities Contraints"

                    Sheet3(2, 2).Value = "Facilities Contraints"
                    Sheet3(4, 2).Value = "Year [yyyy] : "

                    ' Header row 4 holds the year caption and the seven constraint captions in
                    ' columns 2 to 9.
                    Sheet3(4, 3).Value = lblFDowntime1.Text
                    Sheet3(4, 4).Value = lblFOilSep1.Text
                    Sheet3(4, 5).Value = lblFTotLiq1.Text
                    Sheet3(4, 6).Value = lblFWatProd1.Text
                    Sheet3(4, 7).Value = lblFWatInj1.Text
                    Sheet3(4, 8).Value = lblFGasInj1.Text
                    Sheet3(4, 9).Value = lblFGasComp1.Text

                    ' Point J goes to row J + 4, so the fac arrays are read from index 1;
                    ' NoFacPoints = 0 leaves only the header.
                    For J = 1 To NoFacPoints

                        ' The year is written as text with a trailing colon, matching the caption
                        ' style of the other sheets.
                        Sheet3(J + 4, 2).Value = facYear(J) & " : "
                        Sheet3(J + 4, 3).Value = facDowntime(J)
                        Sheet3(J + 4, 4).Value = facOilSep(J)
                        Sheet3(J + 4, 5).Value = facTotLiq(J)
                        Sheet3(J + 4, 6).Value = facWatProd(J)
                        Sheet3(J + 4, 7).Value = facWatInj(J)
                        Sheet3(J + 4, 8).Value = facGasInj(J)
                        Sheet3(J + 4, 9).Value = facGasComp(J)
                    Next

                    ' Header row 4, columns 2 to 9, gets the wrapped header style and each column
                    ' a 1560 width.
                    l = 2
                    Do While l <= 9
                        Sheet3(4, l).Style = North_Sea_Style
                        Sheet3.Columns(l).Width = 1560
                        l += 1
                    Loop

                    ' Column 1 is the left margin.
                    Sheet3.Columns(1).Width = 390
                    Sheet3(2, 2).Style = Underline
                    Sheet3(2, 3).Style = Underline

                    ' Fifth sheet: the field profile grid in columns 2 to 25 and the well grid
                    ' from column 27, both with headers on row 4 and data from row 5.
                    Sheet4.Name = "Results and Profiles"

                    Sheet4(2, 2).Value = "Production & Injection Profiles"

                    ' Copies exactly 24 columns, 0 to 23, of gridField, placing grid column l in
                    ' sheet column l + 2; the caption becomes the header with line breaks turned
                    ' into spaces.
                    For l = 0 To 23 + 0
                        Sheet4(4, l + 2).Value = gridField.Cols(l).Caption.Replace(vbCrLf, " ")
                        ' Grid row J goes to sheet row J + 4 for J from 1 to ReportPoints, so grid
                        ' row 0 is not copied.
                        For J = 1 To ReportPoints
                            If l = 0 Or l = 2 Or l = 3 Or l = 23 Then
                                Sheet4(J + 4, l + 2).Value = gridField(J, l)
                            Else
                                Sheet4(J + 4, l + 2).Value = gridField(J, l)
                            End If
                        Next

                    Next

                    ' Column 26 is the spacer between the field block, which ends at column 25,
                    ' and the well block, which starts at 27.
                    Sheet4.Columns(1).Width = 390
                    Sheet4.Columns(26).Width = 390

                    ' Width, alignment and header style for the 24 field columns; row 1 is given
                    ' Right_Align though nothing is written there.
                    l = 2
                    Do While l <= 25
                        Sheet4.Columns(l).Width = 1560
                        Sheet4(1, l).Style = Right_Align
                        Sheet4(4, l).Style = North_Sea_Style
                        l += 1
                    Loop

                    ' Every gridWells column is copied, so the well block's width follows the
                    ' grid's current column count; column l goes to sheet column l + 27.
                    For l = 0 To gridWells.Cols.Count - 1

                        Sheet4(4, l + 2 + 25).Value = gridWells.Cols(l).Caption.Replace(vbCrLf, " ")
                        If l = 0 Then
                            For J = 1 To ReportPoints
                                Sheet4(J + 4, l + 2 + 25).Value = gridWells(J, l)
                            Next
                        Else
                            For J = 1 To ReportPoints
                                Sheet4(J + 4, l + 2 + 25).Value = gridWells(J, l)
                            Next
                        End If
                    Next

                    ' Right-aligns the well block from the header row 4 down to row ReportPoints +
                    ' 5.
                    For l = 25 + 2 To 25 + 2 + gridWells.Cols.Count - 1
                        For J = 4 To 4 + ReportPoints + 1
                            Sheet4(J, l).Style = Right_Align
                        Next
                    Next

                    ' The header style is reapplied here because the previous loop gave row 4
                    ' Right_Align.
                    For l = 25 + 2 To 25 + 2 + gridWells.Cols.Count - 1
                        Sheet4(4, l).Style = North_Sea_Style
                        Sheet4.Columns(l).Width = 1560
                        Sheet4(1, l).Style = Right_Align
                        Sheet4(4, l).Style = North_Sea_Style

                    Next

                    ' Title underline is applied after the loops so it is the title cell's final
                    ' style.
                    Sheet4(2, 2).Style = Underline
                    Sheet4(2, 3).Style = Underline

                    'Define the chart sheet
                    Sheet5.Name = "Charts"
                    ' Sixth sheet: chartMain is switched through views 0 to 8, and each view is
                    ' captured into its own stream and placed in a grid of pictures at rows 2, 30,
                    ' 59 and 88 and columns 2, 14 and 26.
                    cboMainChart.SelectedIndex = 0

                    ' The handler is called directly as well, because setting SelectedIndex to the
                    ' value it already has raises no change event; this makes sure chartMain shows
                    ' view 0 before it is captured.
                    cboMainChart_SelectedIndexChanged(cboMainChart, New System.EventArgs)

                    ' Captured immediately after the redraw, since the next index change replaces
                    ' the chart's content.
                    chartMain.SaveImage(Mem3, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    Dim Pic3 As New Bitmap(Mem3)
                    Dim ShapePic3 As New XLPictureShape(Pic3)
                    Sheet5(2, 2).Value = ShapePic3

                    ' View 1 goes to the right of the first picture, column 14, on the same row.
                    cboMainChart.SelectedIndex = 1
                    cboMainChart_SelectedIndexChanged(cboMainChart, New System.EventArgs)

                    chartMain.SaveImage(Mem4, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    Dim Pic4 As New Bitmap(Mem4)
                    Dim ShapePic4 As New XLPictureShape(Pic4)
                    Sheet5(2, 14).Value = ShapePic4

                    ' View 2 completes the first row of pictures at column 26.
                    cboMainChart.SelectedIndex = 2
                    cboMainChart_SelectedIndexChanged(cboMainChart, New System.EventArgs)


                    chartMain.SaveImage(Mem5, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    Dim Pic5 As New Bitmap(Mem5)
                    Dim ShapePic5 As New XLPictureShape(Pic5)
                    Sheet5(2, 26).Value = ShapePic5
                    ' Views 3 and 4 form the second row, starting at row 30.
                    cboMainChart.SelectedIndex = 3
                    cboMainChart_SelectedIndexChanged(cboMainChart, New System.EventArgs)


                    chartMain.SaveImage(Mem6, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)

                    Dim Pic6 As New Bitmap(Mem6)
                    Dim ShapePic6 As New XLPictureShape(Pic6)
                    Sheet5(30, 2).Value = ShapePic6

                    ' View 4 goes to row 30, column 14.
                    cboMainChart.SelectedIndex = 4
                    cboMainChart_SelectedIndexChanged(cboMainChart, New System.EventArgs)


                    chartMain.SaveImage(Mem7, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)

                    Dim Pic7 As New Bitmap(Mem7)
                    Dim ShapePic7 As New XLPictureShape(Pic7)
                    Sheet5(30, 14).Value = ShapePic7

                    ' Views 5 and 6 form the third row, starting at row 59.
                    cboMainChart.SelectedIndex = 5
                    cboMainChart_SelectedIndexChanged(cboMainChart, New System.EventArgs)


                    chartMain.SaveImage(Mem8, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    Dim Pic8 As New Bitmap(Mem8)
                    Dim ShapePic8 As New XLPictureShape(Pic8)
                    Sheet5(59, 2).Value = ShapePic8

                    ' View 6 is captured into MemLogo and placed at row 59, column 14.
                    cboMainChart.SelectedIndex = 6
                    cboMainChart_SelectedIndexChanged(cboMainChart, New System.EventArgs)


                    ' The stream is held open until the Finally block because Pic9 reads from it.
                    chartMain.SaveImage(MemLogo, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    Dim Pic9 As New Bitmap(MemLogo)
                    Dim ShapePic9 As New XLPictureShape(Pic9)
                    Sheet5(59, 14).Value = ShapePic9


                    ' The index is already 6, so no change event fires and only the direct handler
                    ' call runs; the picture at row 88, column 2 is therefore also taken from view
                    ' 6.
                    cboMainChart.SelectedIndex = 6
                    cboMainChart_SelectedIndexChanged(cboMainChart, New System.EventArgs)


                    ' Placed at row 88, column 2, starting the last row of pictures.
                    chartMain.SaveImage(Mem9, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    Dim Pic10 As New Bitmap(Mem9)
                    Dim ShapePic10 As New XLPictureShape(Pic10)
                    Sheet5(88, 2).Value = ShapePic10


                    ' Views 7 and 8 fill the rest of the last row, at columns 14 and 26.
                    cboMainChart.SelectedIndex = 7
                    cboMainChart_SelectedIndexChanged(cboMainChart, New System.EventArgs)

                    chartMain.SaveImage(Mem10, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    Dim Pic11 As New Bitmap(Mem10)
                    Dim ShapePic11 As New XLPictureShape(Pic11)
                    Sheet5(88, 14).Value = ShapePic11


                    ' View 8 is the last view captured; the combo therefore needs at least nine
                    ' items or setting the index throws and the Catch shows the message.
                    cboMainChart.SelectedIndex = 8
                    cboMainChart_SelectedIndexChanged(cboMainChart, New System.EventArgs)


                    chartMain.SaveImage(Mem_11, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    Dim Pic12 As New Bitmap(Mem_11)
                    Dim ShapePic12 As New XLPictureShape(Pic12)
                    Sheet5(88, 26).Value = ShapePic12

                    ' Returns the combo and chartMain to the first view so the form shows what it
                    ' showed before the report was built.
                    cboMainChart.SelectedIndex = 0

                    cboMainChart_SelectedIndexChanged(cboMainChart, New System.EventArgs)

                    ' Restored before the save so the cursor is normal if the save fails and the
                    ' error message appears.
                    Me.Cursor = System.Windows.Forms.Cursors.Default

                    ' FileName here is the form's own member, not the dialog property, so the
                    ' chosen path stays on the form after the dialog is done.
                    FileName = .FileName
                    ' The book is saved while the bitmaps and their streams are still alive,
                    ' because the picture shapes read from them when the file is written.
                    book.Save(FileName)
                    ' Bitmaps are released only after the save; the streams behind them are
                    ' released in Finally, after this.
                    Pic1.Dispose() : Pic2.Dispose() : Pic3.Dispose() : Pic4.Dispose() : Pic5.Dispose() : Pic6.Dispose()
                    Pic7.Dispose() : Pic8.Dispose() : Pic9.Dispose() : Pic10.Dispose() : Pic11.Dispose() : Pic12.Dispose()

                    ' Shown only when the save has returned without an exception.
                    MessageBox.Show("Microsoft Excel Report saved successfully", Me.Text)

                End If
                ' Runs whether or not OK was chosen, so the shared dialog's title is reset for its
                ' next use.
                .Title = "Save As ..."
            End With
        Catch ex As Exception
            ' Any failure while building or saving the book, including a file that cannot be
            ' written, is shown by its message and the handler ends without a success message.
            MessageBox.Show(ex.Message, APP_NAME)

        Finally
            ' Disposes all twelve streams on every path, including Cancel, where none of them was
            ' used.
            Mem1.Dispose() : Mem2.Dispose() : Mem3.Dispose() : Mem4.Dispose() : Mem5.Dispose() : Mem6.Dispose()
            Mem7.Dispose() : Mem8.Dispose() : Mem9.Dispose() : Mem10.Dispose() : Mem_11.Dispose() : MemLogo.Dispose()
        End Try
        ' Reset again after the Try because an exception thrown before the earlier reset would
        ' leave the wait cursor on.
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

#End Region

End Class
