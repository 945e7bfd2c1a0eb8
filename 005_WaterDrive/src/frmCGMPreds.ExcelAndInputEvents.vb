' Handles the form's export and input events: writing a three-sheet Excel report of the inputs,
' results grids and charts; converting the drainage area between units; sizing the layer grid;
' copying the base-layer boxes into that grid; and switching the charts' Y axis between linear and
' log. The handlers share form state. OldcboArea remembers the last area unit so the next change
' knows what to convert from. gridLayerInput row 1 always holds the base layer. YAxisType is read
' when btnCalculate_Click redraws the charts. sdlgTextFile is a save dialog also used elsewhere,
' so its title is put back after use.
Imports System.Drawing.Printing

Imports System.Math
Imports C1.C1Excel
Imports C1.C1Pdf
Imports C1.Win.C1FlexGrid
Imports System.Globalization
Imports C1.Win.C1Command
Imports C1.Win.C1Ribbon
Imports alglibnet2
Imports DevComponents.DotNetBar
Partial Friend Class frmCGMPreds
    Inherits Form
    Implements DocumentInterface

#Region "Methods"

    ''' <summary>
    ''' Builds the whole workbook in memory from the controls' current text and grid contents, then
    ''' asks for a file name; nothing is written to disk unless the dialog returns OK. Any failure,
    ''' such as an unparsable Corey exponent, lands in the Catch and is shown as a message, so no
    ''' partial file is saved.
    ''' </summary>
    Private Sub btnExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExcel.Click

        'Rev 1.7.1, Replace thousands separator
        Dim na As IFormatProvider = Globalization.CultureInfo.CreateSpecificCulture("en-US")
        ' Accepts signs, a decimal point, thousands separators and exponents, so a value such as
        ' "1,234.5" or "2E0" parses.
        Dim Numberstyle As NumberStyles = NumberStyles.AllowLeadingWhite Or NumberStyles.AllowTrailingWhite Or NumberStyles.AllowLeadingSign Or NumberStyles.AllowTrailingSign _
            Or NumberStyles.AllowDecimalPoint Or NumberStyles.AllowThousands Or NumberStyles.AllowExponent

        Try
            Me.Cursor = Cursors.WaitCursor
            Dim C1Excel As C1XLBook = New C1XLBook
            Dim ExcelS1, ExcelS2, ExcelS3 As XLSheet
            Dim Item As Integer
            ' The loop adds two sheets so that indices 0, 1 and 2 used below all exist.
            For Item = 1 To 2
                C1Excel.Sheets.Add()
            Next Item

            Dim hCol As Integer, hRow As Integer, hYear As Integer
            Me.Cursor = Cursors.WaitCursor


            Dim XLStyleHeader As XLStyle
            ExcelS1 = C1Excel.Sheets(0)
            ExcelS2 = C1Excel.Sheets(1)
            ExcelS3 = C1Excel.Sheets(2)


            ' One shared header style, a thin bottom border and centred text, is reused for every
            ' section title and grid header row on all three sheets.
            XLStyleHeader = New XLStyle(C1Excel)
            XLStyleHeader.BorderBottom = XLLineStyleEnum.Thin
            XLStyleHeader.AlignHorz = XLAlignHorzEnum.Center

            ExcelS1.Name = "Input Data"

            ' Cells are addressed as (row, column) from zero; labels go in column 2 and their
            ' values in column 3.
            ExcelS1(2, 2).Value = "File name"
            ExcelS1(2, 3).Value = CGMFileName

            ExcelS1(4, 2).Value = lblkro.Text
            ExcelS1(4, 3).Value = txtkro.Text
            ExcelS1(5, 2).Value = lblkrw.Text
            ExcelS1(5, 3).Value = txtkrw.Text
            ExcelS1(6, 2).Value = lblUo.Text
            ExcelS1(6, 3).Value = txtUo.Text
            ExcelS1(7, 2).Value = lblUw.Text
            ExcelS1(7, 3).Value = txtUw.Text
            ExcelS1(9, 2).Value = lblBo.Text
            ExcelS1(9, 3).Value = txtBo.Text
            ExcelS1(10, 2).Value = lblBw.Text
            ExcelS1(10, 3).Value = txtBw.Text
            ExcelS1(11, 2).Value = lblSor.Text
            ExcelS1(11, 3).Value = txtSor.Text
            ExcelS1(12, 2).Value = lblSwc.Text
            ExcelS1(12, 3).Value = txtSwc.Text
            ExcelS1(13, 2).Value = lblSg.Text
            ExcelS1(13, 3).Value = txtSg.Text

            ExcelS1(14, 2).Value = lblCoreyNo.Text + " : "
            ' Only the two Corey exponents are parsed and stored as numbers; the other inputs are
            ' copied as the text shown in their boxes.
            ExcelS1(14, 3).Value = Double.Parse(txtCoreyNo.Text, numberStyle, curC)
            ExcelS1(15, 2).Value = lblCoreyNw.Text + " : "
            ExcelS1(15, 3).Value = Double.Parse(txtCoreyNw.Text, numberStyle, curC)

            ExcelS1(17, 2).Value = lblWellRadius.Text
            ExcelS1(17, 3).Value = txtWellRadius.Text
            ExcelS1(18, 2).Value = lblDP.Text
            ExcelS1(18, 3).Value = txtDP.Text
            ExcelS1(19, 2).Value = lblrei.Text
            ExcelS1(19, 3).Value = txtrei.Text
            ExcelS1(20, 2).Value = lblDistinjprod.Text
            ExcelS1(20, 3).Value = txtDistinjprod.Text

            ExcelS1(21, 2).Value = lblArea.Text
            ExcelS1(21, 3).Value = txtArea.Text
            ' Column 4 carries the area unit, so the area figure is read together with the unit
            ' chosen in cboArea.
            ExcelS1(21, 4).Value = cboArea.Text

            ExcelS1(23, 2).Value = "Base Layer Properties"
            ExcelS1(23, 2).Style = XLStyleHeader
            ExcelS1(24, 2).Value = lblThickness.Text
            ExcelS1(24, 3).Value = txtThickness.Text
            ExcelS1(25, 2).Value = lblPermeability.Text
            ExcelS1(25, 3).Value = txtPermeability.Text
            ExcelS1(26, 2).Value = lblPorosity.Text
            ExcelS1(26, 3).Value = txtPorosity.Text

            ExcelS1(28, 2).Value = "Prediction Setup"
            ExcelS1(28, 2).Style = XLStyleHeader
            ExcelS1(29, 2).Value = lblSStartDate.Text
            ExcelS1(29, 3).Value = dtSStartDate.Text
            ExcelS1(30, 2).Value = lblSEndDate.Text
            ExcelS1(30, 3).Value = dtSEndDate.Text
            ExcelS1(31, 2).Value = lblReport.Text
            ExcelS1(31, 3).Value = cboReport.Text

            ' The relative-permeability grid is placed from row 4, column 5. Header cells in row 0
            ' have their line breaks replaced by spaces so each header stays on one line in Excel.
            For hRow = 0 To gridRelPerms.Rows.Count - 1
                For hCol = 0 To gridRelPerms.Cols.Count - 1
                    If hRow = 0 Then
                        ExcelS1(4 + hRow, 5 + hCol).Value = gridRelPerms(hRow, hCol).Replace(vbCrLf, " ")
                    Else
                        ExcelS1(4 + hRow, 5 + hCol).Value = gridRelPerms(hRow, hCol)
                    End If
                Next hCol
            Next hRow

            ' The layer grid sits beside the first grid, starting at column 9 on the same rows.
            For hRow = 0 To gridLayerInput.Rows.Count - 1
                For hCol = 0 To gridLayerInput.Cols.Count - 1
                    If hRow = 0 Then
                        ExcelS1(4 + hRow, 9 + hCol).Value = gridLayerInput(hRow, hCol).Replace(vbCrLf, " ")
                    Else
                        ExcelS1(4 + hRow, 9 + hCol).Value = gridLayerInput(hRow, hCol)
                    End If
                Next hCol
            Next hRow
            ExcelS1.Columns(1).Width = 390
            ExcelS1.Columns(4).Width = 390
            ExcelS1.Columns(8).Width = 390


            ExcelS2.Name = "Base Layer Output"

            ExcelS2(2, 2).Value = lblMobility.Text
            ExcelS2(2, 3).Value = txtMobility.Text
            ExcelS2(3, 2).Value = lblBTSwbarMobility.Text
            ExcelS2(3, 3).Value = txtBTSwbarMobility.Text
            ExcelS2(4, 2).Value = lblSwbar.Text
            ExcelS2(4, 3).Value = txtSwbar.Text

            ExcelS2(6, 2).Value = "Start to Interference"
            ExcelS2(6, 2).Style = XLStyleHeader
            ExcelS2(7, 2).Value = lblTimeInterference.Text
            ExcelS2(7, 3).Value = txtTimeInterference.Text
            ExcelS2(8, 2).Value = lblQwiInter.Text
            ExcelS2(8, 3).Value = txtQwiInter.Text

            For hRow = 0 To gridInterference.Rows.Count - 1
                For hCol = 0 To gridInterference.Cols.Count - 1
                    ExcelS2(7 + hRow, 5 + hCol).Value = gridInterference(hRow, hCol).Replace(vbCrLf, " ")
                Next hCol
            Next hRow
            ' The underline runs over a fixed span of columns 5 to 11, not over the grid's actual
            ' column count.
            For hYear = 5 To 11
                ExcelS2(7, hYear).Style = XLStyleHeader
            Next hYear

            ExcelS2(29, 2).Value = "Interference to Fillup"
            ExcelS2(29, 2).Style = XLStyleHeader
            ExcelS2(30, 2).Value = lblWif.Text
            ExcelS2(30, 3).Value = txtWif.Text
            ExcelS2(31, 2).Value = lblEafu.Text
            ExcelS2(31, 3).Value = txtEafu.Text
            ExcelS2(32, 2).Value = lblTimeFillup.Text
            ExcelS2(32, 3).Value = txtTimeFillup.Text
            ExcelS2(33, 2).Value = lblQwi_fu.Text
            ExcelS2(33, 3).Value = txtQwi_fu.Text
            ExcelS2(34, 2).Value = lblQwiFillup.Text
            ExcelS2(34, 3).Value = txtQwiFillup.Text
            ExcelS2(35, 2).Value = lblConductRatio.Text
            ExcelS2(35, 3).Value = txtConductRatio.Text

            ExcelS2(37, 2).Value = "Fillup to Water Breakthrough"
            ExcelS2(37, 2).Style = XLStyleHeader
            ExcelS2(38, 2).Value = lblTimeBreakthrough.Text
            ExcelS2(38, 3).Value = txtTimeBreakthrough.Text
            ExcelS2(39, 2).Value = lblEaBT.Text
            ExcelS2(39, 3).Value = txtEaBT.Text
            ExcelS2(40, 2).Value = lblQwiBreakthrough.Text
            ExcelS2(40, 3).Value = txtQwiBreakthrough.Text
            ExcelS2(41, 2).Value = lblQoiBreakthrough.Text
            ExcelS2(41, 3).Value = txtQoiBreakthrough.Text
            ExcelS2(42, 2).Value = lblWiBreakthrough.Text
            ExcelS2(42, 3).Value = txtWiBreakthrough.Text
            ExcelS2(43, 2).Value = lblNpBreakthrough.Text
            ExcelS2(43, 3).Value = txtNpBreakthrough.Text

            ' Each results grid has a section title in column 2 and its table from column 5. Every
            ' cell, not only the header row, goes through Replace here.
            For hRow = 0 To gridBreakthrough.Rows.Count - 1
                For hCol = 0 To gridBreakthrough.Cols.Count - 1
                    ExcelS2(38 + hRow, 5 + hCol).Value = gridBreakthrough(hRow, hCol).Replace(vbCrLf, " ")
                Next hCol
            Next hRow
            For hYear = 5 To 13
                ExcelS2(38, hYear).Style = XLStyleHeader
            Next hYear

            ExcelS2(60, 2).Value = "Post Water Breakthrough"
            ExcelS2(60, 2).Style = XLStyleHeader
            For hRow = 0 To gridPostBreakthrough.Rows.Count - 1
                For hCol = 0 To gridPostBreakthrough.Cols.Count - 1
                    ExcelS2(61 + hRow, 5 + hCol).Value = gridPostBreakthrough(hRow, hCol).Replace(vbCrLf, " ")
                Next hCol
            Next hRow
            For hYear = 5 To 27
                ExcelS2(61, hYear).Style = XLStyleHeader
            Next hYear

            ExcelS2(90, 2).Value = "Combined Results"
            ExcelS2(90, 2).Style = XLStyleHeader
            For hRow = 0 To gridCombinedResults.Rows.Count - 1
                For hCol = 0 To gridCombinedResults.Cols.Count - 1
                    ExcelS2(91 + hRow, 5 + hCol).Value = gridCombinedResults(hRow, hCol).Replace(vbCrLf, " ")
                Next hCol
            Next hRow
            For hYear = 5 To 13
                ExcelS2(91, hYear).Style = XLStyleHeader
            Next hYear

            ' Each chart is rendered to PNG in a memory stream, loaded as a bitmap and placed as a
            ' picture in a cell right of the combined-results table. The second chart sits 30 rows
            ' lower so the two do not overlap.
            Dim MS As System.IO.MemoryStream
            MS = New IO.MemoryStream
            Me.chartBaseProfile.SaveImage(MS, DataVisualization.Charting.ChartImageFormat.Png)
            Dim bmp As System.Drawing.Bitmap
            bmp = New System.Drawing.Bitmap(MS)
            Dim bmpLogo As XLPictureShape
            bmpLogo = New XLPictureShape(bmp)
            ExcelS2(91, 15).Value = bmpLogo

            ' A new stream is needed for each chart because the previous one still holds the first
            ' image.
            MS = New IO.MemoryStream
            Me.chartBaseWORRecovery.SaveImage(MS, DataVisualization.Charting.ChartImageFormat.Png)
            bmp = New System.Drawing.Bitmap(MS)
            bmpLogo = New XLPictureShape(bmp)
            ExcelS2(121, 15).Value = bmpLogo


            ExcelS2.Columns(1).Width = 390
            ExcelS2.Columns(4).Width = 390

            ExcelS3.Name = "Composite Layers Results"

            ExcelS3(2, 2).Value = lblLayerSTOOIP.Text
            ExcelS3(2, 3).Value = txtLayerSTOOIP.Text
            ' In column 0, only the header cell is flattened; the body cells are copied as they
            ' are. Every other column goes through Replace like the other grids.
            For hRow = 0 To gridCombinedLayerResults.Rows.Count - 1
                For hCol = 0 To gridCombinedLayerResults.Cols.Count - 1
                    If hCol = 0 Then
                        If hRow = 0 Then
                            ExcelS3(2 + hRow, 5 + hCol).Value = gridCombinedLayerResults(hRow, hCol).Replace(vbCrLf, " ")
                        Else
                            ExcelS3(2 + hRow, 5 + hCol).Value = gridCombinedLayerResults(hRow, hCol)
                        End If
                    Else
                        ExcelS3(2 + hRow, 5 + hCol).Value = gridCombinedLayerResults(hRow, hCol).Replace(vbCrLf, " ")
                    End If
                Next hCol
            Next hRow
            For hYear = 5 To 14
                ExcelS3(2, hYear).Style = XLStyleHeader
            Next hYear


            ' Both composite charts go in column 16, just past the header span of columns 5 to 14,
            ' again 30 rows apart.
            MS = New IO.MemoryStream
            Me.chartSimpleProfile.SaveImage(MS, DataVisualization.Charting.ChartImageFormat.Png)
            bmp = New System.Drawing.Bitmap(MS)
            bmpLogo = New XLPictureShape(bmp)
            ExcelS3(2, 16).Value = bmpLogo

            MS = New IO.MemoryStream
            Me.chartWORRecovery.SaveImage(MS, DataVisualization.Charting.ChartImageFormat.Png)
            bmp = New System.Drawing.Bitmap(MS)
            bmpLogo = New XLPictureShape(bmp)
            ExcelS3(32, 16).Value = bmpLogo
            ExcelS3.Columns(1).Width = 390
            ExcelS3.Columns(4).Width = 390


            ' With OverwritePrompt off, an existing file of the chosen name is replaced without
            ' asking.
            With sdlgTextFile
                .Title = "Save Microsoft Excel Report As ..."
                .AddExtension = True
                .CheckPathExists = True
                .CreatePrompt = False
                .OverwritePrompt = False
                .ValidateNames = True
                .DefaultExt = "xls"
                .Filter = "Microsoft Excel Report (*.xls)|*.xls"
                .FileName = ""
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' The wait cursor is cleared before saving so the success message box appears
                    ' with a normal cursor.
                    Me.Cursor = Cursors.Default
                    C1Excel.Save(.FileName)
                    MessageBox.Show("Microsoft Excel Report saved successfully", APP_NAME)
                End If
                ' The shared dialog's title is reset so later uses of sdlgTextFile don't show the
                ' Excel caption.
                .Title = "Save As ..."
            End With

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text)
        Finally

        End Try

    End Sub


    ''' <summary>
    ''' Converts the number in txtArea from the previous unit (OldcboArea) to the newly selected
    ''' one. Index 0 is acres, 1 is square feet and 2 is square metres, using 43560 sq ft per acre
    ''' and 10.76391041670972 sq ft per sq m. Example: 1 acre switched to sq m gives 1 × 43560 /
    ''' 10.76391041670972 ≈ 4046.86.
    ''' </summary>
    Private Sub cboArea_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboArea.SelectedIndexChanged
        Dim dblArea As Double
        If Not Double.TryParse(txtArea.Text, styles, curC, dblArea) Then
            ' An empty area, or one that is not a number, is left as it is, in the unit now chosen.
        ElseIf cboArea.SelectedIndex = 0 Then 'Acres
            If OldcboArea = 0 Then 'Acres
                'Do nothing
                txtArea.Text = txtArea.Text
            ElseIf OldcboArea = 1 Then 'Sq Ft
                ' Example: 10000 sq ft becomes 10000 / 43560 ≈ 0.2296 acres.
                txtArea.Text = Double.Parse(txtArea.Text, styles, curC) / 43560 'Square feet in acre = 43560
            ElseIf OldcboArea = 2 Then 'Sq m
                ' Square metres go to square feet first, then to acres. For example, 4046.86 m² ×
                ' 10.7639 / 43560 ≈ 1 acre.
                txtArea.Text = Double.Parse(txtArea.Text, styles, curC) * 10.76391041670972 / 43560 'meter2 = 10.7639 feet2
            End If
        ElseIf cboArea.SelectedIndex = 1 Then ' SQ-FT
            If OldcboArea = 0 Then 'Acres
                txtArea.Text = Double.Parse(txtArea.Text, styles, curC) * 43560
            ElseIf OldcboArea = 1 Then 'Sq Ft
                'Do nothing
                txtArea.Text = txtArea.Text
            ElseIf OldcboArea = 2 Then 'Sq m
                txtArea.Text = Double.Parse(txtArea.Text, styles, curC) * 10.76391041670972 'meter2 = 10.7639 feet2
            End If
        ElseIf cboArea.SelectedIndex = 2 Then 'Sq m
            If OldcboArea = 0 Then 'Acres
                ' Acres go to square feet, then to square metres.
                txtArea.Text = Double.Parse(txtArea.Text, styles, curC) * 43560 / 10.76391041670972
            ElseIf OldcboArea = 1 Then 'Sq Ft
                txtArea.Text = Double.Parse(txtArea.Text, styles, curC) / 10.76391041670972 'meter2 = 10.7639 feet2
            ElseIf OldcboArea = 2 Then 'Sq m
                txtArea.Text = txtArea.Text
            End If
        End If
        ' OldcboArea is updated even when the text was not a number, so the next change converts
        ' from the unit now shown. If SelectedIndex is -1, OldcboArea becomes -1 and no branch
        ' converts on the following change.
        OldcboArea = cboArea.SelectedIndex
    End Sub

    ''' <summary>
    ''' Sizes the layer grid to the layer count plus its header row; for example, 3 layers gives 4
    ''' rows. Lowering the count drops rows from the bottom.
    ''' </summary>
    Private Sub udNumLayers_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udNumLayers.ValueChanged
        gridLayerInput.Rows.Count = udNumLayers.Value + 1
        ' With zero layers only the header row remains, and NoLayers keeps its previous value.
        If udNumLayers.Value > 0 Then
            gridLayerInput(1, 0) = "Base Layer"
            NoLayers = udNumLayers.Value
            ' Row 1 is the base layer, fed by the three base-layer boxes, so the loop fills rows 2
            ' onward. Each row gets its layer number and any nonzero value held in lThickness,
            ' lPermeability or lPorosity for that index. A zero leaves the cell as it is, so new
            ' rows stay blank.
            For i As Integer = 2 To udNumLayers.Value
                gridLayerInput(i, 0) = i
                If lThickness(i) <> 0 Then
                    gridLayerInput(i, 1) = lThickness(i)
                End If
                If lPermeability(i) <> 0 Then
                    gridLayerInput(i, 2) = lPermeability(i)
                End If
                If lPorosity(i) <> 0 Then
                    gridLayerInput(i, 3) = lPorosity(i)
                End If
            Next i
        End If
    End Sub

