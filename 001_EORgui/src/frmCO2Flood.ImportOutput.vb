' Reads a text output file into the form's shared per-time-step arrays, choosing one of two table
' layouts by IRES. All arrays are first sized to 10000 data slots, the file is counted with
' GetTotalRows and then rewound, and the scan looks for a header line that marks the summary
' section. After a fixed number of skipped lines, rows with the expected field count are parsed
' until a line that is just "1", and the arrays are then shrunk to the number of rows read. Data
' are 1-based with index 0 left at zero, and NoCalcPoints holds the final row count. Any failure
' is shown in a message box and the reader is always closed.
Imports System.Math
Imports System.IO
Partial Friend Class frmCO2Flood
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' Fills the arrays from file_name. Callers should read NoCalcPoints and indices
    ''' 1..NoCalcPoints afterwards, because earlier contents are discarded.
    ''' </summary>
    Private Sub ImportOutput(ByVal file_name As String)
        ' ReDim without Preserve zeroes every array, so any column the chosen layout never fills
        ' stays 0. More than 10000 table rows makes an index go out of range, which the Catch
        ' below reports.
        ReDim TimeYRS(10000), DimTime(10000), OilRate(10000), GasRate(10000), WaterRate(10000), CO2Rate(10000)
        ReDim CumOil(10000), CumGas(10000), CumWater(10000), CumCO2(10000), OilRec1(10000), OilRec2(10000), WOR(10000), GOR(10000)
        ReDim WIRate(10000), CO2IRate(10000), CumWI(10000), CumCO2I(10000), HCPVWater(10000), HCPVCO2(10000), HCPVTotal(10000), WAGRatio(10000)
        Dim Num As Integer

        ' Declared outside the Try so the Finally block can close it even when the constructor or
        ' parsing throws.
        Dim sr As StreamReader = Nothing
        Try
            sr = New StreamReader(file_name)

            ' GetTotalRows reads through the reader, so the stream is rewound before the real scan
            ' starts.
            Num = GetTotalRows(sr)
            ReDim ImportRows(Num)
            Dim line As String
            sr.BaseStream.Seek(0, SeekOrigin.Begin)

            Dim I As Integer = 1
            Dim J As Integer = 1
            Dim A As Integer = 1

            ' RowCount tracks how many lines have been consumed. It is advanced for every ReadLine
            ' inside the table blocks and once per outer loop pass.
            Dim RowCount As Integer = 2
            ' IRES > 1 uses the pattern layout with separate production and injection tables; IRES
            ' = 1 uses the single 1D table. Any other value leaves the zeroed arrays untouched.
            If IRES > 1 Then
                line = sr.ReadLine()
                Dim ColW() As String

                Do While sr.Peek() > -1
                    line = sr.ReadLine()
                    If line <> "" Then
                        ColW = Split_String(line, " ")
                        If ColW.Length > 5 Then
                            ' Field 0 is ignored, so the header matches whatever precedes "PATTERN
                            ' PRODUCTION SUMMARY ALL LAYERS".
                            If Trim(ColW(1)) = "PATTERN" And Trim(ColW(2)) = "PRODUCTION" And Trim(ColW(3)) = "SUMMARY" And Trim(ColW(4)) = "ALL" And Trim(ColW(5)) = "LAYERS" Then
                                ' Skips the 23 lines between the header and the first production
                                ' data row.
                                For I = 1 To 23
                                    line = sr.ReadLine()
                                    RowCount = RowCount + 1
                                Next
                                NoCalcPoints = 0

                                ' Lines with a field count other than 14 are passed over without
                                ' stopping the loop. The table ends at a line that splits into the
                                ' single field "1".
                                Do
                                    line = sr.ReadLine()
                                    RowCount = RowCount + 1

                                    ColW = Split_String(line, " ")

                                    If ColW.Length = 14 Then
                                        NoCalcPoints = NoCalcPoints + 1
                                        ' Columns are read by position, so the file's column order
                                        ' must match this mapping exactly.
                                        TimeYRS(NoCalcPoints) = Double.Parse(ColW(0), styles, invC)
                                        DimTime(NoCalcPoints) = Double.Parse(ColW(1), styles, invC)
                                        OilRate(NoCalcPoints) = Double.Parse(ColW(2), styles, invC)
                                        WaterRate(NoCalcPoints) = Double.Parse(ColW(3), styles, invC)
                                        GasRate(NoCalcPoints) = Double.Parse(ColW(4), styles, invC)
                                        CO2Rate(NoCalcPoints) = Double.Parse(ColW(5), styles, invC)
                                        CumOil(NoCalcPoints) = Double.Parse(ColW(6), styles, invC)
                                        CumWater(NoCalcPoints) = Double.Parse(ColW(7), styles, invC)
                                        CumGas(NoCalcPoints) = Double.Parse(ColW(8), styles, invC)
                                        CumCO2(NoCalcPoints) = Double.Parse(ColW(9), styles, invC)
                                        WOR(NoCalcPoints) = Double.Parse(ColW(10), styles, invC)
                                        GOR(NoCalcPoints) = Double.Parse(ColW(11), styles, invC)
                                        OilRec1(NoCalcPoints) = Double.Parse(ColW(12), styles, invC)
                                        OilRec2(NoCalcPoints) = Double.Parse(ColW(13), styles, invC)
                                    End If

                                Loop Until ColW.Length = 1 And ColW(0) = "1"
                                ' Shrinks the production arrays to the rows read. For example, 3
                                ' rows give arrays with indices 0..3, where index 0 is unused.
                                ReDim Preserve TimeYRS(NoCalcPoints), DimTime(NoCalcPoints), OilRate(NoCalcPoints), GasRate(NoCalcPoints), WaterRate(NoCalcPoints), CO2Rate(NoCalcPoints)
                                ReDim Preserve CumOil(NoCalcPoints), CumGas(NoCalcPoints), CumWater(NoCalcPoints), CumCO2(NoCalcPoints), OilRec1(NoCalcPoints), OilRec2(NoCalcPoints), WOR(NoCalcPoints), GOR(NoCalcPoints)

                                ' Skips the 7 lines before the injection table.
                                line = sr.ReadLine()
                                RowCount = RowCount + 1
                                line = sr.ReadLine()
                                RowCount = RowCount + 1
                                line = sr.ReadLine()
                                RowCount = RowCount + 1
                                line = sr.ReadLine()
                                RowCount = RowCount + 1
                                line = sr.ReadLine()
                                RowCount = RowCount + 1
                                line = sr.ReadLine()
                                RowCount = RowCount + 1
                                line = sr.ReadLine()
                                RowCount = RowCount + 1
                                ' Resetting the counter means NoCalcPoints ends up holding the
                                ' injection row count, and the injection arrays are trimmed to
                                ' that count.
                                NoCalcPoints = 0
                                Do
                                    line = sr.ReadLine()
                                    RowCount = RowCount + 1

                                    ColW = Split_String(line, " ")

                                    ' Only 10-field rows are taken. Columns 0 and 1 are not
                                    ' stored; fields 2 to 9 fill the injection arrays.
                                    If ColW.Length = 10 Then
                                        NoCalcPoints = NoCalcPoints + 1
                                        WIRate(NoCalcPoints) = Double.Parse(ColW(2), styles, invC)
                                        CO2IRate(NoCalcPoints) = Double.Parse(ColW(3), styles, invC)
                                        HCPVWater(NoCalcPoints) = Double.Parse(ColW(4), styles, invC)
                                        HCPVCO2(NoCalcPoints) = Double.Parse(ColW(5), styles, invC)
                                        HCPVTotal(NoCalcPoints) = Double.Parse(ColW(6), styles, invC)
                                        WAGRatio(NoCalcPoints) = Double.Parse(ColW(7), styles, invC)
                                        CumWI(NoCalcPoints) = Double.Parse(ColW(8), styles, invC)
                                        CumCO2I(NoCalcPoints) = Double.Parse(ColW(9), styles, invC)

                                    End If

                                Loop Until ColW.Length = 1 And ColW(0) = "1"
                                ReDim Preserve WIRate(NoCalcPoints), CO2IRate(NoCalcPoints), CumWI(NoCalcPoints), CumCO2I(NoCalcPoints), HCPVWater(NoCalcPoints), HCPVCO2(NoCalcPoints), HCPVTotal(NoCalcPoints), WAGRatio(NoCalcPoints)

                            End If
                        End If
                    End If
                    ' Counts the line read at the top of the outer loop.
                    RowCount = RowCount + 1
                Loop
            ElseIf IRES = 1 Then
                ' The first line of the file is read and discarded before scanning, just as in the
                ' IRES > 1 branch.
                line = sr.ReadLine()
                Dim ColW() As String

                Do While sr.Peek() > -1
                    line = sr.ReadLine()
                    If line <> "" Then
                        ColW = Split_String(line, " ")
                        If ColW.Length = 2 Then
                            ' The 1D header must split into exactly the two fields "1D" and
                            ' "SUMMARY".
                            If Trim(ColW(0)) = "1D" And Trim(ColW(1)) = "SUMMARY" Then
                                For I = 1 To 18
                                    line = sr.ReadLine()
                                    RowCount = RowCount + 1
                                Next
                                NoCalcPoints = 0

                                Do
                                    line = sr.ReadLine()
                                    RowCount = RowCount + 1

                                    ColW = Split_String(line, " ")

                                    ' In this 13-column layout, GasRate, CumGas, OilRec2, GOR,
                                    ' WIRate, CO2IRate, HCPVTotal and WAGRatio are never assigned
                                    ' and remain 0.
                                    If ColW.Length = 13 Then
                                        NoCalcPoints = NoCalcPoints + 1
                                        TimeYRS(NoCalcPoints) = Double.Parse(ColW(0), styles, invC)
                                        DimTime(NoCalcPoints) = Double.Parse(ColW(1), styles, invC)
                                        HCPVCO2(NoCalcPoints) = Double.Parse(ColW(2), styles, invC)
                                        HCPVWater(NoCalcPoints) = Double.Parse(ColW(3), styles, invC)
                                        OilRate(NoCalcPoints) = Double.Parse(ColW(4), styles, invC)
                                        CO2Rate(NoCalcPoints) = Double.Parse(ColW(5), styles, invC)
                                        WaterRate(NoCalcPoints) = Double.Parse(ColW(6), styles, invC)
                                        CumOil(NoCalcPoints) = Double.Parse(ColW(7), styles, invC)
                                        CumCO2(NoCalcPoints) = Double.Parse(ColW(8), styles, invC)
                                        CumWater(NoCalcPoints) = Double.Parse(ColW(9), styles, invC)
                                        CumWI(NoCalcPoints) = Double.Parse(ColW(10), styles, invC)
                                        CumCO2I(NoCalcPoints) = Double.Parse(ColW(11), styles, invC)
                                        OilRec1(NoCalcPoints) = Double.Parse(ColW(12), styles, invC)
                                        ' WOR is derived rather than read. For example, a water
                                        ' rate of 50 and an oil rate of 200 give 0.25; a zero oil
                                        ' rate leaves WOR at 0.
                                        If OilRate(NoCalcPoints) > 0 Then WOR(NoCalcPoints) = WaterRate(NoCalcPoints) / OilRate(NoCalcPoints)

                                    End If

                                Loop Until ColW.Length = 1 And ColW(0) = "1"
                                ' All 22 arrays are trimmed here, because this single table feeds
                                ' both the production and the injection columns.
                                ReDim Preserve TimeYRS(NoCalcPoints), DimTime(NoCalcPoints), OilRate(NoCalcPoints), GasRate(NoCalcPoints), WaterRate(NoCalcPoints), CO2Rate(NoCalcPoints)
                                ReDim Preserve CumOil(NoCalcPoints), CumGas(NoCalcPoints), CumWater(NoCalcPoints), CumCO2(NoCalcPoints), OilRec1(NoCalcPoints), OilRec2(NoCalcPoints), WOR(NoCalcPoints), GOR(NoCalcPoints)
                                ReDim Preserve WIRate(NoCalcPoints), CO2IRate(NoCalcPoints), CumWI(NoCalcPoints), CumCO2I(NoCalcPoints), HCPVWater(NoCalcPoints), HCPVCO2(NoCalcPoints), HCPVTotal(NoCalcPoints), WAGRatio(NoCalcPoints)

                            End If
                        End If
                    End If
                    RowCount = RowCount + 1
                Loop

            End If

        Catch ex As Exception
            ' Parse errors and out-of-range rows both end the import here. Arrays filled up to
            ' that point keep their values but are not trimmed.
            MessageBox.Show(ex.Message, Text)
        Finally
            ' Closing the reader also releases the file handle, whether or not the import
            ' succeeded.
            If Not sr Is Nothing Then sr.Close()
        End Try
    End Sub

End Class
