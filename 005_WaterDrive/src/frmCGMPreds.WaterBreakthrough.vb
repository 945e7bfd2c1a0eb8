Imports System.Math
Imports C1.C1Excel

Partial Friend Class frmCGMPreds

#Region "   CLASS VARIABLES "

    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    'input variables

    'start-to-interference variable arrays

    'fill-up variable arrays

    'water breakthrough variable arrrays

    'table array variables

    'water breakthrough parameters

    Public WithEvents lblCoreyNo As DevComponents.DotNetBar.LabelX
    Public WithEvents lblCoreyNw As DevComponents.DotNetBar.LabelX

#End Region

#Region " WATER BREAKTHROUGH ROUTINES "

    ''' <summary>
    ''' Builds the relative permeability and fw tables, finds the breakthrough tangent, and sets
    ''' Swbarmin and BTMobility. The later stages depend on both values.
    ''' </summary>
    Private Sub Find_Swbarbt()

        'BTMobility = kwave/muw * muo/kravg
        ' where kwave and kravg decided by average Sw at bt.
        ' Initial guess at btMobility = krwep/muw * muo/kroep
        'remember that f(sw) is based on krw and kro at downstream conditions for the 
        'average Sw values.

        Dim i As Integer, errmess As String, msgStyle As Microsoft.VisualBasic.MsgBoxStyle
        Dim strChk As Integer
        Dim negslope As Object, intercept As Object

        msgStyle = vbCritical
        errmess = "Please input a value"

        If RelPermInput = 1 Then
            NoPoints = 100                                  'arbitrary decision
            ' An empty box prompts for a value and exits, and the typed value is only parsed on
            ' the next run.
            If txtCoreyNo.Text <> "" Then CoreyNo = Double.Parse(txtCoreyNo.Text, styles, curC) Else txtCoreyNo.Text = InputBox("Please input a value for " & lblCoreyNo.Text, errmess) : ControlSetFocus(txtCoreyNo) : Exit Sub
            If txtCoreyNw.Text <> "" Then CoreyNw = Double.Parse(txtCoreyNw.Text, styles, curC) Else txtCoreyNw.Text = InputBox("Please input a value for " & lblCoreyNw.Text, errmess) : ControlSetFocus(txtCoreyNw) : Exit Sub

            For i = 1 To NoPoints
                ' The grid runs evenly from Swc at i = 1 to 1 - Sor at i = NoPoints. With Swc =
                ' 0.2 and Sor = 0.3, the step is 0.5/99, about 0.00505.
                Sw(i) = Swc + (1 - Sor - Swc) / (NoPoints - 1) * (i - 1)     'NO EDITING OF SwGrid, read only
                ' At i = 1 this gives kroep, and at i = NoPoints it gives 0.
                kro(i) = kroep * ((1 - Sw(i) - Sor) / (1 - Swc - Sor)) ^ CoreyNo
                ' At i = 1 this gives 0, and at i = NoPoints it gives krwep.
                krw(i) = krwep * ((Sw(i) - Swc) / (1 - Swc - Sor)) ^ CoreyNw
            Next i
        ElseIf RelPermInput = 2 Then                    ' user defined input

            'the first table value of kro must match the kro end point value
            'and the last table value of krw must match the krw end point value
            Leave_RelPermGrid()
            errmess = "Please check relative permeability values"
            ' This is an exact Double comparison, so the table entry must equal the endpoint value
            ' exactly.
            If kro(1) <> kroep Then MsgBox("Input kro endpoint value [" & kroep & "] does not match first table entry value [" & kro(1) & "]", msgStyle, errmess) : ControlSetFocus(txtkro) : Exit Sub
            If krw(NoPoints) <> krwep Then MsgBox("Input krw endpoint value [" & krwep & "] does not match last table entry value [" & krw(NoPoints) & "]", msgStyle, errmess) : ControlSetFocus(txtkrw) : Exit Sub

        End If


        btPoint = 0         'value not found initialize to 0
        BTMobility = 0      'set mobility to 0, and if not found at bt, then it should stay at 0
        Swbarmin = 0        'initialize
        ' The arrays are sized to NoPoints and used from index 1. Index 1 of the difference arrays
        ' stays unset.
        ReDim Swbar(NoPoints), fw(NoPoints), dfwdSw(NoPoints), dSwdfw(NoPoints), DeltaSw(NoPoints), Deltafw(NoPoints), AvgSw(NoPoints)

        ' Start at 1 so that any tangent below full saturation replaces it. If none is found,
        ' btPoint stays 0 and Swbarmin stays 1.
        Swbarmin = 1
        For i = 1 To NoPoints
            ' Where krw is zero there is no water flow, and the guard also avoids dividing by
            ' zero.
            If krw(i) = 0 Then fw(i) = 0 Else fw(i) = 1 / (1 + (Muw / krw(i)) * kro(i) / Muo)
        Next i

        'Build Swbar(i) row
        For i = 2 To NoPoints
            negslope = (fw(i) - fw(1)) / (Sw(i) - Sw(1))
            ' This intercept assumes the line passes through (Sw(1), 0), so it holds only while
            ' fw(1) is zero, as on the Corey path where krw(1) is 0. Swbar(i) is where the line
            ' from the first point through point i reaches fw = 1.
            intercept = -negslope * Sw(1)
            Swbar(i) = (1 - intercept) / negslope



            ' The smallest Swbar marks the tangent point of the fractional flow curve. A zero
            ' slope gives an infinite Swbar, which is never taken as the minimum.
            If Swbar(i) < Swbarmin Then
                Swbarmin = Swbar(i)
                ' Widbt is the reciprocal of the tangent slope. For example, a rise in fw of 0.8
                ' over an Sw step of 0.4 gives Widbt = 0.5.
                Widbt = (Sw(i) - Sw(1)) / (fw(i) - fw(1))
                Swbt = Sw(i)
                fwbt = fw(i)
                btPoint = i
            End If
        Next i

        'Build dfwdSw(i) row
        For i = 2 To NoPoints
            ' These are finite-difference slopes between grid points, assigned to the midpoint
            ' saturation AvgSw.
            DeltaSw(i) = Sw(i) - Sw(i - 1)
            Deltafw(i) = fw(i) - fw(i - 1)
            AvgSw(i) = (Sw(i) + Sw(i - 1)) / 2
            dfwdSw(i) = Deltafw(i) / DeltaSw(i)
            dSwdfw(i) = DeltaSw(i) / Deltafw(i)
        Next i

        'locat(sw,swbarbt) = j

        'kwave(j) = average value of krw for swbt -trapezium rule- 
        'kw(1)... kw(n)
        'value of kw(j+1)... kw(n) only average of whole range
        'value of kw(1) ... kw(j) only average of bt side
        '
        'kwave = as above

        'similarly kravg = kro(1)


        LOCATQ(Sw, NoPoints, Swbarmin, strChk)   'strCHK passed by REF..strChk = index location val

        ' A result of 0 or NoPoints is treated as off the table, and the end value is used instead
        ' of extrapolating.
        If strChk = NoPoints Then
            krwbt = krw(NoPoints)
        ElseIf strChk = 0 Then
            krwbt = krw(1)
        Else
            krwbt = krw(strChk) + ((Swbarmin - Sw(strChk)) / (Sw(strChk + 1) - Sw(strChk))) * (krw(strChk + 1) - krw(strChk))
        End If

        ' Water mobility at the average saturation over oil mobility at connate water. For
        ' example, (0.3/0.5)/(0.8/2) = 1.5.
        BTMobility = (krwbt / Muw) / (kro(1) / Muo)
        txtBTSwbarMobility.Text = Format(BTMobility, "N6")
        txtSwbar.Text = Format(Swbarmin, "N6")

    End Sub

    ''' <summary>
    ''' Steps injection until the oil banks from adjacent injectors meet, then records the time and
    ''' rate.
    ''' </summary>
    Private Sub Start_to_Interference()

        Dim i As Integer

        '   Wii = pi * h * porosity * Sgi * rinterference^2 / 5.614583653707997
        Wii = PI * ResThickness * Porosity * Sgi * DistInjInj ^ 2 / 5.614583653707997

        ' Twenty equal injection steps, so s_Winj(20) equals Wii.
        For i = 1 To 20

            '   Wi(i) = Wi(i-1) + Wii / 20 for table 1
            s_Winj(i) = s_Winj(i - 1) + Wii / 20.0#
            '   r(i) = ro * sqrt(Sgi/(SwBarbt - Swc))  Bern von Schroder Eq. 12
            s_ro(i) = Sqrt(5.614583653707997 * s_Winj(i) / (PI * ResThickness * Porosity * Sgi))
            ' The water bank radius is the oil bank radius scaled by sqrt(Sgi/(Swbarmin - Swc)).
            ' For example, with Sgi = 0.15 and Swbarmin - Swc = 0.6, r = 0.5 * ro. Swbarmin must
            ' exceed Swc.
            s_r(i) = s_ro(i) * Sqrt(Sgi / (Swbarmin - Swc))


            '   iw(i) = 0.00707 * kh * abs(Press1-Press2) / ( muw/krw0 * ln(r(i)/rw) + muo/kro0 * ln(ro/r(i)) )  Buckley-Leverett Eq. 6
            s_iw(i) = 0.00707 * ResThickness * Permeability * PressDP / ((Muw / krwbt) * Log(s_r(i) / rwell) + (Muo / kroep) * Log(s_ro(i) / s_r(i)))

        Next i

        '            Fill in Table 1 from Start to Interference
        '            Dt(1) = Wi(1)/iw(1)       i=1 only
        '            SumDt(1) = Dt(1)
        '            iwbar(i) = (iw(i) + iw(i-1))/2      for i=2 to 20
        '            Dt(i) = (Wi(i)-Wi(i-1)/iwbar(i))     for i = 2 to 20
        '            SumDt(i) = SumDt(i-1) + Dt(i)        for i = 2 to 20

        s_Dt(1) = s_Winj(1) / s_iw(1)     'i=1 only
        ' The first step has no earlier rate, so it uses iw(1) alone. Later steps use the mean of
        ' the two bounding rates.
        s_sumDt(1) = s_Dt(1)      '
        For i = 2 To 20
            s_iwbar(i) = (s_iw(i) + s_iw(i - 1)) / 2
            s_Dt(i) = (s_Winj(i) - s_Winj(i - 1)) / s_iwbar(i)
            s_sumDt(i) = s_sumDt(i - 1) + s_Dt(i)
        Next i

        '            Qwi = iw(20)
        TimeInterference = s_sumDt(20)
        Qwi_inter = s_iw(20)

        txtTimeInterference.Text = Format(TimeInterference, "N2")
        ' 6.2898104115282 barrels per cubic metre.
        If AppUnits = "Oilfield" Then txtQwiInter.Text = Format(Qwi_inter, "N2") Else txtQwiInter.Text = Format(Qwi_inter / 6.2898104115282, "N2")

        Call GridFill_gridInterference()

    End Sub

    ''' <summary>
    ''' Volume, sweep, rate and time at the end of fill-up. This needs Wii, Qwi_inter and
    ''' TimeInterference from the earlier stage.
    ''' </summary>
    Private Sub Interference_to_Fillup()

        Dim EaFU As Double
        Dim ConductratioFU As Double
        Dim Qwi_fu As Double

        '   Wif = (Sgi)(PoreVolume) + (dNpFillup) / Bo
        '   Eabt = Wif / (PoreVolume * (Swbar-Swc))
        '   cr(fu) = conductanceratio(Mob,Eabt)
        '   i(w)fu = k(sub)ro(ep)*h*(Pi-Ps)/ (muo *(ln(resspacing/WellRadius)-.619))*cr(fu)

        Wif = PoreVolume * Sgi + NpFillup / Bo
        ' Sweep at fill-up is the injected volume over the pore volume raised from Swc to
        ' Swbarmin. For example, 50000 / (500000 * 0.5) = 0.2.
        EaFU = (Wif / (PoreVolume * (Swbarmin - Swc)))

        ConductratioFU = ConductanceRatio(BTMobility, EaFU)
        ' This is the base rate with the pattern full of oil at kroep. The conductance ratio
        ' scales it to the actual fluid distribution.
        Qwi_fu = 0.003541 * ResThickness * Permeability * kroep * PressDP / (Muo * (Log(DistProdInj / rwell) - 0.619))
        Qwi_fillup = ConductratioFU * Qwi_fu

        '       Dtfillup = (Wif-Wii/((Qwi_inter + Qwi_fillup)/2)+TimeInterference
        TimeFillup = (Wif - Wii) / ((Qwi_inter + Qwi_fillup) / 2) + TimeInterference

        txtConductRatio.Text = Format(ConductratioFU, "N4")
        txtTimeFillup.Text = Format(TimeFillup, "N2")
        txtEafu.Text = Format(EaFU, "N4")
        If AppUnits = "Oilfield" Then
            txtWif.Text = Format(Wif, "N2")
            txtQwi_fu.Text = Format(Qwi_fu, "N2")
            txtQwiFillup.Text = Format(Qwi_fillup, "N2")
        Else
            txtWif.Text = Format(Wif / 6.2898104115282, "N2")
            txtQwi_fu.Text = Format(Qwi_fu / 6.2898104115282, "N2")
            txtQwiFillup.Text = Format(Qwi_fillup / 6.2898104115282, "N2")
        End If

    End Sub

    ''' <summary>
    ''' Table from fill-up to breakthrough, with the closing values written out for the
    ''' post-breakthrough stage.
    ''' </summary>
    Private Sub Fillup_to_WaterBreakthrough()

        Dim i As Integer

        '    Eabt = Wibt / Volbt
        '    Wibt = Eabt * volbt
        '    volbt = Vptotal  ( Swbar - Swc)
        Eabt = Eqn_Eabt(BTMobility)
        ' Injection at breakthrough is the breakthrough sweep times the swept pore volume.
        WiBT = PoreVolume * (Swbarmin - Swc) * Eabt

        'Fill f_Wi 
        'Wif = PoreVolume*Sgi + Np/Bo  ' from above the dNpFillup = Np
        'WiBT = Wif + (WiBT(done earlier) - Wif)/19 x (i-1)
        'add to formula to account for 0 to Wif portion of Widtable 2
        'if Sin = 0
        Dim qwi_fu As Double
        qwi_fu = 0.003541 * ResThickness * Permeability * kroep * PressDP / (Muo * (Log(DistProdInj / rwell) - 0.619))

        ' This places f_Winj(0) one step below Wif, so f_Winj(1) equals Wif and, after 19 steps,
        ' f_Winj(20) equals WiBT.
        'OK there is an oil interference back line 1 to start of WiF
        f_Winj(0) = Wif - (WiBT - Wif) / 19

        For i = 1 To 20
            'table 2 is for the fillup time OK
            '    f_Winj(i) = f_Winj(i-1) + dWinj (WiBT - Wif)/19 constant 
            '    f_Ea(i) = f_Winj(i)/(PoreVolume * (Swc - Swbar)
            '    f_cr(i) = f(mob,eai)
            '    f_iw(i) = f_cr(i) * k(krep) h (Pi-Ps)/ (muo(ln r/rw - .619))
            '    q_o(i) = i/Bo
            '    f_Np(i) = f_Winj(i) - Wif/Bo
            f_Winj(i) = f_Winj(i - 1) + (WiBT - Wif) / 19
            f_Ea(i) = f_Winj(i) / (PoreVolume * (Swbarmin - Swc))
            f_CondRatio(i) = ConductanceRatio(BTMobility, f_Ea(i))
            ' With no gas, row 1 is the start of injection: no area swept yet, the pattern still full
            ' of oil, so the rate is the base rate qwi_fu.
            If f_Ea(i) = 0 Then f_CondRatio(i) = 1
            f_iw(i) = f_CondRatio(i) * qwi_fu
            f_qo(i) = f_iw(i) / Bo
            ' Oil is counted from fill-up onward, so f_Np(1) is 0.
            f_Np(i) = (f_Winj(i) - Wif) / Bo
        Next i

        'Fill first colum of Table 2

        'Fill the second column for time
        '    Dt(1) = timeinterference
        '    Dt(i) = (Wi(i) - Wi(i-1)/iwbar(i) eq we have (Wibt-Wif)/iibar(i)   
        '    sum of the Dt are all t for the quiets and add to time interference
        '   OK just do the calc to get the iwbar all down the table
        '    Dt(i) = Winj(i)-Winj(i-1) / iwbar(i), not the sum.

        f_sumDt(1) = TimeFillup
        For i = 2 To 20
            f_iwbar(i) = (f_iw(i) + f_iw(i - 1)) / 2
            f_Dt(i) = (f_Winj(i) - f_Winj(i - 1)) / f_iwbar(i)
            f_sumDt(i) = f_sumDt(i - 1) + f_Dt(i)
        Next i

        'Note for TimeBT will always =  f_sumDt(20) since
        ' WiBT-Wif = 19 * DeltaWBT. 

        TimeBreakthrough = f_sumDt(20)            'okTime Break through for whole interval
        txtTimeBreakthrough.Text = Format(TimeBreakthrough, "N2")
        Qwi_Breakthrough = f_iw(20)                 'OK
        Qo_Breakthrough = f_qo(20)                  'OK
        Wi_Breakthrough = f_Winj(20)                'OK
        Np_Breakthrough = f_Np(20)                  'Ok

        If AppUnits = "Oilfield" Then
            txtQwiBreakthrough.Text = Format(Qwi_Breakthrough, "N2")
            txtQoiBreakthrough.Text = Format(Qo_Breakthrough, "N2")
            txtWiBreakthrough.Text = Format(Wi_Breakthrough, "N2")
            txtNpBreakthrough.Text = Format(Np_Breakthrough, "N2")
        Else
            txtQwiBreakthrough.Text = Format(Qwi_Breakthrough / 6.2898104115282, "N2")      'displayed in cubic meters
            txtQoiBreakthrough.Text = Format(Qo_Breakthrough / 6.2898104115282, "N2")         'displayed in cubic meters
            txtWiBreakthrough.Text = Format(Wi_Breakthrough / 6.2898104115282, "N2")         'displayed in cubic meters
            txtNpBreakthrough.Text = Format(Np_Breakthrough / 6.2898104115282, "N2")         'displayed in cubic meters
        End If
        txtEaBT.Text = Format(Eabt, "N4")

        Call GridFill_gridBreakthrough()

    End Sub

    ''' <summary>
    ''' Post-breakthrough table, indexed by cumulative injection as a multiple of WiBT.
    ''' </summary>
    Private Sub WaterBreakthrough_to_End()

        Dim i As Integer
        Dim strChk As Double
        Dim constant As Double
        Dim Dsw As Double

        ' This is the same base pattern rate as at fill-up. Each row scales it by its own
        ' conductance ratio.
        constant = 0.003541 * ResThickness * Permeability * kroep * PressDP / (Muo * (Log(DistProdInj / rwell) - 0.619))
        ' The saturation rise behind the front is reused to turn Qi/QiBT into pore volumes.
        Dsw = Swbarmin - Swc

        '   table 3
        '       i.e. columns 14 to 33
        '       Table 3 Column 14 = Winj = Winj/WiBT * WiBT
        '       assume these Wi/WiBT values for Column 13.
        '       ie. 1.0 to 5.0 at intervals of 0.2 and add 5.0 to 10.0 at 1.0 interval
        '       Done as many of the calculations are only valid after BT
        '       Table 3 Column 15 = Ea =  Eabt + 0.2749 log (winj/wibt)
        '       Table 3 Column 16 = Qi/QiBT = f(ea, winj/WiBT) - using graph fig 9.16
        '       Table 3 Column 17 = Qi = Qi/QiBT * (Swbar-Swc)
        '           these qi column 18 = 1/qi
        '           column 19 = Sw2 = 1/(qi_table 3) = 2.0 for sw2 in table 2)
        '           column 20 fw2 = shock front constant
        '           column 21 Sw2bar = 
        '               Sw2 = water bank 
        '               fw2 = 
        '               dfw/dSw2 = col 18
        '       col 22 DeltaSwnewlyinvaded = (Sw2 - Swc)/(Ea*(Swbar-Swc)) * (.2749(1/(Winj/WiBT)))
        '       col 23 WOR(std) = fw2(1-dNpNewlyInvaded)/(1-fw2(1-DNpNL)) * Bo/Bw
        '       Col 24 Ed = (Sw2bar - Swc-Sgi)/(1-Swc-Sgi)
        '       Col 25 NP = STOOIP * Ed * Ea - PvTotal(1-Ea)Sgi/Bo 
        '       Col 26 Wp = (Winj-Np*Bo-PvTot*Sgi)/Bw
        '       col 27 krw @ Sw2Bar
        '       col 28 Mobw2Bar/Mobi  (mob  (eq 9.49) / Mob (Eq 9.13)
        '       Col 29 Conductance ratio = cr(eq 9.42) f(mob, Ea)
        '       Col 30 Qwi = kro*h(pi-ps/muw(ln(r/rw-.6191))*cr(wi/bt)
        '       col 31 Qo = Qwi/(Bo + Bw(WORs) single phase BL Equation
        '       col 32 Qw = Qo * WORs

        For i = 1 To 27

            ' Column 13
            If i = 1 Then bt_Wi_WiBT(i) = 1 Else bt_Wi_WiBT(i) = bt_Wi_WiBT(i - 1) + 0.2

            'Column 14
            bt_Winj(i) = bt_Wi_WiBT(i) * WiBT

            'Column 15
            bt_Ea(i) = Eabt + 0.2749 * Log(bt_Wi_WiBT(i))
            ' Ea is capped at full sweep. For example, 0.7 + 0.2749 * ln(3) is about 1.002, which
            ' becomes 1. Rows run Wi/WiBT from 1.0 to 6.2 in steps of 0.2.
            If bt_Ea(i) > 1 Then bt_Ea(i) = 1

            'Column 16
            bt_Qi_QiBT(i) = Qi_QiBT(bt_Ea(i), bt_Wi_WiBT(i))

            'Column 17
            bt_Qi(i) = bt_Qi_QiBT(i) * Dsw

            'Column 18
            bt_dfwdSw(i) = 1 / bt_Qi(i)

            'Column 19
            LOCATQ(dSwdfw, NoPoints - 1, bt_Qi(i), strChk)
            ' Qi is matched against dSw/dfw, the reciprocal slope, which is stored at the interval
            ' midpoints AvgSw. The search stops at NoPoints - 1 because those values exist only
            ' from index 2.
            If strChk = NoPoints - 1 Then bt_Sw2(i) = AvgSw(NoPoints - 1) Else If strChk = 0 Then bt_Sw2(i) = AvgSw(1) Else bt_Sw2(i) = AvgSw(strChk) + ((bt_Qi(i) - dSwdfw(strChk)) / (dSwdfw(strChk + 1) - dSwdfw(strChk))) * (AvgSw(strChk + 1) - AvgSw(strChk))

            'Column 20
            LOCATQ(Sw, NoPoints, bt_Sw2(i), strChk)
            ' fw at Sw2 is interpolated on the main grid and clamped at the table ends.
            If strChk = NoPoints Then bt_fw2(i) = fw(NoPoints) Else If strChk = 0 Then bt_fw2(i) = fw(1) Else bt_fw2(i) = fw(strChk) + ((bt_Sw2(i) - Sw(strChk)) / (Sw(strChk + 1) - Sw(strChk))) * (fw(strChk + 1) - fw(strChk))

            'Column 21
            If i = 1 Then bt_Sw2bar(i) = Swbarmin Else bt_Sw2bar(i) = Eqn_Sw2bar(bt_Sw2(i), bt_fw2(i), bt_dfwdSw(i))

            'Column 22
            ' Eabt, not the current Ea: as WiBT = PoreVolume * (Swbarmin - Swc) * Eabt, this is
            ' 0.2749 * PoreVolume * (Sw2 - Swc) / Winj, the oil from newly swept area per unit injected.
            bt_DNpnewly(i) = ((bt_Sw2(i) - Swc) / (Eabt * (Swbarmin - Swc))) * (0.2749 * (1 / bt_Wi_WiBT(i)))
            ' At full sweep there is no newly invaded area left to add oil.
            If bt_Ea(i) >= 1 Then bt_DNpnewly(i) = 0

            'Column 23
            bt_WORs(i) = (bt_fw2(i) * (1 - bt_DNpnewly(i))) / (1 - bt_fw2(i) * (1 - bt_DNpnewly(i))) * (Bo / Bw)

            'Column 24
            bt_Ed(i) = (bt_Sw2bar(i) - Swc - Sgi) / (1 - Swc - Sgi)

            'Column 25
            bt_Np(i) = (STOOIP * bt_Ed(i) * bt_Ea(i)) - (PoreVolume * (1 - bt_Ea(i)) * Sgi / Bo)

            'Column 26
            bt_Wp(i) = (bt_Winj(i) - (bt_Np(i) * Bo) - (PoreVolume * Sgi)) / Bw

            'Column 27
            LOCATQ(Sw, NoPoints, bt_Sw2bar(i), strChk)
            ' krw is taken at the average saturation behind the front and is used for that row's
            ' mobility.
            If strChk = NoPoints Then bt_krw(i) = krw(NoPoints) Else If strChk = 0 Then bt_krw(i) = krw(1) Else bt_krw(i) = krw(strChk) + ((bt_Sw2bar(i) - Sw(strChk)) / (Sw(strChk + 1) - Sw(strChk))) * (krw(strChk + 1) - krw(strChk))

            'Column 28
            bt_Mob(i) = (bt_krw(i) / kroep) * (Muo / Muw)

            'Column 29
            bt_CR(i) = ConductanceRatio(bt_Mob(i), bt_Ea(i))

            'Column 30
            ' Qwi = kro*h(pi-ps/muw(ln(r/rw-.6191))*cr(wi/bt)
            bt_Qwi(i) = constant * bt_CR(i)

            'Column 31
            bt_Qo(i) = bt_Qwi(i) / (Bo + (Bw * bt_WORs(i)))

            'Column 32
            bt_Qw(i) = bt_Qo(i) * bt_WORs(i)

        Next i


        'Col 34 thru Col 39...
        bt_sumDt(1) = TimeBreakthrough
        ' Row 1 is breakthrough, so the later times build on TimeBreakthrough using mean rates
        ' over each injection step.
        For i = 2 To 27
            bt_iwbar(i) = (bt_Qwi(i) + bt_Qwi(i - 1)) / 2
            bt_Dt(i) = (bt_Winj(i) - bt_Winj(i - 1)) / bt_iwbar(i)
            bt_sumDt(i) = bt_sumDt(i - 1) + bt_Dt(i)
        Next i

        Call GridFill_gridPostBreakthrough()

    End Sub

#End Region

End Class
