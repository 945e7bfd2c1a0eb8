' Sets up and fills three prediction grids (mid, low and high cases) with dated rates, watercut,
' water oil ratio and cumulative volumes, labelled in the unit set held in AppUnits.
' Grid_Prediction first calls InitGrid_Prediction, which cuts each grid back to one header row of
' nine captioned columns. Then, for each case whose Calc_ flag is set, it adds one row per report
' point, read from the shared ReportDates and Report arrays. Changing the unit combo box updates
' AppUnits, reruns the calculation through btnCalculate_Click, stores the choice in settings and
' calls ChangeUnits, but only once history points exist.
Imports System.Math

Partial Friend Class frmLogWOR
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    '================================================================================
    ' Application unit
    '================================================================================

    '================================================================================
    ' Variables
    '================================================================================


    Private Sub InitGrid_Prediction()
        ' This subroutine sets the number of rows and columns based 
        ' on the current application unit set

        '-------------------------------------------------------------
        ' gridMidPrediction
        '-------------------------------------------------------------
        With Me.gridMidPrediction
            ' Clearing with ClearFlags.All drops data, styles and captions, so each call rebuilds
            ' the grid from nothing. Without it, rows from an earlier run with more report points
            ' would stay on screen.
            .Clear(C1.Win.C1FlexGrid.ClearFlags.All)
            ' The column layout is shared by all three grids: 0 is the date, 1 to 3 are rates, 4
            ' is watercut, 5 is water oil ratio and 6 to 8 are cumulatives in millions.
            ' Grid_Prediction writes into these same indices.
            .Cols.Count = 9 'Set no of columns
            ' Only the header row is left here. Grid_Prediction sets the final row count once a
            ' case has been calculated.
            .Rows.Count = 1 'Set no of rows
            ' Three default row heights fit the cumulative captions, which span three lines
            ' through vbNewLine.
            .Rows(0).Height = 3 * .Rows.DefaultSize
            .Cols(0).Caption = "Date"
            ' AppUnits is compared as an exact string, so any value other than "Oilfield" or
            ' "Metric" leaves columns 1 to 3 and 6 to 8 without captions.
            If AppUnits = "Oilfield" Then
                .Cols(1).Caption = "Oil Rate" & vbNewLine & "[bbls/d]"
                .Cols(2).Caption = "Water Rate" & vbNewLine & "[bbls/d]"
                .Cols(3).Caption = "Liquid Rate" & vbNewLine & "[bbls/d]"
                .Cols(6).Caption = "Cumulative" & vbNewLine & "Oil" & vbNewLine & "[MMbbls]"
                .Cols(7).Caption = "Cumulative" & vbNewLine & "Water" & vbNewLine & "[MMbbls]"
                .Cols(8).Caption = "Cumulative" & vbNewLine & "Liquid" & vbNewLine & "[MMbbls]"
            ElseIf AppUnits = "Metric" Then
                .Cols(1).Caption = "Oil Rate" & vbNewLine & "[m³/d]"
                .Cols(2).Caption = "Water Rate" & vbNewLine & "[m³/d]"
                .Cols(3).Caption = "Liquid Rate" & vbNewLine & "[m³/d]"
                .Cols(6).Caption = "Cumulative" & vbNewLine & "Oil" & vbNewLine & "[MMm³]"
                .Cols(7).Caption = "Cumulative" & vbNewLine & "Water" & vbNewLine & "[MMm³]"
                .Cols(8).Caption = "Cumulative" & vbNewLine & "Liquid" & vbNewLine & "[MMm³]"
            End If
            ' Watercut and water oil ratio carry no volume unit, so their captions are set outside
            ' the unit branch.
            .Cols(4).Caption = "Watercut" & vbNewLine & "[fraction]"
            .Cols(5).Caption = "Water Oil Ratio"
        End With

        '-------------------------------------------------------------
        ' gridLowPrediction
        '-------------------------------------------------------------
        With Me.gridLowPrediction
            ' The layout matches the mid grid, so the three cases can be compared column by
            ' column.
            .Clear(C1.Win.C1FlexGrid.ClearFlags.All)
            .Cols.Count = 9
            .Rows.Count = 1
            .Rows(0).Height = 3 * .Rows.DefaultSize
            .Cols(0).Caption = "Date"
            If AppUnits = "Oilfield" Then
                .Cols(1).Caption = "Oil Rate" & vbNewLine & "[bbls/d]"
                .Cols(2).Caption = "Water Rate" & vbNewLine & "[bbls/d]"
                .Cols(3).Caption = "Liquid Rate" & vbNewLine & "[bbls/d]"
                .Cols(6).Caption = "Cumulative" & vbNewLine & "Oil" & vbNewLine & "[MMbbls]"
                .Cols(7).Caption = "Cumulative" & vbNewLine & "Water" & vbNewLine & "[MMbbls]"
                .Cols(8).Caption = "Cumulative" & vbNewLine & "Liquid" & vbNewLine & "[MMbbls]"
            ElseIf AppUnits = "Metric" Then
                .Cols(1).Caption = "Oil Rate" & vbNewLine & "[m³/d]"
                .Cols(2).Caption = "Water Rate" & vbNewLine & "[m³/d]"
                .Cols(3).Caption = "Liquid Rate" & vbNewLine & "[m³/d]"
                .Cols(6).Caption = "Cumulative" & vbNewLine & "Oil" & vbNewLine & "[MMm³]"
                .Cols(7).Caption = "Cumulative" & vbNewLine & "Water" & vbNewLine & "[MMm³]"
                .Cols(8).Caption = "Cumulative" & vbNewLine & "Liquid" & vbNewLine & "[MMm³]"
            End If
            .Cols(4).Caption = "Watercut" & vbNewLine & "[fraction]"
            .Cols(5).Caption = "Water Oil Ratio"
        End With

        '-------------------------------------------------------------
        ' gridHighPrediction
        '-------------------------------------------------------------
        With Me.gridHighPrediction
            ' The high grid gets the same nine columns and captions as the other two.
            .Clear(C1.Win.C1FlexGrid.ClearFlags.All)
            .Cols.Count = 9
            .Rows.Count = 1
            .Rows(0).Height = 3 * .Rows.DefaultSize
            .Cols(0).Caption = "Date"
            If AppUnits = "Oilfield" Then
                .Cols(1).Caption = "Oil Rate" & vbNewLine & "[bbls/d]"
                .Cols(2).Caption = "Water Rate" & vbNewLine & "[bbls/d]"
                .Cols(3).Caption = "Liquid Rate" & vbNewLine & "[bbls/d]"
                .Cols(6).Caption = "Cumulative" & vbNewLine & "Oil" & vbNewLine & "[MMbbls]"
                .Cols(7).Caption = "Cumulative" & vbNewLine & "Water" & vbNewLine & "[MMbbls]"
                .Cols(8).Caption = "Cumulative" & vbNewLine & "Liquid" & vbNewLine & "[MMbbls]"
            ElseIf AppUnits = "Metric" Then
                .Cols(1).Caption = "Oil Rate" & vbNewLine & "[m³/d]"
                .Cols(2).Caption = "Water Rate" & vbNewLine & "[m³/d]"
                .Cols(3).Caption = "Liquid Rate" & vbNewLine & "[m³/d]"
                .Cols(6).Caption = "Cumulative" & vbNewLine & "Oil" & vbNewLine & "[MMm³]"
                .Cols(7).Caption = "Cumulative" & vbNewLine & "Water" & vbNewLine & "[MMm³]"
                .Cols(8).Caption = "Cumulative" & vbNewLine & "Liquid" & vbNewLine & "[MMm³]"
            End If
            .Cols(4).Caption = "Watercut" & vbNewLine & "[fraction]"
            .Cols(5).Caption = "Water Oil Ratio"
        End With
    End Sub

    '================================================================================
    ' Grid_Prediction
    '
    ' This subroutine fills the grid with the report values
    '
    '================================================================================
    Private Sub Grid_Prediction(ByVal ReportFrequency As Integer, ByVal gridReportPoints As Integer)
        ' One counter serves the row loops and the column formatting loops of all three grids.
        Dim I As Integer

        ' Initialize Grid
        InitGrid_Prediction()

        '-------------------------------------------------------------
        ' gridMidPrediction
        '-------------------------------------------------------------
        With Me.gridMidPrediction
            ' Calc_MID gates only the filling; the column sizing and visibility below run either
            ' way.
            If Calc_MID Then
                .Rows.Count = gridReportPoints + 1
                For I = 1 To gridReportPoints
                    ' A ReportFrequency below 2 gives an abbreviated month and a four-digit year.
                    ' A value above 2 matches neither branch and leaves the date cell empty.
                    If ReportFrequency < 2 Then ' Monthly/Quarterly
                        gridMidPrediction(I, 0) = ReportDates(I).ToString("MMM-yyyy")
                    ElseIf ReportFrequency = 2 Then ' Yearly
                        gridMidPrediction(I, 0) = ReportDates(I).ToString("yyyy")
                    End If
                    gridMidPrediction(I, 1) = Format$(ReportMid_OilRate(I), "F2")
                    gridMidPrediction(I, 2) = Format$(ReportMid_WaterRate(I), "F2")
                    ' Liquid rate is not stored but summed here: 120.5 oil and 79.5 water give
                    ' "200.00".
                    gridMidPrediction(I, 3) = Format$(ReportMid_OilRate(I) + ReportMid_WaterRate(I), "F2")
                    ' Watercut is shown to six decimals and water oil ratio, on the next line, to
                    ' four.
                    gridMidPrediction(I, 4) = Format$(ReportMid_fw(I), "F6")
                    gridMidPrediction(I, 5) = Format$(ReportMid_WOR(I), "F4")
                    ' Cumulatives are divided by 1,000,000 to match the MM captions: 2,345,678
                    ' becomes "2.3457" after F4 rounding.
                    gridMidPrediction(I, 6) = Format$((ReportMid_OilCum(I) / 1000000.0), "F4")
                    gridMidPrediction(I, 7) = Format$((ReportMid_WaterCum(I) / 1000000.0), "F4")
                    ' Liquid cumulative is the sum of the oil and water cumulatives, taken before
                    ' scaling.
                    gridMidPrediction(I, 8) = Format$((ReportMid_OilCum(I) + ReportMid_WaterCum(I)) / 1000000.0, "F4")
                Next I
            End If
            For I = 0 To .Cols.Count - 1
                ' A width of -1 sets each column back to the grid's default column width.
                .Cols(I).Width = -1
                ' TextAlignFixed applies to the fixed header cells, so the multi-line captions are
                ' centred.
                .Cols(I).TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
            Next I
            ' The grid is made visible even when its case was not calculated, so an uncalculated
            ' case shows as a header-only grid.
            .Visible = True
        End With

        '-------------------------------------------------------------
        ' gridLowPrediction
        '-------------------------------------------------------------
        With Me.gridLowPrediction
            ' The low case follows the same steps as the mid case, gated by Calc_LOW and read from
            ' the ReportLow arrays.
            If Calc_LOW Then
                .Rows.Count = gridReportPoints + 1
                For I = 1 To gridReportPoints
                    If ReportFrequency < 2 Then ' Monthly/Quarterly
                        gridLowPrediction(I, 0) = ReportDates(I).ToString("MMM-yyyy")
                    ElseIf ReportFrequency = 2 Then ' Yearly
                        gridLowPrediction(I, 0) = ReportDates(I).ToString("yyyy")
                    End If
                    gridLowPrediction(I, 1) = Format$(ReportLow_OilRate(I), "F2")
                    gridLowPrediction(I, 2) = Format$(ReportLow_WaterRate(I), "F2")
                    gridLowPrediction(I, 3) = Format$(ReportLow_OilRate(I) + ReportLow_WaterRate(I), "F2")
                    gridLowPrediction(I, 4) = Format$(ReportLow_fw(I), "F6")
                    gridLowPrediction(I, 5) = Format$(ReportLow_WOR(I), "F4")
                    gridLowPrediction(I, 6) = Format$((ReportLow_OilCum(I) / 1000000.0), "F4")
                    gridLowPrediction(I, 7) = Format$((ReportLow_WaterCum(I) / 1000000.0), "F4")
                    ' The low liquid cumulative is summed and scaled the same way as in the mid
                    ' grid.
                    gridLowPrediction(I, 8) = Format$((ReportLow_OilCum(I) + ReportLow_WaterCum(I)) / 1000000.0, "F4")
                Next I
            End If
            For I = 0 To .Cols.Count - 1
                .Cols(I).Width = -1
                .Cols(I).TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
            Next I
            .Visible = True
        End With

        '-------------------------------------------------------------
        ' gridHighPrediction
        '-------------------------------------------------------------
        With Me.gridHighPrediction
            ' The high case is gated by Calc_HIGH and read from the ReportHigh arrays, with the
            ' same formats.
            If Calc_HIGH Then
                .Rows.Count = gridReportPoints + 1
                For I = 1 To gridReportPoints
                    If ReportFrequency < 2 Then ' Monthly/Quarterly
                        gridHighPrediction(I, 0) = ReportDates(I).ToString("MMM-yyyy")
                    ElseIf ReportFrequency = 2 Then ' Yearly
                        gridHighPrediction(I, 0) = ReportDates(I).ToString("yyyy")
                    End If
                    gridHighPrediction(I, 1) = Format$(ReportHigh_OilRate(I), "F2")
                    gridHighPrediction(I, 2) = Format$(ReportHigh_WaterRate(I), "F2")
                    gridHighPrediction(I, 3) = Format$(ReportHigh_OilRate(I) + ReportHigh_WaterRate(I), "F2")
                    gridHighPrediction(I, 4) = Format$(ReportHigh_fw(I), "F6")
                    gridHighPrediction(I, 5) = Format$(ReportHigh_WOR(I), "F4")
                    gridHighPrediction(I, 6) = Format$((ReportHigh_OilCum(I) / 1000000.0), "F4")
                    gridHighPrediction(I, 7) = Format$((ReportHigh_WaterCum(I) / 1000000.0), "F4")
                    gridHighPrediction(I, 8) = Format$((ReportHigh_OilCum(I) + ReportHigh_WaterCum(I)) / 1000000.0, "F4")
                Next I
            End If
            ' Sizing and alignment run here whether or not the high case was filled.
            For I = 0 To .Cols.Count - 1
                .Cols(I).Width = -1
                .Cols(I).TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
            Next I
            .Visible = True
        End With
    End Sub

    '================================================================================
    ' cboAppUnits_SelectedIndexChanged
    ' This subroutine changes the application unit and recalculates
    '================================================================================
    Private Sub cboAppUnits_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAppUnits.SelectedIndexChanged
        ' Without history points the selection change does nothing: AppUnits, the stored setting
        ' and the labels stay as they were, though the combo box shows the new choice.
        If NoHistoryPoints > 0 Then
            ' Index 0 maps to Oilfield and 1 to Metric; any other index keeps the current AppUnits
            ' but still triggers the recalculation below.
            If cboAppUnits.SelectedIndex = 0 Then
                AppUnits = "Oilfield"
            ElseIf cboAppUnits.SelectedIndex = 1 Then
                AppUnits = "Metric"
            End If
            ' Recalculation runs with AppUnits already updated, before the setting is stored and
            ' ChangeUnits is called. Passing btnCalculate as the sender makes it look like a
            ' button click.
            btnCalculate_Click(btnCalculate, New System.EventArgs)
            ' The chosen unit string is written to My.Settings.AppUnits.
            My.Settings.AppUnits = AppUnits
            ' ChangeUnits receives the new unit string last, after the grids have been rebuilt by
            ' the recalculation.
            ChangeUnits(AppUnits)
        End If
    End Sub

End Class
