' Fills two FlexGrids on the infill form: a results grid from the Report arrays, and a layer-entry
' grid kept in step with the VH1, VPHI and VKX arrays. The layer grid's row count follows
' cboLayerCalc and cboLayers. Init_gridLayers rebuilds it, GridFill_gridLayers loads the arrays
' into it, and TabChange_gridLayers writes it back when the grid loses focus. The area handler
' rescales txtArea when the unit selection changes, using OldArea as the previous index.
Imports C1.Win.C1FlexGrid
Partial Class frmInfill
    Inherits System.Windows.Forms.Form

    'Array filling the infill report section

    Private Sub GridFill_gridProfiles2(CalcFrequency, NoPoints)
        gridProfiles.Clear(ClearFlags.Content)

        Init_gridProfiles(CalcFrequency)
        ' One row per report point plus the header row 0, so the data rows run from 1 to NoPoints.
        gridProfiles.Rows.Count = NoPoints + 1

        For index As Integer = 1 To NoPoints

            ' A CalcFrequency of 2 shows only the year; any other value shows month and year.
            ' Columns 0 and 9 both hold the date, heading the base block (1 to 8) and the infill
            ' block (10 to 17).
            If CalcFrequency = 2 Then
                gridProfiles(index, 0) = Format(ReportDates(index), "yyyy")
                gridProfiles(index, 9) = Format(ReportDates(index), "yyyy")
            Else
                gridProfiles(index, 0) = Format(ReportDates(index), "MMM-yyyy")
                gridProfiles(index, 9) = Format(ReportDates(index), "MMM-yyyy")
            End If

            gridProfiles(index, 1) = Format(ReportOilRate(index), "N2")
            gridProfiles(index, 2) = Format(ReportWaterRate(index), "N2")
            gridProfiles(index, 3) = Format(ReportOilCum(index), "N2")
            gridProfiles(index, 4) = Format(ReportWaterCum(index), "N2")
            gridProfiles(index, 5) = Format(ReportPVInj(index), "N2")
            gridProfiles(index, 6) = Format(ReportOilRec(index), "N4")
            gridProfiles(index, 7) = Format(ReportWOR(index), "N2")
            ' Turns WOR into WOR/(1+WOR). For example, a WOR of 3 gives 1/(1+1/3) = 0.75.
            gridProfiles(index, 8) = Format(1 / (1 + (1 / ReportWOR(index))), "N4")

            gridProfiles(index, 10) = Format(ReportinfOilRate(index), "N2")
            gridProfiles(index, 11) = Format(ReportinfWaterRate(index), "N2")
            gridProfiles(index, 12) = Format(ReportinfOilCum(index), "N2")
            gridProfiles(index, 13) = Format(ReportinfWaterCum(index), "N2")
            gridProfiles(index, 14) = Format(ReportinfPVInj(index), "N2")
            gridProfiles(index, 15) = Format(ReportinfOilRec(index), "N4")
            gridProfiles(index, 16) = Format(ReportinfWOR(index), "N2")
            gridProfiles(index, 17) = Format(1 / (1 + (1 / ReportinfWOR(index))), "N4")

        Next index

        gridProfiles.AutoSizeCols(15)

    End Sub

#Region "Data Entry - Infill"

