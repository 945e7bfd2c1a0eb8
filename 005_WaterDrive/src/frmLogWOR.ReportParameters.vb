' Turns per-period forecast results into report tables for up to three forecast cases (Mid, Low
' and High), each switched on by its own Calc_ flag. It reads the calculation arrays (CalcDates,
' CalcDays and the calcMid_, calcLow_ and calcHigh_ cumulative and rate arrays) and the last
' historical cumulative volumes. It then writes the Report* arrays at the granularity chosen by
' ReportFrequency. Each case has its own arrays, but every enabled case rebuilds ReportPoints,
' ReportDates and ReportDays, so after a call those hold the grid of the last case processed. The
' calculation and history arrays must be filled before this runs.
Partial Friend Class frmLogWOR
    Inherits System.Windows.Forms.Form

    Implements DocumentInterface


    ''' <summary>
    ''' ReportFrequency 0 makes each calculation period its own report point, 1 groups periods into
    ''' half-years and 2 into years. Any other value leaves every report array as it was. Data sits
    ''' at indexes 1 to ReportPoints, and index 0 of each cumulative array holds the opening volume.
    ''' </summary>
    Public Sub Calculate_Report_Parameters(ByVal ReportFrequency As Integer)

        Dim i As Integer
        Dim j As Integer

        ' The Mid, Low and High blocks differ only in the arrays they fill, so a change to one
        ' normally has to be repeated in the other two.
        If Calc_MID Then
            If ReportFrequency = 0 Then
                ReportPoints = NumCalcPeriods
                ' ReDim without Preserve throws away earlier contents and zeroes every element.
                ' The binned branches depend on this, because they add into ReportDays and leave
                ' unmatched bins at zero.
                ReDim ReportDates(ReportPoints)
                ReDim ReportDays(ReportPoints)
                ReDim ReportMid_OilCum(ReportPoints)
                ReDim ReportMid_WaterCum(ReportPoints)
                ReDim ReportMid_OilRate(ReportPoints)
                ReDim ReportMid_WaterRate(ReportPoints)
                ReDim ReportMid_WOR(ReportPoints)
                ReDim ReportMid_fw(ReportPoints)
                ' Index 0 holds the cumulative volumes at the last history point, so the forecast
                ' carries on from the end of history. In this branch the value is only stored,
                ' since the rates are copied rather than derived from cumulative differences.
                ReportMid_OilCum(0) = HistCumOilVolume(NoHistoryPoints)
                ReportMid_WaterCum(0) = HistCumWaterVolume(NoHistoryPoints)
                For i = 1 To ReportPoints
                    ReportDates(i) = CalcDates(i)
                    ReportDays(i) = CalcDays(i)
                    ReportMid_OilCum(i) = calcMid_OilCum(i)
                    ReportMid_WaterCum(i) = calcMid_WaterCum(i)
                    ReportMid_OilRate(i) = calcMid_OilRate(i)
                    ReportMid_WaterRate(i) = calcMid_WaterRate(i)
                    ' WOR is the water-to-oil rate ratio, and fw is the water cut, because
                    ' 1/(1+1/WOR) equals water/(water+oil). Example: a water rate of 300 and an
                    ' oil rate of 100 give WOR 3 and fw 1/(1+1/3) = 0.75, which is 300/400.
                    ReportMid_WOR(i) = ReportMid_WaterRate(i) / ReportMid_OilRate(i)
                    ReportMid_fw(i) = 1 / (1 + 1 / ReportMid_WOR(i))
                Next i
            ElseIf ReportFrequency = 1 Then
                ' Half-years are counted from the start of the half-year holding the first period,
                ' so every month up to EndDate falls in a report point.
                ReportPoints = DateDiff(DateInterval.Month, FindSOCSY(StartDate), EndDate) \ 6 + 1
                ' The point count above uses integer division: an EndDate eleven months after the
                ' half-year start gives 11 \ 6 = 1, so 2 points. ReportDates gets one extra slot
                ' because bin i runs from ReportDates(i) up to, but not including, ReportDates(i +
                ' 1), so the last bin needs a closing boundary.
                ReDim ReportDates(ReportPoints + 1)
                ReDim ReportDays(ReportPoints)
                ReDim ReportMid_OilCum(ReportPoints)
                ReDim ReportMid_WaterCum(ReportPoints)
                ReDim ReportMid_OilRate(ReportPoints)
                ReDim ReportMid_WaterRate(ReportPoints)
                ReDim ReportMid_WOR(ReportPoints)
                ReDim ReportMid_fw(ReportPoints)
                ' The first boundary comes from the first calculation date, while the point count
                ' came from StartDate. The count therefore assumes CalcDates(1) lies in the same
                ' half-year as StartDate.
                ReportDates(1) = FindSOCSY(CalcDates(1))
                ReportMid_OilCum(0) = HistCumOilVolume(NoHistoryPoints)
                ReportMid_WaterCum(0) = HistCumWaterVolume(NoHistoryPoints)
                ' The loop writes boundaries 2 through ReportPoints + 1 and stops after writing
                ' index ReportPoints + 1. Each boundary is offset from ReportDates(1) rather than
                ' from the previous boundary, so any day clipping DateAdd does at a short month
                ' does not build up. Example: boundary 2 is two quarters (six months) after
                ' boundary 1, and boundary 3 is four quarters after it.
                i = 1
                Do
                    i = i + 1
                    ReportDates(i) = DateAdd(DateInterval.Quarter, 2 * (i - 1), ReportDates(1))
                Loop While i <= ReportPoints
                ' Each report point scans every calculation period, so the work grows as
                ' ReportPoints times NumCalcPeriods.
                For i = 1 To ReportPoints
                    For j = 1 To NumCalcPeriods
                        ' A period is put in a bin by its date alone. Its days are added to the
                        ' bin, and the bin's cumulatives take the values of the last matching
                        ' period in index order, which is the bin's closing volume when CalcDates
                        ' ascend. A bin that matches no period keeps zero days and zero
                        ' cumulatives from the ReDim.
                        If (CalcDates(j) >= ReportDates(i)) And (CalcDates(j) < ReportDates(i + 1)) Then
                            ReportDays(i) = ReportDays(i) + CalcDays(j)
                            ReportMid_OilCum(i) = calcMid_OilCum(j)
                            ReportMid_WaterCum(i) = calcMid_WaterCum(j)
                        End If
                    Next j
                    ' These lines run inside the i loop after the scan, so on the final pass they
                    ' override whatever the scan stored there. The last half-year therefore always
                    ' ends on the final calculation period's cumulatives, even if that period is
                    ' dated on or after the closing boundary. On earlier passes they write the
                    ' same value early, and the final pass keeps it.
                    ReportMid_OilCum(ReportPoints) = calcMid_OilCum(NumCalcPeriods)
                    ReportMid_WaterCum(ReportPoints) = calcMid_WaterCum(NumCalcPeriods)
                    ' Each rate is an average daily volume: the cumulative gain since the previous
                    ' point (or since the end of history when i = 1), divided by the days summed
                    ' for the bin. Example: cumulatives of 10,000 and then 28,250 over 182.5 days
                    ' give 100 per day. This needs at least one period in the bin, so that
                    ' ReportDays(i) is not zero.
                    ReportMid_OilRate(i) = (ReportMid_OilCum(i) - ReportMid_OilCum(i - 1)) / ReportDays(i)
                    ReportMid_WaterRate(i) = (ReportMid_WaterCum(i) - ReportMid_WaterCum(i - 1)) / ReportDays(i)
                    ReportMid_WOR(i) = ReportMid_WaterRate(i) / ReportMid_OilRate(i)
                    ReportMid_fw(i) = 1 / (1 + 1 / ReportMid_WOR(i))
                Next i
            ElseIf ReportFrequency = 2 Then
                ' DateDiff by year counts calendar-year numbers crossed, not whole years elapsed.
                ' A StartDate late in one year and an EndDate early two calendar years later give
                ' 2, so there are 3 yearly points.
                ReportPoints = DateDiff(DateInterval.Year, StartDate, EndDate) + 1
                ReDim ReportDates(ReportPoints + 1)
                ReDim ReportDays(ReportPoints)
                ReDim ReportMid_OilCum(ReportPoints)
                ReDim ReportMid_WaterCum(ReportPoints)
                ReDim ReportMid_OilRate(ReportPoints)
                ReDim ReportMid_WaterRate(ReportPoints)
                ReDim ReportMid_WOR(ReportPoints)
                ReDim ReportMid_fw(ReportPoints)
                ' Year boundaries start from FindSOCY of the first calculation date, step one year
                ' at a time from that start, and include the same extra closing boundary as the
                ' half-year branch.
                ReportDates(1) = FindSOCY(CalcDates(1))
                ReportMid_OilCum(0) = HistCumOilVolume(NoHistoryPoints)
                ReportMid_WaterCum(0) = HistCumWaterVolume(NoHistoryPoints)
                i = 1
                Do
                    i = i + 1
                    ReportDates(i) = DateAdd(DateInterval.Year, i - 1, ReportDates(1))
                Loop While i <= ReportPoints
                For i = 1 To ReportPoints
                    For j = 1 To NumCalcPeriods
                        If (CalcDates(j) >= ReportDates(i)) And (CalcDates(j) < ReportDates(i + 1)) Then
                            ReportDays(i) = ReportDays(i) + CalcDays(j)
                            ReportMid_OilCum(i) = calcMid_OilCum(j)
                            ReportMid_WaterCum(i) = calcMid_WaterCum(j)
                        End If
                    Next j
                    ' Unlike the half-year branch, nothing here pins the last point to the final
                    ' calculation period. Periods dated on or after the last boundary add to no
                    ' year.
                    ReportMid_OilRate(i) = (ReportMid_OilCum(i) - ReportMid_OilCum(i - 1)) / ReportDays(i)
                    ReportMid_WaterRate(i) = (ReportMid_WaterCum(i) - ReportMid_WaterCum(i - 1)) / ReportDays(i)
                    ReportMid_WOR(i) = ReportMid_WaterRate(i) / ReportMid_OilRate(i)
                    ReportMid_fw(i) = 1 / (1 + 1 / ReportMid_WOR(i))
                Next i
            End If
        End If

        ' The Low block repeats the Mid steps with the calcLow_ arrays. It rebuilds ReportDates
        ' and ReportDays, replacing the Mid grid when both cases are enabled.
        If Calc_LOW Then
            If ReportFrequency = 0 Then
                ReportPoints = NumCalcPeriods
                ReDim ReportDates(ReportPoints)
                ReDim ReportDays(ReportPoints)
                ReDim ReportLow_OilCum(ReportPoints)
                ReDim ReportLow_WaterCum(ReportPoints)
                ReDim ReportLow_OilRate(ReportPoints)
                ReDim ReportLow_WaterRate(ReportPoints)
                ReDim ReportLow_WOR(ReportPoints)
                ReDim ReportLow_fw(ReportPoints)
                ' The Low case starts from the same historical cumulatives as the other cases, so
                ' all three diverge only after the end of history.
                ReportLow_OilCum(0) = HistCumOilVolume(NoHistoryPoints)
                ReportLow_WaterCum(0) = HistCumWaterVolume(NoHistoryPoints)
                For i = 1 To ReportPoints
                    ReportDates(i) = CalcDates(i)
                    ReportDays(i) = CalcDays(i)
                    ReportLow_OilCum(i) = calcLow_OilCum(i)
                    ReportLow_WaterCum(i) = calcLow_WaterCum(i)
                    ReportLow_OilRate(i) = calcLow_OilRate(i)
                    ReportLow_WaterRate(i) = calcLow_WaterRate(i)
                    ' Same ratio and water-cut derivation as in the Mid block, applied to the Low
                    ' rates.
                    ReportLow_WOR(i) = ReportLow_WaterRate(i) / ReportLow_OilRate(i)
                    ReportLow_fw(i) = 1 / (1 + 1 / ReportLow_WOR(i))
                Next i
            ElseIf ReportFrequency = 1 Then
                ' The Low half-year grid is built from the same StartDate, EndDate and first
                ' calculation date as Mid, so it ends up identical to the Mid grid.
                ReportPoints = DateDiff(DateInterval.Month, FindSOCSY(StartDate), EndDate) \ 6 + 1
                ReDim ReportDates(ReportPoints + 1)
                ReDim ReportDays(ReportPoints)
                ReDim ReportLow_OilCum(ReportPoints)
                ReDim ReportLow_WaterCum(ReportPoints)
                ReDim ReportLow_OilRate(ReportPoints)
                ReDim ReportLow_WaterRate(ReportPoints)
                ReDim ReportLow_WOR(ReportPoints)
                ReDim ReportLow_fw(ReportPoints)
                ReportDates(1) = FindSOCSY(CalcDates(1))
                ReportLow_OilCum(0) = HistCumOilVolume(NoHistoryPoints)
                ReportLow_WaterCum(0) = HistCumWaterVolume(NoHistoryPoints)
                i = 1
                Do
                    i = i + 1
                    ReportDates(i) = DateAdd(DateInterval.Quarter, 2 * (i - 1), ReportDates(1))
                Loop While i <= ReportPoints
                For i = 1 To ReportPoints
                    For j = 1 To NumCalcPeriods
                        If (CalcDates(j) >= ReportDates(i)) And (CalcDates(j) < ReportDates(i + 1)) Then
                            ReportDays(i) = ReportDays(i) + CalcDays(j)
                            ReportLow_OilCum(i) = calcLow_OilCum(j)
                            ReportLow_WaterCum(i) = calcLow_WaterCum(j)
                        End If
                    Next j
                    ' As in the Mid half-year branch, the final half-year is pinned to the last
                    ' Low calculation period once the i loop reaches ReportPoints.
                    ReportLow_OilCum(ReportPoints) = calcLow_OilCum(NumCalcPeriods)
                    ReportLow_WaterCum(ReportPoints) = calcLow_WaterCum(NumCalcPeriods)
                    ReportLow_OilRate(i) = (ReportLow_OilCum(i) - ReportLow_OilCum(i - 1)) / ReportDays(i)
                    ReportLow_WaterRate(i) = (ReportLow_WaterCum(i) - ReportLow_WaterCum(i - 1)) / ReportDays(i)
                    ReportLow_WOR(i) = ReportLow_WaterRate(i) / ReportLow_OilRate(i)
                    ReportLow_fw(i) = 1 / (1 + 1 / ReportLow_WOR(i))
                Next i
            ElseIf ReportFrequency = 2 Then
                ReportPoints = DateDiff(DateInterval.Year, StartDate, EndDate) + 1
                ReDim ReportDates(ReportPoints + 1)
                ReDim ReportDays(ReportPoints)
                ReDim ReportLow_OilCum(ReportPoints)
                ReDim ReportLow_WaterCum(ReportPoints)
                ReDim ReportLow_OilRate(ReportPoints)
                ReDim ReportLow_WaterRate(ReportPoints)
                ReDim ReportLow_WOR(ReportPoints)
                ReDim ReportLow_fw(ReportPoints)
                ' Yearly boundaries for Low are built the same way as for Mid and overwrite the
                ' shared ReportDates.
                ReportDates(1) = FindSOCY(CalcDates(1))
                ReportLow_OilCum(0) = HistCumOilVolume(NoHistoryPoints)
                ReportLow_WaterCum(0) = HistCumWaterVolume(NoHistoryPoints)
                i = 1
                Do
                    i = i + 1
                    ReportDates(i) = DateAdd(DateInterval.Year, i - 1, ReportDates(1))
                Loop While i <= ReportPoints
                For i = 1 To ReportPoints
                    For j = 1 To NumCalcPeriods
                        If (CalcDates(j) >= ReportDates(i)) And (CalcDates(j) < ReportDates(i + 1)) Then
                            ReportDays(i) = ReportDays(i) + CalcDays(j)
                            ReportLow_OilCum(i) = calcLow_OilCum(j)
                            ReportLow_WaterCum(i) = calcLow_WaterCum(j)
                        End If
                    Next j
                    ReportLow_OilRate(i) = (ReportLow_OilCum(i) - ReportLow_OilCum(i - 1)) / ReportDays(i)
                    ReportLow_WaterRate(i) = (ReportLow_WaterCum(i) - ReportLow_WaterCum(i - 1)) / ReportDays(i)
                    ReportLow_WOR(i) = ReportLow_WaterRate(i) / ReportLow_OilRate(i)
                    ReportLow_fw(i) = 1 / (1 + 1 / ReportLow_WOR(i))
                Next i
            End If
        End If

        ' The High block runs last, so when it is enabled, its grid is what ReportPoints,
        ' ReportDates and ReportDays hold on return.
        If Calc_HIGH Then
            If ReportFrequency = 0 Then
                ReportPoints = NumCalcPeriods
                ReDim ReportDates(ReportPoints)
                ReDim ReportDays(ReportPoints)
                ReDim ReportHigh_OilCum(ReportPoints)
                ReDim ReportHigh_WaterCum(ReportPoints)
                ReDim ReportHigh_OilRate(ReportPoints)
                ReDim ReportHigh_WaterRate(ReportPoints)
                ReDim ReportHigh_WOR(ReportPoints)
                ReDim ReportHigh_fw(ReportPoints)
                ReportHigh_OilCum(0) = HistCumOilVolume(NoHistoryPoints)
                ReportHigh_WaterCum(0) = HistCumWaterVolume(NoHistoryPoints)
                For i = 1 To ReportPoints
                    ReportDates(i) = CalcDates(i)
                    ReportDays(i) = CalcDays(i)
                    ReportHigh_OilCum(i) = calcHigh_OilCum(i)
                    ReportHigh_WaterCum(i) = calcHigh_WaterCum(i)
                    ReportHigh_OilRate(i) = calcHigh_OilRate(i)
                    ReportHigh_WaterRate(i) = calcHigh_WaterRate(i)
                    ReportHigh_WOR(i) = ReportHigh_WaterRate(i) / ReportHigh_OilRate(i)
                    ReportHigh_fw(i) = 1 / (1 + 1 / ReportHigh_WOR(i))
                Next i
            ElseIf ReportFrequency = 1 Then
                ReportPoints = DateDiff(DateInterval.Month, FindSOCSY(StartDate), EndDate) \ 6 + 1
                ReDim ReportDates(ReportPoints + 1)
                ReDim ReportDays(ReportPoints)
                ReDim ReportHigh_OilCum(ReportPoints)
                ReDim ReportHigh_WaterCum(ReportPoints)
                ReDim ReportHigh_OilRate(ReportPoints)
                ReDim ReportHigh_WaterRate(ReportPoints)
                ReDim ReportHigh_WOR(ReportPoints)
                ReDim ReportHigh_fw(ReportPoints)
                ReportDates(1) = FindSOCSY(CalcDates(1))
                ReportHigh_OilCum(0) = HistCumOilVolume(NoHistoryPoints)
                ReportHigh_WaterCum(0) = HistCumWaterVolume(NoHistoryPoints)
                i = 1
                Do
                    i = i + 1
                    ReportDates(i) = DateAdd(DateInterval.Quarter, 2 * (i - 1), ReportDates(1))
                Loop While i <= ReportPoints
                For i = 1 To ReportPoints
                    For j = 1 To NumCalcPeriods
                        If (CalcDates(j) >= ReportDates(i)) And (CalcDates(j) < ReportDates(i + 1)) Then
                            ReportDays(i) = ReportDays(i) + CalcDays(j)
                            ReportHigh_OilCum(i) = calcHigh_OilCum(j)
                            ReportHigh_WaterCum(i) = calcHigh_WaterCum(j)
                        End If
                    Next j
                    ' Pins the last High half-year to the final calculation period, just as the
                    ' Mid and Low branches do.
                    ReportHigh_OilCum(ReportPoints) = calcHigh_OilCum(NumCalcPeriods)
                    ReportHigh_WaterCum(ReportPoints) = calcHigh_WaterCum(NumCalcPeriods)
                    ReportHigh_OilRate(i) = (ReportHigh_OilCum(i) - ReportHigh_OilCum(i - 1)) / ReportDays(i)
                    ReportHigh_WaterRate(i) = (ReportHigh_WaterCum(i) - ReportHigh_WaterCum(i - 1)) / ReportDays(i)
                    ReportHigh_WOR(i) = ReportHigh_WaterRate(i) / ReportHigh_OilRate(i)
                    ReportHigh_fw(i) = 1 / (1 + 1 / ReportHigh_WOR(i))
                Next i
            ElseIf ReportFrequency = 2 Then
                ReportPoints = DateDiff(DateInterval.Year, StartDate, EndDate) + 1
                ReDim ReportDates(ReportPoints + 1)
                ReDim ReportDays(ReportPoints)
                ReDim ReportHigh_OilCum(ReportPoints)
                ReDim ReportHigh_WaterCum(ReportPoints)
                ReDim ReportHigh_OilRate(ReportPoints)
                ReDim ReportHigh_WaterRate(ReportPoints)
                ReDim ReportHigh_WOR(ReportPoints)
                ReDim ReportHigh_fw(ReportPoints)
                ReportDates(1) = FindSOCY(CalcDates(1))
                ReportHigh_OilCum(0) = HistCumOilVolume(NoHistoryPoints)
                ReportHigh_WaterCum(0) = HistCumWaterVolume(NoHistoryPoints)
                i = 1
                Do
                    i = i + 1
                    ReportDates(i) = DateAdd(DateInterval.Year, i - 1, ReportDates(1))
                Loop While i <= ReportPoints
                For i = 1 To ReportPoints
                    For j = 1 To NumCalcPeriods
                        If (CalcDates(j) >= ReportDates(i)) And (CalcDates(j) < ReportDates(i + 1)) Then
                            ReportDays(i) = ReportDays(i) + CalcDays(j)
                            ReportHigh_OilCum(i) = calcHigh_OilCum(j)
                            ReportHigh_WaterCum(i) = calcHigh_WaterCum(j)
                        End If
                    Next j
                    ' High rates are cumulative gains divided by days summed in each year. The
                    ' first year's gain is measured from the historical cumulatives stored at
                    ' index 0.
                    ReportHigh_OilRate(i) = (ReportHigh_OilCum(i) - ReportHigh_OilCum(i - 1)) / ReportDays(i)
                    ReportHigh_WaterRate(i) = (ReportHigh_WaterCum(i) - ReportHigh_WaterCum(i - 1)) / ReportDays(i)
                    ReportHigh_WOR(i) = ReportHigh_WaterRate(i) / ReportHigh_OilRate(i)
                    ReportHigh_fw(i) = 1 / (1 + 1 / ReportHigh_WOR(i))
                Next i
            End If
        End If

    End Sub

End Class
