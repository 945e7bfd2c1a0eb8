' Fills the two result grids on the profile form from the per-period report arrays, then hands off
' to the main chart. GridGraph_Field first rewrites the summary grid gridField, one row per report
' point. It gives each row production, injection and well-count values and relabels the column
' captions for the chosen unit system and field type. It then rebuilds gridWells from scratch,
' adding one extra column per well month, and finally calls chartMain_AddXY. Every value comes
' from rpt_ arrays and settings filled elsewhere, so they must be computed before this runs. Each
' call fully replaces the previous grid contents.
Imports DevComponents.DotNetBar
Imports System.Math

Partial Public Class frmProfile
    Inherits C1.Win.C1Ribbon.C1RibbonForm

#Region " Declarations "
    'grid variables

#End Region

    ''' <summary>
    ''' Row 0 of both grids is the header, so report point i is written to row i. The period arrays
    ''' are read at index i, but rpt_Dates is read at i - 1 because it starts at zero.
    ''' </summary>
    Private Sub GridGraph_Field()
        Dim i As Integer, colCount As Integer
        Dim n As Integer

        With gridField
            ' Only content is cleared here, so the column names, formats and captions of gridField
            ' survive. The named columns used below must already exist on the grid.
            .Clear(C1.Win.C1FlexGrid.ClearFlags.Content)
            .Rows.Count = ReportPoints + 1
            ' The header is three rows tall because most captions below are three lines joined
            ' with vbCrLf.
            .Rows(0).Height = 3 * .Rows.DefaultSize

            ' Columns 4 to 22 hold the numeric rates and cumulatives, shown with DecimalPlaces
            ' digits.
            For colCount = 4 To 22
                .Cols(colCount).Format = "N" & DecimalPlaces
            Next

            ' This must follow the loop above, or the watercut column would fall back to
            ' DecimalPlaces.
            .Cols(12).Format = "N4"

            For i = 1 To ReportPoints
                ' Monthly and semi-annual profiles label each row with month and year. Any other
                ' frequency shows only the year.
                If ProfileFrequency = "Monthly" Or ProfileFrequency = "Semi-Annual" Then
                    gridField(i, 0) = Format(rpt_Dates(i - 1), "MMM-yyyy")
                Else
                    gridField(i, 0) = Format(rpt_Dates(i - 1), "yyyy")
                End If
                ' Zero counts stay blank rather than showing 0.
                If rpt_WellNo2(i) <> 0 Then
                    gridField(i, 1) = rpt_WellNo2(i)
                Else
                    gridField(i, 1) = ""
                End If
                ' The injector cell joins water and gas injector counts with suffixes. For
                ' example, 2 water and 1 gas injectors give "2WI 1GI ", and only gas injectors
                ' give "1GI ".
                If rpt_WellWINo(i) <> 0 Then
                    gridField(i, 2) = rpt_WellWINo(i) & "WI "
                Else
                    gridField(i, 2) = ""
                End If
                If rpt_WellGINo(i) <> 0 Then
                    gridField(i, 2) &= rpt_WellGINo(i) & "GI "
                Else
                    gridField(i, 2) &= ""
                End If
                ' The workover cell joins producer, water-injector and gas-injector workovers the
                ' same way. For example, 3 producer and 1 water-injector workovers give "3P 1WI ".
                If rpt_PWO(i) <> 0 Then
                    gridField(i, 3) = rpt_PWO(i) & "P "
                Else
                    gridField(i, 3) = ""
                End If
                If rpt_WIWO(i) <> 0 Then
                    gridField(i, 3) &= rpt_WIWO(i) & "WI "
                Else
                    gridField(i, 3) &= ""
                End If
                If rpt_GIWO(i) <> 0 Then
                    gridField(i, 3) &= rpt_GIWO(i) & "GI"
                Else
                    gridField(i, 3) &= ""
                End If

                gridField(i, 4) = rpt_OilProd(i)
                ' Cumulatives are divided by 1000 to match the larger unit in their captions. A
                ' cumulative of 2500 mstb shows as 2.5 mmstb.
                gridField(i, 5) = rpt_CumOilProd(i) / 1000
                gridField(i, 6) = rpt_GasProd(i)
                gridField(i, 7) = rpt_CumGasProd(i) / 1000
                gridField(i, 8) = rpt_DryGasProd(i)
                gridField(i, 9) = rpt_DryCumGasProd(i) / 1000
                gridField(i, 10) = rpt_WaterProd(i)
                gridField(i, 11) = rpt_CumWaterProd(i) / 1000
                ' Column 12 holds watercut for oil fields and water-gas ratio for other field
                ' types. The caption set further down follows the same choice.
                If FieldType = "Oil" Then
                    If rpt_WaterProd(i) <> 0 Then
                        ' Watercut is water over total liquid: 2 water and 8 total liquid give
                        ' 0.25. The cell is left empty when water production is zero.
                        gridField(i, 12) = rpt_WaterProd(i) / rpt_TotalLiqProd(i)
                    Else
                        gridField(i, 12) = ""
                    End If
                Else
                    If rpt_GasProd(i) <> 0 Then
                        ' WGR is water per gas times 1000. With 0.5 mstb/d of water and 100
                        ' mmscf/d of gas, this gives 5, which is 5 bbl/MMscf in oilfield units.
                        ' The cell is empty when gas production is zero, so the division never
                        ' runs on zero gas.
                        gridField(i, 12) = rpt_WaterProd(i) / rpt_GasProd(i) * 1000
                    Else
                        gridField(i, 12) = ""
                    End If
                End If
                gridField(i, 13) = rpt_TotalLiqProd(i)
                gridField(i, 14) = rpt_CumTotalLiqProd(i) / 1000
                gridField(i, 15) = rpt_WIRate(i)
                gridField(i, 16) = rpt_CumWI(i) / 1000
                gridField(i, 17) = rpt_GIRate(i)
                gridField(i, 18) = rpt_CumGI(i) / 1000
                gridField(i, 19) = rpt_GasLift(i)
                ' Gas compression is gas lift plus the larger of gas injection and raw gas
                ' production. With lift 5, injection 30 and production 20, the cell shows 35.
                If rpt_GIRate(i) > rpt_GasProd(i) Then
                    gridField(i, 20) = rpt_GasLift(i) + rpt_GIRate(i)
                Else
                    gridField(i, 20) = rpt_GasLift(i) + rpt_GasProd(i)
                End If
                gridField(i, 21) = rpt_GasSales(i)
                gridField(i, 22) = rpt_CumGasSales(i) / 1000
                ' The Np/N fraction is written only when an in-place volume is set. Otherwise
                ' column 23 stays empty from the clear above.
                If InPlace > 0 Then
                    gridField(i, 23) = rpt_NpN(i)
                End If
            Next

            ' Captions are rewritten on every call, so switching units or field type relabels the
            ' same columns. Non-oil fields say condensate instead of oil.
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
                    ' For non-oil fields the Gp/G column uses percent format, which multiplies the
                    ' stored fraction by 100 for display. Oil fields leave that column's format as
                    ' it was.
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
                ' Metric captions use ChrW(179), the superscript 3, to build the cubic-metre
                ' symbol.
                If FieldType = "Oil" Then
                    .Cols("OilProduction").Caption = "Average" & vbCrLf & "Oil Production" & vbCrLf & "[ksm" & ChrW(179) & "/d]"
                Else
                    .Cols("OilProduction").Caption = "Average" & vbCrLf & "Cond. Production" & vbCrLf & "[ksm" & ChrW(179) & "/d]"
                End If
                If FieldType = "Oil" Then
                    .Cols("CumulativeOil").Caption = "Cumulative Oil" & vbCrLf & "[Msm" & ChrW(179) & "]"
                Else
                    .Cols("CumulativeOil").Caption = "Cumulative Condensate" & vbCrLf & "[Msm" & ChrW(179) & "]"
                End If
                .Cols("GasProduction").Caption = "Average Raw" & vbCrLf & "Gas Production" & vbCrLf & "[Msm" & ChrW(179) & "/d]"
                .Cols("CumulativeGas").Caption = "Cumulative" & vbCrLf & "Raw Gas" & vbCrLf & "[Gsm" & ChrW(179) & "]"
                .Cols("DryGasProduction").Caption = "Average Dry" & vbCrLf & "Gas Production" & vbCrLf & "[Msm" & ChrW(179) & "/d]"
                .Cols("CumulativeDryGas").Caption = "Cumulative" & vbCrLf & "Dry Gas" & vbCrLf & "[Gsm" & ChrW(179) & "]"
                If FieldType = "Oil" Then
                    .Cols("NpN").Caption = "Np / N"
                Else
                    .Cols("NpN").Caption = "Gp / G"
                    .Cols("NpN").Format = "P" & DecimalPlaces
                End If
                .Cols("WaterProduction").Caption = "Average" & vbCrLf & "Water Production" & vbCrLf & "[ksm" & ChrW(179) & "/d]"
                .Cols("CumulativeWater").Caption = "Cumulative" & vbCrLf & "Water" & vbCrLf & "[Msm" & ChrW(179) & "]"
                .Cols("LiquidsProduction").Caption = "Average" & vbCrLf & "Liquid Production" & vbCrLf & "[ksm" & ChrW(179) & "/d]"
                .Cols("CumulativeLiquids").Caption = "Cumulative" & vbCrLf & "Liquid" & vbCrLf & "[Msm" & ChrW(179) & "]"
                .Cols("WaterInjection").Caption = "Average" & vbCrLf & "Water Injection" & vbCrLf & "[ksm" & ChrW(179) & "/d]"
                .Cols("CumulativeWaterInj").Caption = "Cumulative Water" & vbCrLf & " Injection [Msm" & ChrW(179) & "]"
                .Cols("GasInjection").Caption = "Average" & vbCrLf & "Gas Injection" & vbCrLf & "[Msm" & ChrW(179) & "/d]"
                .Cols("CumulativeGasInj").Caption = "Cumulative Gas" & vbCrLf & " Injection [Gsm" & ChrW(179) & "]"
                .Cols("GasLift").Caption = "Average" & vbCrLf & "Gas Lift" & vbCrLf & "[Msm" & ChrW(179) & "/d]"
                .Cols("GasCompression").Caption = "Average" & vbCrLf & "Gas Compression" & vbCrLf & "[Msm" & ChrW(179) & "/d]"
                .Cols("GasSales").Caption = "Average" & vbCrLf & "Gas Sales" & vbCrLf & "[Msm" & ChrW(179) & "/d]"
                .Cols("CumulativeGasSales").Caption = "Cumulative Gas" & vbCrLf & " Sales [Gsm" & ChrW(179) & "]"
            End If
            .Cols("Year").Caption = "Year"
            .Cols("Producers").Caption = "Producers"
            .Cols("Injectors").Caption = "Injectors"
            .Cols("Workovers").Caption = "Workovers"
            ' Field type is checked first, so an oil field always gets the watercut caption
            ' whatever the unit system.
            If FieldType = "Oil" Then
                .Cols("Watercut").Caption = "Watercut" & vbCrLf & "[fraction]"
            ElseIf ProfileUnits = "Oilfield" Then
                .Cols("Watercut").Caption = "WGR" & vbCrLf & "[bbl/MMscf]"
            Else
                .Cols("Watercut").Caption = "WGR" & vbCrLf & "[sm" & ChrW(179) & "/Msm" & ChrW(179) & "]"
            End If

            .AutoSizeCols(5)
            .Visible = True
        End With

        'grid wells
        With gridWells
            ' Unlike gridField, this grid is cleared of everything, including styles and captions.
            ' Its column count depends on WellMonthCount, so it is rebuilt in full each time.
            .Clear(C1.Win.C1FlexGrid.ClearFlags.All)
            .Rows.Count = ReportPoints + 1
            ' There are three fixed columns (date, field rate, wells rate), then well month n goes
            ' in column 2 + n.
            .Cols.Count = (3) + WellMonthCount
            .Rows(0).Height = 3 * .Rows.DefaultSize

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
                    .Cols(1).Caption = "Average" & vbCrLf & "Field Rate" & vbCrLf & "[ksm" & ChrW(179) & "/d]"
                Else
                    .Cols(1).Caption = "Average" & vbCrLf & "Field Rate" & vbCrLf & "[Msm" & ChrW(179) & "/d]"
                End If
                If FieldType = "Oil" Then
                    .Cols(2).Caption = "Average" & vbCrLf & "Wells Rate" & vbCrLf & "[ksm" & ChrW(179) & "/d]"
                Else
                    .Cols(2).Caption = "Average" & vbCrLf & "Wells Rate" & vbCrLf & "[Msm" & ChrW(179) & "/d]"
                End If
            End If

            ' A well month with no wells keeps its column but gets no caption and no values.
            For n = 1 To WellMonthCount
                If rpt_WellNo(n) > 0 Then
                    .Cols(2 + n).Caption = Format(rpt_WellMonth(n), "MMM-yyyy") & vbCrLf & rpt_WellNo(n) & " well(s)"
                End If
            Next

            For i = 1 To ReportPoints
                If ProfileFrequency = "Monthly" Or ProfileFrequency = "Semi-Annual" Then
                    gridWells(i, 0) = Format(rpt_Dates(i - 1), "MMM-yyyy")
                Else
                    gridWells(i, 0) = Format(rpt_Dates(i - 1), "yyyy")
                End If
                ' Values here are stored as preformatted text with DecimalPlaces digits, rather
                ' than numbers formatted by the column as in gridField.
                gridWells(i, 1) = Format(rpt_OilProd(i), "F" & DecimalPlaces)
                gridWells(i, 2) = Format(rpt_WellProdSum(i), "F" & DecimalPlaces)
                For n = 1 To WellMonthCount
                    If rpt_WellNo(n) > 0 Then
                        ' Zero well rates are left blank.
                        If rpt_WellProd(n, i) <> 0 Then
                            gridWells(i, 2 + n) = Format(rpt_WellProd(n, i), "F" & DecimalPlaces)
                        End If
                    End If
                Next
            Next

            ' Every column is set to right-aligned data with centred headers first. The date
            ' column is then switched to centred, so that line must come after this loop.
            For n = 0 To gridWells.Cols.Count - 1
                .Cols(n).TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
                .Cols(n).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.RightCenter
            Next
            .Cols(0).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter

            .AutoSizeCols(5)
            .Visible = True
        End With

        ' Comparing a String to Nothing with = is also true for an empty string, so a blank
        ' ProfileType also falls back to the saved setting.
        If ProfileType = Nothing Then
            ProfileType = My.Settings.ProfileType
        End If
        ' The chart is drawn last, after both grids hold the current report data.
        Call chartMain_AddXY(ProfileType, ReportPoints)

    End Sub

End Class
