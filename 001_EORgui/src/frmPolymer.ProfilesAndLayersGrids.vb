' Fills and reads back the polymer form's profile and layer grids, builds the prediction chart's
' tooltip, and converts the area text box when its unit changes. Profile rows come from either the
' raw period arrays (time in years) or the Report arrays (calendar dates), read 1-based so that
' array index i lands on grid row i below header row 0. The layer grid's row count follows
' cboLayerCalc and cboLayers; positive PAYL/PHIL/PERML/SWIL values are shown in it, and leaving
' the grid writes complete rows back. OldArea records the previous area unit, so every conversion
' runs from it to the newly selected one.
Imports System.Globalization

Partial Friend Class frmPolymer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Chart point indices start at 0 but the data arrays start at 1, so each lookup below uses
    ''' PointIndex + 1. When NumCalcPoints is 0, or the hit is not a data point of the "Rate"
    ''' series, e.Text is left as it came in.
    ''' </summary>
    Private Sub chartPrediction_GetToolTipText(ByVal sender As Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ToolTipEventArgs) Handles chartPrediction.GetToolTipText

        Select Case e.HitTestResult.ChartElementType
            Case DataVisualization.Charting.ChartElementType.DataPoint
                Dim i As Integer = 1
                Dim Result As DataVisualization.Charting.HitTestResult
                ' The hit test is run again at the mouse position to get the series and point
                ' index, which the event's element-type check alone does not supply.
                Result = ChartPrediction.HitTest(e.X, e.Y)
                If Result.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint Then
                    ' A dated Rate series (the report chart) reads the Report arrays, which are
                    ' keyed by calendar date. The raw chart reads the raw arrays against time in
                    ' years. Only the "Rate" series gets a tooltip.
                    If Result.Series.Name = "Rate" And Result.Series.XValueType = DataVisualization.Charting.ChartValueType.Date Then
                        If NumCalcPeriods > 0 Then
                            Dim tt As String
                            ' For example, the chart's first point (PointIndex 0) reads
                            ' ReportDates(1), ReportOilRate(1) and so on.
                            tt = "Date : " & Format(ReportDates(Result.PointIndex + 1), "dd-MMM-yyyy") & vbNewLine
                            tt = tt & "Oil Rate: " & Format(ReportOilRate(Result.PointIndex + 1), "N1") & vbNewLine
                            tt = tt & "Gas Rate : " & Format(ReportGasRate(Result.PointIndex + 1), "N1") & vbNewLine
                            tt = tt & "Water Rate : " & Format(ReportWaterRate(Result.PointIndex + 1), "N1") & vbNewLine
                            tt = tt & "Water Injection Rate : " & Format(ReportWIRate(Result.PointIndex + 1), "N1") & vbNewLine
                            tt = tt & "Polymer Injection Rate : " & Format(ReportPolyRate(Result.PointIndex + 1), "N1") & vbNewLine & vbNewLine

                            tt = tt & "Cumulative Oil : " & Format(ReportOilCum(Result.PointIndex + 1), "N2") & vbNewLine
                            tt = tt & "Cumulative Gas : " & Format(ReportGasCum(Result.PointIndex + 1), "N2") & vbNewLine
                            tt = tt & "Cumulative Water : " & Format(ReportWaterCum(Result.PointIndex + 1), "N2") & vbNewLine
                            tt = tt & "Cumulative Water Injection : " & Format(ReportWICum(Result.PointIndex + 1), "N2") & vbNewLine
                            tt = tt & "Cumulative Polymer Injection : " & Format(ReportPolyCum(Result.PointIndex + 1), "N2") & vbNewLine & vbNewLine

                            tt = tt & "Oil Recovery Factor: " & Format(ReportOilRec(Result.PointIndex + 1), "N4") & vbNewLine
                            tt = tt & "Water-Oil Ratio : " & Format(ReportWOR(Result.PointIndex + 1), "N2") & vbNewLine
                            ' Watercut is derived from WOR as 1 / (1 + 1/WOR), which equals WOR /
                            ' (1 + WOR); a WOR of 3 gives 1 / (1 + 0.333…) = 0.75.
                            tt = tt & "Watercut : " & Format(1 / (1 + 1 / ReportWOR(Result.PointIndex + 1)), "N4")

                            e.Text = tt
                        End If
                    ElseIf Result.Series.Name = "Rate" And Result.Series.XValueType <> DataVisualization.Charting.ChartValueType.Date Then
                        If NumCalcPeriods > 0 Then
                            Dim tt As String
                            ' The non-date Rate series reads the raw arrays, so the first line
                            ' shows time in years instead of a date.
                            tt = "Time (years) : " & Format(TimeYRS(Result.PointIndex + 1), "N2") & vbNewLine
                            tt = tt & "Oil Rate: " & Format(OilRate(Result.PointIndex + 1), "N1") & vbNewLine
                            tt = tt & "Gas Rate : " & Format(GasRate(Result.PointIndex + 1), "N1") & vbNewLine
                            tt = tt & "Water Rate : " & Format(WaterRate(Result.PointIndex + 1), "N1") & vbNewLine
                            tt = tt & "Water Injection Rate : " & Format(WIRate(Result.PointIndex + 1), "N1") & vbNewLine
                            tt = tt & "Polymer Injection Rate : " & Format(PolyRate(Result.PointIndex + 1), "N1") & vbNewLine & vbNewLine

                            tt = tt & "Cumulative Oil : " & Format(CumOil(Result.PointIndex + 1), "N2") & vbNewLine
                            tt = tt & "Cumulative Gas : " & Format(CumGas(Result.PointIndex + 1), "N2") & vbNewLine
                            tt = tt & "Cumulative Water : " & Format(CumWater(Result.PointIndex + 1), "N2") & vbNewLine
                            tt = tt & "Cumulative Water Injection : " & Format(CumWI(Result.PointIndex + 1), "N2") & vbNewLine
                            tt = tt & "Cumulative Polymer Injection : " & Format(CumPoly(Result.PointIndex + 1), "N2") & vbNewLine & vbNewLine

                            tt = tt & "Oil Recovery Factor: " & Format(OilRec(Result.PointIndex + 1), "N4") & vbNewLine
                            tt = tt & "Water-Oil Ratio : " & Format(WOR(Result.PointIndex + 1), "N2") & vbNewLine
                            tt = tt & "Watercut : " & Format(1 / (1 + 1 / WOR(Result.PointIndex + 1)), "N4")

                            e.Text = tt
                        End If
                    End If
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Rebuilds the profile grid's layout from scratch; ClearFlags.All also drops earlier captions
    ''' and formats, so both fill methods call this before writing values.
    ''' </summary>
    Private Sub Init_gridProfiles(ByVal CalcFrequency)
        With gridProfiles
            .Clear(C1.Win.C1FlexGrid.ClearFlags.All)
            ' The header row is made three rows tall to give the long unit-bearing captions room.
            .Rows(0).Height = 3 * .Rows.DefaultSize

            ' Column 0 is left untouched, and the fill methods write columns 1 to 16.
            .Cols.Count = 17

            ' CalcFrequency 3 shows time in years; 2 shows dates as years only; any other value
            ' shows month and year.
            If CalcFrequency = 3 Then
                .Cols(1).Caption = "Time [Years]"
                .Cols(1).Format = "N2"
            Else
                .Cols(1).Caption = "Date"
                If CalcFrequency = 2 Then
                    .Cols(1).Format = "yyyy"
                Else
                    .Cols(1).Format = "MMM-yyyy"
                End If
            End If

            .Cols(2).Caption = "Total Pore Volume [Fraction]"
            .Cols(3).Caption = "Oil Rate [bbl/d]"
            .Cols(4).Caption = "Gas Rate [Mscf/d]"
            .Cols(5).Caption = "Water Rate [bbl/d]"
            .Cols(6).Caption = "Cumulative Oil [Mbbl]"
            .Cols(7).Caption = "Cumulative Gas [MMscf]"
            .Cols(8).Caption = "Cumulative Water [Mbbl]"
            .Cols(9).Caption = "Oil RF [Fraction of OIP at Start]"
            .Cols(10).Caption = "WOR"
            .Cols(11).Caption = "Watercut"
            .Cols(12).Caption = "Water Injection Rate [bbl/d]"
            .Cols(13).Caption = "Polymer Injection Rate [lb/d]"
            .Cols(14).Caption = "Injectivity Index [bbl/d/psi]"
            .Cols(15).Caption = "Cumulative Water Inj. [Mbbl]"
            .Cols(16).Caption = "Cumulative Polymer Inj. [Mlb]"
            ' Every data column is set to N2 first, and the three F4 columns are overridden after
            ' the loop; moving those lines above the loop would let it reset them to N2.
            For i As Integer = 2 To .Cols.Count - 1
                .Cols(i).TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
                .Cols(i).Format = "N2"
            Next

            .Cols(9).Format = "F4"
            .Cols(11).Format = "F4"
            .Cols(14).Format = "F4"
        End With

    End Sub
    ''' <summary>
    ''' Loads the raw per-period arrays into rows 1..NoCalcPoints, with TimeYRS in the first column.
    ''' </summary>
    Private Sub GridFill_gridProfiles(ByVal CalcFrequency, ByVal NoCalcPoints)
        gridProfiles.Clear(C1.Win.C1FlexGrid.ClearFlags.Content)

        Call Init_gridProfiles(CalcFrequency)

        ' One extra row holds the header, so 0 points leaves only the header row.
        gridProfiles.Rows.Count = NoCalcPoints + 1
        For i As Integer = 1 To NoCalcPoints
            gridProfiles(i, 1) = TimeYRS(i)
            gridProfiles(i, 2) = TPV(i)
            gridProfiles(i, 3) = OilRate(i)
            gridProfiles(i, 4) = GasRate(i)
            gridProfiles(i, 5) = WaterRate(i)
            gridProfiles(i, 6) = CumOil(i)
            gridProfiles(i, 7) = CumGas(i)
            gridProfiles(i, 8) = CumWater(i)
            gridProfiles(i, 9) = OilRec(i)
            gridProfiles(i, 10) = WOR(i)
            ' Watercut is computed from WOR with the same formula as the tooltip, so the grid and
            ' the tooltip agree.
            gridProfiles(i, 11) = 1 / (1 + 1 / WOR(i))
            gridProfiles(i, 12) = WIRate(i)
            gridProfiles(i, 13) = PolyRate(i)
            gridProfiles(i, 14) = InjPI(i)
            gridProfiles(i, 15) = CumWI(i)
            gridProfiles(i, 16) = CumPoly(i)
        Next

    End Sub
    ''' <summary>
    ''' Same layout as GridFill_gridProfiles but fed from the Report arrays, with ReportDates in
    ''' column 1.
    ''' </summary>
    Private Sub GridFill_gridProfiles2(ByVal CalcFrequency, ByVal NoPoints)
        gridProfiles.Clear(C1.Win.C1FlexGrid.ClearFlags.Content)

        Call Init_gridProfiles(CalcFrequency)

        gridProfiles.Rows.Count = NoPoints + 1
        For i As Integer = 1 To NoPoints
            gridProfiles(i, 1) = ReportDates(i)
            gridProfiles(i, 2) = ReportTPV(i)
            gridProfiles(i, 3) = ReportOilRate(i)
            gridProfiles(i, 4) = ReportGasRate(i)
            gridProfiles(i, 5) = ReportWaterRate(i)
            gridProfiles(i, 6) = ReportOilCum(i)
            gridProfiles(i, 7) = ReportGasCum(i)
            gridProfiles(i, 8) = ReportWaterCum(i)
            gridProfiles(i, 9) = ReportOilRec(i)
            gridProfiles(i, 10) = ReportWOR(i)
            gridProfiles(i, 11) = 1 / (1 + 1 / ReportWOR(i))
            gridProfiles(i, 12) = ReportWIRate(i)
            gridProfiles(i, 13) = ReportPolyRate(i)
            gridProfiles(i, 14) = ReportInjPI(i)
            gridProfiles(i, 15) = ReportWICum(i)
            gridProfiles(i, 16) = ReportPolyCum(i)
        Next

    End Sub
    ''' <summary>
    ''' Resets the layer grid and sizes it to the chosen layer mode. Calc modes 0 and 1 use one
    ''' layer row; other modes use cboLayers.SelectedIndex + 1 layer rows, so SelectedIndex 4 gives
    ''' Rows.Count 6 and layers 1 to 5.
    ''' </summary>
    Private Sub Init_gridLayers()
        With gridLayers
            .Clear(C1.Win.C1FlexGrid.ClearFlags.All)
            .Rows(0).Height = 3 * .Rows.DefaultSize

            .Cols(1).Caption = "Layer Number"
            .Cols(2).Caption = "Thickness [ft]"
            .Cols(3).Caption = "Porosity [fraction]"
            .Cols(4).Caption = "Permeability [mD]"
            .Cols(5).Caption = "Sw at Start of Flood [fraction]"

            ' This loop starts at 0, so the fixed first column is centred as well.
            For i As Integer = 0 To .Cols.Count - 1
                .Cols(i).TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
            Next

            If cboLayerCalc.SelectedIndex = 0 Or cboLayerCalc.SelectedIndex = 1 Then
                .Rows.Count = 2
            Else
                .Rows.Count = 2 + cboLayers.SelectedIndex
            End If

            ' Column 1 carries the layer number, equal to the row index.
            For i As Integer = 1 To .Rows.Count - 1
                .Item(i, 1) = i
            Next

        End With

    End Sub
    ''' <summary>
    ''' Copies stored layer properties into the grid, skipping values that are not above 0 so those
    ''' cells stay blank.
    ''' </summary>
    Private Sub GridFill_gridLayers()
        gridLayers.Clear(C1.Win.C1FlexGrid.ClearFlags.Content)
        Call Init_gridLayers()
        ' Single-layer modes read only index 1 of each array.
        If cboLayerCalc.SelectedIndex = 0 Or cboLayerCalc.SelectedIndex = 1 Then
            If PAYL(1) > 0 Then gridLayers(1, 2) = PAYL(1)
            If PHIL(1) > 0 Then gridLayers(1, 3) = PHIL(1)
            If PERML(1) > 0 Then gridLayers(1, 4) = PERML(1)
            If SWIL(1) > 0 Then gridLayers(1, 5) = SWIL(1)
        Else
            ' The upper bound is capped at 10 whatever the row count; for 5 layers (6 rows) it
            ' runs 1 to 5.
            For i As Integer = 1 To Math.Min(10, gridLayers.Rows.Count - 1)
                If PAYL(i) > 0 Then gridLayers(i, 2) = PAYL(i)
                If PHIL(i) > 0 Then gridLayers(i, 3) = PHIL(i)
                If PERML(i) > 0 Then gridLayers(i, 4) = PERML(i)
                If SWIL(i) > 0 Then gridLayers(i, 5) = SWIL(i)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Commits a layer row to the arrays only when all four property cells are above 0; an empty
    ''' cell converts to 0 through CDbl, so a partly filled row leaves that layer's stored values as
    ''' they were.
    ''' </summary>
    Private Sub TabChange_gridLayers()
        For i As Integer = 1 To gridLayers.Rows.Count - 1
            If CDbl(gridLayers(i, 2)) > 0 And CDbl(gridLayers(i, 3)) > 0 And CDbl(gridLayers(i, 4)) > 0 And CDbl(gridLayers(i, 5)) > 0 Then
                PAYL(i) = Double.Parse(gridLayers(i, 2))
                PHIL(i) = Double.Parse(gridLayers(i, 3))
                PERML(i) = Double.Parse(gridLayers(i, 4))
                SWIL(i) = Double.Parse(gridLayers(i, 5))
            End If
        Next
    End Sub
    ''' <summary>
    ''' Edits are stored when focus leaves the grid, so arrays only reflect a row once it is
    ''' complete.
    ''' </summary>
    Private Sub gridLayers_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridLayers.Leave
        Call TabChange_gridLayers()
    End Sub
    ''' <summary>
    ''' A new layer count resizes the grid and shows the stored values for the layers that remain.
    ''' </summary>
    Private Sub cboLayers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLayers.SelectedIndexChanged
        Call Init_gridLayers()
        Call GridFill_gridLayers()
    End Sub
    ''' <summary>
    ''' Modes 0 and 1 use the VDP box with a single grid row; other modes disable VDP and take
    ''' properties per layer from the grid.
    ''' </summary>
    Private Sub cboLayerCalc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLayerCalc.SelectedIndexChanged
        If cboLayerCalc.SelectedIndex = 0 Or cboLayerCalc.SelectedIndex = 1 Then
            lblVDP.Enabled = True
            txtVDP.Enabled = True
            gridLayers.Rows.Count = 2
        Else
            lblVDP.Enabled = False
            txtVDP.Enabled = False
            gridLayers.Rows.Count = 2 + cboLayers.SelectedIndex
        End If
        Call Init_gridLayers()
        Call GridFill_gridLayers()
    End Sub
    ''' <summary>
    ''' Converts the area value from the unit at index OldArea to the newly selected index. Each
    ''' pair of directions uses one factor, multiplying one way and dividing the other, so switching
    ''' away and back returns the first value up to rounding.
    ''' </summary>
    Private Sub cboArea_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboArea.SelectedIndexChanged
        ' An empty box or reselecting the same unit skips conversion, yet OldArea below is still
        ' updated.
        If txtArea.Text <> "" And OldArea <> cboArea.SelectedIndex Then
            If cboArea.SelectedIndex = 0 Then
                If OldArea = 1 Then
                    ' Index 1 to 0 divides by acrestofeet2, the reverse of the 0 to 1 step that
                    ' multiplies by it.
                    txtArea.Text = Double.Parse(txtArea.Text, styles, curC) / acrestofeet2
                ElseIf OldArea = 2 Then
                    txtArea.Text = Double.Parse(txtArea.Text, styles, curC) * 0.00024710538146716484
                End If
            ElseIf cboArea.SelectedIndex = 1 Then
                If OldArea = 0 Then
                    txtArea.Text = Double.Parse(txtArea.Text, styles, curC) * acrestofeet2
                ElseIf OldArea = 2 Then
                    ' Index 2 to 1 multiplies by metre2tofeet2; the 1 to 2 step divides by the
                    ' same factor.
                    txtArea.Text = Double.Parse(txtArea.Text, styles, curC) * metre2tofeet2
                End If
            ElseIf cboArea.SelectedIndex = 2 Then
                If OldArea = 0 Then
                    ' Index 0 to 2 divides by the same constant that the 2 to 0 step multiplies
                    ' by.
                    txtArea.Text = Double.Parse(txtArea.Text, styles, curC) / 0.00024710538146716484
                ElseIf OldArea = 1 Then
                    txtArea.Text = Double.Parse(txtArea.Text, styles, curC) / metre2tofeet2
                End If
            End If
        End If
        ' OldArea moves on every change, so the next conversion starts from the unit the text
        ' was typed in.
        OldArea = cboArea.SelectedIndex
    End Sub
End Class
