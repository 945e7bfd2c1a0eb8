' Rolls monthly production history (the 1-based HistMonth, HistProdDays and volume arrays) into
' calendar or normalized periods, then derives ratios, running totals, rates and offtake for each
' period. Calculate_History picks a bucketing scheme from the frequency string and fills the
' period volume arrays held as form fields. It then computes every derived series from those
' arrays in one pass. Index 0 of each array is left at zero and seeds the running totals. When all
' series are built, it calls the grid and chart routines with the period count and may seed
' txtDeclQa from the peak calendar-day oil rate.
Imports C1.Win.C1FlexGrid

Partial Public Class frmActual
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Number of output periods from the last calculation; the period arrays below are sized to it
    ''' and used from index 1.
    ''' </summary>
    Private CalcPoints As Integer
    ''' <summary>
    ''' Count of monthly buckets, used only by the normalized modes before the months are grouped
    ''' into six- or twelve-month blocks.
    ''' </summary>
    Private nCalcPoints As Integer
    ''' <summary>
    ''' Period start dates; entries run from 1 to CalcPoints + 1, so entry i + 1 closes period i for
    ''' both the bucketing test and the calendar-day rate divisor.
    ''' </summary>
    Private CalcDates() As Date
    Private nCalcDates() As Date
    ''' <summary>
    ''' Ordinal of each period (1, 2, 3...), set only by the normalized modes.
    ''' </summary>
    Private CalcCount() As Double
    ''' <summary>
    ''' Monthly intermediates for the normalized modes, padded past nCalcPoints so that block sums
    ''' reaching beyond the last history month add zeros.
    ''' </summary>
    Private nCalcProdDays() As Double
    Private nCalcOilVolume() As Double
    Private nCalcWaterVolume() As Double
    Private nCalcGasVolume() As Double
    Private CalcProdDays() As Double
    Private CalcOilVolume() As Double
    Private CalcWaterVolume() As Double
    Private CalcGasVolume() As Double
    Private CalcWatercut() As Double
    Private CalcGOR() As Double
    Private CalcCGR() As Double
    ''' <summary>
    ''' Running totals; index 0 stays zero after ReDim, which lets period 1 read index i - 1.
    ''' </summary>
    Private CalcCumOilVolume() As Double
    Private CalcCumWaterVolume() As Double
    Private CalcCumGasVolume() As Double
    Private CalcCumLiquidVolume() As Double
    ''' <summary>
    ''' CD rates divide by the calendar days in a period, PD rates by its summed producing days.
    ''' </summary>
    Private CalcCDOilRate() As Double
    Private CalcCDWaterRate() As Double
    Private CalcCDGasRate() As Double
    Private CalcCDLiquidRate() As Double
    Private CalcPDOilRate() As Double
    Private CalcPDWaterRate() As Double
    Private CalcPDGasRate() As Double
    Private CalcPDLiquidRate() As Double
    Private CalcOfftakeRate() As Double
    Private CalcCumOfftake() As Double

    ''' <summary>
    ''' Divisor, scaled by 1,000,000, for the offtake series; it is not assigned in this method, so
    ''' it must be set before Calculate_History runs.
    ''' </summary>
    Private UltRecovery As Double

    ''' <summary>
    ''' NoHistoryPoints is the count of filled entries in the Hist arrays; only the first and last
    ''' HistMonth entries set the span, so the months are expected in ascending order.
    ''' </summary>
    Private Sub Calculate_History(ByVal NoHistoryPoints As Integer, ByVal CalcFrequency As String)

        Dim PeakCDOilRate As Double

        Dim Pt As Integer
        Dim HistPt As Integer
        Dim CalcPt As Integer
        Dim s As Integer
        Dim e As Integer
        Dim i As Integer

        ' The peak starts at zero, so a history with no oil leaves it at zero and txtDeclQa would
        ' receive 0.00.
        PeakCDOilRate = 0

        'Set up the calculation period based on the submitted calculation frequency.
        Pt = 1
        CalcPt = 1
        HistPt = 1

        ' A frequency string that matches none of the cases skips bucketing and leaves CalcPoints
        ' and the period volume arrays from the previous call.
        Select Case CalcFrequency
            Case "CalendarMonthly"
                ' A January-to-March history gives DateDiff 2, so CalcPoints is 3 and the
                ' boundaries are January, February, March and April.
                CalcPoints = CInt(DateDiff(DateInterval.Month, HistMonth(1), HistMonth(NoHistoryPoints))) + 1
                ReDim CalcDates(CalcPoints + 1)
                ReDim CalcProdDays(CalcPoints)
                ReDim CalcOilVolume(CalcPoints)
                ReDim CalcWaterVolume(CalcPoints)
                ReDim CalcGasVolume(CalcPoints)
                CalcDates(1) = HistMonth(1)
                ' Do...Loop Until runs at least once and stops after Pt reaches CalcPoints + 1,
                ' writing the closing boundary of the last period.
                Do
                    Pt = Pt + 1
                    CalcDates(Pt) = DateAdd(DateInterval.Month, Pt - 1, HistMonth(1))
                Loop Until Pt > CalcPoints

                ' Each history month is tested against every period with a half-open range, so a
                ' month lands in at most one period and a month before CalcDates(1) lands in none;
                ' cost grows as CalcPoints times NoHistoryPoints.
                For CalcPt = 1 To CalcPoints
                    For HistPt = 1 To NoHistoryPoints
                        If HistMonth(HistPt) >= CalcDates(CalcPt) And HistMonth(HistPt) < CalcDates(CalcPt + 1) Then
                            CalcProdDays(CalcPt) += HistProdDays(HistPt)
                            CalcOilVolume(CalcPt) += HistOilVolume(HistPt)
                            CalcGasVolume(CalcPt) += HistGasVolume(HistPt)
                            CalcWaterVolume(CalcPt) += HistWaterVolume(HistPt)
                        End If
                    Next HistPt
                Next CalcPt

            Case "CalendarSemiAnnual"
                ' Whole half-years are counted from the date FindSOCSY returns for the first
                ' history month, so the last history month always falls in a period.
                CalcPoints = CInt(DateDiff(DateInterval.Quarter, FindSOCSY(HistMonth(1)), HistMonth(NoHistoryPoints)) \ 2) + 1
                ReDim CalcDates(CalcPoints + 1)
                ReDim CalcProdDays(CalcPoints)
                ReDim CalcOilVolume(CalcPoints)
                ReDim CalcWaterVolume(CalcPoints)
                ReDim CalcGasVolume(CalcPoints)
                CalcDates(1) = FindSOCSY(HistMonth(1))
                Do
                    Pt = Pt + 1
                    ' Boundaries step two quarters, that is six months, from the FindSOCSY date.
                    CalcDates(Pt) = DateAdd(DateInterval.Quarter, 2 * (Pt - 1), CalcDates(1))
                Loop Until Pt > CalcPoints

                For CalcPt = 1 To CalcPoints
                    For HistPt = 1 To NoHistoryPoints
                        If HistMonth(HistPt) >= CalcDates(CalcPt) And HistMonth(HistPt) < CalcDates(CalcPt + 1) Then
                            CalcProdDays(CalcPt) += HistProdDays(HistPt)
                            CalcOilVolume(CalcPt) += HistOilVolume(HistPt)
                            CalcGasVolume(CalcPt) += HistGasVolume(HistPt)
                            CalcWaterVolume(CalcPt) += HistWaterVolume(HistPt)
                        End If
                    Next
                Next

            Case "CalendarAnnual"
                ' DateDiff by year counts calendar-year boundaries crossed, so a
                ' November-to-following-February history gives 1 and two annual periods, starting
                ' at the date FindSOCY returns.
                CalcPoints = CInt(DateDiff(DateInterval.Year, HistMonth(1), HistMonth(NoHistoryPoints))) + 1
                ReDim CalcDates(CalcPoints + 1)
                ReDim CalcProdDays(CalcPoints)
                ReDim CalcOilVolume(CalcPoints)
                ReDim CalcWaterVolume(CalcPoints)
                ReDim CalcGasVolume(CalcPoints)
                CalcDates(1) = FindSOCY(HistMonth(1))
                Do
                    Pt = Pt + 1
                    CalcDates(Pt) = DateAdd(DateInterval.Year, Pt - 1, CalcDates(1))
                Loop Until Pt > CalcPoints

                For CalcPt = 1 To CalcPoints
                    For HistPt = 1 To NoHistoryPoints
                        If HistMonth(HistPt) >= CalcDates(CalcPt) And HistMonth(HistPt) < CalcDates(CalcPt + 1) Then
                            CalcProdDays(CalcPt) += HistProdDays(HistPt)
                            CalcOilVolume(CalcPt) += HistOilVolume(HistPt)
                            CalcGasVolume(CalcPt) += HistGasVolume(HistPt)
                            CalcWaterVolume(CalcPt) += HistWaterVolume(HistPt)
                        End If
                    Next
                Next

            Case "NormSemiAnnual"
                'Normalize the results to monthly points
                CalcPt = 1
                ' Same monthly count as CalendarMonthly; these months feed the six-month blocks
                ' below.
                nCalcPoints = CInt(DateDiff(DateInterval.Month, HistMonth(1), HistMonth(NoHistoryPoints))) + 1
                ' Twelve spare slots cover the last six-month block when it extends past the final
                ' history month.
                ReDim nCalcDates(nCalcPoints + 12)
                ReDim nCalcProdDays(nCalcPoints + 12)
                ReDim nCalcOilVolume(nCalcPoints + 12)
                ReDim nCalcWaterVolume(nCalcPoints + 12)
                ReDim nCalcGasVolume(nCalcPoints + 12)
                nCalcDates(1) = HistMonth(1)
                Do
                    CalcPt = CalcPt + 1
                    nCalcDates(CalcPt) = DateAdd(DateInterval.Month, CalcPt - 1, HistMonth(1))
                Loop Until CalcPt > nCalcPoints

                For CalcPt = 1 To nCalcPoints
                    For HistPt = 1 To NoHistoryPoints
                        If HistMonth(HistPt) >= nCalcDates(CalcPt) And HistMonth(HistPt) < nCalcDates(CalcPt + 1) Then
                            nCalcProdDays(CalcPt) += HistProdDays(HistPt)
                            nCalcOilVolume(CalcPt) += HistOilVolume(HistPt)
                            nCalcGasVolume(CalcPt) += HistGasVolume(HistPt)
                            nCalcWaterVolume(CalcPt) += HistWaterVolume(HistPt)
                        End If
                    Next
                Next

                'Now create the semi-annual (6 month) volumes.
                CalcPt = 1
                ' The halved quarter count goes through CInt, which rounds to nearest with ties to
                ' even rather than truncating: 3 quarters gives 1.5, then 2, so CalcPoints is 3.
                ' Periods start at HistMonth(1), not at a calendar half-year.
                CalcPoints = CInt(DateDiff(DateInterval.Quarter, HistMonth(1), HistMonth(NoHistoryPoints)) / 2) + 1
                ReDim CalcCount(CalcPoints + 1)
                ReDim CalcDates(CalcPoints + 1)
                ReDim CalcProdDays(CalcPoints)
                ReDim CalcOilVolume(CalcPoints)
                ReDim CalcWaterVolume(CalcPoints)
                ReDim CalcGasVolume(CalcPoints)
                CalcDates(1) = HistMonth(1)
                CalcCount(1) = 1
                Do
                    CalcPt = CalcPt + 1
                    CalcDates(CalcPt) = DateAdd(DateInterval.Quarter, 2 * (CalcPt - 1), CalcDates(1))
                    CalcCount(CalcPt) = CalcPt
                Loop Until CalcPt > CalcPoints

                For CalcPt = 1 To CalcPoints
                    ' Blocks are taken by position in the monthly arrays, so period 2 sums months
                    ' 7 to 12 counted from the first history month.
                    s = (CalcPt - 1) * 6 + 1
                    e = CalcPt * 6
                    For i = s To e
                        CalcProdDays(CalcPt) += nCalcProdDays(i)
                        CalcOilVolume(CalcPt) += nCalcOilVolume(i)
                        CalcGasVolume(CalcPt) += nCalcGasVolume(i)
                        CalcWaterVolume(CalcPt) += nCalcWaterVolume(i)
                    Next
                Next

            Case "NormAnnual"
                'Normalize the results to monthly points
                CalcPt = 1
                nCalcPoints = CInt(DateDiff(DateInterval.Month, HistMonth(1), HistMonth(NoHistoryPoints))) + 1
                ' Twenty-four spare slots cover the last twelve-month block when it runs past the
                ' final history month.
                ReDim nCalcDates(nCalcPoints + 24)
                ReDim nCalcProdDays(nCalcPoints + 24)
                ReDim nCalcOilVolume(nCalcPoints + 24)
                ReDim nCalcWaterVolume(nCalcPoints + 24)
                ReDim nCalcGasVolume(nCalcPoints + 24)
                nCalcDates(1) = HistMonth(1)
                Do
                    CalcPt = CalcPt + 1
                    nCalcDates(CalcPt) = DateAdd(DateInterval.Month, CalcPt - 1, HistMonth(1))
                Loop Until CalcPt > nCalcPoints

                For CalcPt = 1 To nCalcPoints
                    For HistPt = 1 To NoHistoryPoints
                        If HistMonth(HistPt) >= nCalcDates(CalcPt) And HistMonth(HistPt) < nCalcDates(CalcPt + 1) Then
                            nCalcProdDays(CalcPt) += HistProdDays(HistPt)
                            nCalcOilVolume(CalcPt) += HistOilVolume(HistPt)
                            nCalcGasVolume(CalcPt) += HistGasVolume(HistPt)
                            nCalcWaterVolume(CalcPt) += HistWaterVolume(HistPt)
                        End If
                    Next
                Next

                'Now create the annual volumes.
                CalcPt = 1
                ' The count comes from calendar-year crossings, but each block is 12 consecutive
                ' months from the first history month; a November-to-following-February history
                ' gives CalcPoints 2, and the second block sums mostly padded zero months.
                CalcPoints = CInt(DateDiff(DateInterval.Year, HistMonth(1), HistMonth(NoHistoryPoints))) + 1
                ReDim CalcCount(CalcPoints + 1)
                ReDim CalcDates(CalcPoints + 1)
                ReDim CalcProdDays(CalcPoints)
                ReDim CalcOilVolume(CalcPoints)
                ReDim CalcWaterVolume(CalcPoints)
                ReDim CalcGasVolume(CalcPoints)
                CalcDates(1) = HistMonth(1)
                CalcCount(1) = 1
                Do
                    CalcPt = CalcPt + 1
                    CalcDates(CalcPt) = DateAdd(DateInterval.Year, CalcPt - 1, CalcDates(1))
                    CalcCount(CalcPt) = CalcPt
                Loop Until CalcPt > CalcPoints

                For CalcPt = 1 To CalcPoints
                    ' Period k sums months (k - 1) * 12 + 1 to k * 12, for example months 13 to 24
                    ' for period 2.
                    s = (CalcPt - 1) * 12 + 1
                    e = CalcPt * 12
                    For i = s To e
                        CalcProdDays(CalcPt) += nCalcProdDays(i)
                        CalcOilVolume(CalcPt) += nCalcOilVolume(i)
                        CalcGasVolume(CalcPt) += nCalcGasVolume(i)
                        CalcWaterVolume(CalcPt) += nCalcWaterVolume(i)
                    Next
                Next

        End Select

        'Calculate the rest.
        '-------------------

        ReDim CalcWatercut(CalcPoints)
        ' The derived arrays are reallocated on every call, so each slot starts at zero before the
        ' loop below fills it.
        ReDim CalcGOR(CalcPoints)
        ReDim CalcCGR(CalcPoints)
        ReDim CalcCumOilVolume(CalcPoints)
        ReDim CalcCumWaterVolume(CalcPoints)
        ReDim CalcCumGasVolume(CalcPoints)
        ReDim CalcCumLiquidVolume(CalcPoints)
        ReDim CalcCDOilRate(CalcPoints)
        ReDim CalcCDWaterRate(CalcPoints)
        ReDim CalcCDGasRate(CalcPoints)
        ReDim CalcCDLiquidRate(CalcPoints)
        ReDim CalcPDOilRate(CalcPoints)
        ReDim CalcPDWaterRate(CalcPoints)
        ReDim CalcPDGasRate(CalcPoints)
        ReDim CalcPDLiquidRate(CalcPoints)
        ReDim CalcOfftakeRate(CalcPoints)
        ReDim CalcCumOfftake(CalcPoints)

        For i = 1 To CalcPoints
            ' Watercut is water's share of liquid; for example oil 300 and water 100 give 0.25. A
            ' period with no liquid gets 0 instead of a division by zero.
            If CalcOilVolume(i) + CalcWaterVolume(i) > 0 Then
                CalcWatercut(i) = CalcWaterVolume(i) / (CalcOilVolume(i) + CalcWaterVolume(i))
            Else
                CalcWatercut(i) = 0
            End If
            ' Each running total adds this period to the previous one, so the last index holds the
            ' whole history.
            CalcCumOilVolume(i) = CalcCumOilVolume(i - 1) + CalcOilVolume(i)
            CalcCumWaterVolume(i) = CalcCumWaterVolume(i - 1) + CalcWaterVolume(i)
            CalcCumGasVolume(i) = CalcCumGasVolume(i - 1) + CalcGasVolume(i)
            CalcCumLiquidVolume(i) = CalcCumLiquidVolume(i - 1) + CalcOilVolume(i) + CalcWaterVolume(i)

            ' Under Oilfield units GOR scales gas by 1,000,000 before dividing by oil; other units
            ' use the plain ratio. CGR uses the same formula in both branches, and a zero divisor
            ' gives 0.
            If Shared_Variables.ProfileUnits = "Oilfield" Then
                If CalcOilVolume(i) > 0 Then
                    CalcGOR(i) = CalcGasVolume(i) * 1000000 / CalcOilVolume(i)
                Else
                    CalcGOR(i) = 0
                End If
                If CalcGasVolume(i) > 0 Then
                    CalcCGR(i) = CalcOilVolume(i) / CalcGasVolume(i)
                Else
                    CalcCGR(i) = 0
                End If
            Else
                If CalcOilVolume(i) > 0 Then
                    CalcGOR(i) = CalcGasVolume(i) / CalcOilVolume(i)
                Else
                    CalcGOR(i) = 0
                End If
                If CalcGasVolume(i) > 0 Then
                    CalcCGR(i) = CalcOilVolume(i) / CalcGasVolume(i)
                Else
                    CalcCGR(i) = 0
                End If
            End If
            ' Producing-day rates use the summed producing days; a period with none gets zero
            ' rates.
            If CalcProdDays(i) > 0 Then
                CalcPDOilRate(i) = CalcOilVolume(i) / CalcProdDays(i)
                CalcPDWaterRate(i) = CalcWaterVolume(i) / CalcProdDays(i)
                CalcPDGasRate(i) = CalcGasVolume(i) / CalcProdDays(i)
                CalcPDLiquidRate(i) = (CalcOilVolume(i) + CalcWaterVolume(i)) / CalcProdDays(i)
            Else
                CalcPDOilRate(i) = 0
                CalcPDWaterRate(i) = 0
                CalcPDGasRate(i) = 0
                CalcPDLiquidRate(i) = 0
            End If
            ' The divisor is the day count from this period's start to the next boundary, such as
            ' 31 for a January monthly period; 6200 oil over 31 days gives 200 per day. Boundaries
            ' differ, so the day count is positive.
            CalcCDOilRate(i) = CalcOilVolume(i) / DateDiff(DateInterval.Day, CalcDates(i), CalcDates(i + 1))
            CalcCDWaterRate(i) = CalcWaterVolume(i) / DateDiff(DateInterval.Day, CalcDates(i), CalcDates(i + 1))
            CalcCDGasRate(i) = CalcGasVolume(i) / DateDiff(DateInterval.Day, CalcDates(i), CalcDates(i + 1))
            CalcCDLiquidRate(i) = (CalcOilVolume(i) + CalcWaterVolume(i)) / DateDiff(DateInterval.Day, CalcDates(i), CalcDates(i + 1))

            ' Tracks the highest calendar-day oil rate over all periods for the txtDeclQa default
            ' below.
            If CalcCDOilRate(i) > PeakCDOilRate Then PeakCDOilRate = CalcCDOilRate(i)
            ' An "Oil" field type bases offtake on oil and any other type on gas; with UltRecovery
            ' 2 the divisor is 2,000,000, so 100,000 oil in a period gives 0.05.
            If actFieldType = "Oil" Then
                CalcOfftakeRate(i) = CalcOilVolume(i) / (UltRecovery * 1000000)
                CalcCumOfftake(i) = CalcCumOilVolume(i) / (UltRecovery * 1000000)
            Else
                CalcOfftakeRate(i) = CalcGasVolume(i) / (UltRecovery * 1000000)
                CalcCumOfftake(i) = CalcCumGasVolume(i) / (UltRecovery * 1000000)
            End If
        Next

        ' Called only after every period series has been filled for this frequency.
        Grid_Calculate(CalcPoints)
        chartMain_AddXY(CalcPoints, CalcFrequency)

        ' Set only when the box is empty, so a value already typed is kept; the result is
        ' GlobalQaQi times the peak rate, shown to two decimals.
        If txtDeclQa.Text = "" Then txtDeclQa.Text = Format(Shared_Variables.GlobalQaQi * PeakCDOilRate, "0.00")

    End Sub

End Class