#End Region

#Region "Control Events"

    ''' <summary>
    ''' The base layer's row of the layer grid follows its three boxes as they are typed; a blank or
    ''' partly typed value (New clears the boxes) leaves the row as it is until Calculate sets it.
    ''' </summary>
    Private Sub txtThickness_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtThickness.TextChanged
        Dim v As Double
        If Double.TryParse(txtThickness.Text, styles, curC, v) Then gridLayerInput(1, 1) = v
    End Sub

    ''' <summary>
    ''' Permeability goes in column 2 of the base-layer row, parsed with the same styles and curC as
    ''' the other boxes.
    ''' </summary>
    Private Sub txtPermeability_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPermeability.TextChanged
        Dim v As Double
        If Double.TryParse(txtPermeability.Text, styles, curC, v) Then gridLayerInput(1, 2) = v
    End Sub

    ''' <summary>
    ''' Porosity goes in column 3 of the base-layer row.
    ''' </summary>
    Private Sub txtPorosity_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPorosity.TextChanged
        Dim v As Double
        If Double.TryParse(txtPorosity.Text, styles, curC, v) Then gridLayerInput(1, 3) = v
    End Sub

    ''' <summary>
    ''' Shared by both buttons of the first linear/log pair. Whichever is clicked, the handler reads
    ''' which scale is checked now and flips to the other one. It sets the matching buttons of the
    ''' second (C) pair too, so both pairs always agree. It then reruns btnCalculate_Click so the
    ''' charts redraw with the new YAxisType. If neither is checked, nothing changes but the
    ''' recalculation still runs.
    ''' </summary>
    Private Sub btnYAxisLinear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYAxisLinear.Click, btnYAxisLog.Click
        If btnYAxisLinear.Checked Then
            btnYAxisLinear.Checked = False
            btnYAxisLinearC.Checked = False
            btnYAxisLog.Checked = True
            btnYAxisLogC.Checked = True
            YAxisType = "Log"
        ElseIf btnYAxisLog.Checked Then
            btnYAxisLinear.Checked = True
            btnYAxisLinearC.Checked = True
            btnYAxisLog.Checked = False
            btnYAxisLogC.Checked = False
            YAxisType = "Linear"
        End If
        btnCalculate_Click(btnCalculate, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Mirror of the handler above for the second (C) pair, keeping the first pair in step as well.
    ''' </summary>
    Private Sub btnYAxisLinearC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYAxisLinearC.Click, btnYAxisLogC.Click
        If btnYAxisLinearC.Checked Then
            btnYAxisLinearC.Checked = False
            btnYAxisLinear.Checked = False
            btnYAxisLogC.Checked = True
            btnYAxisLog.Checked = True
            YAxisType = "Log"
        ElseIf btnYAxisLogC.Checked Then
            btnYAxisLinearC.Checked = True
            btnYAxisLinear.Checked = True
            btnYAxisLogC.Checked = False
            btnYAxisLog.Checked = False
            YAxisType = "Linear"
        End If
        btnCalculate_Click(btnCalculate, New System.EventArgs)
    End Sub



#End Region

End Class
