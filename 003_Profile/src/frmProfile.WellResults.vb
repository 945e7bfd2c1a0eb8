' Fills the profile form's two results grids from the rpt_ arrays, then passes the same number of
' report points to the chart. GridGraph_Wells first writes gridField with one row per report
' point. Each row holds well counts, workover text, rates, cumulatives and a watercut or water-gas
' ratio, and the column captions are relabelled for the unit system and field type. It then
' rebuilds gridWells from scratch with a date column, field and wells rate columns, and one column
' per well schedule. ReportPoints, NoSched, the rpt_ arrays and the unit and type settings must
' already hold the current run before the call.
Option Explicit On
Imports C1.Win.C1FlexGrid
Imports System.Security.AccessControl


Partial Public Class frmProfile

    Inherits C1.Win.C1Ribbon.C1RibbonForm
#Region " Declarations "


#End Region


#Region " Grids and Results "

    ''' <summary>
    ''' Must run after the rpt_ arrays are filled, because every cell is read from them. rpt_Dates
    ''' is read from index 0, while every other rpt_ array is read from index 1.
    ''' </summary>
    Private Sub GridGraph_Wells()

        With Me.gridField

            ' Clears only cell contents, so the existing columns and their names stay in place.
            ' The lookups by name below, such as Cols("OilProduction"), depend on this.
            .Clear(ClearFlags.Content)
            ' Row 0 is the caption row, and each report point gets one data row after it.
            .Rows.Count = ReportPoints + 1

            ' Triple height makes room for the three-line captions, which are joined with vbCrLf.
            .Rows(0).Height = 3 * .Rows.DefaultSize

            ' Gives columns 4 through 22 inclusive a numeric format with DecimalPlaces digits, for
            ' example "N2" when DecimalPlaces is 2.
            Dim col As Integer = 4
            Do Until col > 22
                .Cols(col).Format = "N" & DecimalPlaces
                col = col + 1
            Loop

            ' Column 12 receives the watercut or water-gas ratio below, and it is overridden to
            ' four decimals whatever DecimalPlaces is.
            .Cols(12).Format = "N4"

            For row As Integer = 1 To ReportPoints

                ' Monthly and Semi-Annual profiles show month and year, because one year can hold
                ' several rows; any other frequency shows the year only.
                If ProfileFrequency = "Monthly" Or ProfileFrequency = "Semi-Annual" Then
                    gridField(row, 0) = Format(rpt_Dates(row - 1), "MMM-yyyy")
                Else
                    gridField(row, 0) = Format(rpt_Dates(row - 1), "yyyy")
                End If

                ' A zero count is shown as a blank cell rather than 0.
                If rpt_WellNo(row) = 0 Then
                    gridField(row, 1) = ""
                Else
                    gridField(row, 1) = rpt_WellNo(row)
                End If

                ' Column 2 joins the water and gas injector counts into one text. For example, 3
                ' and 2 give "3WI 2GI ", and 0 and 2 give "2GI ".
                If rpt_WellWINo(row) = 0 Then
                    gridField(row, 2) = ""
                Else
                    gridField(row, 2) = rpt_WellWINo(row) & "WI "
                End If

                If rpt_WellGINo(row) = 0 Then
                    gridField(row, 2) = gridField(row, 2) & ""
                Else
                    gridField(row, 2) = gridField(row, 2) & rpt_WellGINo(row) & "GI "
                End If

                ' Column 3 joins producer, water-injector and gas-injector workovers in the same
                ' way. For example, 1, 0 and 2 give "1P 2GI".
                If rpt_PWO(row) = 0 Then
                    gridField(row, 3) = ""
                Else
                    gridField(row, 3) = rpt_PWO(row) & "P "
                End If

                If rpt_WIWO(row) = 0 Then
                    gridField(row, 3) = gridField(row, 3) & ""
                Else
                    gridField(row, 3) = gridField(row, 3) & rpt_WIWO(row) & "WI "
                End If

                If rpt_GIWO(row) = 0 Then
                    gridField(row, 3) = gridField(row, 3) & ""
                Else
                    gridField(row, 3) = gridField(row, 3) & rpt_GIWO(row) & "GI"
                End If

                gridField(row, 4) = rpt_OilProd(row)
                ' Each cumulative column is divided by 1000 before display, while the rate columns
                ' are shown unscaled. For example, a cumulative of 12345 is shown as 12.345.
                gridField(row, 5) = rpt_CumOilProd(row) / 1000
                gridField(row, 6) = rpt_GasProd(row)
                gridField(row, 7) = rpt_CumGasProd(row) / 1000
                gridField(row, 8) = rpt_DryGasProd(row)
                gridField(row, 9) = rpt_DryCumGasProd(row) / 1000
                gridField(row, 10) = rpt_WaterProd(row)
                gridField(row, 11) = rpt_CumWaterProd(row) / 1000
                ' For oil fields this is water over total liquid, so water 3 and liquid 10 give
                ' 0.3. For other fields it is water over gas times 1000, so water 0.05 and gas 20
                ' give 2.5. A zero numerator or gas rate leaves the cell blank.
                If FieldType = "Oil" Then
                    If rpt_WaterProd(row) <> 0 Then
                        gridField(row, 12) = rpt_WaterProd(row) / (rpt_TotalLiqProd(row))
                    Else
                        gridField(row, 12) = ""
                    End If
                Else
                    If rpt_GasProd(row) <> 0 Then
                        gridField(row, 12) = rpt_WaterProd(row) / rpt_GasProd(row) * 1000
                    Else
                        gridField(row, 12) = ""
                    End If
                End If
                gridField(row, 13) = rpt_TotalLiqProd(row)
                gridField(row, 14) = rpt_CumTotalLiqProd(row) / 1000
                gridField(row, 15) = rpt_WIRate(row)
                gridField(row, 16) = rpt_CumWI(row) / 1000
                gridField(row, 17) = rpt_GIRate(row)
                gridField(row, 18) = rpt_CumGI(row) / 1000
                gridField(row, 19) = rpt_GasLift(row)

                ' Column 20 is gas lift plus the larger of the gas injection and gas production
                ' rates. For example, lift 5, injection 30 and production 25 give 35.
                If rpt_GIRate(row) > rpt_GasProd(row) Then
                    gridField(row, 20) = rpt_GasLift(row) + rpt_GIRate(row)
                Else
                    gridField(row, 20) = rpt_GasLift(row) + rpt_GasProd(row)
                End If
                gridField(row, 21) = rpt_GasSales(row)
                gridField(row, 22) = rpt_CumGasSales(row) / 1000
                ' Column 23 is written only when InPlace is positive. Otherwise it stays empty
                ' from the clear above.
                If InPlace > 0 Then gridField(row, 23) = rpt_NpN(row)
            Next row

            ' Oilfield units get the field-unit captions, and any other setting gets the metric
            ' captions. Within each branch, non-oil field types are labelled as condensate.
            If ProfileUnits = "Oilfield" Then
                If FieldType = "Oil" Then
                    .Cols("OilProduction").Caption = "Average" & vbCrLf & "Oil Production" & vbCrLf & "[mstb/d]"
                Else
                    .Cols("OilProduction").Caption = "Average" & vbCrLf & "Cond. Production" & vbCrLf & "[mstb/d]"
                End If
                If FieldType = "Oil" Then
                    .Cols("CumulativeOil").Caption = "Cumulative Oil" & vbCrLf & "[mmstb]"
                Else
                    .Cols("CumulativeOil").Caption = "Cumulative Condensate" & vbCrLf & "[mmbbl]"
                End If
                .Cols("GasProduction").Caption = "Average Raw" & vbCrLf & "Gas Production" & vbCrLf & "[mmscf/d]"
                .Cols("CumulativeGas").Caption = "Cumulative" & vbCrLf & "Raw Gas" & vbCrLf & "[bcf]"
                .Cols("DryGasProduction").Caption = "Average Dry" & vbCrLf & "Gas Production" & vbCrLf & "[mmscf/d]"
                .Cols("CumulativeDryGas").Caption = "Cumulative" & vbCrLf & "Dry Gas" & vbCrLf & "[bcf]"
                If FieldType = "Oil" Then
                    .Cols("NpN").Caption = "Np / N"
                Else
                    .Cols("NpN").Caption = "Gp / G"
                    ' Only non-oil fields switch NpN to a percent format, so 0.153 with two
                    ' decimals shows as 15.30%. Oil fields keep the column's existing format.
                    .Cols("NpN").Format = "P" & DecimalPlaces
                End If
                .Cols("WaterProduction").Caption = "Average" & vbCrLf & "Water Production" & vbCrLf & "[mstb/d]"
                .Cols("CumulativeWater").Caption = "Cumulative" & vbCrLf & "Water" & vbCrLf & "[mmstb]"
                .Cols("LiquidsProduction").Caption = "Average" & vbCrLf & "Liquid Production" & vbCrLf & "[mstb/d]"
                .Cols("CumulativeLiquids").Caption = "Cumulative" & vbCrLf & "Liquid" & vbCrLf & "[mmstb]"
                .Cols("WaterInjection").Caption = "Average" & vbCrLf & "Water Injection" & vbCrLf & "[mstb/d]"
                .Cols("CumulativeWaterInj").Caption = "Cumulative Water" & vbCrLf & " Injection [mmbbl]"
                .Cols("GasInjection").Caption = "Average" & vbCrLf & "Gas Injection" & vbCrLf & "[mmscf/d]"
                .Cols("CumulativeGasInj").Caption = "Cumulative Gas" & vbCrLf & " Injection [bcf]"
                .Cols("GasLift").Caption = "Average" & vbCrLf & "Gas Lift" & vbCrLf & "[mmscf/d]"
                .Cols("GasCompression").Caption = "Average" & vbCrLf & "Gas Compression" & vbCrLf & "[mmscf/d]"
                .Cols("GasSales").Caption = "Average" & vbCrLf & "Gas Sales" & vbCrLf & "[mmscf/d]"
                .Cols("CumulativeGasSales").Caption = "Cumulative Gas" & vbCrLf & " Sales [bcf]"
            Else
                If FieldType = "Oil" Then
                    .Cols("OilProduction").Caption = "Average" & vbCrLf & "Oil Production" & vbCrLf & "[ksm³/d]"
                Else
                    .Cols("OilProduction").Caption = "Average" & vbCrLf & "Cond. Production" & vbCrLf & "[ksm³/d]"
                End If
                If FieldType = "Oil" Then
                    .Cols("CumulativeOil").Caption = "Cumulative Oil" & vbCrLf & "[Msm³]"
                Else
                    .Cols("CumulativeOil").Caption = "Cumulative Condensate" & vbCrLf & "[Msm³]"
                End If
                .Cols("GasProduction").Caption = "Average Raw" & vbCrLf & "Gas Production" & vbCrLf & "[Msm³/d]"
                .Cols("CumulativeGas").Caption = "Cumulative" & vbCrLf & "Raw Gas" & vbCrLf & "[Gsm³]"
                .Cols("DryGasProduction").Caption = "Average Dry" & vbCrLf & "Gas Production" & vbCrLf & "[Msm³/d]"
                .Cols("CumulativeDryGas").Caption = "Cumulative" & vbCrLf & "Dry Gas" & vbCrLf & "[Gsm³]"
                If FieldType = "Oil" Then
                    .Cols("NpN").Caption = "Np / N"
                Else
                    .Cols("NpN").Caption = "Gp / G"
                    .Cols("NpN").Format = "P" & DecimalPlaces
                End If
                .Cols("WaterProduction").Caption = "Average" & vbCrLf & "Water Production" & vbCrLf & "[ksm³/d]"
                .Cols("CumulativeWater").Caption = "Cumulative" & vbCrLf & "Water" & vbCrLf & "[Msm³]"
                .Cols("LiquidsProduction").Caption = "Average" & vbCrLf & "Liquid Production" & vbCrLf & "[ksm³/d]"
                .Cols("CumulativeLiquids").Caption = "Cumulative" & vbCrLf & "Liquid" & vbCrLf & "[Msm³]"
                .Cols("WaterInjection").Caption = "Average" & vbCrLf & "Water Injection" & vbCrLf & "[ksm³/d]"
                .Cols("CumulativeWaterInj").Caption = "Cumulative Water" & vbCrLf & " Injection [Msm³]"
                .Cols("GasInjection").Caption = "Average" & vbCrLf & "Gas Injection" & vbCrLf & "[Msm³/d]"
                .Cols("CumulativeGasInj").Caption = "Cumulative Gas" & vbCrLf & " Injection [Gsm³]"
                .Cols("GasLift").Caption = "Average" & vbCrLf & "Gas Lift" & vbCrLf & "[Msm³/d]"
                .Cols("GasCompression").Caption = "Average" & vbCrLf & "Gas Compression" & vbCrLf & "[Msm³/d]"
                .Cols("GasSales").Caption = "Average" & vbCrLf & "Gas Sales" & vbCrLf & "[Msm³/d]"
                .Cols("CumulativeGasSales").Caption = "Cumulative Gas" & vbCrLf & " Sales [Gsm³]"
            End If

            .Cols("Year").Caption = "Year"
            .Cols("Producers").Caption = "Producers"
            .Cols("Injectors").Caption = "Injectors"
            .Cols("Workovers").Caption = "Workovers"
            ' The ratio caption follows the column 12 calculation: a fraction for oil fields, and
            ' water per unit of gas in the chosen units otherwise.
            If FieldType = "Oil" Then
                .Cols("Watercut").Caption = "Watercut" & vbCrLf & "[fraction]"
            ElseIf ProfileUnits = "Oilfield" Then
                .Cols("Watercut").Caption = "WGR" & vbCrLf & "[bbl/MMscf]"
            Else
                .Cols("Watercut").Caption = "WGR" & vbCrLf & "[sm³/Msm³]"
            End If

            ' Resizes the columns after the captions and values change, so the new captions fit.
            .AutoSizeCols(5)
            .Visible = True

        End With

        With Me.gridWells
            ' Unlike gridField, this grid is cleared of everything, including columns and formats,
            ' because its column count depends on NoSched. For example, NoSched 4 gives 7 columns.
            .Clear(ClearFlags.All)
            .Rows.Count = ReportPoints + 1
            .Cols.Count = 3 + NoSched

            .Rows(0).Height = 2 * .Rows.DefaultSize

            .Cols(0).Caption = "Date"
            If ProfileUnits = "Oilfield" Then
                If FieldType = "Oil" Then
                    .Cols(1).Caption = "Average" & vbCrLf & "Field Rate" & vbCrLf & "[mstb/d]"
                Else
                    .Cols(1).Caption = "Average" & vbCrLf & "Field Rate" & vbCrLf & "[mmscf/d]"
                End If
                If FieldType = "Oil" Then
                    .Cols(2).Caption = "Average" & vbCrLf & "Wells Rate" & vbCrLf & "[mstb/d]"
                Else
                    .Cols(2).Caption = "Average" & vbCrLf & "Wells Rate" & vbCrLf & "[mmscf/d]"
                End If

            Else
                If FieldType = "Oil" Then
                    .Cols(1).Caption = "Average" & vbCrLf & "Field Rate" & vbCrLf & "[ksm³/d]"
                Else
                    .Cols(1).Caption = "Average" & vbCrLf & "Field Rate" & vbCrLf & "[Msm³/d]"
                End If
                If FieldType = "Oil" Then
                    .Cols(2).Caption = "Average" & vbCrLf & "Wells Rate" & vbCrLf & "[ksm³/d]"
                Else
                    .Cols(2).Caption = "Average" & vbCrLf & "Wells Rate" & vbCrLf & "[Msm³/d]"
                End If
            End If
            For schedule = 1 To NoSched
                ' Schedule s is placed in column 2 + s, so schedule 1 lands in column 3, just
                ' after the two rate columns.
                .Cols(2 + schedule).Caption = calcNoWells(schedule) & " " & calcWellName(schedule) & vbCrLf & " well(s)"
            Next
            For row As Integer = 1 To ReportPoints
                If ProfileFrequency = "Monthly" Or ProfileFrequency = "Semi-Annual" Then
                    gridWells(row, 0) = Format(rpt_Dates(row - 1), "MMM-yyyy")
                Else
                    gridWells(row, 0) = Format(rpt_Dates(row - 1), "yyyy")
                End If
                ' The formats were cleared above, so values are written as fixed-point strings
                ' with DecimalPlaces digits rather than relying on a column Format.
                gridWells(row, 1) = Format(rpt_OilProd(row), "F" & DecimalPlaces)
                gridWells(row, 2) = Format(rpt_WellProdSum(row), "F" & DecimalPlaces)

                For sche = 1 To NoSched
                    ' Only positive schedule production is written. Zero or negative values leave
                    ' the cell blank.
                    If rpt_SchedProd(sche, row) > 0 Then
                        gridWells(row, 2 + sche) = Format(rpt_SchedProd(sche, row), "F" & DecimalPlaces)
                    End If
                Next sche
            Next row

            ' Headers are centred and values right-aligned, so the string numbers line up like
            ' numeric cells.
            For col = 0 To .Cols.Count - 1
                .Cols(col).TextAlignFixed = TextAlignEnum.CenterCenter
                .Cols(col).TextAlign = TextAlignEnum.RightCenter
            Next

            ' The date column is centred, overriding the right alignment the loop just gave it.
            .Cols(0).TextAlign = TextAlignEnum.CenterCenter
            .AutoSizeCols(5)
            .Visible = True

        End With


        ' Falls back to the saved ProfileType setting when none is set, so the chart always
        ' receives a profile type.
        If ProfileType = Nothing Then ProfileType = My.Settings.ProfileType
        ' Redraws the chart with the same ReportPoints count used for both grids.
        chartMain_AddXY(ProfileType, ReportPoints)
    End Sub

#End Region


End Class
