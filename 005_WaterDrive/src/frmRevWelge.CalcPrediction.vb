' Runs the revised Welge prediction when the Calculate button is pressed. It first reruns the
' best-fit step, checks the dates and facility constraints, and builds a monthly calendar. For
' each month it bisects the oil rate until one of four capacities (oil, water, liquid, water
' injection) binds, reading watercut by linear interpolation from the polyfit Welge table. The
' monthly results feed derived Welge arrays and then report arrays at monthly, half-yearly or
' yearly steps, which the charts, grid and export buttons at the end use. All arrays are
' form-level state that each run rebuilds, with slot 0 of the rate and cumulative arrays holding
' the last history values.
Option Explicit On
Imports System.Math
Imports C1.C1Excel
Imports alglib
Imports C1.C1Pdf
Partial Class frmRevWelge
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface 'Base_Form

    ''' <summary>
    ''' Labels whose Text names the two date fields in the validation messages of the calculation.
    ''' </summary>
    Public WithEvents lblEndDate As DevComponents.DotNetBar.LabelX
    Public WithEvents lblStartDate As DevComponents.DotNetBar.LabelX




    'polyfit arrays calculated from polyfit data


    'calculated pattern data arrays

    'report arrays




    Private Sub btnCalcPred_Click(sender As System.Object, e As System.EventArgs) Handles btnCalcPred.Click
        'CalcPred - button Calculate
        'New general Calculation that creates the calculated solution for the revised Welge Model
        Dim Message As String
        ' ctd counts bisection passes for one period, and index is the table interval that LOCATQ
        ' reports.
        Dim ctd, index As Integer
        Dim InitialCumInjected As Double

        ' The best-fit step runs first so the polyfit Welge table and CalcSuccess reflect the
        ' current inputs before anything is predicted.
        btnBestFit_Click(btnBestFit, New EventArgs)


        ' Nothing runs when the best-fit step reports failure; all of the work is in the Else
        ' branch.
        If CalcSuccess = False Then

        Else

            ' Only index 0 of the combo means oilfield units, and any other selection is treated
            ' as metric.
            If cboAppUnits.SelectedIndex = 0 Then
                AppUnits = "Oilfield"
            Else : AppUnits = "Metric"
            End If

            ' StartDate is set to one day after FindEOPM of the chosen date, and each check
            ' returns from the handler after showing its message and focusing the field.
            If Me.dtSStartDate.Text.Length > 0 Then StartDate = DateAdd(DateInterval.Day, 1, FindEOPM(dtSStartDate.Value))
            Message = "Please input a Start Date"
            If Me.dtSStartDate.Text.Length = 0 Then MsgBox(Message) : ControlSetFocus(dtSStartDate) : Return

            If Me.dtSEndDate.Text.Length > 0 Then EndDate = FindEOCM(dtSEndDate.Value)
            Message = "Please input an End Date"
            If Me.dtSEndDate.Text.Length = 0 Then MsgBox(Message) : ControlSetFocus(dtSEndDate) : Return


            ' CalcFrequency is one-based, while ReportFrequency below is read from the same list
            ' as the raw zero-based index.
            CalcFrequency = Me.lstFrequency.SelectedIndex + 1
            If FindEOCM(StartDate) >= EndDate Then Message = "Please input an End Date that is later than the Start Date" : MsgBox(Message) : ControlSetFocus(dtSEndDate) : Return
            If StartDate = Nothing Then Message = "Please input a valid date value and format for " & Me.lblStartDate.Text : MsgBox(Message) : ControlSetFocus(dtSStartDate) : Return
            If EndDate = Nothing Then Message = "Please input a valid date value and format for " & Me.lblEndDate.Text : MsgBox(Message) : ControlSetFocus(dtSEndDate) : Return
            ' At least one facility constraint is needed because the monthly capacities below come
            ' only from that table.
            If FacConPoints < 1 Then Message = "Please input some Facilities Contraints " : MsgBox(Message) : ControlSetFocus(gridFacCon) : Return

            'Code that specifically creates the Calculate Calendar for the Revised Welge Method to calculate

            'For Revised Welge Model
            Dim seg6, seg2 As Integer

            'set start date as the start of the following
            '***** changed add because it ended with 13 segments rather than 12 *****

            seg6 = 1
            seg2 = 1
            ' DateDiff by month counts month boundaries, so a start in January and an end in
            ' December of the same year give 11, and arrays of 0 to 12 hold 12 periods at indices
            ' 1 to 12. Index 0 of the calendar is not filled.
            ReDim CalcDates(DateDiff(DateInterval.Month, StartDate, EndDate) + 1)
            ReDim CalcDays(DateDiff(DateInterval.Month, StartDate, EndDate) + 1)
            CalcDates(1) = StartDate
            ' The +1 makes the day count inclusive of both ends, so a date and a result 30 days
            ' later give 31 days.
            CalcDays(1) = DateDiff(DateInterval.Day, CalcDates(1), FindEOCM(CalcDates(1)), FirstDayOfWeek.Sunday) + 1
            Do
                seg6 = seg6 + 1

                ' Each period starts a whole number of months after StartDate, counted from
                ' StartDate rather than from the previous entry.
                CalcDates(seg6) = DateAdd(DateInterval.Month, seg6 - 1, StartDate)
                CalcDays(seg6) = DateDiff(DateInterval.Day, CalcDates(seg6), FindEOCM(CalcDates(seg6)), FirstDayOfWeek.Sunday) + 1

            Loop Until CalcDates(seg6) >= DateAdd(DateInterval.Day, 1, FindEOPM(EndDate))

            ' The period count comes from the array size fixed above, not from how far the loop
            ' ran.
            NumCalcPeriods = CalcDays.GetUpperBound(0)

            Dim InitialOilRate, InitialCumWater, InitialCumOil, InitialCumWI, ListTime As Double

            ' The last history point seeds every starting value, so NoHistoryPoints must index a
            ' filled entry.
            InitialOilRate = HistOilRate(NoHistoryPoints)
            InitialCumOil = HistCumOilVolume(NoHistoryPoints)
            InitialCumWater = HistCumWaterVolume(NoHistoryPoints)
            ' The liquid starting total is the sum of the last cumulative oil and water, and it
            ' seeds LiquidCum(0).
            InitialCumInjected = HistCumOilVolume(NoHistoryPoints) + HistCumWaterVolume(NoHistoryPoints)
            InitialCumWI = HistCumWIVolume(NoHistoryPoints)

            Erase FracOil
            Erase fwcut
            Erase TopRate
            Erase BottomRate
            Erase OilRate
            Erase OilCum
            Erase LiquidRate
            Erase WaterRate
            Erase WaterInj
            Erase WaterCum
            Erase LiquidCum
            Erase WaterInjCum

            ' ReDim without Preserve gives fresh zero-filled arrays, so no period keeps values
            ' from an earlier run.
            ReDim OilRate(NumCalcPeriods), OilCum(NumCalcPeriods), WaterCum(NumCalcPeriods)
            ReDim LiquidCum(NumCalcPeriods), WaterInjCum(NumCalcPeriods), FracOil(NumCalcPeriods)
            ReDim fwcut(NumCalcPeriods), LiquidRate(NumCalcPeriods), WaterRate(NumCalcPeriods)
            ReDim WaterInj(NumCalcPeriods), TopRate(NumCalcPeriods), BottomRate(NumCalcPeriods)

            Erase OilCap
            Erase LiquidCap
            Erase WaterCap
            Erase WaterInjCap
            Erase OilCapCum
            Erase LiquidCapCum
            Erase WaterCapCum
            Erase WaterInjCapCum

            ReDim OilCap(NumCalcPeriods), LiquidCap(NumCalcPeriods), WaterCap(NumCalcPeriods)
            ReDim WaterInjCap(NumCalcPeriods), OilCapCum(NumCalcPeriods), LiquidCapCum(NumCalcPeriods)
            ReDim WaterCapCum(NumCalcPeriods), WaterInjCapCum(NumCalcPeriods)

            ' Only slot 0 of the rate capacities comes from history; the capacity cumulatives
            ' start at zero, while the produced cumulatives start from the history totals.
            OilCap(0) = HistOilRate(NoHistoryPoints)
            WaterCap(0) = HistWaterRate(NoHistoryPoints)
            LiquidCap(0) = HistLiquidRate(NoHistoryPoints)
            WaterInjCap(0) = HistWIRate(NoHistoryPoints)

            'Set up rate magnitude capacities
            For seg2 = 1 To FacConPoints
                ' Each constraint overwrites every period starting on or after its date, so a
                ' period ends with the last constraint in table order that has begun. For example,
                ' oil caps of 1000 from one date and 800 from six months later give 1000 for the
                ' first six periods and 800 after. Periods before every FacDate keep a cap of 0.
                For seg6 = 1 To NumCalcPeriods
                    If FacDate(seg2) <= CalcDates(seg6) Then
                        OilCap(seg6) = FacOil(seg2)
                        WaterCap(seg6) = FacWater(seg2)
                        LiquidCap(seg6) = FacLiquid(seg2)
                        WaterInjCap(seg6) = FacWaterInj(seg2)
                    End If
                Next
            Next

            'set up initial conditions for iteration

            OilRate(0) = InitialOilRate
            OilCum(0) = InitialCumOil
            WaterCum(0) = InitialCumWater
            LiquidCum(0) = InitialCumInjected
            WaterInjCum(0) = InitialCumWI

            For seg2 = 1 To NumCalcPeriods


                fwcut(seg2) = 0
                ' The search starts at the oil capacity, with the oil capacity as the upper
                ' bracket and 0.1 as the lower bracket.
                OilRate(seg2) = OilCap(seg2)
                TopRate(seg2) = OilCap(seg2)
                BottomRate(seg2) = 0.1


                ' Each pass tries OilRate, derives water, liquid and injection from the watercut
                ' at the resulting cumulative oil, then narrows the bracket.
                ctd = 0
                'main loop revised welge method
                Do 'loop to converge on solution

                    OilCum(seg2) = OilCum(seg2 - 1) + OilRate(seg2) * CalcDays(seg2)
                    ' Cumulative oil is passed to Npd in millions.
                    FracOil(seg2) = Npd(STOOIP, OilCum(seg2) / (10 ^ 6), Boi, Bo, Swc)

                    index = 1
                    ' The code treats index 0 and NumPolyPoints-1 as the ends of the table, where
                    ' watercut is held at the end value, and otherwise interpolates between index
                    ' and index+1.
                    LOCATQ(polyWelgeNpd, NumPolyPoints, FracOil(seg2), index)


                    If index = NumPolyPoints - 1 Then
                        fwcut(seg2) = polyWelgeWatercut(NumPolyPoints - 1)
                    ElseIf index = 0 Then
                        fwcut(seg2) = polyWelgeWatercut(1)
                    Else
                        ' For example, Npd points 0.2 and 0.3 with watercuts 0.5 and 0.7 give 0.5
                        ' + 0.05/0.1 × 0.2 = 0.6 for FracOil 0.25.
                        fwcut(seg2) = polyWelgeWatercut(index) + (FracOil(seg2) - polyWelgeNpd(index)) / (polyWelgeNpd(index + 1) - polyWelgeNpd(index)) * _
                              (polyWelgeWatercut(index + 1) - polyWelgeWatercut(index))
                    End If

                    ' fw/(1-fw) is the water-oil ratio; at fw 0.6 and oil 1000 the water rate is
                    ' 1500.
                    WaterRate(seg2) = OilRate(seg2) * (fwcut(seg2) / (1 - fwcut(seg2)))
                    ' Injection replaces oil and water volumes scaled by Bo and Bw; with Bo 1.2,
                    ' Bw 1.0, fw 0.6 and oil 1000 this gives 1000 × (1.2 + 1.5) = 2700.
                    WaterInj(seg2) = OilRate(seg2) * (Bo + Bw * fwcut(seg2) / (1 - fwcut(seg2)))

                    LiquidRate(seg2) = OilRate(seg2) + WaterRate(seg2)

                    WaterCum(seg2) = WaterCum(seg2 - 1) + WaterRate(seg2) * CalcDays(seg2)
                    LiquidCum(seg2) = LiquidCum(seg2 - 1) + LiquidRate(seg2) * CalcDays(seg2)
                    WaterInjCum(seg2) = WaterInjCum(seg2 - 1) + WaterInj(seg2) * CalcDays(seg2)


                    ' The capacity cumulatives do not depend on the trial rate, so each pass
                    ' recomputes the same values.
                    OilCapCum(seg2) = OilCapCum(seg2 - 1) + OilCap(seg2) * CalcDays(seg2)
                    LiquidCapCum(seg2) = LiquidCapCum(seg2 - 1) + LiquidCap(seg2) * CalcDays(seg2)
                    WaterCapCum(seg2) = WaterCapCum(seg2 - 1) + WaterCap(seg2) * CalcDays(seg2)
                    WaterInjCapCum(seg2) = WaterInjCapCum(seg2 - 1) + WaterInjCap(seg2) * CalcDays(seg2)

                    ' If any rate exceeds its cap, the trial becomes the new upper bracket and the
                    ' next trial is the midpoint with the lower bracket; otherwise it becomes the
                    ' lower bracket and the next trial moves halfway up. With an oil cap of 1000
                    ' and water over its cap, the next trial is (1000 + 0.1) / 2 = 500.05.
                    If OilRate(seg2) - OilCap(seg2) > 0 Or WaterRate(seg2) - WaterCap(seg2) > 0 _
                                Or WaterInj(seg2) - WaterInjCap(seg2) > 0 Or LiquidRate(seg2) - LiquidCap(seg2) > 0 Then

                        TopRate(seg2) = OilRate(seg2)
                        OilRate(seg2) = (OilRate(seg2) + BottomRate(seg2)) / 2
                    Else
                        BottomRate(seg2) = OilRate(seg2)
                        OilRate(seg2) = (OilRate(seg2) + TopRate(seg2)) / 2

                    End If

                    ' The loop ends when any one rate is within 0.01 of its cap, or after 20000
                    ' passes. When oil alone binds, the first pass leaves OilRate equal to OilCap
                    ' and the loop stops at once. OilRate is tested after the bracket update, so
                    ' on exit it holds the newest midpoint while the cumulatives and other rates
                    ' still come from the trial before it.
                    ctd = ctd + 1

                    If ctd > 20000 Then
                        Exit Do
                    End If
                Loop Until Abs(OilRate(seg2) - OilCap(seg2)) < 0.01 Or _
                        Abs(WaterRate(seg2) - WaterCap(seg2)) < 0.01 Or _
                        Abs(WaterInj(seg2) - WaterInjCap(seg2)) < 0.01 Or _
                        Abs(LiquidRate(seg2) - LiquidCap(seg2)) < 0.01

                ' At a watercut of 0.999 or more the period is shut in: its rates are zeroed and
                ' its cumulatives carry over from the previous period. The capacity cumulatives
                ' are not reset.
                If fwcut(seg2) >= 0.999 Then
                    OilRate(seg2) = 0
                    WaterRate(seg2) = 0
                    WaterInj(seg2) = 0
                    LiquidRate(seg2) = 0
                    OilCum(seg2) = OilCum(seg2 - 1)
                    WaterCum(seg2) = WaterCum(seg2 - 1)
                    LiquidCum(seg2) = LiquidCum(seg2 - 1)
                    WaterInjCum(seg2) = WaterInjCum(seg2 - 1)
                End If


            Next

            'Handle functions nominal coordinates

            Erase pWelgeNpd
            Erase pWelgeWid
            Erase pWelgefwe
            Erase pWelgeSwe
            Erase pWelgeEd
            Erase pWelgeWatercut

            ReDim pWelgeNpd(NumCalcPeriods)
            ReDim pWelgeWid(NumCalcPeriods)
            ReDim pWelgefwe(NumCalcPeriods)
            ReDim pWelgeSwe(NumCalcPeriods)
            ReDim pWelgeEd(NumCalcPeriods)
            ReDim pWelgeWatercut(NumCalcPeriods)


            For seg2 = 1 To NumCalcPeriods
                ' The derived Welge arrays are filled from the final monthly cumulatives, with
                ' volumes again passed in millions.
                pWelgeNpd(seg2) = Npd(STOOIP, OilCum(seg2) / 10 ^ 6, Boi, Bo, Swc)
                pWelgeWid(seg2) = Wid(STOOIP, WaterInjCum(seg2) / 10 ^ 6, Boi, Swc)
                pWelgefwe(seg2) = fwe(fwcut(seg2), Bo, Bw)
                pWelgeSwe(seg2) = Swe(pWelgeNpd(seg2), pWelgeWid(seg2), pWelgefwe(seg2), Swc)
                ' Ed scales Swe between Swc and 1-Sor; with Swc 0.2, Sor 0.25 and Swe 0.5 it is
                ' 0.3 / 0.55 ≈ 0.545.
                pWelgeEd(seg2) = (pWelgeSwe(seg2) - Swc) / (1 - Sor - Swc)
                pWelgeWatercut(seg2) = fwcut(seg2)
            Next

            ' 0 gives monthly, 1 half-yearly and 2 yearly reports. Any other value leaves the
            ' report arrays and ReportPoints as they were.
            ReportFrequency = Me.lstFrequency.SelectedIndex


            If ReportFrequency = 0 Then
                ReportPoints = NumCalcPeriods
                ReDim ReportDates(ReportPoints)
                ReDim ReportDays(ReportPoints)
                ReDim ReportOilCum(ReportPoints)
                ReDim ReportWaterCum(ReportPoints)
                ReDim ReportWICum(ReportPoints)
                ReDim ReportOilRate(ReportPoints)
                ReDim ReportWaterRate(ReportPoints)
                ReDim ReportWIRate(ReportPoints)
                ReDim ReportWOR(ReportPoints)
                ReDim Reportfw(ReportPoints)
                ReDim ReportOilCapRate(ReportPoints)
                ReDim ReportWaterCapRate(ReportPoints)
                ReDim ReportLiquidCapRate(ReportPoints)
                ReDim ReportWICapRate(ReportPoints)
                ReDim ReportOilCapCum(ReportPoints)
                ReDim ReportWaterCapCum(ReportPoints)
                ReDim ReportLiquidCapCum(ReportPoints)
                ReDim ReportWICapCum(ReportPoints)

                ' Slot 0 holds the starting totals so that the first report rate is measured from
                ' the history values. The report capacity cumulatives stay 0 there, matching the
                ' calculated arrays.
                ReportOilCum(0) = InitialCumOil
                ReportWaterCum(0) = InitialCumWater
                ReportWICum(0) = InitialCumWI

                For seg2 = 1 To ReportPoints
                    ReportDates(seg2) = CalcDates(seg2)
                    ReportDays(seg2) = CalcDays(seg2)
                    ReportOilCum(seg2) = OilCum(seg2)
                    ReportWaterCum(seg2) = WaterCum(seg2)
                    ReportWICum(seg2) = WaterInjCum(seg2)
                    ReportOilRate(seg2) = OilRate(seg2)
                    ReportWaterRate(seg2) = WaterRate(seg2)
                    ReportWIRate(seg2) = WaterInj(seg2)
                    ' fw = 1/(1+1/WOR) equals water/(water+oil): with WOR 1.5 it gives 0.6. Zero
                    ' water gives WOR 0, 1/0 is Infinity and fw is 0. In a shut-in period both
                    ' rates are 0, and these Double divisions give NaN rather than raising an
                    ' error.
                    ReportWOR(seg2) = ReportWaterRate(seg2) / ReportOilRate(seg2)
                    Reportfw(seg2) = 1 / (1 + (1 / ReportWOR(seg2)))

                    ReportOilCapCum(seg2) = OilCapCum(seg2)
                    ReportWaterCapCum(seg2) = WaterCapCum(seg2)
                    ReportLiquidCapCum(seg2) = LiquidCapCum(seg2)
                    ReportWICapCum(seg2) = WaterInjCapCum(seg2)

                    ReportOilCapRate(seg2) = OilCap(seg2)
                    ReportWaterCapRate(seg2) = WaterCap(seg2)
                    ReportLiquidCapRate(seg2) = LiquidCap(seg2)
                    ReportWICapRate(seg2) = WaterInjCap(seg2)

                Next
            ElseIf ReportFrequency = 1 Then
                ' The months are split into half-years counted from the start of the half-year
                ' holding the first period, so 30 months gives 5+1 = 6 points and 27 months gives 4+1 = 5.
                ReportPoints = DateDiff(DateInterval.Month, FindSOCSY(StartDate), EndDate, FirstDayOfWeek.Sunday) \ 6 + 1
                ' ReportDates has one extra slot so that ReportDates(k+1) can close the last
                ' half-year bucket.
                ReDim ReportDates(ReportPoints + 1)
                ReDim ReportDays(ReportPoints)
                ReDim ReportOilCum(ReportPoints)
                ReDim ReportWaterCum(ReportPoints)
                ReDim ReportWICum(ReportPoints)
                ReDim ReportOilRate(ReportPoints)
                ReDim ReportWaterRate(ReportPoints)
                ReDim ReportWIRate(ReportPoints)
                ReDim ReportWOR(ReportPoints)
                ReDim Reportfw(ReportPoints)
                ReDim ReportOilCapRate(ReportPoints)
                ReDim ReportWaterCapRate(ReportPoints)
                ReDim ReportLiquidCapRate(ReportPoints)
                ReDim ReportWICapRate(ReportPoints)
                ReDim ReportOilCapCum(ReportPoints)
                ReDim ReportWaterCapCum(ReportPoints)
                ReDim ReportLiquidCapCum(ReportPoints)
                ReDim ReportWICapCum(ReportPoints)

                ' Bucket boundaries begin at FindSOCSY of the first period and step by two
                ' quarters. The loop below fills indices 2 through ReportPoints+1.
                ReportDates(1) = FindSOCSY(CalcDates(1))

                ReportOilCum(0) = InitialCumOil
                ReportWaterCum(0) = InitialCumWater
                ReportWICum(0) = InitialCumWI

                seg2 = 1

                Do
                    seg2 = seg2 + 1
                    ReportDates(seg2) = DateAdd(DateInterval.Quarter, 2 * (seg2 - 1), ReportDates(1))

                Loop Until seg2 > ReportPoints

                For seg2 = 1 To ReportPoints

                    For seg6 = 1 To NumCalcPeriods

                        ' A month belongs to the bucket its start date falls in, from the lower
                        ' boundary inclusive to the upper one exclusive. Its days add to the
                        ' bucket's total, so six months of 31, 28, 31, 30, 31 and 30 days give
                        ' 181. A bucket with no month keeps 0 days and 0 totals, and its rates
                        ' below divide by zero.
                        If CalcDates(seg6) >= ReportDates(seg2) And CalcDates(seg6) < ReportDates(seg2 + 1) Then

                            ReportDays(seg2) += CalcDays(seg6)

                            ' Each matching month overwrites the totals, so the bucket keeps the
                            ' cumulative of its last month.
                            ReportOilCum(seg2) = OilCum(seg6)
                            ReportWaterCum(seg2) = WaterCum(seg6)
                            ReportWICum(seg2) = WaterInjCum(seg6)

                            ReportOilCapCum(seg2) = OilCapCum(seg6)
                            ReportWaterCapCum(seg2) = WaterCapCum(seg6)
                            ReportLiquidCapCum(seg2) = LiquidCapCum(seg6)
                            ReportWICapCum(seg2) = WaterInjCapCum(seg6)

                        End If

                    Next


                Next

                ' The last bucket is forced to the final monthly totals whatever the bucketing
                ' gave it.
                ReportOilCum(ReportPoints) = OilCum(NumCalcPeriods)
                ReportWaterCum(ReportPoints) = WaterCum(NumCalcPeriods)
                ReportWICum(ReportPoints) = WaterInjCum(NumCalcPeriods)

                For seg2 = 1 To ReportPoints
                    ' Bucket rates are the rise in the cumulative divided by the bucket's days,
                    ' giving a day-weighted average rate.
                    ReportOilRate(seg2) = (ReportOilCum(seg2) - ReportOilCum(seg2 - 1)) / ReportDays(seg2)
                    ReportWaterRate(seg2) = (ReportWaterCum(seg2) - ReportWaterCum(seg2 - 1)) / ReportDays(seg2)
                    ReportWIRate(seg2) = (ReportWICum(seg2) - ReportWICum(seg2 - 1)) / ReportDays(seg2)
                    ReportWOR(seg2) = ReportWaterRate(seg2) / ReportOilRate(seg2)
                    Reportfw(seg2) = 1 / (1 + (1 / ReportWOR(seg2)))

                    ' These final values are set again on every pass, but they are in place before
                    ' the last bucket's capacity rates use them.
                    ReportOilCapCum(ReportPoints) = OilCapCum(NumCalcPeriods)
                    ReportWaterCapCum(ReportPoints) = WaterCapCum(NumCalcPeriods)
                    ReportLiquidCapCum(ReportPoints) = LiquidCapCum(NumCalcPeriods)
                    ReportWICapCum(ReportPoints) = WaterInjCapCum(NumCalcPeriods)

                    ReportOilCapRate(seg2) = (ReportOilCapCum(seg2) - ReportOilCapCum(seg2 - 1)) / ReportDays(seg2)
                    ReportWaterCapRate(seg2) = (ReportWaterCapCum(seg2) - ReportWaterCapCum(seg2 - 1)) / ReportDays(seg2)
                    ReportLiquidCapRate(seg2) = (ReportLiquidCapCum(seg2) - ReportLiquidCapCum(seg2 - 1)) / ReportDays(seg2)
                    ReportWICapRate(seg2) = (ReportWICapCum(seg2) - ReportWICapCum(seg2 - 1)) / ReportDays(seg2)
                Next
            ElseIf ReportFrequency = 2 Then

                ' DateDiff by year counts calendar-year boundaries, so dates two calendar years
                ' apart give 3 points.
                ReportPoints = DateDiff(DateInterval.Year, StartDate, EndDate, FirstDayOfWeek.Sunday) + 1
                ReDim ReportDates(ReportPoints + 1)
                ReDim ReportDays(ReportPoints)
                ReDim ReportOilCum(ReportPoints)
                ReDim ReportWaterCum(ReportPoints)
                ReDim ReportWICum(ReportPoints)
                ReDim ReportOilRate(ReportPoints)
                ReDim ReportWaterRate(ReportPoints)
                ReDim ReportWIRate(ReportPoints)
                ReDim ReportWOR(ReportPoints)
                ReDim Reportfw(ReportPoints)
                ReDim ReportOilCapRate(ReportPoints)
                ReDim ReportWaterCapRate(ReportPoints)
                ReDim ReportLiquidCapRate(ReportPoints)
                ReDim ReportWICapRate(ReportPoints)
                ReDim ReportOilCapCum(ReportPoints)
                ReDim ReportWaterCapCum(ReportPoints)
                ReDim ReportLiquidCapCum(ReportPoints)
                ReDim ReportWICapCum(ReportPoints)

                ' Year buckets begin at FindSOCY of the first period and step by one year, filled
                ' through index ReportPoints+1.
                ReportDates(1) = FindSOCY(CalcDates(1))

                ReportOilCum(0) = InitialCumOil
                ReportWaterCum(0) = InitialCumWater
                ReportWICum(0) = InitialCumWI

                seg2 = 1

                Do
                    seg2 = seg2 + 1
                    ReportDates(seg2) = DateAdd(DateInterval.Year, (seg2 - 1), ReportDates(1))

                Loop Until seg2 > ReportPoints


                For seg2 = 1 To ReportPoints

                    For seg6 = 1 To NumCalcPeriods

                        ' The same bucketing as the half-year branch, except that the last
                        ' bucket's totals are not overwritten with the final monthly values
                        ' afterwards.
                        If CalcDates(seg6) >= ReportDates(seg2) And CalcDates(seg6) < ReportDates(seg2 + 1) Then

                            ReportDays(seg2) += CalcDays(seg6)

                            ReportOilCum(seg2) = OilCum(seg6)
                            ReportWaterCum(seg2) = WaterCum(seg6)
                            ReportWICum(seg2) = WaterInjCum(seg6)

                            ReportOilCapCum(seg2) = OilCapCum(seg6)
                            ReportWaterCapCum(seg2) = WaterCapCum(seg6)
                            ReportLiquidCapCum(seg2) = LiquidCapCum(seg6)
                            ReportWICapCum(seg2) = WaterInjCapCum(seg6)

                        End If

                    Next

                    ' Rates are computed inside the same loop as the bucketing, which works
                    ' because each bucket needs only its own totals and the previous bucket's.
                    ReportOilRate(seg2) = (ReportOilCum(seg2) - ReportOilCum(seg2 - 1)) / ReportDays(seg2)
                    ReportWaterRate(seg2) = (ReportWaterCum(seg2) - ReportWaterCum(seg2 - 1)) / ReportDays(seg2)
                    ReportWIRate(seg2) = (ReportWICum(seg2) - ReportWICum(seg2 - 1)) / ReportDays(seg2)
                    ReportWOR(seg2) = ReportWaterRate(seg2) / ReportOilRate(seg2)
                    Reportfw(seg2) = 1 / (1 + (1 / ReportWOR(seg2)))

                    ReportOilCapRate(seg2) = (ReportOilCapCum(seg2) - ReportOilCapCum(seg2 - 1)) / ReportDays(seg2)
                    ReportWaterCapRate(seg2) = (ReportWaterCapCum(seg2) - ReportWaterCapCum(seg2 - 1)) / ReportDays(seg2)
                    ReportLiquidCapRate(seg2) = (ReportLiquidCapCum(seg2) - ReportLiquidCapCum(seg2 - 1)) / ReportDays(seg2)
                    ReportWICapRate(seg2) = (ReportWICapCum(seg2) - ReportWICapCum(seg2 - 1)) / ReportDays(seg2)
                Next

            End If


            'Results
            Me.chartMain_WelgeAddXY(NumPolyPoints, NumCalcPeriods)
            ' The charts use the monthly arrays while the grid uses the report arrays, so both
            ' sets must be complete before these calls.
            Me.Grid_WelgePrediction(ReportFrequency, ReportPoints)
            Me.chartRates_WelgeAddXY(NumCalcPeriods)


            ' The prediction chart is reset to its first choice and then drawn for oil.
            Me.cboPredictionChart.SelectedIndex = 0


            Call chartPrediction_AddXY("Oil")


            ' Export becomes available only after a calculation has run through to here.
            btnPDF.Enabled = True
            btnExcel.Enabled = True


        End If

    End Sub


End Class
