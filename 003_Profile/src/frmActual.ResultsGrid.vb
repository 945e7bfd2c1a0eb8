' Fills the C1FlexCalculate grid with calculated production results: one header row, then one row
' per point across 22 fixed columns. Each row i is read from the Calc arrays at index i, so those
' arrays must already be filled for indices 1 to NoPoints before this is called. Each value is
' written as formatted text.
Imports C1.Win.C1FlexGrid

Partial Public Class frmActual
    Inherits System.Windows.Forms.Form


#Region "Initialize Forms, Grids, Charts"

    ''' <summary>
    ''' The Calc arrays are read from index 1 up, so each needs at least NoPoints + 1 elements. A
    ''' NoPoints of 0 leaves only the header row.
    ''' </summary>
    Private Sub Grid_Calculate(ByVal NoPoints As Integer)
        With C1FlexCalculate
            ' Clear Grid
            .Clear(ClearFlags.All)
            ' Row 0 is the header row, so 3 points give 4 rows.
            .Rows.Count = NoPoints + 1
            .Cols.Count = 22
            ' The header row is doubled in height so captions split with vbCrLf show both lines.
            .Rows(0).Height = 2 * .Rows.DefaultSize
            .Cols(0).Caption = "Date"
            .Cols(1).Caption = "Producing" & vbCrLf & "Days"
            .Cols(2).Caption = "Oil Volume"
            .Cols(3).Caption = "Gas Volume"
            .Cols(4).Caption = "Water Volume"
            .Cols(5).Caption = "Cumulative" & vbCrLf & "Oil"
            .Cols(6).Caption = "Cumulative" & vbCrLf & "Gas"
            .Cols(7).Caption = "Cumulative" & vbCrLf & "Water"
            .Cols(8).Caption = "Cumulative" & vbCrLf & "Liquid"
            .Cols(9).Caption = "CD Oil rate"
            .Cols(10).Caption = "CD Gas rate"
            .Cols(11).Caption = "CD Water rate"
            .Cols(12).Caption = "CD Liquid rate"
            .Cols(13).Caption = "PD Oil rate"
            .Cols(14).Caption = "PD Gas rate"
            .Cols(15).Caption = "PD Water rate"
            .Cols(16).Caption = "PD Liquid rate"
            .Cols(17).Caption = "Offtake Rate"
            .Cols(18).Caption = "Cumulative" & vbCrLf & "Offtake"
            .Cols(19).Caption = "Watercut"
            .Cols(20).Caption = "GOR"
            .Cols(21).Caption = "CGR"
            For i = 1 To NoPoints
                ' Cells receive preformatted strings rather than numbers, with dates shown as
                ' month and year.
                .Item(i, 0) = Format(CalcDates(i), "MMM-yyyy")
                .Item(i, 1) = Format(CalcProdDays(i), "0.00")
                .Item(i, 2) = Format(CalcOilVolume(i), "0.00")
                .Item(i, 3) = Format(CalcGasVolume(i), "0.00")
                .Item(i, 4) = Format(CalcWaterVolume(i), "0.00")
                .Item(i, 5) = Format(CalcCumOilVolume(i), "#,##0.0")
                .Item(i, 6) = Format(CalcCumGasVolume(i), "#,##0.0")
                .Item(i, 7) = Format(CalcCumWaterVolume(i), "#,##0.0")
                .Item(i, 8) = Format(CalcCumLiquidVolume(i), "#,##0.0")
                .Item(i, 9) = Format(CalcCDOilRate(i), "#,##0.0")
                .Item(i, 10) = Format(CalcCDGasRate(i), "#,##0.0")
                .Item(i, 11) = Format(CalcCDWaterRate(i), "#,##0.0")
                .Item(i, 12) = Format(CalcCDLiquidRate(i), "#,##0.0")
                .Item(i, 13) = Format(CalcPDOilRate(i), "#,##0.0")
                .Item(i, 14) = Format(CalcPDGasRate(i), "#,##0.0")
                .Item(i, 15) = Format(CalcPDWaterRate(i), "#,##0.0")
                .Item(i, 16) = Format(CalcPDLiquidRate(i), "#,##0.0")
                ' The percent format multiplies by 100, so 0.0125 shows as 1.2500%.
                .Item(i, 17) = Format(CalcOfftakeRate(i), "0.0000%")
                .Item(i, 18) = Format(CalcCumOfftake(i), "0.0000%")
                .Item(i, 19) = Format(CalcWatercut(i), "0.000000")
                .Item(i, 20) = Format(CalcGOR(i), "0.000")
                .Item(i, 21) = Format(CalcCGR(i), "0.000")
            Next
            ' Headers are centred and data is right-aligned, then the date column is reset to
            ' centred below.
            For i = 0 To .Cols.Count - 1
                .Cols(i).TextAlignFixed = TextAlignEnum.CenterCenter
                .Cols(i).TextAlign = TextAlignEnum.RightCenter
            Next
            .Cols(0).TextAlign = TextAlignEnum.CenterCenter
            .Visible = True
        End With
    End Sub

#End Region

End Class