#Region "Initiate Standard Grid"

    Private Sub Init_gridLayers()
        With gridLayers
            .Clear(ClearFlags.All)
            ' Double height makes room for the two-line captions built with vbCrLf.
            .Rows(0).Height = 2 * .Rows.DefaultSize
            .Cols(0).Caption = "Layer" + vbCrLf + "Number"
            .Cols(1).Caption = "Thickness" + vbCrLf + "[ft]"
            .Cols(2).Caption = "Porosity" + vbCrLf + "[fraction]"
            .Cols(3).Caption = "Permeability" + vbCrLf + "[mD]"

            'align text in row 0
            For i As Integer = 0 To .Cols.Count() - 1
                .Cols(i).TextAlignFixed = TextAlignEnum.CenterCenter
            Next

            'Adjust number of rows
            If cboLayerCalc.SelectedIndex = 0 Or cboLayerCalc.SelectedIndex = 1 Then
                .Rows.Count = 2
            Else
                .Rows.Count = 2 + cboLayers.SelectedIndex
            End If

            'Enter row name
            For i As Integer = 1 To .Rows.Count - 1
                ' Column 0 shows the row number, which is also the array index used when loading
                ' and saving.
                .Item(i, 0) = i
            Next

            .AutoSizeCols(15)
        End With
    End Sub

    Private Sub GridFill_gridLayers()

        gridLayers.Clear(ClearFlags.Content)
        Init_gridLayers()


        ' Only positive array values are written, so zero entries show as blank cells rather than
        ' 0.
        If cboLayerCalc.SelectedIndex = 0 Or cboLayerCalc.SelectedIndex = 1 Then
            If VH1(1) > 0 Then gridLayers.Item(1, 1) = VH1(1)
            If VPHI(1) > 0 Then gridLayers.Item(1, 2) = VPHI(1)
            If VKX(1) > 0 Then gridLayers.Item(1, 3) = VKX(1)
        Else
            ' Reads at most 20 layers from the arrays, however many rows the grid has.
            For i As Integer = 1 To Math.Min(20, gridLayers.Rows.Count - 1)
                If VH1(i) > 0 Then gridLayers.Item(i, 1) = VH1(i)
                If VPHI(i) > 0 Then gridLayers.Item(i, 2) = VPHI(i)
                If VKX(i) > 0 Then gridLayers.Item(i, 3) = VKX(i)
            Next
        End If
    End Sub

    'Save grid layers in global variables (VPHI, VKX, VH1) when changing tab
    Private Sub TabChange_gridLayers()
        ' Row i maps to index i of VH1, VPHI and VKX, the same 1-based mapping GridFill_gridLayers
        ' reads back.
        For i As Integer = 1 To gridLayers.Rows.Count() - 1
            ' A row is stored only when thickness, porosity and permeability are all positive.
            ' Partly filled rows keep whatever the arrays held before.
            If CDbl(gridLayers.Item(i, 1)) > 0 And CDbl(gridLayers.Item(i, 2)) > 0 And CDbl(gridLayers.Item(i, 3)) > 0 Then
                VH1(i) = Double.Parse(gridLayers.Item(i, 1))
                VPHI(i) = Double.Parse(gridLayers.Item(i, 2))
                VKX(i) = Double.Parse(gridLayers.Item(i, 3))
            End If
        Next
    End Sub

#End Region

    Private Sub gridLayers_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridLayers.Leave
        ' Saves edits whenever focus leaves the grid, so the arrays hold them before a combo
        ' change rebuilds the grid.
        TabChange_gridLayers()
    End Sub

    Private Sub cboLayers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLayers.SelectedIndexChanged
        Init_gridLayers()
        ' The rebuild clears every cell, so the rows show only what the arrays hold.
        GridFill_gridLayers()
    End Sub

    Private Sub cboLayerCalc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLayerCalc.SelectedIndexChanged
        ' txtDYKST is usable only in the single-row modes 0 and 1. The row count set here matches
        ' what Init_gridLayers sets again.
        If cboLayerCalc.SelectedIndex = 0 Or cboLayerCalc.SelectedIndex = 1 Then
            lblDYKST.Enabled = True
            txtDYKST.Enabled = True
            gridLayers.Rows.Count = 2
        Else
            lblDYKST.Enabled = False
            txtDYKST.Enabled = False
            gridLayers.Rows.Count = 2 + cboLayers.SelectedIndex
        End If
        Init_gridLayers()
        GridFill_gridLayers()

    End Sub

    Private Sub cboArea_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboArea.SelectedIndexChanged
        ' Converts only when there is text and the unit has really changed. A blank field still
        ' updates OldArea below.
        If txtArea.Text <> "" And OldArea <> cboArea.SelectedIndex Then
            If cboArea.SelectedIndex = 0 Then
                ' Each pair of indices uses one factor, multiplying one way and dividing the
                ' other, so switching back and forth returns the original value, apart from
                ' rounding.
                If OldArea = 1 Then
                    ' The number is parsed with the form's styles and curC settings, then written
                    ' back to the text box as its default string form.
                    txtArea.Text = Double.Parse(txtArea.Text, styles, curC) / acrestofeet2
                ElseIf OldArea = 2 Then
                    txtArea.Text = Double.Parse(txtArea.Text, styles, curC) * 0.00024710538146716484
                End If
            ElseIf cboArea.SelectedIndex = 1 Then
                If OldArea = 0 Then
                    txtArea.Text = Double.Parse(txtArea.Text, styles, curC) * acrestofeet2
                ElseIf OldArea = 2 Then
                    txtArea.Text = Double.Parse(txtArea.Text, styles, curC) * metre2tofeet2
                End If
            ElseIf cboArea.SelectedIndex = 2 Then
                If OldArea = 0 Then
                    txtArea.Text = Double.Parse(txtArea.Text, styles, curC) / 0.00024710538146716484
                ElseIf OldArea = 1 Then
                    txtArea.Text = Double.Parse(txtArea.Text, styles, curC) / metre2tofeet2
                End If
            End If
        End If
        ' Records the new index even when nothing was converted, so the next change converts from
        ' this unit.
        OldArea = cboArea.SelectedIndex
    End Sub

#End Region


End Class
