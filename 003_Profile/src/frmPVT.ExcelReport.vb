Imports C1.C1Excel
Imports alglib

Partial Public Class frmPVT
    Inherits System.Windows.Forms.Form

#Region " Main Menu "

    ''' <summary>
    ''' Builds a seven-sheet workbook from the form's current state and saves it to a file the user
    ''' picks. Inputs and displayed results are copied as text from the controls. The correlation
    ''' tables are computed at export time through CalcPb, CalcGOR, CalcBo, CalcUo and CalcCo.
    ''' </summary>
    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        Dim m As New System.IO.MemoryStream()
        Try
            With sdlgTextFile
                .Title = "Save PVT Microsoft Excel Report As ..."
                .AddExtension = True
                ' With this on, the dialog rejects a path whose folder does not exist before it
                ' returns OK.
                .CheckPathExists = True
                ' No prompt appears for a file name that does not exist yet. The new file is
                ' simply created when the workbook is saved.
                .CreatePrompt = False
                ' With OverwritePrompt off, picking an existing file replaces it without asking.
                .OverwritePrompt = False
                ' Names with characters that are invalid in a file path are refused by the dialog
                ' itself, so the save call only receives a well-formed path.
                .ValidateNames = True
                ' Works with AddExtension: a name typed as "report" comes back as "report.xls". A
                ' name that already ends in .xls is left as typed.
                .DefaultExt = "xls"
                ' The single filter entry means only .xls files are listed while the user browses.
                .Filter = "Microsoft Excel Report (*.xls)|*.xls"
                ' Cleared so the dialog never proposes a name left over from an earlier use.
                .FileName = ""
                ' Any result other than OK, such as Cancel or closing the dialog, skips the whole
                ' block. No workbook is built, no correlation is computed and no file is touched.
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' n drives the style loops over rows and columns. z only counts the sheets
                    ' being added.
                    Dim n, z As Integer
                    ' Every style below is constructed with the same book, so each one belongs to
                    ' the workbook whose cells it is applied to.
                    Dim s, s1m, sm, bm, cm As XLStyle, book As C1XLBook
                    ' The workbook exists only in memory until it is saved, so an exception before
                    ' that point leaves no file behind.
                    book = New C1XLBook
                    ' A new C1XLBook already holds one sheet, since index 6 is read after adding
                    ' six. That gives indices 0 to 6 for the seven assignments below, and this
                    ' order is the tab order in the saved file.
                    For z = 1 To 6
                        book.Sheets.Add()
                    Next
                    ' Sheets are fetched by position only after all of them exist. Index 6 is
                    ' valid only because six sheets were added to the one the book starts with.
                    Dim PVTSheet As XLSheet = book.Sheets(0)
                    Dim BplSheet As XLSheet = book.Sheets(1)
                    Dim GORSheet As XLSheet = book.Sheets(2)
                    Dim BoSheet As XLSheet = book.Sheets(3)
                    Dim UoSheet As XLSheet = book.Sheets(4)
                    Dim CoSheet As XLSheet = book.Sheets(5)
                    Dim PVTWater As XLSheet = book.Sheets(6)

                    ' Style s draws a thin bottom border and serves as the underline for section
                    ' headings and for the closing row of each table. Style s1m only centres text.
                    s = New XLStyle(book)
                    ' Style s sets only the bottom border. A cell given s keeps the default
                    ' alignment and number format.
                    s.BorderBottom = XLLineStyleEnum.Thin
                    ' Style s1m sets only horizontal alignment, with no border. A cell switched
                    ' from s to s1m therefore loses its underline.
                    s1m = New XLStyle(book)
                    s1m.AlignHorz = XLAlignHorzEnum.Center
                    cm = New XLStyle(book)
                    cm.AlignHorz = XLAlignHorzEnum.Center
                    cm.WordWrap = True
                    cm.BorderBottom = XLLineStyleEnum.Medium
                    cm.BorderTop = XLLineStyleEnum.Thin
                    sm = New XLStyle(book)
                    sm.Format = "0.00E+00"
                    bm = New XLStyle(book)
                    bm.Format = "0.0000"
                    ' The wait cursor is set only after the user confirms a file name. The reset
                    ' after the Try block restores it on every path.
                    Me.Cursor = Cursors.WaitCursor

                    'PVT Sheet
                    PVTSheet.Name = "Gas PVT Calculations"
                    ' The left block depends on which gas input tab is selected. The pressure,
                    ' temperature and calculation block in columns 6 to 8 is written the same way
                    ' in both cases.
                    If Me.TabComposition.IsSelected Then
                        ' On this sheet the block heading sits in row 2 and data starts in row 4.
                        ' Rows 1 and 3 are never written and stay blank as spacing.
                        PVTSheet(2, 2).Value = "From Composition"
                        PVTSheet(2, 2).Style = s
                        ' The header text goes only in column 4, while style s on columns 2 to 4
                        ' draws one underline across the whole block.
                        PVTSheet(4, 4).Value = "Composition (Mole Percent)"
                        PVTSheet(4, 2).Style = s
                        PVTSheet(4, 3).Style = s
                        PVTSheet(4, 4).Style = s
                        ' Each component row copies three texts: the label to column 2, its
                        ' matching "b" label to column 3 and the text box contents to column 4.
                        ' The value is stored as the string the user typed, so non-numeric input
                        ' appears in the report unchanged.
                        PVTSheet(5, 2).Value = lblC1.Text
                        PVTSheet(5, 3).Value = lblC1b.Text
                        PVTSheet(5, 4).Value = txtC1.Text
                        ' Components follow the on-screen order, one per row, from row 5 down to
                        ' row 16. Inserting a component means shifting every later row and the
                        ' underline and centring ranges with it.
                        PVTSheet(6, 2).Value = lblC2.Text
                        PVTSheet(6, 3).Value = lblC2b.Text
                        PVTSheet(6, 4).Value = txtC2.Text
                        PVTSheet(7, 2).Value = lblC3.Text
                        PVTSheet(7, 3).Value = lblC3b.Text
                        PVTSheet(7, 4).Value = txtC3.Text
                        PVTSheet(8, 2).Value = lblC4.Text
                        PVTSheet(8, 3).Value = lblC4b.Text
                        PVTSheet(8, 4).Value = txtC4.Text
                        PVTSheet(9, 2).Value = lbliC4.Text
                        PVTSheet(9, 3).Value = lbliC4b.Text
                        PVTSheet(9, 4).Value = txtiC4.Text
                        PVTSheet(10, 2).Value = lblC5.Text
                        PVTSheet(10, 3).Value = lblC5b.Text
                        PVTSheet(10, 4).Value = txtC5.Text
                        PVTSheet(11, 2).Value = lbliC5.Text
                        PVTSheet(11, 3).Value = lbliC5b.Text
                        PVTSheet(11, 4).Value = txtiC5.Text
                        PVTSheet(12, 2).Value = lblC6.Text
                        PVTSheet(12, 3).Value = lblC6b.Text
                        PVTSheet(12, 4).Value = txtC6.Text
                        PVTSheet(13, 2).Value = lblC7.Text
                        PVTSheet(13, 3).Value = lblC7b.Text
                        PVTSheet(13, 4).Value = txtC7.Text
                        ' The three non-hydrocarbon rows, N2, CO2 and H2S, close the list. H2S on
                        ' row 16 is the row that receives the closing underline.
                        PVTSheet(14, 2).Value = lblN2.Text
                        PVTSheet(14, 3).Value = lblN2b.Text
                        PVTSheet(14, 4).Value = txtN2.Text
                        PVTSheet(15, 2).Value = lblC02.Text
                        PVTSheet(15, 3).Value = lblC02b.Text
                        PVTSheet(15, 4).Value = txtCO2.Text
                        PVTSheet(16, 2).Value = lblH2S.Text
                        PVTSheet(16, 3).Value = lblH2Sb.Text
                        PVTSheet(16, 4).Value = txtH2S.Text
                        ' Row 16 is the last component, so its underline separates the twelve
                        ' component rows from the total and remainder rows 17 and 18.
                        PVTSheet(16, 2).Style = s
                        PVTSheet(16, 3).Style = s
                        PVTSheet(16, 4).Style = s
                        ' The total and remainder labels go in column 3 rather than column 2,
                        ' directly beside their values in column 4.
                        PVTSheet(17, 3).Value = lblTotalMole0.Text
                        ' The total and remainder are copied as the form displays them. They are
                        ' not recomputed from rows 5 to 16, so they reflect the last time the form
                        ' updated them.
                        PVTSheet(17, 4).Value = lblTotalMole.Text
                        PVTSheet(18, 3).Value = lblRemainder0.Text
                        PVTSheet(18, 4).Value = lblRemainder.Text
                        ' Centres the component names in rows 5 to 16.
                        For n = 5 To 16
                            ' Each cell holds one style and the last assignment wins, so the order
                            ' of these style assignments decides which style a cell finally shows.
                            PVTSheet(n, 2).Style = s1m
                        Next
                        ' The total and remainder captions in column 3 are centred the same way as
                        ' the component names.
                        PVTSheet(17, 3).Style = s1m
                        PVTSheet(18, 3).Style = s1m
                    Else
                        ' This branch runs whenever TabComposition is not the selected tab,
                        ' whichever other tab that is.
                        PVTSheet(2, 2).Value = "From Gas Gravity"
                        PVTSheet(2, 2).Style = s
                        ' The gravity input uses only the label in column 2 and the value in
                        ' column 3, with no unit cell.
                        PVTSheet(4, 2).Value = lblGasGravityG.Text
                        PVTSheet(4, 3).Value = txtGasGravity.Text
                        ' In this mode only two composition rows, 7 and 8, are written under the
                        ' same header layout.
                        PVTSheet(6, 4).Value = "Composition (Mole Percent)"
                        ' Same underlined header as the composition mode, placed two rows lower
                        ' because row 4 holds the gas gravity.
                        PVTSheet(6, 2).Style = s
                        PVTSheet(6, 3).Style = s
                        PVTSheet(6, 4).Style = s
                        ' CO2 and H2S come from this tab's own text boxes, txtCO2b and txtH2Sb,
                        ' not from txtCO2 and txtH2S. The two modes can therefore report different
                        ' CO2 and H2S values.
                        PVTSheet(7, 2).Value = lblC022.Text
                        PVTSheet(7, 3).Value = lblC022b.Text
                        PVTSheet(7, 4).Value = txtCO2b.Text
                        PVTSheet(8, 2).Value = lblH2S2.Text
                        PVTSheet(8, 3).Value = lblH2S2b.Text
                        PVTSheet(8, 4).Value = txtH2Sb.Text
                    End If

                    ' Column widths are in twips (1440 per inch), so 390 is about a quarter inch
                    ' and acts as a narrow spacer before each block. Columns not set here keep the
                    ' default width.
                    PVTSheet.Columns(1).Width = 390
                    ' 2600 twips, about 1.8 inches, holds the component and label texts in column
                    ' 2.
                    PVTSheet.Columns(2).Width = 2600
                    ' The companion label column is kept narrow at 650 twips, under half an inch.
                    PVTSheet.Columns(3).Width = 650
                    ' The value column is wide (3250 twips) because it also carries the long
                    ' composition header text.
                    PVTSheet.Columns(4).Width = 3250
                    ' A second spacer column separates the left input block from the pressure,
                    ' temperature and results block starting in column 6.
                    PVTSheet.Columns(5).Width = 390
                    ' Column 6 holds the result captions. Columns 7 and 8, for values and units,
                    ' keep the default width.
                    PVTSheet.Columns(6).Width = 3250
                    ' The right block heading shares row 2 with the left heading. Its underline
                    ' covers columns 6 and 7 only, so the unit column 8 is not underlined.
                    PVTSheet(2, 6).Value = "Input Pressure and Temperature"
                    PVTSheet(2, 6).Style = s
                    PVTSheet(2, 7).Style = s
                    PVTSheet(4, 6).Value = lblPressure.Text
                    ' Pressure and temperature values are the text box contents, written as typed
                    ' and not converted to any unit.
                    PVTSheet(4, 7).Value = txtPressure.Text
                    ' The unit cell takes the list's displayed text, so the report shows whatever
                    ' unit the list currently shows.
                    PVTSheet(4, 8).Value = lstPressure.Text
                    ' Temperature sits directly below pressure on row 5, with the same label,
                    ' value and unit columns.
                    PVTSheet(5, 6).Value = lblTemperature.Text
                    PVTSheet(5, 7).Value = txtTemperature.Text
                    PVTSheet(5, 8).Value = lstTemperature.Text
                    ' Results are copied from the labels, so they show the last gas calculation
                    ' displayed on the form, not a fresh one.
                    PVTSheet(7, 6).Value = "Calculations"
                    ' The results heading is on row 7 and the results start on row 9, leaving row
                    ' 8 blank.
                    PVTSheet(7, 6).Style = s
                    PVTSheet(7, 7).Style = s
                    ' Each result row pairs a caption label (name ending in 0) in column 6 with
                    ' its value label in column 7. Rows 9 to 17 hold nine results.
                    PVTSheet(9, 6).Value = lblPsPr0.Text
                    PVTSheet(9, 7).Value = lblPsPr.Text
                    PVTSheet(10, 6).Value = lblPsTr0.Text
                    PVTSheet(10, 7).Value = lblPsTr.Text
                    PVTSheet(11, 6).Value = lblZfactor0.Text
                    PVTSheet(11, 7).Value = lblZfactor.Text
                    PVTSheet(12, 6).Value = lblExpfactor0.Text
                    PVTSheet(12, 7).Value = lblExpfactor.Text
                    PVTSheet(13, 6).Value = lblGasFVF0.Text
                    PVTSheet(13, 7).Value = lblGasFVF.Text
                    PVTSheet(14, 6).Value = lblGasGravity0.Text
                    PVTSheet(14, 7).Value = lblGasGravity.Text
                    PVTSheet(15, 6).Value = lblGasViscosity0.Text
                    PVTSheet(15, 7).Value = lblGasViscosity.Text
                    PVTSheet(16, 6).Value = lblGasCompressibilty0.Text
                    PVTSheet(16, 7).Value = lblGasCompressibilty.Text
                    ' The gas gradient on row 17 is the last result, and no underline closes this
                    ' list.
                    PVTSheet(17, 6).Value = lblGasGradient0.Text
                    PVTSheet(17, 7).Value = lblGasGradient.Text

                    'Bubble Point Pressure Sheet
                    BplSheet.Name = "Bubblepoint Pressure"
                    ' Input layout shared by the oil sheets: label in column 2, value in column 3
                    ' and unit text in column 4, starting at row 4.
                    BplSheet(4, 2).Value = lblAPIGravity1.Text
                    ' API gravity and gas gravity get no unit cell. Column 4 is written only for
                    ' rows whose unit comes from a list.
                    BplSheet(4, 3).Value = txtAPIGravity1.Text
                    BplSheet(5, 2).Value = lblGasGravity1.Text
                    BplSheet(5, 3).Value = txtGasGravity1.Text
                    ' Index 1 of each unit list selects the metric unit text. Every other index,
                    ' including -1 when nothing is selected, writes the field unit. The label and
                    ' value cells are the same in both branches; only the unit cell differs.
                    If Me.lstPbSepP.SelectedIndex = 1 Then
                        BplSheet(6, 2).Value = lblSepP1.Text
                        BplSheet(6, 3).Value = txtSepP1.Text
                        BplSheet(6, 4).Value = " bar"
                    Else
                        BplSheet(6, 2).Value = lblSepP1.Text
                        BplSheet(6, 3).Value = txtSepP1.Text
                        BplSheet(6, 4).Value = " psi"
                    End If
                    ' Only the unit text changes with the list index. The value in column 3 is
                    ' copied as typed and is not converted, so the unit cell just labels it.
                    If Me.lstPbSepT.SelectedIndex = 1 Then
                        BplSheet(7, 2).Value = lblSepT1.Text
                        BplSheet(7, 3).Value = txtSepT1.Text
                        BplSheet(7, 4).Value = " deg. C"
                    Else
                        BplSheet(7, 2).Value = lblSepT1.Text
                        BplSheet(7, 3).Value = txtSepT1.Text
                        BplSheet(7, 4).Value = " deg. F"
                    End If
                    ' The reservoir temperature reads its own list, lstPbResT, separate from the
                    ' separator temperature list. The two rows can therefore show different units.
                    If Me.lstPbResT.SelectedIndex = 1 Then
                        BplSheet(8, 2).Value = lblResT1.Text
                        BplSheet(8, 3).Value = txtResT1.Text
                        BplSheet(8, 4).Value = " deg. C"
                    Else
                        BplSheet(8, 2).Value = lblResT1.Text
                        BplSheet(8, 3).Value = txtResT1.Text
                        BplSheet(8, 4).Value = " deg. F"
                    End If
                    ' For the GOR row, index 1 gives sm³/sm³ and any other index gives scf/stb.
                    If Me.lstPbGOR.SelectedIndex = 1 Then
                        BplSheet(9, 2).Value = lblGOR1.Text
                        BplSheet(9, 3).Value = txtGOR1.Text
                        BplSheet(9, 4).Value = " sm³/sm³"
                    Else
                        BplSheet(9, 2).Value = lblGOR1.Text
                        BplSheet(9, 3).Value = txtGOR1.Text
                        BplSheet(9, 4).Value = " scf/stb"
                    End If
                    ' Columns 3, 4, 8 and 9 keep the default width.
                    BplSheet.Columns(1).Width = 390
                    ' The label column here is 1950 twips, narrower than the 2600 used for the gas
                    ' composition labels.
                    BplSheet.Columns(2).Width = 1950
                    BplSheet.Columns(5).Width = 390
                    ' Columns 6 and 7 are widened for the longest correlation and location texts,
                    ' such as "Dindoruk-Christman" and "Mid USA/Canada".
                    BplSheet.Columns(6).Width = 2600
                    BplSheet.Columns(7).Width = 2600
                    ' Centres the average and standard deviation labels placed below the table in
                    ' column 8.
                    BplSheet(19, 8).Style = s1m
                    BplSheet(20, 8).Style = s1m

                    'Correlation and its information
                    BplSheet(4, 6).Value = "Correlation"
                    ' Table header on row 4: correlation name, location and year in columns 6 to
                    ' 8, with the computed value in column 9.
                    BplSheet(4, 7).Value = "Location"
                    BplSheet(4, 8).Value = "Year"
                    ' The result column header follows ProfileUnits, not the unit lists of the
                    ' inputs above. Only the exact string "Metric" selects bar; any other value
                    ' gives psi.
                    If ProfileUnits = "Metric" Then
                        BplSheet(4, 9).Value = "Pb [bar]"
                    Else
                        ' The psi header is also written when ProfileUnits holds nothing or any
                        ' text other than "Metric".
                        BplSheet(4, 9).Value = "Pb [psi]"
                    End If

                    ' Underlines header row 4 and the last correlation row 18, framing the table.
                    ' Both rows, and the summary rows 19 and 20, must move if correlations are
                    ' added or removed.
                    For n = 6 To 9
                        BplSheet(4, n).Style = s
                        BplSheet(18, n).Style = s
                    Next

                    ' Location and year are written as strings, so a cell such as "1947" holds
                    ' text, not a number.
                    BplSheet(5, 6).Value = "Standing"
                    BplSheet(5, 7).Value = "California"
                    BplSheet(5, 8).Value = "1947"
                    ' Correlation index n goes to row n + 4, so CalcPb(1) to CalcPb(14) fill rows
                    ' 5 to 18. Format returns a string built with the current culture, so the cell
                    ' holds text, not a number; for example 2345.678 becomes "2345.68".
                    BplSheet(5, 9).Value = Format(CalcPb(1), "0.00")

                    BplSheet(6, 6).Value = "Lasater"
                    BplSheet(6, 7).Value = "Mid USA/Canada"
                    BplSheet(6, 8).Value = "1958"
                    ' Each Calc call runs while the workbook is still in memory. If one throws,
                    ' control jumps to the Catch, the save is never reached and no file is written
                    ' or replaced.
                    BplSheet(6, 9).Value = Format(CalcPb(2), "0.00")

                    BplSheet(7, 6).Value = "Vasquez-Beggs"
                    BplSheet(7, 7).Value = "Databank"
                    BplSheet(7, 8).Value = "1980"
                    ' Rows 5 to 18 list fourteen bubble point correlations in year order, from
                    ' 1947 to 2001.
                    BplSheet(7, 9).Value = Format(CalcPb(3), "0.00")

                    BplSheet(8, 6).Value = "Glaso"
                    BplSheet(8, 7).Value = "North Sea"
                    BplSheet(8, 8).Value = "1980"
                    BplSheet(8, 9).Value = Format(CalcPb(4), "0.00")

                    BplSheet(9, 6).Value = "Al-Marhoun"
                    BplSheet(9, 7).Value = "Middle East"
                    BplSheet(9, 8).Value = "1988"
                    BplSheet(9, 9).Value = Format(CalcPb(5), "0.00")

                    BplSheet(10, 6).Value = "McCain"
                    BplSheet(10, 7).Value = "Databank"
                    BplSheet(10, 8).Value = "1991"
                    BplSheet(10, 9).Value = Format(CalcPb(6), "0.00")

                    BplSheet(11, 6).Value = "Dokla-Osman"
                    BplSheet(11, 7).Value = "UAE"
                    BplSheet(11, 8).Value = "1992"
                    BplSheet(11, 9).Value = Format(CalcPb(7), "0.00")

                    BplSheet(12, 6).Value = "Farshad"
                    BplSheet(12, 7).Value = "Colombia"
                    BplSheet(12, 8).Value = "1992"
                    BplSheet(12, 9).Value = Format(CalcPb(8), "0.00")

                    BplSheet(13, 6).Value = "DeGhetto"
                    BplSheet(13, 7).Value = "Databank"
                    BplSheet(13, 8).Value = "1994"
                    BplSheet(13, 9).Value = Format(CalcPb(9), "0.00")

                    BplSheet(14, 6).Value = "Almehaideb"
                    BplSheet(14, 7).Value = "UAE"
                    BplSheet(14, 8).Value = "1997"
                    BplSheet(14, 9).Value = Format(CalcPb(10), "0.00")

                    BplSheet(15, 6).Value = "Hanafy-Macary"
                    BplSheet(15, 7).Value = "Egypt"
                    BplSheet(15, 8).Value = "1997"
                    BplSheet(15, 9).Value = Format(CalcPb(11), "0.00")

                    BplSheet(16, 6).Value = "Petrosky"
                    BplSheet(16, 7).Value = "Gulf of Mexico"
                    BplSheet(16, 8).Value = "1998"
                    BplSheet(16, 9).Value = Format(CalcPb(12), "0.00")

                    BplSheet(17, 6).Value = "Al-Shammasi"
                    BplSheet(17, 7).Value = "Databank"
                    BplSheet(17, 8).Value = "1999"
                    BplSheet(17, 9).Value = Format(CalcPb(13), "0.00")

                    BplSheet(18, 6).Value = "Dindoruk-Christman"
                    BplSheet(18, 7).Value = "Gulf of Mexico"
                    BplSheet(18, 8).Value = "2001"
                    ' CalcPb(14) is the highest index used, and its row 18 carries the closing
                    ' underline.
                    BplSheet(18, 9).Value = Format(CalcPb(14), "0.00")

                    ' The average and standard deviation are copied from the form's text boxes,
                    ' not computed from the fourteen values above. They match the table only if
                    ' the form was last refreshed with the same inputs.
                    BplSheet(19, 8).Value = lblAvgPb.Text
                    ' The summary values go in column 9, directly below the computed column, with
                    ' their captions in column 8.
                    BplSheet(19, 9).Value = txtAvgPb.Text
                    BplSheet(20, 8).Value = lblStdPb.Text
                    ' Standard deviation on row 20 follows the average on row 19. Both rows sit
                    ' outside the underlined table.
                    BplSheet(20, 9).Value = txtStdPb.Text

                    'GOR Sheet
                    GORSheet.Name = "Solution GOR"

                    ' The inputs mirror the bubble point sheet in rows 4 to 9. Row 9 here holds
                    ' the bubble point pressure with a pressure unit, instead of a GOR.
                    GORSheet(4, 2).Value = lblAPIGravity2.Text
                    GORSheet(4, 3).Value = txtAPIGravity2.Text
                    GORSheet(5, 2).Value = lblGasGravity2.Text
                    GORSheet(5, 3).Value = txtGasGravity2.Text
                    ' Each oil sheet reads its own tab's unit lists (lstRs... here). Choosing bar
                    ' on one tab does not change the unit text on another sheet.
                    If Me.lstRsSepP.SelectedIndex = 1 Then
                        GORSheet(6, 2).Value = lblSepP2.Text
                        GORSheet(6, 3).Value = txtSepP2.Text
                        GORSheet(6, 4).Value = " bar"
                    Else
                        GORSheet(6, 2).Value = lblSepP2.Text
                        GORSheet(6, 3).Value = txtSepP2.Text
                        GORSheet(6, 4).Value = " psi"
                    End If
                    If Me.lstRsSepT.SelectedIndex = 1 Then
                        GORSheet(7, 2).Value = lblSepT2.Text
                        GORSheet(7, 3).Value = txtSepT2.Text
                        GORSheet(7, 4).Value = " deg. C"
                    Else
                        GORSheet(7, 2).Value = lblSepT2.Text
                        GORSheet(7, 3).Value = txtSepT2.Text
                        GORSheet(7, 4).Value = " deg. F"
                    End If
                    If Me.lstRsResT.SelectedIndex = 1 Then
                        GORSheet(8, 2).Value = lblResT2.Text
                        GORSheet(8, 3).Value = txtResT2.Text
                        GORSheet(8, 4).Value = " deg. C"
                    Else
                        GORSheet(8, 2).Value = lblResT2.Text
                        GORSheet(8, 3).Value = txtResT2.Text
                        GORSheet(8, 4).Value = " deg. F"
                    End If
                    ' Index 1 of lstRsPb writes bar; any other index writes psi.
                    If Me.lstRsPb.SelectedIndex = 1 Then
                        GORSheet(9, 2).Value = lblPb2.Text
                        GORSheet(9, 3).Value = txtPb2.Text
                        GORSheet(9, 4).Value = " bar"
                    Else
                        GORSheet(9, 2).Value = lblPb2.Text
                        GORSheet(9, 3).Value = txtPb2.Text
                        GORSheet(9, 4).Value = " psi"
                    End If
                    ' Same column widths as the bubble point sheet; columns 3, 4, 8 and 9 keep the
                    ' default.
                    GORSheet.Columns(1).Width = 390
                    GORSheet.Columns(2).Width = 1950
                    GORSheet.Columns(5).Width = 390
                    GORSheet.Columns(6).Width = 2600
                    GORSheet.Columns(7).Width = 2600
                    ' Centres the summary captions on rows 19 and 20, as on the bubble point
                    ' sheet.
                    GORSheet(19, 8).Style = s1m
                    GORSheet(20, 8).Style = s1m

                    'Correlation and its information
                    GORSheet(4, 6).Value = "Correlation"
                    GORSheet(4, 7).Value = "Location"
                    GORSheet(4, 8).Value = "Year"
                    ' The result header chooses sm³/sm³ for "Metric" and scf/stb for anything
                    ' else.
                    If ProfileUnits = "Metric" Then
                        GORSheet(4, 9).Value = "Rs [sm³/sm³]"
                    Else
                        GORSheet(4, 9).Value = "Rs [scf/stb]"
                    End If

                    ' Underlines header row 4 and last correlation row 18. This relies on CalcGOR
                    ' filling the same fourteen rows as CalcPb.
                    For n = 6 To 9
                        GORSheet(4, n).Style = s
                        GORSheet(18, n).Style = s
                    Next

                    GORSheet(5, 6).Value = "Standing"
                    GORSheet(5, 7).Value = "California"
                    GORSheet(5, 8).Value = "1947"
                    ' Same mapping as the bubble point table: CalcGOR(n) goes to row n + 4,
                    ' filling rows 5 to 18.
                    GORSheet(5, 9).Value = Format(CalcGOR(1), "0.00")

                    GORSheet(6, 6).Value = "Lasater"
                    GORSheet(6, 7).Value = "Mid USA/Canada"
                    GORSheet(6, 8).Value = "1958"
                    ' The correlation names, locations and years match the bubble point table row
                    ' for row. Only the called function differs.
                    GORSheet(6, 9).Value = Format(CalcGOR(2), "0.00")

                    GORSheet(7, 6).Value = "Vasquez-Beggs"
                    GORSheet(7, 7).Value = "Databank"
                    GORSheet(7, 8).Value = "1980"
                    GORSheet(7, 9).Value = Format(CalcGOR(3), "0.00")

                    GORSheet(8, 6).Value = "Glaso"
                    GORSheet(8, 7).Value = "North Sea"
                    GORSheet(8, 8).Value = "1980"
                    GORSheet(8, 9).Value = Format(CalcGOR(4), "0.00")

                    GORSheet(9, 6).Value = "Al-Marhoun"
                    GORSheet(9, 7).Value = "Middle East"
                    GORSheet(9, 8).Value = "1988"
                    GORSheet(9, 9).Value = Format(CalcGOR(5), "0.00")

                    GORSheet(10, 6).Value = "McCain"
                    GORSheet(10, 7).Value = "Databank"
                    GORSheet(10, 8).Value = "1991"
                    GORSheet(10, 9).Value = Format(CalcGOR(6), "0.00")

                    GORSheet(11, 6).Value = "Dokla-Osman"
                    GORSheet(11, 7).Value = "UAE"
                    GORSheet(11, 8).Value = "1992"
                    GORSheet(11, 9).Value = Format(CalcGOR(7), "0.00")

                    GORSheet(12, 6).Value = "Farshad"
                    GORSheet(12, 7).Value = "Colombia"
                    GORSheet(12, 8).Value = "1992"
                    GORSheet(12, 9).Value = Format(CalcGOR(8), "0.00")

                    GORSheet(13, 6).Value = "DeGhetto"
                    GORSheet(13, 7).Value = "Databank"
                    GORSheet(13, 8).Value = "1994"
                    GORSheet(13, 9).Value = Format(CalcGOR(9), "0.00")

                    GORSheet(14, 6).Value = "Almehaideb"
                    GORSheet(14, 7).Value = "UAE"
                    GORSheet(14, 8).Value = "1997"
                    GORSheet(14, 9).Value = Format(CalcGOR(10), "0.00")

                    GORSheet(15, 6).Value = "Hanafy-Macary"
                    GORSheet(15, 7).Value = "Egypt"
                    GORSheet(15, 8).Value = "1997"
                    GORSheet(15, 9).Value = Format(CalcGOR(11), "0.00")

                    GORSheet(16, 6).Value = "Petrosky"
                    GORSheet(16, 7).Value = "Gulf of Mexico"
                    GORSheet(16, 8).Value = "1998"
                    GORSheet(16, 9).Value = Format(CalcGOR(12), "0.00")

                    GORSheet(17, 6).Value = "Al-Shammasi"
                    GORSheet(17, 7).Value = "Databank"
                    GORSheet(17, 8).Value = "1999"
                    GORSheet(17, 9).Value = Format(CalcGOR(13), "0.00")

                    GORSheet(18, 6).Value = "Dindoruk-Christman"
                    GORSheet(18, 7).Value = "Gulf of Mexico"
                    GORSheet(18, 8).Value = "2001"
                    ' CalcGOR(14) is the last call and lands on the underlined row 18.
                    GORSheet(18, 9).Value = Format(CalcGOR(14), "0.00")

                    ' As on the bubble point sheet, these summary values come from the form rather
                    ' than from the column above.
                    GORSheet(19, 8).Value = lblAvgGOR.Text
                    ' The GOR summary comes from the form's text boxes, so it reflects the last
                    ' values the form displayed.
                    GORSheet(19, 9).Value = txtAvgGOR.Text
                    GORSheet(20, 8).Value = lblStdGOR.Text
                    GORSheet(20, 9).Value = txtStdGOR.Text

                    'Bo Sheet
                    BoSheet.Name = "Oil Formation Volume Factor"

                    ' The volume factor inputs run from row 4 to row 12. A reservoir pressure row
                    ' 8 pushes reservoir temperature to 9, GOR to 10, the undersaturated flag to
                    ' 11 and Pb to 12.
                    BoSheet(4, 2).Value = lblAPIGravity3.Text
                    BoSheet(4, 3).Value = txtAPIGravity3.Text
                    BoSheet(5, 2).Value = lblGasGravity3.Text
                    BoSheet(5, 3).Value = txtGasGravity3.Text

                    ' Same unit rule as the other sheets: index 1 writes the metric text, any
                    ' other index the field text.
                    If Me.lstBoSepP.SelectedIndex = 1 Then
                        BoSheet(6, 2).Value = lblSepP3.Text
                        BoSheet(6, 3).Value = txtSepP3.Text
                        BoSheet(6, 4).Value = " bar"
                    Else
                        BoSheet(6, 2).Value = lblSepP3.Text
                        BoSheet(6, 3).Value = txtSepP3.Text
                        BoSheet(6, 4).Value = " psi"
                    End If

                    If Me.lstBoSepT.SelectedIndex = 1 Then
                        BoSheet(7, 2).Value = lblSepT3.Text
                        BoSheet(7, 3).Value = txtSepT3.Text
                        BoSheet(7, 4).Value = " deg. C"
                    Else
                        BoSheet(7, 2).Value = lblSepT3.Text
                        BoSheet(7, 3).Value = txtSepT3.Text
                        BoSheet(7, 4).Value = " deg. F"
                    End If

                    ' The reservoir pressure unit comes from lstBoResP, independent of the
                    ' separator pressure list above it.
                    If Me.lstBoResP.SelectedIndex = 1 Then
                        BoSheet(8, 2).Value = lblResP3.Text
                        BoSheet(8, 3).Value = txtResP3.Text
                        BoSheet(8, 4).Value = " bar"
                    Else
                        BoSheet(8, 2).Value = lblResP3.Text
                        BoSheet(8, 3).Value = txtResP3.Text
                        BoSheet(8, 4).Value = " psi"
                    End If

                    If Me.lstBoResT.SelectedIndex = 1 Then
                        BoSheet(9, 2).Value = lblResT3.Text
                        BoSheet(9, 3).Value = txtResT3.Text
                        BoSheet(9, 4).Value = " deg. C"
                    Else
                        BoSheet(9, 2).Value = lblResT3.Text
                        BoSheet(9, 3).Value = txtResT3.Text
                        BoSheet(9, 4).Value = " deg. F"
                    End If

                    ' The GOR unit on this sheet follows lstBoGOR, not the GOR lists of the other
                    ' tabs.
                    If Me.lstBoGOR.SelectedIndex = 1 Then
                        BoSheet(10, 2).Value = lblGOR3.Text
                        BoSheet(10, 3).Value = txtGOR3.Text
                        BoSheet(10, 4).Value = " sm³/sm³"
                    Else
                        BoSheet(10, 2).Value = lblGOR3.Text
                        BoSheet(10, 3).Value = txtGOR3.Text
                        BoSheet(10, 4).Value = " scf/stb"
                    End If

                    ' The checkbox caption becomes the row label, and its state is written as the
                    ' text "True" or "False", not as a boolean cell.
                    BoSheet(11, 2).Value = Me.chkUndersaturated.Text
                    ' A checked box writes "True"; unchecked writes "False".
                    If Me.chkUndersaturated.Checked = True Then
                        BoSheet(11, 3).Value = "True"
                    Else
                        BoSheet(11, 3).Value = "False"
                    End If

                    ' The Pb row is written whatever the checkbox state, so the report shows the
                    ' Pb text even when the flag reads "False".
                    If Me.lstBoPb.SelectedIndex = 1 Then
                        BoSheet(12, 2).Value = lblPb3.Text
                        BoSheet(12, 3).Value = txtPb3.Text
                        BoSheet(12, 4).Value = " bar"
                    Else
                        BoSheet(12, 2).Value = lblPb3.Text
                        BoSheet(12, 3).Value = txtPb3.Text
                        BoSheet(12, 4).Value = " psi"
                    End If

                    ' Same widths as the bubble point and GOR sheets.
                    BoSheet.Columns(1).Width = 390
                    BoSheet.Columns(2).Width = 1950
                    BoSheet.Columns(5).Width = 390
                    BoSheet.Columns(6).Width = 2600
                    BoSheet.Columns(7).Width = 2600
                    ' The summary stays on rows 19 and 20 even though only thirteen correlations
                    ' are written. The empty row 6 keeps the last one on row 18.
                    BoSheet(19, 8).Style = s1m
                    BoSheet(20, 8).Style = s1m

                    'Correlation and its information
                    BoSheet(4, 6).Value = "Correlation"
                    BoSheet(4, 7).Value = "Location"
                    BoSheet(4, 8).Value = "Year"
                    If ProfileUnits = "Metric" Then
                        ' "Metric" gives rm³/sm³; any other ProfileUnits value gives rb/stb.
                        BoSheet(4, 9).Value = "Bo [rm³/sm³]"
                    Else
                        BoSheet(4, 9).Value = "Bo [rb/stb]"
                    End If

                    ' Row 18 still closes the table because Dindoruk-Christman lands there despite
                    ' the gap on row 6.
                    For n = 6 To 9
                        BoSheet(4, n).Style = s
                        BoSheet(18, n).Style = s
                    Next

                    BoSheet(5, 6).Value = "Standing"
                    BoSheet(5, 7).Value = "California"
                    BoSheet(5, 8).Value = "1947"
                    ' Four decimals for volume factors; for example 1.23456 becomes "1.2346".
                    BoSheet(5, 9).Value = Format(CalcBo(1), "0.0000")

                    ' CalcBo has no Lasater entry, so row 6 stays empty. CalcBo(1) sits on row 5
                    ' (row = index + 4), while indices 2 to 13 land on rows 7 to 18 (row = index +
                    ' 5). Adding or removing a correlation here shifts that offset.
                    BoSheet(7, 6).Value = "Vasquez-Beggs"
                    BoSheet(7, 7).Value = "Databank"
                    BoSheet(7, 8).Value = "1980"
                    ' CalcBo(2) is the first call after the gap, so its index and row differ by
                    ' five from here on.
                    BoSheet(7, 9).Value = Format(CalcBo(2), "0.0000")

                    BoSheet(8, 6).Value = "Glaso"
                    BoSheet(8, 7).Value = "North Sea"
                    BoSheet(8, 8).Value = "1980"
                    BoSheet(8, 9).Value = Format(CalcBo(3), "0.0000")

                    BoSheet(9, 6).Value = "Al-Marhoun"
                    BoSheet(9, 7).Value = "Middle East"
                    BoSheet(9, 8).Value = "1988"
                    BoSheet(9, 9).Value = Format(CalcBo(4), "0.0000")

                    BoSheet(10, 6).Value = "McCain"
                    BoSheet(10, 7).Value = "Databank"
                    BoSheet(10, 8).Value = "1991"
                    BoSheet(10, 9).Value = Format(CalcBo(5), "0.0000")

                    BoSheet(11, 6).Value = "Dokla-Osman"
                    BoSheet(11, 7).Value = "UAE"
                    BoSheet(11, 8).Value = "1992"
                    BoSheet(11, 9).Value = Format(CalcBo(6), "0.0000")

                    BoSheet(12, 6).Value = "Farshad"
                    BoSheet(12, 7).Value = "Colombia"
                    BoSheet(12, 8).Value = "1992"
                    BoSheet(12, 9).Value = Format(CalcBo(7), "0.0000")

                    BoSheet(13, 6).Value = "DeGhetto"
                    BoSheet(13, 7).Value = "Databank"
                    BoSheet(13, 8).Value = "1994"
                    BoSheet(13, 9).Value = Format(CalcBo(8), "0.0000")

                    BoSheet(14, 6).Value = "Almehaideb"
                    BoSheet(14, 7).Value = "UAE"
                    BoSheet(14, 8).Value = "1997"
                    BoSheet(14, 9).Value = Format(CalcBo(9), "0.0000")

                    BoSheet(15, 6).Value = "Hanafy-Macary"
                    BoSheet(15, 7).Value = "Egypt"
                    BoSheet(15, 8).Value = "1997"
                    BoSheet(15, 9).Value = Format(CalcBo(10), "0.0000")

                    BoSheet(16, 6).Value = "Petrosky"
                    BoSheet(16, 7).Value = "Gulf of Mexico"
                    BoSheet(16, 8).Value = "1998"
                    BoSheet(16, 9).Value = Format(CalcBo(11), "0.0000")

                    BoSheet(17, 6).Value = "Al-Shammasi"
                    BoSheet(17, 7).Value = "Databank"
                    BoSheet(17, 8).Value = "1999"
                    BoSheet(17, 9).Value = Format(CalcBo(12), "0.0000")

                    BoSheet(18, 6).Value = "Dindoruk-Christman"
                    BoSheet(18, 7).Value = "Gulf of Mexico"
                    BoSheet(18, 8).Value = "2001"
                    ' CalcBo(13) is the highest index used, on the underlined row 18.
                    BoSheet(18, 9).Value = Format(CalcBo(13), "0.0000")

                    BoSheet(19, 8).Value = lblAvgBo.Text
                    ' The average and standard deviation come from the form's text boxes, beside
                    ' their captions in column 8.
                    BoSheet(19, 9).Value = txtAvgBo.Text
                    BoSheet(20, 8).Value = lblStdBo.Text
                    BoSheet(20, 9).Value = txtStdBo.Text

                    'Uo Sheet
                    UoSheet.Name = "Oil Viscosity"

                    ' The viscosity inputs use the same rows 4 to 12 as the volume factor sheet,
                    ' read from this tab's own controls.
                    UoSheet(4, 2).Value = lblAPIGravity4.Text
                    UoSheet(4, 3).Value = txtAPIGravity4.Text
                    UoSheet(5, 2).Value = lblGasGravity4.Text
                    UoSheet(5, 3).Value = txtGasGravity4.Text

                    ' Separator pressure unit from lstUoSepP; index 1 writes bar, anything else
                    ' psi.
                    If Me.lstUoSepP.SelectedIndex = 1 Then
                        UoSheet(6, 2).Value = lblSepP4.Text
                        UoSheet(6, 3).Value = txtSepP4.Text
                        UoSheet(6, 4).Value = " bar"
                    Else
                        UoSheet(6, 2).Value = lblSepP4.Text
                        UoSheet(6, 3).Value = txtSepP4.Text
                        UoSheet(6, 4).Value = " psi"
                    End If

                    If Me.lstUoSepT.SelectedIndex = 1 Then
                        UoSheet(7, 2).Value = lblSepT4.Text
                        UoSheet(7, 3).Value = txtSepT4.Text
                        UoSheet(7, 4).Value = " deg. C"
                    Else
                        UoSheet(7, 2).Value = lblSepT4.Text
                        UoSheet(7, 3).Value = txtSepT4.Text
                        UoSheet(7, 4).Value = " deg. F"
                    End If

                    ' Reservoir pressure on row 8, with its unit from lstUoResP.
                    If Me.lstUoResP.SelectedIndex = 1 Then
                        UoSheet(8, 2).Value = lblResP4.Text
                        UoSheet(8, 3).Value = txtResP4.Text
                        UoSheet(8, 4).Value = " bar"
                    Else
                        UoSheet(8, 2).Value = lblResP4.Text
                        UoSheet(8, 3).Value = txtResP4.Text
                        UoSheet(8, 4).Value = " psi"
                    End If

                    If Me.lstUoResT.SelectedIndex = 1 Then
                        UoSheet(9, 2).Value = lblResT4.Text
                        UoSheet(9, 3).Value = txtResT4.Text
                        UoSheet(9, 4).Value = " deg. C"
                    Else
                        UoSheet(9, 2).Value = lblResT4.Text
                        UoSheet(9, 3).Value = txtResT4.Text
                        UoSheet(9, 4).Value = " deg. F"
                    End If

                    ' GOR on row 10, with index 1 of lstUoGOR giving sm³/sm³.
                    If Me.lstUoGOR.SelectedIndex = 1 Then
                        UoSheet(10, 2).Value = lblGOR4.Text
                        UoSheet(10, 3).Value = txtGOR4.Text
                        UoSheet(10, 4).Value = " sm³/sm³"
                    Else
                        UoSheet(10, 2).Value = lblGOR4.Text
                        UoSheet(10, 3).Value = txtGOR4.Text
                        UoSheet(10, 4).Value = " scf/stb"
                    End If

                    ' chkUndersaturated2 is a separate control from the volume factor tab's
                    ' checkbox, so the two sheets can show different states.
                    UoSheet(11, 2).Value = Me.chkUndersaturated2.Text
                    If Me.chkUndersaturated2.Checked = True Then
                        UoSheet(11, 3).Value = "True"
                    Else
                        UoSheet(11, 3).Value = "False"
                    End If

                    ' Pb on row 12 is written regardless of the undersaturated flag above.
                    If Me.lstUoPb.SelectedIndex = 1 Then
                        UoSheet(12, 2).Value = lblPb4.Text
                        UoSheet(12, 3).Value = txtPb4.Text
                        UoSheet(12, 4).Value = " bar"
                    Else
                        UoSheet(12, 2).Value = lblPb4.Text
                        UoSheet(12, 3).Value = txtPb4.Text
                        UoSheet(12, 4).Value = " psi"
                    End If

                    ' Same widths as the other oil sheets.
                    UoSheet.Columns(1).Width = 390
                    UoSheet.Columns(2).Width = 1950
                    UoSheet.Columns(5).Width = 390
                    UoSheet.Columns(6).Width = 2600
                    UoSheet.Columns(7).Width = 2600
                    ' The viscosity table has only six rows (5 to 10). The summary rows therefore
                    ' move up to 11 and 12, and the closing underline moves to row 10.
                    UoSheet(11, 8).Style = s1m
                    UoSheet(12, 8).Style = s1m

                    'Correlation and its information
                    UoSheet(4, 6).Value = "Correlation"
                    ' Same header columns as the other oil sheets.
                    UoSheet(4, 7).Value = "Location"
                    UoSheet(4, 8).Value = "Year"
                    ' The viscosity header is fixed to cP and does not look at ProfileUnits.
                    UoSheet(4, 9).Value = "Viscosity [cP]"

                    ' The header underline on row 4 is the same as the other sheets.
                    For n = 6 To 9
                        UoSheet(4, n).Style = s
                        ' Row 10 is the last viscosity correlation, so its underline closes the
                        ' shorter table.
                        UoSheet(10, n).Style = s
                    Next

                    ' Viscosity uses its own correlation list. CalcUo(n) goes to row n + 4, so
                    ' indices 1 to 6 fill rows 5 to 10.
                    UoSheet(5, 6).Value = "Chew-Connally"
                    UoSheet(5, 7).Value = "Databank"
                    UoSheet(5, 8).Value = "1959"
                    ' Five decimals for viscosity; for example 0.8765432 becomes "0.87654".
                    UoSheet(5, 9).Value = Format(CalcUo(1), "0.00000")

                    UoSheet(6, 6).Value = "Beggs-Robinson"
                    UoSheet(6, 7).Value = "Databank"
                    UoSheet(6, 8).Value = "1975"
                    ' CalcUo(2) on row 6, with the same five-decimal text format.
                    UoSheet(6, 9).Value = Format(CalcUo(2), "0.00000")

                    UoSheet(7, 6).Value = "Glaso"
                    UoSheet(7, 7).Value = "North Sea"
                    UoSheet(7, 8).Value = "1980"
                    UoSheet(7, 9).Value = Format(CalcUo(3), "0.00000")

                    UoSheet(8, 6).Value = "McCain"
                    UoSheet(8, 7).Value = "Databank"
                    UoSheet(8, 8).Value = "1991"
                    UoSheet(8, 9).Value = Format(CalcUo(4), "0.00000")

                    UoSheet(9, 6).Value = "DeGhetto"
                    UoSheet(9, 7).Value = "Databank"
                    UoSheet(9, 8).Value = "1994"
                    UoSheet(9, 9).Value = Format(CalcUo(5), "0.00000")

                    UoSheet(10, 6).Value = "Dindoruk-Christman"
                    UoSheet(10, 7).Value = "Gulf of Mexico"
                    UoSheet(10, 8).Value = "2001"
                    ' CalcUo(6) is the last call, on the underlined row 10.
                    UoSheet(10, 9).Value = Format(CalcUo(6), "0.00000")

                    ' The summary sits right below the shorter table, in rows 11 and 12.
                    UoSheet(11, 8).Value = lblAvgUo.Text
                    UoSheet(11, 9).Value = txtAvgUo.Text
                    UoSheet(12, 8).Value = lblStdUo.Text
                    UoSheet(12, 9).Value = txtStdUo.Text

                    'Co Sheet
                    CoSheet.Name = "Oil Compressibility"

                    ' The compressibility inputs stop at the GOR on row 10. This sheet has no
                    ' undersaturated flag and no Pb row.
                    CoSheet(4, 2).Value = lblAPIGravity5.Text
                    CoSheet(4, 3).Value = txtAPIGravity5.Text
                    CoSheet(5, 2).Value = lblGasGravity5.Text
                    CoSheet(5, 3).Value = txtGasGravity5.Text

                    ' Separator pressure unit from lstCoSepP, with index 1 writing bar.
                    If Me.lstCoSepP.SelectedIndex = 1 Then
                        CoSheet(6, 2).Value = lblSepP5.Text
                        CoSheet(6, 3).Value = txtSepP5.Text
                        CoSheet(6, 4).Value = " bar"
                    Else
                        CoSheet(6, 2).Value = lblSepP5.Text
                        CoSheet(6, 3).Value = txtSepP5.Text
                        CoSheet(6, 4).Value = " psi"
                    End If

                    If Me.lstCoSepT.SelectedIndex = 1 Then
                        CoSheet(7, 2).Value = lblSepT5.Text
                        CoSheet(7, 3).Value = txtSepT5.Text
                        CoSheet(7, 4).Value = " deg. C"
                    Else
                        CoSheet(7, 2).Value = lblSepT5.Text
                        CoSheet(7, 3).Value = txtSepT5.Text
                        CoSheet(7, 4).Value = " deg. F"
                    End If

                    If Me.lstCoResP.SelectedIndex = 1 Then
                        CoSheet(8, 2).Value = lblResP5.Text
                        CoSheet(8, 3).Value = txtResP5.Text
                        CoSheet(8, 4).Value = " bar"
                    Else
                        CoSheet(8, 2).Value = lblResP5.Text
                        CoSheet(8, 3).Value = txtResP5.Text
                        CoSheet(8, 4).Value = " psi"
                    End If

                    If Me.lstCoResT.SelectedIndex = 1 Then
                        CoSheet(9, 2).Value = lblResT5.Text
                        CoSheet(9, 3).Value = txtResT5.Text
                        CoSheet(9, 4).Value = " deg. C"
                    Else
                        CoSheet(9, 2).Value = lblResT5.Text
                        CoSheet(9, 3).Value = txtResT5.Text
                        CoSheet(9, 4).Value = " deg. F"
                    End If

                    ' GOR on row 10 is the last input row on this sheet.
                    If Me.lstCoGOR.SelectedIndex = 1 Then
                        CoSheet(10, 2).Value = lblGOR5.Text
                        CoSheet(10, 3).Value = txtGOR5.Text
                        CoSheet(10, 4).Value = " sm³/sm³"
                    Else
                        CoSheet(10, 2).Value = lblGOR5.Text
                        CoSheet(10, 3).Value = txtGOR5.Text
                        CoSheet(10, 4).Value = " scf/stb"
                    End If

                    ' Same widths as the other oil sheets.
                    CoSheet.Columns(1).Width = 390
                    CoSheet.Columns(2).Width = 1950
                    CoSheet.Columns(5).Width = 390
                    CoSheet.Columns(6).Width = 2600
                    CoSheet.Columns(7).Width = 2600
                    ' Centres the summary captions on rows 11 and 12, matching the six-row table.
                    CoSheet(11, 8).Style = s1m
                    CoSheet(12, 8).Style = s1m

                    'Correlation and its information
                    CoSheet(4, 6).Value = "Correlation"
                    ' Same header columns as the other oil sheets.
                    CoSheet(4, 7).Value = "Location"
                    CoSheet(4, 8).Value = "Year"
                    If ProfileUnits = "Metric" Then
                        ' "Metric" gives 1/bar; any other ProfileUnits value gives 1/psi.
                        CoSheet(4, 9).Value = "Compressibility [1/bar]"
                    Else
                        CoSheet(4, 9).Value = "Compressibility [1/psi]"
                    End If

                    ' Same six-row layout as the viscosity sheet: header on row 4, closing
                    ' underline on row 10 and summary on rows 11 and 12.
                    For n = 6 To 9
                        CoSheet(4, n).Style = s
                        CoSheet(10, n).Style = s
                    Next

                    ' Six compressibility correlations, each at row index + 4, filling rows 5 to
                    ' 10.
                    CoSheet(5, 6).Value = "Vasquez-Beggs"
                    CoSheet(5, 7).Value = "Databank"
                    CoSheet(5, 8).Value = "1980"
                    ' Scientific text with three decimals; for example 0.00001234 becomes
                    ' "1.234E-05".
                    CoSheet(5, 9).Value = Format(CalcCo(1), "0.000E00")

                    CoSheet(6, 6).Value = "McCain"
                    CoSheet(6, 7).Value = "Databank"
                    CoSheet(6, 8).Value = "1991"
                    ' A positive exponent gets no plus sign with this format; for example 12345
                    ' becomes "1.235E04".
                    CoSheet(6, 9).Value = Format(CalcCo(2), "0.000E00")

                    CoSheet(7, 6).Value = "Farshad"
                    CoSheet(7, 7).Value = "Colombia"
                    CoSheet(7, 8).Value = "1992"
                    CoSheet(7, 9).Value = Format(CalcCo(3), "0.000E00")

                    CoSheet(8, 6).Value = "DeGhetto"
                    CoSheet(8, 7).Value = "Databank"
                    CoSheet(8, 8).Value = "1994"
                    CoSheet(8, 9).Value = Format(CalcCo(4), "0.000E00")

                    CoSheet(9, 6).Value = "Petrosky"
                    CoSheet(9, 7).Value = "Gulf of Mexico"
                    CoSheet(9, 8).Value = "1998"
                    CoSheet(9, 9).Value = Format(CalcCo(5), "0.000E00")

                    CoSheet(10, 6).Value = "Dindoruk-Christman"
                    CoSheet(10, 7).Value = "Gulf of Mexico"
                    CoSheet(10, 8).Value = "2001"
                    ' CalcCo(6) is the last call, on the underlined row 10.
                    CoSheet(10, 9).Value = Format(CalcCo(6), "0.000E00")

                    CoSheet(11, 8).Value = lblAvgCo.Text
                    ' The summary values again come from the form's text boxes, in rows 11 and 12.
                    CoSheet(11, 9).Value = txtAvgCo.Text
                    CoSheet(12, 8).Value = lblStdCo.Text
                    CoSheet(12, 9).Value = txtStdCo.Text

                    'Water PVT Calculations
                    PVTWater.Name = "Water PVT Calculations"

                    ' The water input block has its heading on row 2, underlined across columns 2
                    ' and 3. Pressure, temperature and salinity follow on rows 4 to 6.
                    PVTWater(2, 2).Value = "Input Data"
                    PVTWater(2, 2).Style = s
                    PVTWater(2, 3).Style = s
                    ' The water pressure is copied as typed from txtPressureW, with its unit text
                    ' in column 4.
                    PVTWater(4, 2).Value = lblPressureW.Text
                    PVTWater(4, 3).Value = txtPressureW.Text
                    ' As on the gas sheet, the unit cell takes the list's displayed text. Salinity
                    ' gets no unit cell.
                    PVTWater(4, 4).Value = lstPressureW.Text
                    PVTWater(5, 2).Value = lblTemperatureW.Text
                    PVTWater(5, 3).Value = txtTemperatureW.Text
                    PVTWater(5, 4).Value = lstTemperatureW.Text
                    ' Salinity is the last input row. Only its label and value are written.
                    PVTWater(6, 2).Value = lblSalinity.Text
                    PVTWater(6, 3).Value = txtSalinity.Text

                    ' The results heading shares row 2 with the input heading, and results fill
                    ' rows 4 to 8.
                    PVTWater(2, 6).Value = "Calculations"
                    PVTWater(2, 6).Style = s
                    PVTWater(2, 7).Style = s
                    ' Each result pairs a caption label in column 6 with the value label in column
                    ' 7. The values are those last displayed on the form, not a fresh calculation.
                    PVTWater(4, 6).Value = lblBw0.Text
                    PVTWater(4, 7).Value = lblBw.Text
                    PVTWater(5, 6).Value = lblUw0.Text
                    PVTWater(5, 7).Value = lblUw.Text
                    PVTWater(6, 6).Value = lblCw0.Text
                    PVTWater(6, 7).Value = lblCw.Text
                    PVTWater(7, 6).Value = lblGWR0.Text
                    PVTWater(7, 7).Value = lblGWR.Text
                    ' Water density on row 8 is the last result, and no underline closes the list.
                    PVTWater(8, 6).Value = lblRhow0.Text
                    PVTWater(8, 7).Value = lblRhow.Text

                    ' The spacer and label widths match the oil sheets.
                    PVTWater.Columns(1).Width = 390
                    PVTWater.Columns(2).Width = 1950
                    ' The spacer before the results block mirrors the gas sheet layout.
                    PVTWater.Columns(5).Width = 390
                    ' The calculation label column is wider than on the gas sheet (3900 against
                    ' 3250 twips).
                    PVTWater.Columns(6).Width = 3900
                    'End Of Sheet

                    book.Save(.FileName)
                    ' Reached only when Save returned without throwing.
                    MessageBox.Show("Microsoft Excel Report saved successfully", Me.Text)
                End If
                ' Runs whether or not the user saved, putting the dialog's title back to the
                ' generic one. The filter and default extension set above stay on the dialog.
                .Title = "Save As ..."
            End With
        Catch ex As Exception
            ' Every exception ends the export here, and the user sees only its message.
            MessageBox.Show(ex.Message, Me.Text)
        Finally
        End Try
        ' Outside the Try block, so it also runs after an error has been reported. When the dialog
        ' is cancelled, the cursor was never changed and this just sets the default again.
        Me.Cursor = Cursors.Default
    End Sub

#End Region

End Class
