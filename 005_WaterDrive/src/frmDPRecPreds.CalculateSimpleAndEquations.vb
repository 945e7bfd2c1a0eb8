' Calculates the simple waterflood prediction. Four water-oil ratio tables are read at the form's
' Mobility, and each is matched against Dykstra to give a recovery-versus-WOR curve.
' Calculate_Simple then steps through the calculation periods, solving each period's oil rate so
' that oil plus water voidage equals the injection rate Qi. It rolls the periods up into monthly,
' half-yearly or yearly report arrays and hands them to the grid and chart methods. All the
' working arrays are form fields shared with those display methods, so they must be filled here
' first. The remaining functions are standalone efficiency equations, and Eqn_Ev also reads the
' form's Mobility field.
Imports WaterDrive.DialogForms
Imports WaterDrive.MathAndScience.SimpleModels

Partial Class frmDPRecPreds
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface
#Region "New Code"
#Region "New Variables"
    'Variables having to do with the Models
    '1. Simple Model
    '2. Constant WOR

    'Some generic variables

    'Curvefit Variables

    'Break Through time variables
#End Region 'New Variables

#Region "New Calculate Methods"
    ''' <summary>
    ''' Before calling, CalcDays and CalcDates must be filled for periods 1 to NumCalcPeriods.
    ''' Period 1 builds on index 0 of every cumulative array, which the ReDim below leaves at zero.
    ''' </summary>
    Private Sub Calculate_Simple(ByVal NumCalcPeriods As Integer)
        Dim i As Integer, j As Integer
        Dim DykD As Double, A1 As Double, B1 As Double
        Dim Loc As Integer, DummyVar As Double
        Dim GasVolume As Double
        StatusBarPanel2.Text = "Calculating Simple Prediction"

        ' ReDim clears these arrays to zero on every call, so no results from an earlier run leak
        ' into this one.
        ReDim cEv(NumCalcPeriods)
        ReDim cWOR(NumCalcPeriods), cfw(NumCalcPeriods)
        ReDim OilRate(NumCalcPeriods), OilCum(NumCalcPeriods)
        ReDim WaterRate(NumCalcPeriods), WaterCum(NumCalcPeriods)
        ReDim WIRate(NumCalcPeriods), WICum(NumCalcPeriods)
        ' The clamp writes back to the Mobility field, so the limited value stays in force for
        ' later calls and for Eqn_Ev.
        If Mobility < 0.1 Then
            Mobility = 0.1
        End If
        If Mobility > 100 Then Mobility = 100
        ' These are the saturation grid points at which each table is read. Only the first 9, 10
        ' or 11 are used, matching the row count given to SPLIE2.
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

        'First evaluate Eq. (1b) from FEA 88-106 assuming WOR100 of 1
        '	Develops a set of Rec v. Swbar relationships
        SPLIE2(RSw, Mratio, WOR1, 9, 61, z_val1)
        ' Each SPLIN2 call reads the prepared z_val1 surface at one RSw value and the clamped
        ' Mobility and stores it in VSw at the same index, so VSw(k) pairs with RSw(k).
        SPLIN2(RSw, Mratio, WOR1, z_val1, 9, 61, 0.01, Mobility, VSw(1))
        SPLIN2(RSw, Mratio, WOR1, z_val1, 9, 61, 0.05, Mobility, VSw(2))
        SPLIN2(RSw, Mratio, WOR1, z_val1, 9, 61, 0.1, Mobility, VSw(3))
        SPLIN2(RSw, Mratio, WOR1, z_val1, 9, 61, 0.15, Mobility, VSw(4))
        SPLIN2(RSw, Mratio, WOR1, z_val1, 9, 61, 0.2, Mobility, VSw(5))
        SPLIN2(RSw, Mratio, WOR1, z_val1, 9, 61, 0.25, Mobility, VSw(6))
        SPLIN2(RSw, Mratio, WOR1, z_val1, 9, 61, 0.3, Mobility, VSw(7))
        SPLIN2(RSw, Mratio, WOR1, z_val1, 9, 61, 0.35, Mobility, VSw(8))
        SPLIN2(RSw, Mratio, WOR1, z_val1, 9, 61, 0.4, Mobility, VSw(9))

        'Then searches through rec v. swbar data to find Rbar corresponding
        '	to Ev.
        SortXY(9, VSw, RSw)
        ' Loc = 0 and Loc = 9 are treated as falling off either end of the sorted VSw and take the
        ' end RSw value. Any other Loc is interpolated linearly between points Loc and Loc + 1.
        LOCATQ(VSw, 9, Dykstra, Loc)
        If Loc = 9 Then
            RWOR(1) = RSw(9)
        ElseIf Loc = 0 Then
            RWOR(1) = RSw(1)
        Else
            ' For example, VSw(3) = 0.5, VSw(4) = 0.6, RSw(3) = 0.1, RSw(4) = 0.15 and Dykstra =
            ' 0.55 give 0.1 + 0.05 / 0.1 * 0.05 = 0.125.
            RWOR(1) = RSw(Loc) + (Dykstra - VSw(Loc)) / (VSw(Loc + 1) - VSw(Loc)) * (RSw(Loc + 1) - RSw(Loc))
        End If

        ' RSw is rewritten because the SortXY call above was handed RSw along with VSw and can
        ' leave it reordered. The next table must be read on the same ascending grid.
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

        'The evaluate Eq. (1b) of FEA 88-106 assuming WOR100 of 5
        '	Develops a set of Rec v. Swbar relationships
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

        'Then searches through rec v. swbar data to find Rbar corresponding
        '	to Ev.
        SortXY(10, VSw, RSw)
        LOCATQ(VSw, 10, Dykstra, Loc)
        ' The same end-clamping and interpolation rule is applied to 10 points, giving the
        ' recovery for the WOR5 table.
        If Loc = 10 Then
            RWOR(2) = RSw(10)
        ElseIf Loc = 0 Then
            RWOR(2) = RSw(1)
        Else
            RWOR(2) = RSw(Loc) + (Dykstra - VSw(Loc)) / (VSw(Loc + 1) - VSw(Loc)) * (RSw(Loc + 1) - RSw(Loc))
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

        'The evaluate Eq. (1b) of FEA 88-106 assuming WOR100 of 25
        '	Develops a set of Rec v. Swbar relationships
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

        'Then searches through rec v. swbar data to find Rbar corresponding
        '	to Ev.
        SortXY(11, VSw, RSw)
        LOCATQ(VSw, 11, Dykstra, Loc)
        ' With all 11 points in use, Loc = 11 is the upper end.
        If Loc = 11 Then
            RWOR(3) = RSw(11)
        ElseIf Loc = 0 Then
            RWOR(3) = RSw(1)
        Else
            RWOR(3) = RSw(Loc) + (Dykstra - VSw(Loc)) / (VSw(Loc + 1) - VSw(Loc)) * (RSw(Loc + 1) - RSw(Loc))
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

        'The evaluate Eq. (1b) of FEA 88-106 assuming WOR100 of 100
        '	Develops a set of Rec v. Swbar relationships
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

        'Then searches through rec v. swbar data to find Rbar corresponding
        '	to Ev.
        SortXY(11, VSw, RSw)
        LOCATQ(VSw, 11, Dykstra, Loc)
        If Loc = 11 Then
            RWOR(4) = RSw(11)
        ElseIf Loc = 0 Then
            RWOR(4) = RSw(1)
        Else
            RWOR(4) = RSw(Loc) + (Dykstra - VSw(Loc)) / (VSw(Loc + 1) - VSw(Loc)) * (RSw(Loc + 1) - RSw(Loc))
        End If

        'And finally the equation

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
        ' These are the WOR levels that the four tables belong to. Index 0 holds the zero point
        ' that the shift below moves to index 1.
        WOR(0) = 0
        WOR(1) = 1
        WOR(2) = 5
        WOR(3) = 25
        WOR(4) = 100

        ' The Swc correction weakens as WOR rises. For Swc = 0.2 the divisors are 0.8, 0.856,
        ' 0.896 and 0.92.
        RWOR(1) = RWOR(1) / (1 - Swc)
        RWOR(2) = RWOR(2) / (1 - 0.72 * Swc)
        RWOR(3) = RWOR(3) / (1 - 0.52 * Swc)
        RWOR(4) = RWOR(4) / (1 - 0.4 * Swc)

        MEDFIT(RWOR, WOR, 2, A1, B1, DykD)

        ' -A1/B1 is the RWOR at which A1 + B1 * RWOR equals zero, taken as the recovery at zero
        ' WOR.
        RWOR(0) = -A1 / B1

        'the arrays are ZERO based for ease of use in ln fit in this code, but resorted 
        'above for midfit to work since we don't want to propagate that change backwards
        For i = 5 To 1 Step -1
            WOR(i) = WOR(i - 1)
            RWOR(i) = RWOR(i - 1)
        Next i

        ' DummyVar is first the pore volume and gives the gas volume, then is reused as the volume
        ' to inject by breakthrough. For STOOIP 1,000,000, Bo 1.2, Swc 0.2, Sg 0.05 and RWOR(0)
        ' 0.1, the pore volume is 1.5e6, the gas volume is 75,000, and the breakthrough volume is
        ' 195,000.
        DummyVar = STOOIP * Bo / (1 - Swc)
        GasVolume = DummyVar * Sg
        DummyVar = STOOIP * RWOR(0) * Bo + GasVolume

        'Assume oil rate is constant over this period

        Dim Initial_WOR As Double
        Dim Initial_OilRate As Double
        Dim Iteration As Integer
        Dim w As Double
        Dim LnInputArr(0 To 4) As Double
        Dim LnOutputArr(0 To 4) As Double
        Dim s1 As Double, s2 As Double

        'Find the breakthrough time
        w = DummyVar / Qi
        ' w is DummyVar divided by Qi, so it is in Qi's time unit. For example, 195,000 / 1000
        ' shows as 195.00.
        txtBreakthoughTime.Text = Format(w, "N2")

        'Setup the ln wor rec arrays
        For i = 1 To 4
            ' Only the four nonzero WOR points go into log form (ln 1 = 0, ln 5 ≈ 1.609, ln 25 ≈
            ' 3.219, ln 100 ≈ 4.605), since ln 0 is undefined. This is why the segment below WOR 1
            ' is handled linearly.
            LnInputArr(i) = Math.Log(WOR(i + 1))
            LnOutputArr(i) = RWOR(i + 1)
        Next

        'figure out the calculations
        For j = 1 To NumCalcPeriods
            'Figure out the water oil ratio from the information we have
            cWOR(j) = 0
            ' Each period starts by assuming that all of the injection at Qi is voided as oil at
            ' Bo.
            OilRate(j) = Qi / Bo
            Initial_OilRate = (Qi) / Bo
            ' Despite its name, Initial_WOR serves as the lower bound of a bisection on OilRate,
            ' and Initial_OilRate serves as the upper bound.
            Initial_WOR = 0.1 'Initial guess for WOR
            Iteration = 0
            'We really want WI to go to DummyVar
            Do
                ' Each pass recomputes recovery, WOR, water and injection from the current OilRate
                ' trial, so WOR follows the oil rate being solved.
                OilCum(j) = OilCum(j - 1) + OilRate(j) * CalcDays(j)
                cEv(j) = OilCum(j) / STOOIP
                Loc = 1
                LOCATQ(RWOR, 5, cEv(j), Loc)
                ' Loc = 5 is past the last recovery and gives WOR 100. Loc = 0 is before the
                ' zero-WOR recovery and gives WOR 0. Loc = 1 interpolates linearly between WOR 0
                ' and 1. Higher segments use RATINT on ln WOR against recovery, and its result s1
                ' is exponentiated.
                If Loc = 5 Then
                    cWOR(j) = WOR(5)
                ElseIf Loc = 0 Then
                    cWOR(j) = WOR(1)
                ElseIf Loc = 1 Then
                    cWOR(j) = WOR(Loc) + (cEv(j) - RWOR(Loc)) / (RWOR(Loc + 1) - RWOR(Loc)) * (WOR(Loc + 1) - WOR(Loc))
                Else
                    RATINT(LnOutputArr, LnInputArr, 4, cEv(j), s1, s2)
                    cWOR(j) = Math.Exp(s1)
                End If
                'Check WOR values. If they fall outside of
                '0 - 100 bound them to those values
                If cWOR(j) <= 0 Then
                    cWOR(j) = 0
                ElseIf cWOR(j) > 100 Then
                    cWOR(j) = 100
                End If

                WaterRate(j) = OilRate(j) * cWOR(j)
                OilCum(j) = OilCum(j - 1) + OilRate(j) * CalcDays(j)
                WaterCum(j) = WaterCum(j - 1) + WaterRate(j) * CalcDays(j)
                ' Injection is counted as reservoir voidage, oil times Bo plus water times Bw, and
                ' this sum is what the loop drives toward Qi.
                WIRate(j) = OilRate(j) * Bo + WaterRate(j) * Bw
                WICum(j) = WICum(j - 1) + WIRate(j) * CalcDays(j)
                cfw(j) = 1 / (1 + 1 / cWOR(j))
                ' During gas fill-up, injection runs at Qi with no production. Since WIRate then
                ' equals Qi exactly, the loop ends on this pass.
                If WICum(j) < GasVolume Then 'no breakthrough yet!
                    WIRate(j) = Qi
                    WICum(j) = WICum(j - 1) + WIRate(j) * CalcDays(j)
                    OilRate(j) = 0
                    OilCum(j) = OilCum(j - 1) + OilRate(j) * CalcDays(j)
                    WaterRate(j) = 0
                    WaterCum(j) = WaterCum(j - 1) + WaterRate(j) * CalcDays(j)
                    cfw(j) = 0
                    Initial_OilRate = 0
                    Initial_WOR = 0
                End If
                If Math.Abs(WIRate(j) - Qi) >= 0.01 Then
                    ' Too much voidage makes the current rate the new upper bound and moves toward
                    ' the lower bound; too little raises the lower bound. For example, bounds of
                    ' 0.1 and 833 with a trial of 833 that overshoots give a next trial of 416.55.
                    If (OilRate(j) * Bo + WaterRate(j) * Bw - Qi > 0) Then
                        Initial_OilRate = OilRate(j)
                        OilRate(j) = (OilRate(j) + Initial_WOR) / 2
                    Else
                        Initial_WOR = OilRate(j)
                        OilRate(j) = (OilRate(j) + Initial_OilRate) / 2
                    End If
                End If
                Iteration = Iteration + 1
                ' After 20000 passes the loop stops even if the voidage has not come within 0.01
                ' of Qi.
                If Iteration > 20000 Then
                    Exit Do
                End If
            Loop Until (Math.Abs((WIRate(j)) - Qi) < 0.01)
        Next j

        'Set the report date
        If ReportFrequency = 0 Then  'MONTHLY
            ' Each period becomes a report point. Rates come from cumulative differences, so the
            ' first rate is the first cumulative divided by its days.
            ReportPoints = NumCalcPeriods
            ReDim ReportDates(ReportPoints), ReportDays(ReportPoints), ReportOilCum(ReportPoints), ReportWaterCum(ReportPoints), ReportWICum(ReportPoints), ReportOilRate(ReportPoints), ReportWaterRate(ReportPoints), ReportWIRate(ReportPoints), ReportWOR(ReportPoints), Reportfw(ReportPoints)
            For i = 1 To ReportPoints
                ReportDates(i) = CalcDates(i)
                ReportDays(i) = CalcDays(i)
                ReportOilCum(i) = OilCum(i)
                ReportWaterCum(i) = WaterCum(i)
                ReportWICum(i) = WICum(i)
                ReportOilRate(i) = (ReportOilCum(i) - ReportOilCum(i - 1)) / ReportDays(i)
                ReportWaterRate(i) = (ReportWaterCum(i) - ReportWaterCum(i - 1)) / ReportDays(i)
                ReportWIRate(i) = (ReportWICum(i) - ReportWICum(i - 1)) / ReportDays(i)
                ReportWOR(i) = (ReportWaterRate(i) / ReportOilRate(i))
                Reportfw(i) = 1 / (1 + 1 / ReportWOR(i))
            Next i
        ElseIf ReportFrequency = 1 Then  'QUARTERLY
            ' Each report point spans six months, counted from the start of the half-year holding
            ' the first period; each step adds two quarters.
            ReportPoints = DateDiff(DateInterval.Month, FindSOCSY(StartDate), EndDate) \ 6 + 1
            ' ReportDates has one extra slot so that ReportDates(i + 1) can bound the last bucket.
            ReDim ReportDates(ReportPoints + 1), ReportDays(ReportPoints), ReportOilCum(ReportPoints), ReportWaterCum(ReportPoints), ReportWICum(ReportPoints), ReportOilRate(ReportPoints), ReportWaterRate(ReportPoints), ReportWIRate(ReportPoints), ReportWOR(ReportPoints), Reportfw(ReportPoints)
            ReportDates(1) = FindSOCSY(CalcDates(1))
            i = 1
            ' This fills ReportDates(2) through ReportDates(ReportPoints + 1), each two quarters
            ' later than the one before.
            Do
                i = i + 1
                ReportDates(i) = DateAdd(DateInterval.Quarter, 2 * (i - 1), ReportDates(1))
            Loop Until (i > ReportPoints)
            For i = 1 To ReportPoints
                For j = 1 To NumCalcPeriods
                    ' A period belongs to bucket i when its date falls in the range from
                    ' ReportDates(i) up to, but not including, ReportDates(i + 1). Its days are
                    ' summed, and because j ascends, the bucket's cumulatives come from the last
                    ' such period.
                    If ((CalcDates(j) >= ReportDates(i)) And (CalcDates(j) < ReportDates(i + 1))) Then
                        ReportDays(i) += CalcDays(j)
                        ReportOilCum(i) = OilCum(j)
                        ReportWaterCum(i) = WaterCum(j)
                        ReportWICum(i) = WICum(j)
                    End If
                Next j
                ' The last report point is forced to the final totals on every pass, so it matches
                ' the end of the run even if late periods lie past the bucket edges.
                ReportOilCum(ReportPoints) = OilCum(NumCalcPeriods)
                ReportWaterCum(ReportPoints) = WaterCum(NumCalcPeriods)
                ReportWICum(ReportPoints) = WICum(NumCalcPeriods)
                ReportOilRate(i) = (ReportOilCum(i) - ReportOilCum(i - 1)) / ReportDays(i)
                ReportWaterRate(i) = (ReportWaterCum(i) - ReportWaterCum(i - 1)) / ReportDays(i)
                ReportWIRate(i) = (ReportWICum(i) - ReportWICum(i - 1)) / ReportDays(i)
                ReportWOR(i) = (ReportWaterRate(i) / ReportOilRate(i))
                Reportfw(i) = 1 / (1 + 1 / ReportWOR(i))
            Next i
        ElseIf ReportFrequency = 2 Then   'YEARLY
            ' DateDiff by year counts calendar-year boundaries, so a run from March of one year to
            ' January two years later gives 2 + 1 = 3 points.
            ReportPoints = CInt(DateDiff(DateInterval.Year, StartDate, EndDate)) + 1
            ReDim ReportDates(ReportPoints + 1), ReportDays(ReportPoints), ReportOilCum(ReportPoints), ReportWaterCum(ReportPoints), ReportWICum(ReportPoints), ReportOilRate(ReportPoints), ReportWaterRate(ReportPoints), ReportWIRate(ReportPoints), ReportWOR(ReportPoints), Reportfw(ReportPoints)
            ' The buckets start at FindSOCY of the first calculation date and step one year at a
            ' time.
            ReportDates(1) = FindSOCY(CalcDates(1))
            i = 1
            Do
                i = i + 1
                ReportDates(i) = DateAdd(DateInterval.Year, i - 1, ReportDates(1))
            Loop Until (i > ReportPoints)
            For i = 1 To ReportPoints
                For j = 1 To NumCalcPeriods
                    If ((CalcDates(j) >= ReportDates(i)) And (CalcDates(j) < ReportDates(i + 1))) Then
                        ReportDays(i) += CalcDays(j)
                        ReportOilCum(i) = OilCum(j)
                        ReportWaterCum(i) = WaterCum(j)
                        ReportWICum(i) = WICum(j)
                    End If
                Next j
                ReportOilRate(i) = (ReportOilCum(i) - ReportOilCum(i - 1)) / ReportDays(i)
                ReportWaterRate(i) = (ReportWaterCum(i) - ReportWaterCum(i - 1)) / ReportDays(i)
                ReportWIRate(i) = (ReportWICum(i) - ReportWICum(i - 1)) / ReportDays(i)
                ReportWOR(i) = (ReportWaterRate(i) / ReportOilRate(i))
                Reportfw(i) = 1 / (1 + 1 / ReportWOR(i))
            Next i
        End If

        'Fill out the grid
        GridFill_Simple()
        'Report -- Results Display
        '1. Points on graph
        chartSWORRecovery_AddXY(5)

        'Fill out the cumulative production values
        GridFill_SimpleProfile()
        ' The combo index picks the profile series to draw; any other index leaves the chart as it
        ' is.
        If cboSimplePredictionChart.SelectedIndex = 0 Then
            chartSimpleProfile_AddXY("Oil", ReportPoints)
        ElseIf cboSimplePredictionChart.SelectedIndex = 1 Then
            chartSimpleProfile_AddXY("Water", ReportPoints)
        ElseIf cboSimplePredictionChart.SelectedIndex = 2 Then
            chartSimpleProfile_AddXY("Liquid", ReportPoints)
        ElseIf cboSimplePredictionChart.SelectedIndex = 3 Then
            chartSimpleProfile_AddXY("WaterInjection", ReportPoints)
        ElseIf cboSimplePredictionChart.SelectedIndex = 4 Then
            chartSimpleProfile_AddXY("Watercut", ReportPoints)
        End If
        StatusBarPanel2.Text = ""
    End Sub

    ''' <summary>
    ''' Fits seven parameters to Sw against inpLogWOR and copies them into P. The call passes only
    ''' the tolerance and iteration count, so DataX, DataY, NPts, NTerms and Params must be set in
    ''' fields before it.
    ''' </summary>
    Private Sub Bestfit_Polynomial(ByVal SelectNumberPoints As Integer)
        Dim repString As String, finalSSQ As Double
        Dim i As Integer
        ' DataX and DataY are filled before the point-count check, so they are replaced even when
        ' the fit is skipped.
        ReDim DataX(SelectNumberPoints), DataY(SelectNumberPoints)
        For i = 1 To SelectNumberPoints
            DataX(i) = Sw(i)
            DataY(i) = inpLogWOR(i)
        Next i
        YAutoScaler = 1
        NIters = 100000
        FitTolerance = 0.00001
        NTerms = 7
        NPts = SelectNumberPoints
        ' With fewer than 2 points, the sub exits before LMFit runs, leaving both Params and P
        ' unchanged.
        If NPts < 2 Then Exit Sub
        ' All seven parameters start at 1 for each fit.
        Params(1) = 1
        Params(2) = 1
        Params(3) = 1
        Params(4) = 1
        Params(5) = 1
        Params(6) = 1
        Params(7) = 1
        GoneWrong = False
        LMFit(FitTolerance, NIters, finalSSQ, repString)
        P(1) = Params(1)
        P(2) = Params(2)
        P(3) = Params(3)
        P(4) = Params(4)
        P(5) = Params(5)
        P(6) = Params(6)
        P(7) = Params(7)
    End Sub
#End Region 'New Calculate Methods

#Region "New Equations"
    ''' <summary>
    ''' The Mobility parameter hides the form field, and no range is enforced here. Any Method other
    ''' than 1 to 3 leaves all six coefficients at zero, which gives 1 for positive Mobility. For
    ''' Method 1, Mobility 1 and fws 0.5, the denominator is about 1.2269 and Ea is about 0.815.
    ''' </summary>
    Public Function EaCalc(ByVal Method As Integer, ByVal fws As Double, ByVal Mobility As Double) As Double
        'Performs the evaluation of Ea given a Mobility that must be converted between 0.1 and 10 using the coefficients and equations provided in FEA 92-028
        Dim A As Double, B As Double, C As Double, D As Double, E As Double, F As Double, EaResult As Double
        If Method = 1 Then
            A = -0.2062
            B = -0.0712
            C = -0.511
            D = 0.3048
            E = 0.123
            F = 0.4394
        ElseIf Method = 2 Then
            A = -0.3014
            B = -0.1568
            C = -0.9402
            D = 0.3714
            E = -0.0865
            F = 0.8805
        ElseIf Method = 3 Then
            A = -0.2077
            B = -0.1059
            C = -0.3526
            D = 0.2608
            E = 0.2444
            F = 0.3158
        End If

        ' If Mobility + B or Mobility + E is not positive, Math.Log returns NaN or -Infinity. NaN
        ' fails both comparisons below, so it is returned unclamped.
        EaResult = 1 / ((A * Math.Log(Mobility + B) + C) * fws + D * Math.Log(Mobility + E) + F + 1)
        If EaResult < 0 Then EaResult = 0
        If EaResult > 1 Then EaResult = 1


        Return EaResult
    End Function

    ''' <summary>
    ''' For Swbar 0.6, Swi 0.2 and Sgi 0.05, the result is 0.35 / 0.75 ≈ 0.467. The denominator is
    ''' zero when Swi + Sgi = 1.
    ''' </summary>
    Public Function Eqn_Ed(ByVal Swbar As Double, ByVal Swi As Double, ByVal Sgi As Double) As Double
        'Displacement efficiency at breakthrough
        Return (Swbar - Swi - Sgi) / (1 - Swi - Sgi)
    End Function

    ''' <summary>
    ''' At mobility ratio 1 the result is (48.654 + 9.700 + 10.116) / 100 ≈ 0.685. It falls toward
    ''' L1 / 100 ≈ 0.487 as the ratio grows, and exceeds 1 near zero.
    ''' </summary>
    Public Function Eqn_Eabt(ByVal MobilityRatio As Double) As Double
        'Areal sweep efficiency at breakthrough
        'Equation fitted to data calculated by Craig, Geffen, and Morse, JPT January 1955, page 9.
        Dim L1 As Double, L2 As Double, L3 As Double, L4 As Double, L5 As Double
        L1 = 48.65391695
        L2 = 15.61135479
        L3 = 0.475960037
        L4 = 70.40273403
        L5 = 0.084653583
        Return (L1 + L2 * Math.Exp(-L3 * MobilityRatio) + L4 / (1 + L4 * L5 * MobilityRatio)) / 100

    End Function

    ''' <summary>
    ''' This is pore volume times initial gas saturation, the same product Calculate_Simple uses for
    ''' GasVolume.
    ''' </summary>
    Public Function Eqn_Wif(ByVal PoreVolume As Double, ByVal Sgi As Double) As Double
        'Calculates the initial water injection value
        Return PoreVolume * Sgi
    End Function

    ''' <summary>
    ''' Reads the form field Mobility rather than a parameter, so the value clamped in
    ''' Calculate_Simple applies. For DykstraV 0.5, WOR 5 and Mobility 1, the ratio is about 34.1
    ''' and Ev is about 0.85.
    ''' </summary>
    Public Function Eqn_Ev(ByVal DykstraV As Double, ByVal WOR As Double) As Double
        'Volumetric Sweep Efficiency
        Dim k1 As Double, k2 As Double, k3 As Double, k4 As Double, k5 As Double, k6 As Double
        Dim EvPow As Double, Ev_Ratio As Double
        'Calculate the intermediate power
        EvPow = 1.6453 * DykstraV ^ 2 + 0.9735 * DykstraV - 0.6891
        Ev_Ratio = ((WOR + 0.4) * (18.948 - 2.499 * DykstraV)) / ((Mobility - 0.8094 * DykstraV + 1.137) * (10 ^ EvPow))

        ' Ev_Ratio must be positive for the log. The quartic in k1 is then exponentiated, so the
        ' result is always positive.
        k1 = Math.Log(Ev_Ratio)
        k2 = -1.73131066
        k3 = 0.912538256
        k4 = -0.18260794
        k5 = 0.015899931
        k6 = -0.00048688976

        Return Math.Exp(k2 + k3 * k1 + k4 * k1 ^ 2 + k5 * k1 ^ 3 + k6 * k1 ^ 4)

    End Function

    ''' <summary>
    ''' For Sw2 0.5, fw2 0.8 and a slope of 2, the result is 0.5 + 0.2 / 2 = 0.6. A zero slope gives
    ''' Infinity.
    ''' </summary>
    Public Function Eqn_Sw2bar(ByVal Sw2 As Double, ByVal fw2 As Double, ByVal dfwdSw2 As Double) As Double
        Return Sw2 + (1 - fw2) / dfwdSw2
    End Function

#End Region 'New Equations
#End Region 'New Code

#Region "Old Designer Code"
    ''' <summary>
    ''' Calculate_Simple writes the breakthrough time w into this box, formatted with two decimals.
    ''' </summary>
    Public WithEvents txtBreakthoughTime As DevComponents.DotNetBar.Controls.TextBoxX

#End Region 'Old Designer Code
End Class
