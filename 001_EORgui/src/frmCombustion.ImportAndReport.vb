' Reads a combustion pattern recovery report from a text file into per-timestep arrays held by the
' form. It then resamples those series onto calendar months and rolls the months up into monthly,
' half-yearly or yearly report arrays. ImportOutput must run before Calculate_Report, because
' Calculate_Report sizes its month grid from TimeYRS(NoCalcPoints) and reads every imported series
' through SDINT. The two methods pass data through form-level arrays and counters rather than
' parameters, so a new import replaces what the next report is built from. Two button handlers
' clear the reservoir data text boxes and fill blank pressure, temperature and BWI boxes from
' depth.
Imports System.Math
Imports System.IO
Imports DevComponents.DotNetBar
Partial Friend Class frmCombustion
    Inherits System.Windows.Forms.Form

    Implements DocumentInterface

    ''' <summary>
    ''' Scans the file for the first "COMBUSTION PATTERN RECOVERY REPORT" heading and parses two
    ''' tables under it: a recovery table (time, oil rate, cumulatives, fraction burned, recovery)
    ''' and a following injection and produced gas table. Values go into form-level arrays from
    ''' index 1; index 0 stays zero.
    ''' </summary>
    Private Sub ImportOutput(ByVal file_name As String)

        Dim prim_tb As StreamReader
        Dim NumRows As Integer
        Dim Row, Row1, Column, TotalRows As Integer
        Dim ImportReadRow As String
        Dim ImportRowsSplit() As String


        TimeYRS = Nothing
        OilRate = Nothing
        WaterRate = Nothing
        WasteGas = Nothing
        AirInj = Nothing
        WaterInj = Nothing
        CumOil = Nothing
        CumWasteGas = Nothing
        CumWater = Nothing
        CumAirInj = Nothing
        CumWaterInj = Nothing
        FracPatBurned = Nothing
        OilRec = Nothing

        ' ReDim without Preserve gives each series 10001 zeroed slots (0 to 10000), so nothing
        ' from an earlier import survives. A table with more than 10000 data rows raises an index
        ' error, which the Catch below reports.
        ReDim TimeYRS(10000)
        ReDim OilRate(10000)
        ReDim WaterRate(10000)
        ReDim WasteGas(10000)
        ReDim AirInj(10000)
        ReDim WaterInj(10000)
        ReDim CumOil(10000)
        ReDim CumWasteGas(10000)
        ReDim CumWater(10000)
        ReDim CumAirInj(10000)
        ReDim CumWaterInj(10000)
        ReDim FracPatBurned(10000)
        ReDim OilRec(10000)

        Try
            prim_tb = New StreamReader(file_name)
            ' ImportRows is sized from the row count GetTotalRows takes from this same reader.
            TotalRows = GetTotalRows(prim_tb)

            ImportRows = Nothing
            ReDim ImportRows(TotalRows)

            ' The underlying stream is moved back to its start so the scan below begins at the top
            ' of the file after GetTotalRows has used the reader.
            prim_tb.BaseStream.Seek(0, SeekOrigin.Begin)
            Column = 1
            NumRows = 1
            Row = 1
            Row1 = 2

            ' The first line is read and dropped before the loop, so a heading on line one is
            ' never tested.
            ImportReadRow = prim_tb.ReadLine()
            While prim_tb.Peek() > -1
                ImportReadRow = prim_tb.ReadLine()
                If ImportReadRow <> "" Then
                    ImportRowsSplit = Split_String(ImportReadRow, " ")
                    If ImportRowsSplit.Length > 3 Then
                        ' A line counts as the section heading only when its first four tokens are
                        ' exactly these words. Every other line just advances Row1 and the scan
                        ' continues.
                        If Trim(ImportRowsSplit(0)) = "COMBUSTION" And
                           Trim(ImportRowsSplit(1)) = "PATTERN" And
                           Trim(ImportRowsSplit(2)) = "RECOVERY" And
                           Trim(ImportRowsSplit(3)) = "REPORT" Then

                            'Section Found
                            ImportReadRow = prim_tb.ReadLine()
                            ' Four lines after the heading are skipped before the data rows start.
                            Row1 = Row1 + 1
                            ImportReadRow = prim_tb.ReadLine()
                            Row1 = Row1 + 1
                            ImportReadRow = prim_tb.ReadLine()
                            Row1 = Row1 + 1
                            ImportReadRow = prim_tb.ReadLine()
                            Row1 = Row1 + 1
                            ' NoCalcPoints is reset only once the heading is found. If the file
                            ' has no such section, it keeps the value from the previous import.
                            NoCalcPoints = 0
                            ' The table ends at the first line that splits to the single token
                            ' "1". Lines in between with a token count other than 11 are passed
                            ' over.
                            Do

                                ImportReadRow = prim_tb.ReadLine()
                                Row1 = Row1 + 1
                                ImportRowsSplit = Split_String(ImportReadRow, " ")

                                ' Only rows with exactly 11 tokens are data. Token 0 and token 8
                                ' are not stored; the other nine map to the nine recovery series.
                                If ImportRowsSplit.Length = 11 Then
                                    NoCalcPoints = NoCalcPoints + 1
                                    ' Parsing uses the styles and invC settings, so the number
                                    ' format follows them rather than the user's locale. A token
                                    ' that fails to parse throws, and the Catch below reports it.
                                    TimeYRS(NoCalcPoints) = Double.Parse(ImportRowsSplit(1), styles, invC)
                                    OilRate(NoCalcPoints) = Double.Parse(ImportRowsSplit(2), styles, invC)
                                    CumOil(NoCalcPoints) = Double.Parse(ImportRowsSplit(3), styles, invC)
                                    CumWasteGas(NoCalcPoints) = Double.Parse(ImportRowsSplit(4), styles, invC)
                                    CumWater(NoCalcPoints) = Double.Parse(ImportRowsSplit(5), styles, invC)
                                    CumAirInj(NoCalcPoints) = Double.Parse(ImportRowsSplit(6), styles, invC)
                                    CumWaterInj(NoCalcPoints) = Double.Parse(ImportRowsSplit(7), styles, invC)
                                    FracPatBurned(NoCalcPoints) = Double.Parse(ImportRowsSplit(9), styles, invC)
                                    OilRec(NoCalcPoints) = Double.Parse(ImportRowsSplit(10), styles, invC)
                                End If

                            Loop Until (ImportRowsSplit.Length = 1 And ImportRowsSplit(0) = "1")

                            ' The arrays are trimmed so their upper bound equals the row count.
                            ' Calculate_Report reads TimeYRS(NoCalcPoints) as the last simulated
                            ' time.
                            ReDim Preserve TimeYRS(NoCalcPoints)
                            ReDim Preserve OilRate(NoCalcPoints)
                            ReDim Preserve CumOil(NoCalcPoints)
                            ReDim Preserve CumWasteGas(NoCalcPoints)
                            ReDim Preserve CumWater(NoCalcPoints)
                            ReDim Preserve CumAirInj(NoCalcPoints)
                            ReDim Preserve CumWaterInj(NoCalcPoints)
                            ReDim Preserve FracPatBurned(NoCalcPoints)
                            ReDim Preserve OilRec(NoCalcPoints)

                            'Read to Injection/ Produced gas
                            ImportReadRow = prim_tb.ReadLine()
                            Row1 = Row1 + 1
                            ImportReadRow = prim_tb.ReadLine()
                            Row1 = Row1 + 1
                            ImportReadRow = prim_tb.ReadLine()
                            Row1 = Row1 + 1
                            ImportReadRow = prim_tb.ReadLine()
                            Row1 = Row1 + 1
                            ImportReadRow = prim_tb.ReadLine()
                            Row1 = Row1 + 1
                            ImportReadRow = prim_tb.ReadLine()
                            Row1 = Row1 + 1
                            ' Six lines after the first table's terminator are skipped to reach
                            ' the second table, whose data rows have exactly 9 tokens. Only tokens
                            ' 3 to 6 are kept.
                            infNoCalcPoints = 0
                            Do

                                ImportReadRow = prim_tb.ReadLine()
                                Row1 = Row1 + 1
                                ImportRowsSplit = Split_String(ImportReadRow, " ")

                                If ImportRowsSplit.Length = 9 Then
                                    ' This table keeps its own counter and is stored row for row
                                    ' against the first one, so row k here pairs with TimeYRS(k).
                                    infNoCalcPoints = infNoCalcPoints + 1
                                    WasteGas(infNoCalcPoints) = Double.Parse(ImportRowsSplit(3), styles, invC)
                                    WaterRate(infNoCalcPoints) = Double.Parse(ImportRowsSplit(4), styles, invC)
                                    AirInj(infNoCalcPoints) = Double.Parse(ImportRowsSplit(5), styles, invC)
                                    WaterInj(infNoCalcPoints) = Double.Parse(ImportRowsSplit(6), styles, invC)
                                End If
                            Loop Until (ImportRowsSplit.Length = 1 And ImportRowsSplit(0) = "1")

                            ' These four arrays are trimmed to NoCalcPoints, not infNoCalcPoints,
                            ' so every series shares TimeYRS's upper bound. With fewer rows here,
                            ' the tail stays zero; with more, the extras are cut off.
                            ReDim Preserve WasteGas(NoCalcPoints)
                            ReDim Preserve WaterRate(NoCalcPoints)
                            ReDim Preserve AirInj(NoCalcPoints)
                            ReDim Preserve WaterInj(NoCalcPoints)


                            ' Only the first matching section is read; the rest of the file is
                            ' ignored.
                            Exit While
                        Else
                            Row1 = Row1 + 1
                        End If
                    Else
                        Row1 = Row1 + 1
                    End If

                Else
                    Row1 = Row1 + 1
                End If
            End While

        Catch ex As Exception
            ' Any failure, such as a missing file or a bad number, is shown with the form's
            ' caption. Arrays and counters keep whatever state they reached, possibly untrimmed.
            MessageBox.Show(ex.Message, Text)
        Finally
            ' prim_tb is still Nothing if the StreamReader constructor threw, so Close is only
            ' called on an opened reader.
            If Not prim_tb Is Nothing Then
                prim_tb.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Builds a month-by-month grid from the imported series, then fills the Report arrays.
    ''' CalcFrequency 0 gives monthly, 1 gives half-yearly and 2 gives yearly report points. Any
    ''' other value leaves the Report arrays as they were.
    ''' </summary>
    Private Sub Calculate_Report(ByVal CalcFrequency As Integer)

        Dim Ctr1, Ctr2 As Integer
        Dim Msg As String
        Dim Title As String
        Dim Style As MsgBoxStyle
        Dim Response As MsgBoxResult
        Dim NumOilRows, NumOilRows1, NumInjRows, ii, j, nn, mm, kk, n2, m2, k2 As Integer
        Dim PeriodStart, RemOilRateYR1, RemOilRateYR2 As Double
        Dim RemOilRateMO1, RemOilRateMO2, RemOilRate, RemOilMM As Double
        Dim FirstOilRead As Object
        Dim n1, k1 As Integer

        Style = MsgBoxStyle.Critical
        Title = "Please input a value"

        If dtSStartDate.Text.Length > 0 Then
            ' The grid starts one day after the date FindEOPM returns for the picked date.
            StartDate = DateAdd(DateInterval.Day, 1, FindEOPM(dtSStartDate.Value))
        Else
            Msg = "Please input a Start Date"
            Response = MsgBox(Msg, Style, Title)
            ControlSetFocus(dtSStartDate)
            Exit Sub
        End If

        ' The grid covers whole months of the simulated span. For example, a last imported time of
        ' 5.4 years gives 64.8, which Fix truncates to 64 periods.
        NumCalcPeriods = Fix(TimeYRS(NoCalcPoints) * 12)

        Ctr1 = 1
        Ctr2 = 1

        ' These arrays run from 0 to NumCalcPeriods. Entry 0 stays zero and serves as the starting
        ' base for the running totals below.
        ReDim CalcDates(NumCalcPeriods)
        ReDim CalcDays(NumCalcPeriods)
        ReDim cTimeYRS(NumCalcPeriods)
        ReDim cOilRate(NumCalcPeriods)
        ReDim cWaterRate(NumCalcPeriods)
        ReDim cWasteGas(NumCalcPeriods)
        ReDim cAirInj(NumCalcPeriods)
        ReDim cWaterInj(NumCalcPeriods)
        ReDim cCumOil(NumCalcPeriods)
        ReDim cCumWasteGas(NumCalcPeriods)
        ReDim cCumWater(NumCalcPeriods)
        ReDim cCumAirInj(NumCalcPeriods)
        ReDim cCumWaterInj(NumCalcPeriods)
        ReDim cFracPatBurned(NumCalcPeriods)
        ReDim cOilRec(NumCalcPeriods)

        CalcDates(1) = StartDate
        ' Days are counted inclusively. If FindEOCM returns the 31st for a month starting on the
        ' 1st, DateDiff gives 30 and the count is 31.
        CalcDays(1) = DateDiff(DateInterval.Day, CalcDates(1), FindEOCM(CalcDates(1))) + 1
        cTimeYRS(1) = 1 / 12
        Do
            Ctr1 = Ctr1 + 1

            ' Each month is offset from StartDate itself, not from the previous entry. DateAdd
            ' clips a short month's day, and offsetting from StartDate keeps that clip from
            ' carrying forward: 31 Jan gives 28 Feb, then 31 Mar.
            CalcDates(Ctr1) = DateAdd(DateInterval.Month, Ctr1 - 1, StartDate)
            CalcDays(Ctr1) = DateDiff(DateInterval.Day, CalcDates(Ctr1), (FindEOCM(CalcDates(Ctr1)))) + 1
            ' Month n is sampled at n/12 years, so month 18 reads the series at 1.5 years.
            cTimeYRS(Ctr1) = Ctr1 / 12
        Loop Until Ctr1 >= NumCalcPeriods

        For nn = 1 To NumCalcPeriods
            ' All seven SDINT calls, for every month, share the same Ctr2 and FirstOilRead
            ' variables. They sample each imported series at cTimeYRS(nn) over its first
            ' NoCalcPoints entries.
            cOilRate(nn) = SDINT(TimeYRS, OilRate, NoCalcPoints, cTimeYRS(nn), Ctr2, FirstOilRead)
            cWasteGas(nn) = SDINT(TimeYRS, WasteGas, NoCalcPoints, cTimeYRS(nn), Ctr2, FirstOilRead)
            cWaterRate(nn) = SDINT(TimeYRS, WaterRate, NoCalcPoints, cTimeYRS(nn), Ctr2, FirstOilRead)
            cAirInj(nn) = SDINT(TimeYRS, AirInj, NoCalcPoints, cTimeYRS(nn), Ctr2, FirstOilRead)
            cWaterInj(nn) = SDINT(TimeYRS, WaterInj, NoCalcPoints, cTimeYRS(nn), Ctr2, FirstOilRead)
            cFracPatBurned(nn) = SDINT(TimeYRS, FracPatBurned, NoCalcPoints, cTimeYRS(nn), Ctr2, FirstOilRead)
            cOilRec(nn) = SDINT(TimeYRS, OilRec, NoCalcPoints, cTimeYRS(nn), Ctr2, FirstOilRead)

            ' Each cumulative adds the monthly rate times days, divided by 1000. For example, 200
            ' per day over 31 days adds 6.2 to the previous month's total.
            cCumOil(nn) = cCumOil(nn - 1) + cOilRate(nn) * CalcDays(nn) / 1000
            cCumWasteGas(nn) = cCumWasteGas(nn - 1) + cWasteGas(nn) * CalcDays(nn) / 1000
            cCumWater(nn) = cCumWater(nn - 1) + cWaterRate(nn) * CalcDays(nn) / 1000
            cCumAirInj(nn) = cCumAirInj(nn - 1) + cAirInj(nn) * CalcDays(nn) / 1000
            cCumWaterInj(nn) = cCumWaterInj(nn - 1) + cWaterInj(nn) * CalcDays(nn) / 1000
        Next nn

        ' Monthly reporting copies the grid one to one, so ReportPoints equals NumCalcPeriods.
        If CalcFrequency = 0 Then
            ReportPoints = NumCalcPeriods
            ReDim ReportDates(ReportPoints)
            ReDim ReportDays(ReportPoints)
            ReDim ReportOilRate(ReportPoints)
            ReDim ReportWaterRate(ReportPoints)
            ReDim ReportWasteGas(ReportPoints)
            ReDim ReportAirInj(ReportPoints)
            ReDim ReportWaterInj(ReportPoints)
            ReDim ReportCumOil(ReportPoints)
            ReDim ReportCumWasteGas(ReportPoints)
            ReDim ReportCumWater(ReportPoints)
            ReDim ReportCumAirInj(ReportPoints)
            ReDim ReportCumWaterInj(ReportPoints)
            ReDim ReportFracPatBurned(ReportPoints)
            ReDim ReportOilRec(ReportPoints)


            For nn = 1 To ReportPoints
                ReportDates(nn) = CalcDates(nn)
                ReportDays(nn) = CalcDays(nn)
                ReportCumOil(nn) = cCumOil(nn)
                ReportCumWasteGas(nn) = cCumWasteGas(nn)
                ReportCumWater(nn) = cCumWater(nn)
                ReportCumAirInj(nn) = cCumAirInj(nn)
                ReportCumWaterInj(nn) = cCumWaterInj(nn)
                ReportFracPatBurned(nn) = cFracPatBurned(nn)
                ReportOilRec(nn) = cOilRec(nn)
                ReportOilRate(nn) = cOilRate(nn)
                ReportWaterRate(nn) = cWaterRate(nn)
                ReportWasteGas(nn) = cWasteGas(nn)
                ReportAirInj(nn) = cAirInj(nn)
                ReportWaterInj(nn) = cWaterInj(nn)
            Next nn

        ElseIf CalcFrequency = 1 Then

            'Half-yearly report
            ReportPoints = CInt(NumCalcPeriods / 6)
            ' CInt rounds half to even, so 64 months give 11 points (10.67) and 15 months give 2
            ' points (2.5). A span under three months would round to 0 and is raised to 1.
            If ReportPoints < 1 Then ReportPoints = 1
            ' One extra date is kept because each period is bounded by the next entry. Period n1
            ' runs from ReportDates(n1) up to, but not including, ReportDates(n1 + 1); the last
            ' period also takes any later months.
            ReDim ReportDates(ReportPoints + 1)
            ReDim ReportDays(ReportPoints)
            ReDim ReportOilRate(ReportPoints)
            ReDim ReportWaterRate(ReportPoints)
            ReDim ReportWasteGas(ReportPoints)
            ReDim ReportAirInj(ReportPoints)
            ReDim ReportWaterInj(ReportPoints)
            ReDim ReportCumOil(ReportPoints)
            ReDim ReportCumWasteGas(ReportPoints)
            ReDim ReportCumWater(ReportPoints)
            ReDim ReportCumAirInj(ReportPoints)
            ReDim ReportCumWaterInj(ReportPoints)
            ReDim ReportFracPatBurned(ReportPoints)
            ReDim ReportOilRec(ReportPoints)

            'Set the Report Dates
            ReportDates(1) = FindSOCSY(CalcDates(1))
            Ctr1 = 1
            Do
                Ctr1 = Ctr1 + 1
                ' The loop runs through ReportPoints + 1 because the test comes after the
                ' assignment. This fills the extra closing boundary.
                ReportDates(Ctr1) = DateAdd(DateInterval.Quarter, 2 * (Ctr1 - 1), ReportDates(1))
            Loop Until Ctr1 > ReportPoints

            'Set the Report days by summing the Calc days
            For n1 = 1 To ReportPoints
                For k1 = 1 To NumCalcPeriods
                    ' Months are visited in ascending order, so days are summed over the period
                    ' while each cumulative ends at the last month inside it. Months before
                    ' ReportDates(1) fall into no period.
                    If (DateTime.Compare(CalcDates(k1), ReportDates(n1)) >= 0) And (n1 = ReportPoints Or DateTime.Compare(CalcDates(k1), ReportDates(n1 + 1)) < 0) Then
                        ReportDays(n1) += CalcDays(k1)
                        ReportCumOil(n1) = cCumOil(k1)
                        ReportCumWasteGas(n1) = cCumWasteGas(k1)
                        ReportCumWater(n1) = cCumWater(k1)
                        ReportCumAirInj(n1) = cCumAirInj(k1)
                        ReportCumWaterInj(n1) = cCumWaterInj(k1)
                        ReportFracPatBurned(n1) = cFracPatBurned(k1)
                        ReportOilRec(n1) = cOilRec(k1)
                    End If
                Next k1

                'Add another entry to the report
                ReportCumOil(ReportPoints) = cCumOil(NumCalcPeriods)
                ' This sits inside the loop, so the last report point always carries the final
                ' month's totals.
                ReportCumWasteGas(ReportPoints) = cCumWasteGas(NumCalcPeriods)
                ReportCumWater(ReportPoints) = cCumWater(NumCalcPeriods)
                ReportCumAirInj(ReportPoints) = cCumAirInj(NumCalcPeriods)
                ReportCumWaterInj(ReportPoints) = cCumWaterInj(NumCalcPeriods)
                ReportFracPatBurned(ReportPoints) = cFracPatBurned(NumCalcPeriods)
                ReportOilRec(ReportPoints) = cOilRec(NumCalcPeriods)

                'Integrate the cum productions to determine the rates for the Report Points
                If ReportCumOil(n1) <> ReportCumOil(n1 - 1) Then
                    ' The period rate reverses the monthly accumulation. A cumulative rising from
                    ' 12.4 to 18.6 over 181 days gives 6.2 / 181 * 1000, about 34.25. For n1 = 1,
                    ' the base is entry 0, which is zero.
                    ReportOilRate(n1) = (ReportCumOil(n1) - ReportCumOil(n1 - 1)) / ReportDays(n1) * 1000
                Else
                    ' An unchanged cumulative gives a zero rate without dividing, which also
                    ' covers a period whose summed days are zero.
                    ReportOilRate(n1) = 0
                End If

                If ReportCumWasteGas(n1) <> ReportCumWasteGas(n1 - 1) Then
                    ReportWasteGas(n1) = (ReportCumWasteGas(n1) - ReportCumWasteGas(n1 - 1)) / ReportDays(n1) * 1000
                Else
                    ReportWasteGas(n1) = 0
                End If

                If ReportCumWater(n1) <> ReportCumWater(n1 - 1) Then
                    ReportWaterRate(n1) = (ReportCumWater(n1) - ReportCumWater(n1 - 1)) / ReportDays(n1) * 1000
                Else
                    ReportWaterRate(n1) = 0
                End If

                If ReportCumAirInj(n1) <> ReportCumAirInj(n1 - 1) Then
                    ReportAirInj(n1) = (ReportCumAirInj(n1) - ReportCumAirInj(n1 - 1)) / ReportDays(n1) * 1000
                Else
                    ReportAirInj(n1) = 0
                End If

                If ReportCumWaterInj(n1) <> ReportCumWaterInj(n1 - 1) Then
                    ReportWaterInj(n1) = (ReportCumWaterInj(n1) - ReportCumWaterInj(n1 - 1)) / ReportDays(n1) * 1000
                Else
                    ReportWaterInj(n1) = 0
                End If
            Next n1

        ElseIf CalcFrequency = 2 Then
            'Yearly report

            ReportPoints = CInt(NumCalcPeriods / 12)
            ' CInt(NumCalcPeriods / 12) also rounds half to even: 30 months give 2 points (2.5)
            ' and 42 months give 4 (3.5). Anything under six months is raised to 1.
            If ReportPoints < 1 Then ReportPoints = 1
            ReDim ReportDates(ReportPoints + 1)
            ReDim ReportDays(ReportPoints)
            ReDim ReportOilRate(ReportPoints)
            ReDim ReportWaterRate(ReportPoints)
            ReDim ReportWasteGas(ReportPoints)
            ReDim ReportAirInj(ReportPoints)
            ReDim ReportWaterInj(ReportPoints)
            ReDim ReportCumOil(ReportPoints)
            ReDim ReportCumWasteGas(ReportPoints)
            ReDim ReportCumWater(ReportPoints)
            ReDim ReportCumAirInj(ReportPoints)
            ReDim ReportCumWaterInj(ReportPoints)
            ReDim ReportFracPatBurned(ReportPoints)
            ReDim ReportOilRec(ReportPoints)

            'Set the Report Dates
            ReportDates(1) = FindSOCY(CalcDates(1))
            ' The yearly anchor comes from FindSOCY for the first month. Each later boundary is
            ' one calendar year on, and ReportDates(ReportPoints + 1) closes the last period.
            Ctr1 = 1
            Do
                Ctr1 = Ctr1 + 1
                ReportDates(Ctr1) = DateAdd(DateInterval.Year, Ctr1 - 1, ReportDates(1))
            Loop Until Ctr1 > ReportPoints

            'Set the Report days by summing the Calc days
            For n1 = 1 To ReportPoints
                For k1 = 1 To NumCalcPeriods
                    ' The last period also takes any later months.
                    If (DateTime.Compare(CalcDates(k1), ReportDates(n1)) >= 0) And (n1 = ReportPoints Or DateTime.Compare(CalcDates(k1), ReportDates(n1 + 1)) < 0) Then
                        ReportDays(n1) += CalcDays(k1)
                        ' No final-month override follows in this branch. The last point's
                        ' cumulatives come from the last month the window test accepts, which,
                        ' through the n1 = ReportPoints clause, is the grid's final month.
                        ReportCumOil(n1) = cCumOil(k1)
                        ReportCumWasteGas(n1) = cCumWasteGas(k1)
                        ReportCumWater(n1) = cCumWater(k1)
                        ReportCumAirInj(n1) = cCumAirInj(k1)
                        ReportCumWaterInj(n1) = cCumWaterInj(k1)
                        ReportFracPatBurned(n1) = cFracPatBurned(k1)
                        ReportOilRec(n1) = cOilRec(k1)
                    End If
                Next k1

                ' Same rate rule as the half-yearly branch: the change in cumulative over the
                ' period's days, times 1000. It is zero when the total did not move.
                If ReportCumOil(n1) <> ReportCumOil(n1 - 1) Then
                    ReportOilRate(n1) = (ReportCumOil(n1) - ReportCumOil(n1 - 1)) / ReportDays(n1) * 1000
                Else
                    ReportOilRate(n1) = 0
                End If

                If ReportCumWasteGas(n1) <> ReportCumWasteGas(n1 - 1) Then
                    ReportWasteGas(n1) = (ReportCumWasteGas(n1) - ReportCumWasteGas(n1 - 1)) / ReportDays(n1) * 1000
                Else
                    ReportWasteGas(n1) = 0
                End If

                If ReportCumWater(n1) <> ReportCumWater(n1 - 1) Then
                    ReportWaterRate(n1) = (ReportCumWater(n1) - ReportCumWater(n1 - 1)) / ReportDays(n1) * 1000
                Else
                    ReportWaterRate(n1) = 0
                End If

                If ReportCumAirInj(n1) <> ReportCumAirInj(n1 - 1) Then
                    ReportAirInj(n1) = (ReportCumAirInj(n1) - ReportCumAirInj(n1 - 1)) / ReportDays(n1) * 1000
                Else
                    ReportAirInj(n1) = 0
                End If

                If ReportCumWaterInj(n1) <> ReportCumWaterInj(n1 - 1) Then
                    ReportWaterInj(n1) = (ReportCumWaterInj(n1) - ReportCumWaterInj(n1 - 1)) / ReportDays(n1) * 1000
                Else
                    ReportWaterInj(n1) = 0
                End If
            Next n1
        End If
    End Sub

    ''' <summary>
    ''' Only text boxes placed directly in grpOptResData are cleared. Boxes inside nested containers
    ''' are left as they are.
    ''' </summary>
    Private Sub btnClearAll1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearAll1.Click

        For Each o As Object In grpOptResData.Controls
            If TypeOf o Is TextBox Then
                Dim txt As TextBox = CType(o, TextBox)
                txt.Text = ""
            End If
        Next

    End Sub

    ''' <summary>
    ''' Depth and API gravity must be filled in; each missing value stops the handler with a message
    ''' and focus on its box. Only blank pressure, temperature and BWI boxes are then filled, so
    ''' typed values are kept.
    ''' </summary>
    Private Sub btnResetDefaults1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetDefaults1.Click

        Dim Msg As String
        Dim Title As String
        Dim Style As MsgBoxStyle
        Dim Response As MsgBoxResult


        Style = MsgBoxStyle.Critical
        Title = "Please input a value"

        If txtDEPTH.Text <> "" Then
            ' Val reads the leading numeric part of the text, so "5000 ft" gives 5000 and text
            ' with no leading number gives 0.
            DEPTH = Val(txtDEPTH.Text)
        Else
            Msg = "Please input a value for " & lblDEPTH.Text
            Response = MsgBox(Msg, Style, Title)
            ControlSetFocus(txtDEPTH)
            Exit Sub
        End If

        'API Gravity
        If txtAPI.Text <> "" Then
            API = Val(txtAPI.Text)
        Else
            Msg = "Please input a value for " & lblAPI.Text
            Response = MsgBox(Msg, Style, Title)
            ControlSetFocus(txtAPI)
            Exit Sub
        End If

        If txtPFORM.Text = "" Then
            ' For a depth of 5000, PFORM = 14.7 + 2165 = 2179.7, shown as "2179.70".
            PFORM = 14.7 + DEPTH * 0.433
            txtPFORM.Text = Format(PFORM, "0.00")
        End If

        If txtTFORM.Text = "" Then
            ' For a depth of 5000, TFORM = 60 + 55 = 115, shown as "115.00".
            TFORM = 60 + DEPTH * 0.011
            txtTFORM.Text = Format(TFORM, "0.00")
        End If

        If txtBWI.Text = "" Then
            ' This uses the TFORM and PFORM values already held, not the box texts. If either box
            ' was filled in rather than computed above, its variable is not refreshed here. With
            ' TFORM 115 and PFORM 2179.7: 1 + 0.0066 + 0.003025 - 0.0072584 = 1.0023666, shown as
            ' "1.0024".
            BWI = 1 + (0.00012 * (TFORM - 60)) + (0.000001 * (TFORM - 60) ^ 2) - (0.00000333 * PFORM)
            txtBWI.Text = Format(BWI, "0.0000")
        End If

    End Sub


End Class
