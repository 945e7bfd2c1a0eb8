' Forecasts waterflood performance with an extended Craft & Hawkins method. Bicubic-spline lookups
' in tabulated data, keyed by saturation and mobility ratio, give the saturation matching the
' Dykstra-Parsons coefficient at four water–oil-ratio levels. Those saturations are turned into a
' recovery-versus-WOR curve, with OneminusCoverge supplying a correlation term for each WOR level.
' A time-stepping loop then halves an oil-rate interval until the reservoir voidage matches the
' injection rate Qi, and the period cumulatives are finally grouped into reporting arrays by calc
' period, half-year or year. The method reads and overwrites form-level state such as Mobility,
' RSw, VSw and the rate and cumulative arrays.
Option Explicit On

Imports C1.C1Excel

Partial Friend Class frmDPRecPreds
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface


    ''' <summary>
    ''' Fills OilRate, WaterRate, WIRate, their cumulatives, cWOR, cfw, cEv and the Report* arrays
    ''' for periods 1..NumCalcPeriods; CalcDays and CalcDates must already hold at least that many
    ''' entries, with index 0 of each result array left at zero as the starting cumulative.
    ''' </summary>
    Private Sub Calculate_Extended(NumCalcPeriods As Integer)
        ' This is the extended Craft & Hawkins method

        Dim i As Integer
        Dim A As Double
        Dim B As Double
        Dim cWi() As Double
        Dim PVi() As Double
        Dim RFi() As Double
        Dim cNp() As Double
        Dim cEVi() As Double
        Dim Temp() As Double
        Dim XI() As Double
        Dim YI() As Double
        Dim Cooefs() As Double
        Dim R_sqr As Double
        Dim rho As Double
        Dim temp_RF As Double
        Dim temp_PV As Double
        Dim temp_Np As Double
        Dim SEi() As Double
        Dim c0 As Double
        Dim c1 As Double
        Dim sig As Double
        Dim ReturnCtrl As Microsoft.VisualBasic.MsgBoxResult
        Dim Msg As String = "Please input a value"
        Dim Style As Microsoft.VisualBasic.MsgBoxStyle = MsgBoxStyle.Critical
        Dim Title As String
        Dim Ctrl As String
        Dim k As Integer
        Dim l As Integer
        Dim Oil_Cum_Temp As Double
        Dim cEv_Temp As Double
        Dim Oil_Rate_temp As Double
        Dim cWOR_Temp As Double
        Dim SaturationPoint1() As Double
        Dim WOR_Temp As Double
        Dim Y() As Double
        Dim X() As Double
        Dim WOR_Temp2 As Double
        Dim Err() As Double
        Dim OilRate5() As Double
        Dim mr() As Double
        Dim Nf() As Double
        Dim mr_ref() As Double
        Dim Fsorw() As Double
        Dim posmr() As Double
        Dim possw() As Double
        Dim RFearly() As Double
        Dim WateringOutEqn As Double
        Dim Ev_Point1() As Double
        Dim Ev_Point2() As Double
        Dim Ev_Point3() As Double
        Dim OOIP_Sr As Double
        Dim OOIPxBoc As Double
        Dim Sw As Double
        Dim TotalOil As Double
        Dim j As Integer

        ReDim Temp(10)
        ReDim Ev_Point1(10)
        ReDim Ev_Point2(10)
        ReDim possw(10)
        ReDim PVi(10)
        ReDim RFi(10)
        ReDim RFearly(10)
        ReDim posmr(10)
        ReDim Ev_Point3(10)
        ReDim Nf(10)
        ReDim Fsorw(10)
        ReDim mr_ref(10)
        ReDim mr(10)

        ' WOR levels 0..100 paired with the recovery values built below; Temp(10) stays 0 until
        ' the index shift further down moves 100 into it.
        Temp(0) = 0
        Temp(1) = 1
        Temp(2) = 2
        Temp(3) = 5
        Temp(4) = 10
        Temp(5) = 15
        Temp(6) = 20
        Temp(7) = 25
        Temp(8) = 50
        Temp(9) = 100

        ' Indices 1..4 hold the saturation found for WOR levels 1, 5, 25 and 100, matching
        ' OilRate5(1..4).
        ReDim SaturationPoint1(4)
        ReDim Err(4)
        ReDim OilRate5(4)

        ' Clamps the shared Mobility field itself to 0.1..100, so later reads of Mobility see the
        ' clamped value.
        If Mobility < 0.1 Then
            Mobility = 0.1
        End If
        If Mobility > 100 Then
            Mobility = 100
        End If

        ' Use data for increasing S, and spline to find Sw at a given mobility ratio
        SPLIE2(RSw, Mratio, WOR1, 9, 61, z_val1)
        ' Each SPLIN2 call depends on the z_val1 values that the SPLIE2 call just before it
        ' prepared from the same table and the same row and column counts, so the two must stay
        ' paired.
        SPLIN2(RSw, Mratio, WOR1, z_val1, 9, 61, 0.01, Mobility, VSw(1))
        SPLIN2(RSw, Mratio, WOR1, z_val1, 9, 61, 0.05, Mobility, VSw(2))
        SPLIN2(RSw, Mratio, WOR1, z_val1, 9, 61, 0.1, Mobility, VSw(3))
        SPLIN2(RSw, Mratio, WOR1, z_val1, 9, 61, 0.15, Mobility, VSw(4))
        SPLIN2(RSw, Mratio, WOR1, z_val1, 9, 61, 0.2, Mobility, VSw(5))
        SPLIN2(RSw, Mratio, WOR1, z_val1, 9, 61, 0.25, Mobility, VSw(6))
        SPLIN2(RSw, Mratio, WOR1, z_val1, 9, 61, 0.3, Mobility, VSw(7))
        SPLIN2(RSw, Mratio, WOR1, z_val1, 9, 61, 0.35, Mobility, VSw(8))
        SPLIN2(RSw, Mratio, WOR1, z_val1, 9, 61, 0.4, Mobility, VSw(9))

        ' Sort increasing
        SortXY(9, VSw, RSw)

        ' Find injection stream saturation using Dykstra-Parsons coefficient
        Call LOCATQ(VSw, 9, Dykstra, k)
        ' LOCATQ returns 0 or the point count when Dykstra lies outside VSw, and the end
        ' saturation is used then; otherwise the saturation is linear between brackets, e.g. VSw
        ' 0.5 and 0.7 with RSw 0.20 and 0.25 give 0.225 for Dykstra 0.6.
        If k = 9 Then
            SaturationPoint1(1) = RSw(9)
        ElseIf k = 0 Then
            SaturationPoint1(1) = RSw(1)
        Else
            SaturationPoint1(1) = RSw(k) + (Dykstra - VSw(k)) / (VSw(k + 1) - VSw(k)) * (RSw(k + 1) - RSw(k))
        End If

        ' SortXY reordered RSw together with VSw, so the saturation grid is restored before the
        ' next table is splined.
        RSw(1) = 0.01
        RSw(2) = 0.05
        RSw(3) = 0.1
        RSw(4) = 0.15
        RSw(5) = 0.2
        RSw(6) = 0.25
        RSw(7) = 0.3
        RSw(8) = 0.35
        RSw(9) = 0.4
        RSw(10) = 0.45
        RSw(11) = 0.5

        ' The WOR5 table is used with ten saturations and WOR25 and WOR100 with eleven, so the
        ' counts passed to SPLIE2, SPLIN2, SortXY and LOCATQ differ per block.
        SPLIE2(RSw, Mratio, WOR5, 10, 61, z_val1)
        SPLIN2(RSw, Mratio, WOR5, z_val1, 10, 61, 0.01, Mobility, VSw(1))
        SPLIN2(RSw, Mratio, WOR5, z_val1, 10, 61, 0.05, Mobility, VSw(2))
        SPLIN2(RSw, Mratio, WOR5, z_val1, 10, 61, 0.1, Mobility, VSw(3))
        SPLIN2(RSw, Mratio, WOR5, z_val1, 10, 61, 0.15, Mobility, VSw(4))
        SPLIN2(RSw, Mratio, WOR5, z_val1, 10, 61, 0.2, Mobility, VSw(5))
        SPLIN2(RSw, Mratio, WOR5, z_val1, 10, 61, 0.25, Mobility, VSw(6))
        SPLIN2(RSw, Mratio, WOR5, z_val1, 10, 61, 0.3, Mobility, VSw(7))
        SPLIN2(RSw, Mratio, WOR5, z_val1, 10, 61, 0.35, Mobility, VSw(8))
        SPLIN2(RSw, Mratio, WOR5, z_val1, 10, 61, 0.4, Mobility, VSw(9))
        SPLIN2(RSw, Mratio, WOR5, z_val1, 10, 61, 0.45, Mobility, VSw(10))

        ' Sort increasing
        SortXY(10, VSw, RSw)

        ' Find injection stream saturation using Dykstra-Parsons coefficient
        Call LOCATQ(VSw, 10, Dykstra, k)
        If k = 10 Then
            SaturationPoint1(2) = RSw(10)
        ElseIf k = 0 Then
            SaturationPoint1(2) = RSw(1)
        Else
            SaturationPoint1(2) = RSw(k) + (Dykstra - VSw(k)) / (VSw(k + 1) - VSw(k)) * (RSw(k + 1) - RSw(k))
        End If


        ' Use data for increasing S, and spline to find Sw at a given mobility ratio
        RSw(1) = 0.01
        RSw(2) = 0.05
        RSw(3) = 0.1
        RSw(4) = 0.15
        RSw(5) = 0.2
        RSw(6) = 0.25
        RSw(7) = 0.3
        RSw(8) = 0.35
        RSw(9) = 0.4
        RSw(10) = 0.45
        RSw(11) = 0.5

        SPLIE2(RSw, Mratio, WOR25, 11, 61, z_val1)
        SPLIN2(RSw, Mratio, WOR25, z_val1, 11, 61, 0.01, Mobility, VSw(1))
        SPLIN2(RSw, Mratio, WOR25, z_val1, 11, 61, 0.05, Mobility, VSw(2))
        SPLIN2(RSw, Mratio, WOR25, z_val1, 11, 61, 0.1, Mobility, VSw(3))
        SPLIN2(RSw, Mratio, WOR25, z_val1, 11, 61, 0.15, Mobility, VSw(4))
        SPLIN2(RSw, Mratio, WOR25, z_val1, 11, 61, 0.2, Mobility, VSw(5))
        SPLIN2(RSw, Mratio, WOR25, z_val1, 11, 61, 0.25, Mobility, VSw(6))
        SPLIN2(RSw, Mratio, WOR25, z_val1, 11, 61, 0.3, Mobility, VSw(7))
        SPLIN2(RSw, Mratio, WOR25, z_val1, 11, 61, 0.35, Mobility, VSw(8))
        SPLIN2(RSw, Mratio, WOR25, z_val1, 11, 61, 0.4, Mobility, VSw(9))
        SPLIN2(RSw, Mratio, WOR25, z_val1, 11, 61, 0.45, Mobility, VSw(10))
        SPLIN2(RSw, Mratio, WOR25, z_val1, 11, 61, 0.5, Mobility, VSw(11))

        ' Sort increasing
        SortXY(11, VSw, RSw)

        ' Find injection stream saturation using Dykstra-Parsons coefficient
        Call LOCATQ(VSw, 11, Dykstra, k)
        If k = 11 Then
            SaturationPoint1(3) = RSw(11)
        ElseIf k = 0 Then
            SaturationPoint1(3) = RSw(1)
        Else
            SaturationPoint1(3) = RSw(k) + (Dykstra - VSw(k)) / (VSw(k + 1) - VSw(k)) * (RSw(k + 1) - RSw(k))
        End If

        ' Use data for increasing S, and spline to find Sw at a given mobility ratio
        RSw(1) = 0.01
        RSw(2) = 0.05
        RSw(3) = 0.1
        RSw(4) = 0.15
        RSw(5) = 0.2
        RSw(6) = 0.25
        RSw(7) = 0.3
        RSw(8) = 0.35
        RSw(9) = 0.4
        RSw(10) = 0.45
        RSw(11) = 0.5

        SPLIE2(RSw, Mratio, WOR100, 11, 61, z_val1)
        SPLIN2(RSw, Mratio, WOR100, z_val1, 11, 61, 0.01, Mobility, VSw(1))
        SPLIN2(RSw, Mratio, WOR100, z_val1, 11, 61, 0.05, Mobility, VSw(2))
        SPLIN2(RSw, Mratio, WOR100, z_val1, 11, 61, 0.1, Mobility, VSw(3))
        SPLIN2(RSw, Mratio, WOR100, z_val1, 11, 61, 0.15, Mobility, VSw(4))
        SPLIN2(RSw, Mratio, WOR100, z_val1, 11, 61, 0.2, Mobility, VSw(5))
        SPLIN2(RSw, Mratio, WOR100, z_val1, 11, 61, 0.25, Mobility, VSw(6))
        SPLIN2(RSw, Mratio, WOR100, z_val1, 11, 61, 0.3, Mobility, VSw(7))
        SPLIN2(RSw, Mratio, WOR100, z_val1, 11, 61, 0.35, Mobility, VSw(8))
        SPLIN2(RSw, Mratio, WOR100, z_val1, 11, 61, 0.4, Mobility, VSw(9))
        SPLIN2(RSw, Mratio, WOR100, z_val1, 11, 61, 0.45, Mobility, VSw(10))
        SPLIN2(RSw, Mratio, WOR100, z_val1, 11, 61, 0.5, Mobility, VSw(11))

        ' Sort increasing
        SortXY(11, VSw, RSw)

        ' Find injection stream saturation using Dykstra-Parsons coefficient
        Call LOCATQ(VSw, 11, Dykstra, k)
        If k = 11 Then
            SaturationPoint1(4) = RSw(11)
        ElseIf k = 0 Then
            SaturationPoint1(4) = RSw(1)
        Else
            SaturationPoint1(4) = RSw(k) + (Dykstra - VSw(k)) / (VSw(k + 1) - VSw(k)) * (RSw(k + 1) - RSw(k))
        End If

        RSw(1) = 0.01
        RSw(2) = 0.05
        RSw(3) = 0.1
        RSw(4) = 0.15
        RSw(5) = 0.2
        RSw(6) = 0.25
        RSw(7) = 0.3
        RSw(8) = 0.35
        RSw(9) = 0.4
        RSw(10) = 0.45
        RSw(11) = 0.5

        ' Spline WORs/Cum from DP to RFs at standard watercuts, and save in arrays
        OilRate5(0) = 0
        OilRate5(1) = 1
        OilRate5(2) = 5
        OilRate5(3) = 25
        OilRate5(4) = 100

        ' Scales each saturation by a Swc factor that weakens with WOR level; with Swc 0.25 a
        ' value of 0.3 becomes 0.4 at WOR 1 but 0.3/0.9 ≈ 0.333 at WOR 100.
        SaturationPoint1(1) = SaturationPoint1(1) / (1 - Swc)
        SaturationPoint1(2) = SaturationPoint1(2) / (1 - 0.72 * Swc)
        SaturationPoint1(3) = SaturationPoint1(3) / (1 - 0.52 * Swc)
        SaturationPoint1(4) = SaturationPoint1(4) / (1 - 0.4 * Swc)

        For i = 1 To 9
            ' Rational interpolation of the saturation points against the WOR levels in OilRate5,
            ' evaluated at WOR Temp(i) for i = 1..9, i.e. WOR 1 through 100; Err(4) only receives
            ' the error estimate.
            Call RATINT(OilRate5, SaturationPoint1, 4, Temp(i), mr(i), Err(4))
            ' The reduction shrinks as WOR grows: with Swc 0.2 the factor is 0.8 at WOR 1 and
            ' about 1 − 0.2/2.512 ≈ 0.920 at WOR 100.
            mr_ref(i) = mr(i) * (1 - Swc / Temp(i) ^ 0.2)
            Nf(i) = 1 - OneminusCoverge(mr_ref(i))
            ' Recovery fraction at this WOR level, rescaled from the Nf value by the Sor, Swc and
            ' Sg terms.
            Fsorw(i) = Nf(i) * (1 - Sor - Swc) / (1 - Swc - Sg)
        Next i

        ' Fits a line through the first two (Fsorw, Temp) points and takes its root, so Fsorw(0)
        ' is the recovery extrapolated to WOR 0 to pair with Temp(0).
        Call MEDFIT(Fsorw, Temp, 2, c0, c1, sig)
        Fsorw(0) = -c0 / c1

        ' Shifts every curve up one index so that positions 1..10 hold WOR 0, 1, 2, 5, 10, 15, 20,
        ' 25, 50 and 100 with their recoveries, the ten-point range the time loop searches.
        For i = 10 To 1 Step -1
            Temp(i) = Temp(i - 1)
            Fsorw(i) = Fsorw(i - 1)
            mr_ref(i) = mr_ref(i - 1)
            Nf(i) = Nf(i - 1)
        Next i


        ' OOIP * 1stPV
        OOIP_Sr = STOOIP * Bo / (1 - Swc) ' RB (STOIIP)
        OOIPxBoc = OOIP_Sr * Sg

        ' Reservoir volume at the watering-out point: oil recovered at WOR 0, converted with Bo,
        ' plus the Sg-scaled volume OOIPxBoc.
        WateringOutEqn = (STOOIP * Fsorw(1)) * Bo + OOIPxBoc

        ' Cumulative PV at watering-out point
        TotalOil = WateringOutEqn / Qi
        ' ReDim without Preserve zeroes these arrays, which makes index 0 the zero starting value
        ' that every OilCum(j - 1)-style reference in period 1 uses.
        ReDim cEv(NumCalcPeriods)
        ReDim cWOR(NumCalcPeriods)
        ReDim cfw(NumCalcPeriods)
        ReDim OilRate(NumCalcPeriods)
        ReDim OilCum(NumCalcPeriods)
        ReDim WaterRate(NumCalcPeriods)
        ReDim WaterCum(NumCalcPeriods)
        ReDim WIRate(NumCalcPeriods)
        ReDim WICum(NumCalcPeriods)


        ReDim X(9)
        ReDim Y(9)

        ' Uses only WOR 1..100 (Temp(2..10)) so the logarithm never sees WOR 0; the lookup below
        ' then interpolates ln(WOR) against recovery.
        For i = 1 To 9
            X(i) = Math.Log(Temp(i + 1))
            Y(i) = Fsorw(i + 1)
        Next i


        ' Loop for calculating time-stepping variables
        For j = 1 To NumCalcPeriods
            cWOR(j) = 0

            ' The oil rate is found by interval halving: the upper bound starts at Qi/Bo (all
            ' injection replaced by oil), and rho is the lower bound.
            OilRate(j) = Qi / Bo
            Oil_Rate_temp = Qi / Bo
            rho = 0.1

            k = 0
            Do 'Loop until TotalInj has converged
                ' cEv is cumulative oil over STOOIP, the recovery fraction used to read the WOR
                ' from the Fsorw curve.
                OilCum(j) = OilCum(j - 1) + OilRate(j) * CalcDays(j)
                cEv(j) = OilCum(j) / STOOIP

                l = 1
                ' l brackets cEv within Fsorw(1..10): 10 caps at WOR 100, 0 gives WOR 0, 1 is
                ' linear between WOR 0 and 1, and any other bracket uses the log-WOR rational
                ' interpolation.
                Call LOCATQ(Fsorw, 10, cEv(j), l)
                If l = 10 Then
                    cWOR(j) = Temp(10)
                ElseIf l = 0 Then
                    cWOR(j) = Temp(1)
                ElseIf l = 1 Then
                    cWOR(j) = Temp(l) + (cEv(j) - Fsorw(l)) / (Fsorw(l + 1) - Fsorw(l)) * (Temp(l + 1) - Temp(l))
                Else ' Interpolate using X and log Y
                    RATINT(Y, X, 9, cEv(j), WOR_Temp, WOR_Temp2)
                    cWOR(j) = Math.Exp(WOR_Temp)
                End If

                ' Keeps the WOR within the 0..100 span of the tabulated levels.
                If cWOR(j) <= 0 Then
                    cWOR(j) = 0
                ElseIf cWOR(j) > 100 Then
                    cWOR(j) = 100
                End If

                WaterRate(j) = OilRate(j) * cWOR(j)
                OilCum(j) = OilCum(j - 1) + OilRate(j) * CalcDays(j)
                WaterCum(j) = WaterCum(j - 1) + WaterRate(j) * CalcDays(j)
                WIRate(j) = OilRate(j) * Bo + WaterRate(j) * Bw
                WICum(j) = WICum(j - 1) + WIRate(j) * CalcDays(j)
                ' Water cut from WOR, e.g. WOR 3 gives 0.75; with WOR 0 the Double division yields
                ' Infinity and the result is 0.
                cfw(j) = 1 / (1 + 1 / cWOR(j))

                ' Check to see if EoR has been reached
                If WICum(j) < OOIPxBoc Then
                    ' Until cumulative injection reaches OOIPxBoc, all of Qi is injected with no
                    ' production; zeroing both bounds sends the halving step to rate 0 and WIRate
                    ' equals Qi, so the loop ends on this pass.
                    WIRate(j) = Qi
                    WICum(j) = WICum(j - 1) + WIRate(j) * CalcDays(j)
                    OilRate(j) = 0
                    OilCum(j) = OilCum(j - 1) + OilRate(j) * CalcDays(j)
                    WaterRate(j) = 0
                    WaterCum(j) = WaterCum(j - 1) + WaterRate(j) * CalcDays(j)
                    cfw(j) = 0
                    Oil_Rate_temp = 0
                    rho = 0
                End If

                ' Begin to iterate for convergence
                If OilRate(j) * Bo + WaterRate(j) * Bw - Qi > 0 Then
                    ' Voidage above Qi means the rate is too high: the current rate becomes the
                    ' upper bound and the next trial is halfway down to rho.
                    Oil_Rate_temp = OilRate(j)
                    OilRate(j) = (OilRate(j) + rho) / 2
                Else
                    ' Voidage at or below Qi makes the current rate the lower bound, and the next
                    ' trial is halfway up to Oil_Rate_temp.
                    rho = OilRate(j)
                    OilRate(j) = (OilRate(j) + Oil_Rate_temp) / 2
                End If

                k = k + 1
                ' Stops after 20000 passes if WIRate never comes within 0.01 of Qi; on any exit
                ' the stored cumulatives belong to the last evaluated rate, while OilRate(j) holds
                ' the next trial value.
                If k > 20000 Then
                    Exit Do
                End If

            Loop Until Math.Abs(WIRate(j) - Qi) < 0.01

        Next j

        ' Assign data to reporting arrays
        If ReportFrequency = 0 Then 'Report based on same intervals as calcs
            ' Report periods equal calc periods, and rates are rebuilt from cumulative
            ' differences.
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

            For j = 1 To ReportPoints
                ReportDates(j) = CalcDates(j)
                ReportDays(j) = CalcDays(j)
                ReportOilCum(j) = OilCum(j)
                ReportWaterCum(j) = WaterCum(j)
                ReportWICum(j) = WICum(j)
                ' Index 0 of each Report*Cum array is zero after ReDim, so the first rate is the
                ' first cumulative divided by its days.
                ReportOilRate(j) = (ReportOilCum(j) - ReportOilCum(j - 1)) / ReportDays(j)
                ReportWaterRate(j) = (ReportWaterCum(j) - ReportWaterCum(j - 1)) / ReportDays(j)
                ReportWIRate(j) = (ReportWICum(j) - ReportWICum(j - 1)) / ReportDays(j)
                ReportWOR(j) = ReportWaterRate(j) / ReportOilRate(j)
                Reportfw(j) = 1 / (1 + 1 / ReportWOR(j))
            Next j

        ElseIf ReportFrequency = 1 Then 'report every 6 months after start date to end date
            ' CInt rounds half to even, so 30 months gives 5 + 1 = 6 points and 33 months gives
            ' 5.5, which becomes 6, plus 1 = 7.
            ReportPoints = CInt(DateDiff(DateInterval.Month, StartDate, EndDate) / 6) + 1
            ' One extra date so ReportDates(h + 1) exists as the closing bound of the last window.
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

            ReportDates(1) = FindSOCSY(CalcDates(1))
            j = 1
            Do 'set dates to start of 6 calendar months
                j += 1
                ' Two quarters per step gives six-month spacing; the post-tested loop fills
                ' indices 2 through ReportPoints + 1.
                ReportDates(j) = DateAdd(DateInterval.Quarter, 2 * (j - 1), ReportDates(1))
            Loop While j <= ReportPoints

            For h As Integer = 1 To ReportPoints 'for each report period

                For l = 1 To NumCalcPeriods 'find calc periods within reporting period

                    ' A calc period belongs to window h when its date is at or after
                    ' ReportDates(h) and before ReportDates(h + 1); its days are summed and the
                    ' last such period's cumulatives become the window's values.
                    If DateTime.Compare(CalcDates(l), ReportDates(h)) >= 0 And DateTime.Compare(CalcDates(l), ReportDates(h + 1)) < 0 Then
                        ReportDays(h) += CalcDays(l)
                        ReportOilCum(h) = OilCum(l)
                        ReportWaterCum(h) = WaterCum(l)
                        ReportWICum(h) = WICum(l)
                    End If
                Next l
                ' Forces the last report point to the final cumulatives, even for calc periods
                ' dated beyond the last window.
                ReportOilCum(ReportPoints) = OilCum(NumCalcPeriods)
                ReportWaterCum(ReportPoints) = WaterCum(NumCalcPeriods)
                ReportWICum(ReportPoints) = WICum(NumCalcPeriods)

                ReportOilRate(h) = (ReportOilCum(h) - ReportOilCum(h - 1)) / ReportDays(h)
                ReportWaterRate(h) = (ReportWaterCum(h) - ReportWaterCum(h - 1)) / ReportDays(h)
                ReportWIRate(h) = (ReportWICum(h) - ReportWICum(h - 1)) / ReportDays(h)
                ReportWOR(h) = ReportWaterRate(h) / ReportOilRate(h)
                Reportfw(h) = 1 / (1 + 1 / ReportWOR(h))
            Next h

        ElseIf ReportFrequency = 2 Then 'report every 12 months after start to end
            ' DateDiff by year counts changes of calendar year, so two dates in adjacent years
            ' give 1 and thus two report points.
            ReportPoints = DateDiff(DateInterval.Year, StartDate, EndDate) + 1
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


            ReportDates(1) = FindSOCY(CalcDates(1))

            j = 1
            Do
                j += 1
                ' Yearly window starts are counted from the first date returned by FindSOCY,
                ' filling indices 2 through ReportPoints + 1.
                ReportDates(j) = DateAdd(DateInterval.Year, j - 1, ReportDates(1))
            Loop While j <= ReportPoints

            For h As Integer = 1 To ReportPoints 'for each report period

                For l = 1 To NumCalcPeriods 'for each calc period
                    If DateTime.Compare(CalcDates(l), ReportDates(h)) >= 0 And DateTime.Compare(CalcDates(l), ReportDates(h + 1)) < 0 Then
                        ReportDays(h) += CalcDays(l)
                        ReportOilCum(h) = OilCum(l)
                        ReportWaterCum(h) = WaterCum(l)
                        ReportWICum(h) = WICum(l)
                    End If
                Next l

                ReportOilRate(h) = (ReportOilCum(h) - ReportOilCum(h - 1)) / ReportDays(h)
                ReportWaterRate(h) = (ReportWaterCum(h) - ReportWaterCum(h - 1)) / ReportDays(h)
                ReportWIRate(h) = (ReportWICum(h) - ReportWICum(h - 1)) / ReportDays(h)
                ReportWOR(h) = ReportWaterRate(h) / ReportOilRate(h)
                Reportfw(h) = 1 / (1 + 1 / ReportWOR(h))
            Next h
        End If

    End Sub

    ''' <summary>
    ''' Evaluates a ninth-degree polynomial in x and returns 10 raised to it, so the polynomial
    ''' gives the base-10 logarithm of the result; Calculate_Extended subtracts the result from 1 to
    ''' get Nf.
    ''' </summary>
    Private Function OneminusCoverge(ByVal x As Double) As Double
        'All watercuts converted to fractions

        Dim b As Double
        Dim c As Double
        Dim d As Double
        Dim e As Double
        Dim f As Double
        Dim g As Double
        Dim h As Double
        Dim j As Double
        Dim k As Double
        Dim m As Double

        b = 0.017725941
        c = -4.7168285
        d = 102.1810831
        e = -1859.92661
        f = 18097.12885
        g = -103264.256
        h = 352805.7047
        j = -708862.851
        k = 770857.515
        m = -349789.033


        ' The function name is used as a local variable to hold the polynomial value before
        ' exponentiation.
        OneminusCoverge = b + c * x + d * x ^ 2 + e * x ^ 3 + f * x ^ 4 + g * x ^ 5 + h * x ^ 6 + j * x ^ 7 + k * x ^ 8 + m * x ^ 9


        ' At x = 0 only the constant term remains, so the result is 10^0.017725941 ≈ 1.042.
        Return 10 ^ OneminusCoverge
    End Function

End Class
