' Reads a results text file into day-indexed tables for a non-infill case and an infill case. It
' then resamples those tables onto a calendar of months and rolls the months up into monthly,
' half-year or yearly report arrays. ImportOutput must run first: Calculate_Report reads TimeDays,
' NoCalcPoints and the inf-prefixed tables that it fills, all of them shared form fields whose
' data starts at index 1. Calculate_Report builds CalcDates, CalcDays and the c-prefixed monthly
' arrays, and each reporting branch derives the Report-prefixed arrays from those. Two click
' handlers blank the text boxes of a group box and of a tab panel.
Option Explicit On

Partial Friend Class frmInfill
    Inherits System.Windows.Forms.Form

    '==========================================================================================
    'Input variables
    '==========================================================================================

    '==========================================================================================
    'Input variables
    '==========================================================================================

    'initial Estimate

    'Infill variables

    'Calculated variables

    'Reporting arrays

    Private Sub ImportOutput(ByVal file_name As String)
        ' Scans the file for a line whose first five words are PERFORMANCE VERSUS TIME FOR
        ' NON-INFILL. It then reads the non-infill table beneath that line and the infill table
        ' after it, and returns at once. Lines before the header are only counted. If the header
        ' is never found, the twelve arrays keep their 10001 zeroed slots and NoCalcPoints and
        ' infNoCalcPoints keep whatever values they held before.
        Dim objReader As System.IO.StreamReader
        Dim TotalRows As Integer
        Dim counter As Integer
        Dim arrydata As String
        Dim nArr() As String
        Dim TempNoPoints As Integer
        Dim infTempNoPoints As Integer
        Dim counter2 As Integer

        ' Old tables are dropped and every array gets 10001 slots, 0 to 10000, so a table of up to
        ' 10000 rows fits before trimming. Data rows go to index 1 upward and index 0 stays zero;
        ' a longer table raises an out-of-range error that the Catch below reports.
        Erase TimeDays
        Erase OilRate
        Erase WaterRate
        Erase CumOil
        Erase PVInj
        Erase OilRec

        Erase infTimeDays
        Erase infOilRate
        Erase infWaterRate
        Erase infCumOil
        Erase infPVInj
        Erase infOilRec

        ReDim TimeDays(10000)
        ReDim OilRate(10000)
        ReDim WaterRate(10000)
        ReDim CumOil(10000)
        ReDim PVInj(10000)
        ReDim OilRec(10000)

        ReDim infTimeDays(10000)
        ReDim infOilRate(10000)
        ReDim infWaterRate(10000)
        ReDim infCumOil(10000)
        ReDim infPVInj(10000)
        ReDim infOilRec(10000)

        Try

            'open a file with Imexout
            ' assign the streamreader object
            'number of datapoints
            objReader = New System.IO.StreamReader(file_name)
            ' GetTotalRows receives the reader itself and ImportRows is sized from its count; the
            ' seek below puts the underlying stream back to its start before the scan begins.
            TotalRows = GetTotalRows(objReader)
            Erase ImportRows
            ReDim ImportRows(TotalRows)

            objReader.BaseStream.Seek(0, IO.SeekOrigin.Begin)

            'How many datapoints are there?

            counter = 1
            TempNoPoints = 1
            infTempNoPoints = 1

            counter2 = 2
            ' The first line is read and discarded before the loop, so it can never be taken as
            ' the header; counter2 starts at 2 to match.
            arrydata = objReader.ReadLine
            Do While objReader.Peek() > -1
                arrydata = objReader.ReadLine
                If arrydata <> "" Then

                    ' Split_String breaks the line on spaces. The check for more than four words
                    ' must pass before the first five are compared, which keeps short lines from
                    ' indexing past the end of nArr.
                    nArr = Split_String(arrydata, " ")
                    If nArr.Length > 4 Then
                        If Trim(nArr(0)) = "PERFORMANCE" And Trim(nArr(1)) = "VERSUS" And Trim(nArr(2)) = "TIME" And
                            Trim(nArr(3)) = "FOR" And Trim(nArr(4)) = "NON-INFILL" Then

                            'Non-infill parameters
                            arrydata = objReader.ReadLine
                            counter2 += 1
                            arrydata = objReader.ReadLine
                            counter2 += 1
                            arrydata = objReader.ReadLine
                            counter2 += 1
                            arrydata = objReader.ReadLine
                            counter2 += 1

                            ' Only lines of exactly seven words count as data rows, and the fifth
                            ' word (index 4) is never stored. The loop ends on a line that splits
                            ' to the single word 1. Any other line without seven words is passed
                            ' over without ending the table.
                            NoCalcPoints = 0
                            Do
                                arrydata = objReader.ReadLine
                                counter2 += 1
                                nArr = Split_String(arrydata, " ")
                                If nArr.Length = 7 Then
                                    NoCalcPoints += 1
                                    TimeDays(NoCalcPoints) = Double.Parse(nArr(0), styles, invC)
                                    OilRate(NoCalcPoints) = Double.Parse(nArr(1), styles, invC)
                                    WaterRate(NoCalcPoints) = Double.Parse(nArr(2), styles, invC)
                                    CumOil(NoCalcPoints) = Double.Parse(nArr(3), styles, invC)
                                    PVInj(NoCalcPoints) = Double.Parse(nArr(5), styles, invC)
                                    OilRec(NoCalcPoints) = Double.Parse(nArr(6), styles, invC)
                                End If
                            Loop Until nArr.Length = 1 And nArr(0) = "1"

                            ' Each array is cut to NoCalcPoints + 1 slots, so its upper bound
                            ' equals the row count and TimeDays(NoCalcPoints) is the last time
                            ' read, which Calculate_Report uses as the prediction length.
                            ReDim Preserve TimeDays(NoCalcPoints)
                            ReDim Preserve OilRate(NoCalcPoints)
                            ReDim Preserve WaterRate(NoCalcPoints)
                            ReDim Preserve CumOil(NoCalcPoints)
                            ReDim Preserve PVInj(NoCalcPoints)
                            ReDim Preserve OilRec(NoCalcPoints)

                            'Infill parameters
                            arrydata = objReader.ReadLine
                            counter2 += 1
                            arrydata = objReader.ReadLine
                            counter2 += 1
                            arrydata = objReader.ReadLine
                            counter2 += 1
                            arrydata = objReader.ReadLine
                            counter2 += 1
                            arrydata = objReader.ReadLine
                            counter2 += 1
                            arrydata = objReader.ReadLine
                            counter2 += 1
                            arrydata = objReader.ReadLine
                            counter2 += 1
                            ' Infill rows need at least six words. Oil recovery is read only when
                            ' a seventh word is present; otherwise that slot stays zero. The table
                            ' ends at the first line whose first word is empty.
                            infNoCalcPoints = 0
                            Do
                                arrydata = objReader.ReadLine
                                counter2 += 1
                                nArr = Split_String(arrydata, " ")
                                If nArr.Length >= 6 Then
                                    infNoCalcPoints += 1
                                    infTimeDays(infNoCalcPoints) = Double.Parse(nArr(0), styles, invC)
                                    infOilRate(infNoCalcPoints) = Double.Parse(nArr(1), styles, invC)
                                    infWaterRate(infNoCalcPoints) = Double.Parse(nArr(2), styles, invC)
                                    infCumOil(infNoCalcPoints) = Double.Parse(nArr(3), styles, invC)
                                    infPVInj(infNoCalcPoints) = Double.Parse(nArr(5), styles, invC)
                                    If nArr.Length > 6 Then
                                        infOilRec(infNoCalcPoints) = Double.Parse(nArr(6), styles, invC)
                                    End If
                                End If
                            Loop Until nArr(0) = ""

                            ReDim Preserve infTimeDays(infNoCalcPoints)
                            ReDim Preserve infOilRate(infNoCalcPoints)
                            ReDim Preserve infWaterRate(infNoCalcPoints)
                            ReDim Preserve infCumOil(infNoCalcPoints)
                            ReDim Preserve infPVInj(infNoCalcPoints)
                            ReDim Preserve infOilRec(infNoCalcPoints)
                            ' Exit Sub inside the Try still runs the Finally block, so the reader
                            ' is closed on this successful path as well.
                            Exit Sub
                        End If
                    End If
                End If
                counter2 += 1
            Loop

        Catch e As Exception
            ' Any failure to open, read or parse, such as a non-numeric value in a row, is shown
            ' with the form's caption. The arrays are left as far as they were filled, at their
            ' untrimmed size if the failure came before a ReDim Preserve.
            MessageBox.Show(e.Message, Me.Text)
        Finally
            'close the file 
            If objReader IsNot Nothing Then
                objReader.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Builds a monthly calendar from the picked start date through the last imported non-infill
    ''' time, looks up both cases at each month's end and accumulates them. It then fills the Report
    ''' arrays: CalcFrequency 0 gives one row per month, 1 one row per half year and 2 one row per
    ''' year. Any other value leaves the Report arrays as they were.
    ''' </summary>
    Private Sub Calculate_Report(ByVal CalcFrequency As Integer)
        Dim ret As Object
        Dim monthIndex As Integer
        Dim tableIndex As Integer
        Dim ErrStr As String
        Dim Style As MsgBoxStyle
        Dim Msg As String
        Dim i, j, k As Integer
        Style = MsgBoxStyle.Critical
        Msg = "Please input a value"
        ' StartDate is set one day after the date FindEOPM returns for the picked date. An empty
        ' picker text stops the method with a message and puts the focus back on the picker.
        If dtSStartDate.Text.Length > 0 Then
            StartDate = DateAdd(DateInterval.Day, 1, FindEOPM(dtSStartDate.Value))
        Else
            ErrStr = "Please input a Start Date"
            MsgBox(ErrStr, Style, Msg)
            ControlSetFocus(Me.dtSStartDate)
            Exit Sub
        End If
        ' Days are turned into whole months using the average year length, and Fix drops the
        ' fraction: a last time of 400 days gives 400 / 365.25 * 12 = 13.14, so 13 periods.
        ' Anything under about 30.4 days gives zero and stops here, before any array is resized.
        NumCalcPeriods = Fix((TimeDays(NoCalcPoints) / 365.25) * 12)
        If NumCalcPeriods = 0 Then
            MsgBox("Prediction timeframe is less than 1 month. Please consider increasing area and thickness, " &
                   "or decreasing injection rates.")
            Exit Sub
        End If
        monthIndex = 1
        tableIndex = 1

        ' All monthly arrays use indices 1 to NumCalcPeriods; index 0 stays zero and serves as the
        ' starting value for the running totals below.
        ReDim CalcDates(NumCalcPeriods)
        ReDim CalcDays(NumCalcPeriods)

        ReDim cTimeDays(NumCalcPeriods)
        ReDim cOilRate(NumCalcPeriods)
        ReDim cWaterRate(NumCalcPeriods)
        ReDim cCumOil(NumCalcPeriods)
        ReDim cPVInj(NumCalcPeriods)
        ReDim cOilRec(NumCalcPeriods)
        ReDim cCumWater(NumCalcPeriods)

        ReDim cinfTimeDays(NumCalcPeriods)
        ReDim cinfOilRate(NumCalcPeriods)
        ReDim cinfWaterRate(NumCalcPeriods)
        ReDim cinfCumOil(NumCalcPeriods)
        ReDim cinfPVInj(NumCalcPeriods)
        ReDim cinfOilRec(NumCalcPeriods)
        ReDim cinfCumWater(NumCalcPeriods)

        'Calculate number of days in each period
        CalcDates(1) = StartDate
        ' Each month's length runs from its first date to the date FindEOCM returns, counted
        ' inclusively by the + 1: the 1st of a month with a returned 31st gives 30 + 1 = 31 days.
        ' Later months are offset from StartDate by whole months, and cTimeDays holds the running
        ' day count at each month's end.
        CalcDays(1) = DateDiff(DateInterval.Day, CalcDates(1), FindEOCM(CalcDates(1))) + 1
        cTimeDays(1) = CalcDays(1)
        Do While monthIndex < NumCalcPeriods
            monthIndex += 1
            CalcDates(monthIndex) = DateAdd(DateInterval.Month, monthIndex - 1, StartDate)
            CalcDays(monthIndex) = DateDiff(DateInterval.Day, CalcDates(monthIndex), FindEOCM(CalcDates(monthIndex))) + 1
            cTimeDays(monthIndex) = cTimeDays(monthIndex - 1) + CalcDays(monthIndex)
        Loop

        For i = 1 To NumCalcPeriods
            ' Rates, pore volumes injected and recovery are looked up in the non-infill table at
            ' the month-end day count, with tableIndex shared by every call across months and
            ' series. Each cumulative adds rate times days over 1000 to the previous month's
            ' value, so a rate of 500 over 31 days adds 15.5.
            cOilRate(i) = SDINT(TimeDays, OilRate, NoCalcPoints, cTimeDays(i), tableIndex, ret)
            cWaterRate(i) = SDINT(TimeDays, WaterRate, NoCalcPoints, cTimeDays(i), tableIndex, ret)
            cPVInj(i) = SDINT(TimeDays, PVInj, NoCalcPoints, cTimeDays(i), tableIndex, ret)
            cOilRec(i) = SDINT(TimeDays, OilRec, NoCalcPoints, cTimeDays(i), tableIndex, ret)
            cCumOil(i) = cCumOil(i - 1) + (cOilRate(i) * CalcDays(i)) / 1000
            cCumWater(i) = cCumWater(i - 1) + (cWaterRate(i) * CalcDays(i)) / 1000

            ' Infill values are filled only once the month-end day reaches the first infill time.
            ' Earlier months keep zeros, so the infill cumulatives start from zero at the first
            ' such month.
            If cTimeDays(i) >= infTimeDays(1) Then
                cinfOilRate(i) = SDINT(infTimeDays, infOilRate, infNoCalcPoints, cTimeDays(i), tableIndex, ret)
                cinfWaterRate(i) = SDINT(infTimeDays, infWaterRate, infNoCalcPoints, cTimeDays(i), tableIndex, ret)
                cinfPVInj(i) = SDINT(infTimeDays, infPVInj, infNoCalcPoints, cTimeDays(i), tableIndex, ret)
                cinfOilRec(i) = SDINT(infTimeDays, infOilRec, infNoCalcPoints, cTimeDays(i), tableIndex, ret)
                cinfCumOil(i) = cinfCumOil(i - 1) + (cinfOilRate(i) * CalcDays(i)) / 1000
                cinfCumWater(i) = cinfCumWater(i - 1) + (cinfWaterRate(i) * CalcDays(i)) / 1000
            End If
        Next

        If CalcFrequency = 0 Then
            'Monthly calculations
            ReportPoints = NumCalcPeriods
            ReDim ReportDates(ReportPoints)
            ReDim ReportDays(ReportPoints)
            ReDim ReportOilRate(ReportPoints)
            ReDim ReportWaterRate(ReportPoints)
            ReDim ReportPVInj(ReportPoints)
            ReDim ReportOilRec(ReportPoints)

            ReDim ReportWOR(ReportPoints)
            ReDim Reportfw(ReportPoints)
            ReDim ReportOilCum(ReportPoints)
            ReDim ReportWaterCum(ReportPoints)

            ReDim ReportinfOilRate(ReportPoints)
            ReDim ReportinfWaterRate(ReportPoints)
            ReDim ReportinfPVInj(ReportPoints)
            ReDim ReportinfOilRec(ReportPoints)

            ReDim ReportinfWOR(ReportPoints)
            ReDim Reportinffw(ReportPoints)
            ReDim ReportinfOilCum(ReportPoints)
            ReDim ReportinfWaterCum(ReportPoints)

            ' Monthly rows copy the month values one to one. The water-oil ratio is water rate
            ' over oil rate and is set to zero when the oil rate is zero.
            For j = 1 To ReportPoints
                ReportDates(j) = CalcDates(j)
                ReportDays(j) = CalcDays(j)
                ReportOilCum(j) = cCumOil(j)
                ReportWaterCum(j) = cCumWater(j)
                ReportPVInj(j) = cPVInj(j)
                ReportOilRec(j) = cOilRec(j)
                ReportOilRate(j) = cOilRate(j)
                ReportWaterRate(j) = cWaterRate(j)
                If ReportOilRate(j) <> 0 Then
                    ReportWOR(j) = ReportWaterRate(j) / ReportOilRate(j)
                Else
                    ReportWOR(j) = 0
                End If
                ' The water fraction 1 / (1 + 1 / WOR) equals water / (water + oil): a WOR of 3
                ' gives 1 / (1 + 1/3) = 0.75.
                Reportfw(j) = 1 / (1 + 1 / ReportWOR(j))

                ReportinfOilCum(j) = cinfCumOil(j)
                ReportinfWaterCum(j) = cinfCumWater(j)
                ReportinfPVInj(j) = cinfPVInj(j)
                ReportinfOilRec(j) = cinfOilRec(j)
                ReportinfOilRate(j) = cinfOilRate(j)
                ReportinfWaterRate(j) = cinfWaterRate(j)
                If ReportinfOilRate(j) <> 0 Then
                    ReportinfWOR(j) = ReportinfWaterRate(j) / ReportinfOilRate(j)
                Else
                    ReportinfWOR(j) = 0
                End If
                Reportinffw(j) = 1 / (1 + 1 / ReportinfWOR(j))
            Next
        ElseIf CalcFrequency = 1 Then
            'Semi-annual calculations
            ReportPoints = CInt(DateDiff(DateInterval.Month, FindSOCSY(CalcDates(1)), CalcDates(NumCalcPeriods)) \ 6) + 1
            ' One point for each half year from the first boundary through the last month.
            ' ReportDates has one more slot so ReportDates(j+1) can close the last period.
            ReDim ReportDates(ReportPoints + 1)
            ReDim ReportDays(ReportPoints)
            ReDim ReportOilCum(ReportPoints)
            ReDim ReportWaterCum(ReportPoints)
            ReDim ReportOilRate(ReportPoints)
            ReDim ReportWaterRate(ReportPoints)
            ReDim ReportPVInj(ReportPoints)
            ReDim ReportOilRec(ReportPoints)
            ReDim ReportWOR(ReportPoints)
            ReDim Reportfw(ReportPoints)

            ReDim ReportinfOilRate(ReportPoints)
            ReDim ReportinfWaterRate(ReportPoints)
            ReDim ReportinfPVInj(ReportPoints)
            ReDim ReportinfOilRec(ReportPoints)
            ReDim ReportinfWOR(ReportPoints)
            ReDim Reportinffw(ReportPoints)
            ReDim ReportinfOilCum(ReportPoints)
            ReDim ReportinfWaterCum(ReportPoints)

            ' The first boundary is the date FindSOCSY gives for the first month, and each later
            ' one is two quarters, six months, further on. The loop increments j before assigning,
            ' so it fills indices 2 to ReportPoints + 1. A 14-month span gives 14 \ 6 + 1 = 3
            ' points, with boundaries at 0, 6, 12 and 18 months.
            ReportDates(1) = FindSOCSY(CalcDates(1))
            j = 1
            Do While j <= ReportPoints
                j += 1
                ReportDates(j) = DateAdd(DateInterval.Quarter, 2 * (j - 1), ReportDates(1))
            Loop

            ' Each half year gathers the months whose first date lies in [ReportDates(j),
            ' ReportDates(j + 1)) and sums their day counts. Because k rises, the cumulative,
            ' PVInj and recovery values end as those of the last month inside the window. A window
            ' with no months keeps zero days and zero values.
            For j = 1 To ReportPoints
                For k = 1 To NumCalcPeriods
                    If (CalcDates(k) >= ReportDates(j)) And (CalcDates(k) < ReportDates(j + 1)) Then
                        ReportDays(j) = ReportDays(j) + CalcDays(k)
                        ReportOilCum(j) = cCumOil(k)
                        ReportWaterCum(j) = cCumWater(k)
                        ReportPVInj(j) = cPVInj(k)
                        ReportOilRec(j) = cOilRec(k)
                        ReportinfOilCum(j) = cinfCumOil(k)
                        ReportinfWaterCum(j) = cinfCumWater(k)
                        ReportinfPVInj(j) = cinfPVInj(k)
                        ReportinfOilRec(j) = cinfOilRec(k)
                    End If
                Next
                ' The last report row always takes the final cumulatives, whether or not the final
                ' month fell inside its window. These two lines run on every pass but affect only
                ' that row.
                ReportOilCum(ReportPoints) = cCumOil(NumCalcPeriods)
                ReportWaterCum(ReportPoints) = cCumWater(NumCalcPeriods)

                ' Period rates undo the monthly division by 1000: the cumulative rise over the
                ' period, divided by its days, times 1000. Index 0 is zero, so the first row's
                ' rate uses the whole cumulative; a rise from 10 to 25 over 182 days gives about
                ' 82.4. An unchanged cumulative gives a rate of 0 without dividing.
                If ReportOilCum(j) <> ReportOilCum(j - 1) Then
                    ReportOilRate(j) = ((ReportOilCum(j) - ReportOilCum(j - 1)) / ReportDays(j)) * 1000
                Else
                    ReportOilRate(j) = 0
                End If
                If ReportWaterCum(j) <> ReportWaterCum(j - 1) Then
                    ReportWaterRate(j) = ((ReportWaterCum(j) - ReportWaterCum(j - 1)) / ReportDays(j)) * 1000
                Else
                    ReportWaterRate(j) = 0
                End If
                If ReportOilRate(j) <> 0 Then
                    ReportWOR(j) = ReportWaterRate(j) / ReportOilRate(j)
                Else
                    ReportWOR(j) = 0
                End If
                ' The water fraction is set to zero when WOR is zero, so 1 / WOR is only evaluated
                ' on a nonzero ratio here.
                If ReportWOR(j) <> 0 Then
                    Reportfw(j) = 1 / (1 + 1 / ReportWOR(j))
                Else
                    Reportfw(j) = 0
                End If

                ' The infill rows repeat the same rate, ratio and fraction steps, using the infill
                ' cumulatives and the same period day counts.
                If ReportinfOilCum(j) <> ReportinfOilCum(j - 1) Then
                    ReportinfOilRate(j) = ((ReportinfOilCum(j) - ReportinfOilCum(j - 1)) / ReportDays(j)) * 1000
                Else
                    ReportinfOilRate(j) = 0
                End If
                If ReportinfWaterCum(j) <> ReportinfWaterCum(j - 1) Then
                    ReportinfWaterRate(j) = ((ReportinfWaterCum(j) - ReportinfWaterCum(j - 1)) / ReportDays(j)) * 1000
                Else
                    ReportinfWaterRate(j) = 0
                End If
                If ReportinfOilRate(j) <> 0 Then
                    ReportinfWOR(j) = ReportinfWaterRate(j) / ReportinfOilRate(j)
                Else
                    ReportinfWOR(j) = 0
                End If
                If ReportinfWOR(j) <> 0 Then
                    Reportinffw(j) = 1 / (1 + 1 / ReportinfWOR(j))
                Else
                    Reportinffw(j) = 0
                End If
            Next

        ElseIf CalcFrequency = 2 Then
            'Yearly calculations
            ReportPoints = CInt(DateDiff(DateInterval.Month, FindSOCY(CalcDates(1)), CalcDates(NumCalcPeriods)) \ 12) + 1
            ' One point for each year from the first boundary through the last month.
            ReDim ReportDates(ReportPoints + 1)
            ReDim ReportDays(ReportPoints)
            ReDim ReportOilCum(ReportPoints)
            ReDim ReportWaterCum(ReportPoints)
            ReDim ReportOilRate(ReportPoints)
            ReDim ReportWaterRate(ReportPoints)
            ReDim ReportPVInj(ReportPoints)
            ReDim ReportOilRec(ReportPoints)
            ReDim ReportWOR(ReportPoints)
            ReDim Reportfw(ReportPoints)

            ReDim ReportinfOilRate(ReportPoints)
            ReDim ReportinfWaterRate(ReportPoints)
            ReDim ReportinfPVInj(ReportPoints)
            ReDim ReportinfOilRec(ReportPoints)
            ReDim ReportinfWOR(ReportPoints)
            ReDim Reportinffw(ReportPoints)
            ReDim ReportinfOilCum(ReportPoints)
            ReDim ReportinfWaterCum(ReportPoints)

            ' Yearly boundaries start at the date FindSOCY gives for the first month and step one
            ' year at a time, again filling indices 2 to ReportPoints + 1; a 30-month span gives
            ' 30 \ 12 + 1 = 3 points.
            ReportDates(1) = FindSOCY(CalcDates(1))
            j = 1
            Do While j <= ReportPoints
                j += 1
                ReportDates(j) = DateAdd(DateInterval.Year, j - 1, ReportDates(1))
            Loop

            ' Months are gathered into each year window as in the half-year branch, keeping the
            ' last month's cumulatives. Unlike that branch, the final row is not forced to the
            ' final cumulatives.
            For j = 1 To ReportPoints
                For k = 1 To NumCalcPeriods
                    If (CalcDates(k) >= ReportDates(j)) And (CalcDates(k) < ReportDates(j + 1)) Then
                        ReportDays(j) = ReportDays(j) + CalcDays(k)
                        ReportOilCum(j) = cCumOil(k)
                        ReportWaterCum(j) = cCumWater(k)
                        ReportPVInj(j) = cPVInj(k)
                        ReportOilRec(j) = cOilRec(k)
                        ReportinfOilCum(j) = cinfCumOil(k)
                        ReportinfWaterCum(j) = cinfCumWater(k)
                        ReportinfPVInj(j) = cinfPVInj(k)
                        ReportinfOilRec(j) = cinfOilRec(k)
                    End If
                Next
                ' Unlike the half-year branch, only the water-oil ratios are guarded against zero.
                ReportOilRate(j) = ((ReportOilCum(j) - ReportOilCum(j - 1)) / ReportDays(j)) * 1000
                ReportWaterRate(j) = ((ReportWaterCum(j) - ReportWaterCum(j - 1)) / ReportDays(j)) * 1000
                If ReportOilRate(j) <> 0 Then
                    ReportWOR(j) = ReportWaterRate(j) / ReportOilRate(j)
                Else
                    ReportWOR(j) = 0
                End If
                Reportfw(j) = 1 / (1 + 1 / ReportWOR(j))

                ' Infill period rates divide by the same ReportDays as the non-infill rows, so
                ' both cases are measured over identical windows.
                ReportinfOilRate(j) = ((ReportinfOilCum(j) - ReportinfOilCum(j - 1)) / ReportDays(j)) * 1000
                ReportinfWaterRate(j) = ((ReportinfWaterCum(j) - ReportinfWaterCum(j - 1)) / ReportDays(j)) * 1000
                If ReportinfOilRate(j) <> 0 Then
                    ReportinfWOR(j) = ReportinfWaterRate(j) / ReportinfOilRate(j)
                Else
                    ReportinfWOR(j) = 0
                End If
                Reportinffw(j) = 1 / (1 + 1 / ReportinfWOR(j))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Clears every TextBox that is a direct child of grpOptResData. Text boxes inside another
    ''' container within the group are not reached, since Controls lists only immediate children.
    ''' </summary>
    Private Sub btnClearAll1_Click(sender As Object, e As EventArgs) Handles btnClearAll1.Click
        Dim obj As Object
        For Each obj In grpOptResData.Controls
            If TypeOf (obj) Is TextBox Then
                Dim txt As TextBox = CType(obj, TextBox)
                txt.Text = ""
            End If
        Next
    End Sub

    ''' <summary>
    ''' Does the same clearing for the direct TextBox children of TabPanelControls; despite its
    ''' name, this handler is wired to btnClearAll2.
    ''' </summary>
    Private Sub btnClearAll12_Click(sender As Object, e As EventArgs) Handles btnClearAll2.Click
        Dim obj As Object
        For Each obj In TabPanelControls.Controls
            If TypeOf (obj) Is TextBox Then
                Dim txt As TextBox = CType(obj, TextBox)
                txt.Text = ""
            End If
        Next
    End Sub

End Class
