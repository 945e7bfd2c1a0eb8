' Forecasts a waterflood from a relative permeability table and posts the results to the form's
' grids and charts. Calculate_Modified builds the table from Corey exponents or from the grid,
' then finds the breakthrough point from the fractional flow curve. It next builds a ten-row table
' of recovery against surface WOR and, for each period, searches for the oil rate whose voidage
' matches the injection rate Qi. Finally it rolls the periods into report rows. The grid routines
' read, sort and redraw the shared Sw, kro and krw arrays and NoPoints, so Leave_RelPermGrid must
' run before the table is used.
Partial Class frmDPRecPreds
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' Their captions are put into the prompt text when a Corey exponent box is empty or
    ''' non-numeric.
    ''' </summary>
    Public WithEvents lblCoreyNo As DevComponents.DotNetBar.LabelX
    Public WithEvents lblCoreyNw As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' Shows the breakthrough time from Calculate_Modified with two decimals.
    ''' </summary>
    Public WithEvents txtBreakthoughTime3 As DevComponents.DotNetBar.Controls.TextBoxX

#Region "   Calculate... "
    ''' <summary>
    ''' Index 0 of OilCum, WaterCum, WICum and the report cumulatives is read as the opening value
    ''' of period 1, so it must hold the starting totals before this runs.
    ''' </summary>
    Private Sub Calculate_Modified(ByVal NumCalcPeriods As Integer)
        Dim a As Double
        Dim b As Double
        Dim c As Double
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim LogMEr() As Double
        Dim LogWOR() As Double
        Dim SwAvg() As Double
        Dim fwAvg() As Double
        Dim m As Double
        Dim n As Double
        Dim Qft As Double
        Dim Wif As Double
        Dim OilMovedBt As Double
        Dim BtTime As Double
        Dim StrMsg, StrTitle As String
        StrTitle = "Please input a value"
        Dim StyleInfo As MsgBoxStyle
        StyleInfo = MsgBoxStyle.Critical
        Dim lValue As Double

        If RelPermInput = 1 Then
            NoPoints = 100
            ' An empty or non-numeric box prompts for a value, puts the answer in the box and
            ' stops. The calculation runs only on the next request.
            If Double.TryParse(txtCoreyNo.Text, styles, curC, lValue) Then
                CoreyNo = Double.Parse(txtCoreyNo.Text, styles, curC)
            Else
                StrMsg = "Please input a value for " & lblCoreyNo.Text
                txtCoreyNo.Text = InputBox(StrMsg, StrTitle)
                ControlSetFocus(txtCoreyNo)
                Exit Sub
            End If
            If Double.TryParse(txtCoreyNw.Text, styles, curC, lValue) Then
                CoreyNw = Double.Parse(txtCoreyNw.Text, styles, curC)
            Else
                StrMsg = "Please input a value for " & lblCoreyNw.Text
                txtCoreyNw.Text = InputBox(StrMsg, StrTitle)
                ControlSetFocus(txtCoreyNw)
                Exit Sub
            End If

            For i = 1 To NoPoints
                ' Spaces 100 saturations evenly from Swc to 1-Sor. With Swc=0.2 and Sor=0.3 the
                ' step is 0.5/99≈0.00505, so Sw(1)=0.2 and Sw(100)=0.7; kro(1) equals kroep and
                ' krw(100) equals krwep.
                Sw(i) = (Swc) + (1 - Sor - Swc) / (NoPoints - 1) * (i - 1)
                kro(i) = kroep * (((1 - Sw(i) - Sor) / (1 - Swc - Sor)) ^ CoreyNo)
                krw(i) = krwep * (((Sw(i) - Swc) / (1 - Swc - Sor)) ^ CoreyNw)
            Next i
        ElseIf RelPermInput = 2 Then
            ' Re-reads and sorts the grid first, so the endpoint checks below see the rows in
            ' ascending Sw order. The comparisons require exact equality.
            Leave_RelPermGrid()
            StrTitle = "Please check relative permeability values"

            If kro(1) <> kroep Then
                StrMsg = "Input kro endpoint value [" & kroep & "] does not match first table entry value [" & kro(1) & "]"
                MsgBox(StrMsg, StyleInfo, StrTitle)
                ControlSetFocus(txtkro)
                Exit Sub
            End If
            If krw(NoPoints) <> krwep Then
                StrMsg = "Input krw endpoint value [" & krwep & "] does not match last table entry value [" & krw(NoPoints) & "]"
                MsgBox(StrMsg, StyleInfo, StrTitle)
                ControlSetFocus(txtkrw)
                Exit Sub
            End If
        End If

        ReDim fw(NoPoints), Swbar(NoPoints), inpWOR(NoPoints), inpLogWOR(NoPoints)
        For i = 1 To NoPoints
            ' When krw is zero, fw is set directly to 0, which avoids dividing Muw by zero.
            If krw(i) = 0 Then
                fw(i) = 0
            Else
                fw(i) = 1 / (1 + (Muw / krw(i)) * kro(i) / Muo)
            End If
            ' Clamps fw to 0.001–0.999 so that WOR = fw/(1-fw) stays finite and positive and its
            ' log exists. For example, fw=0.999 gives WOR 999.
            If fw(i) = 0 Then
                fw(i) = 0.001
            ElseIf fw(i) = 1 Then
                fw(i) = 0.999
            End If
            inpWOR(i) = fw(i) / (1 - fw(i))
            inpLogWOR(i) = Math.Log10(inpWOR(i))
        Next i
        ' Starting at 1 lets any Swbar below 1 win. If no point wins, the breakthrough fields keep
        ' their earlier values.
        Swbarmin = 1#
        For i = 2 To NoPoints
            ' Draws the line from the first point to point i and reads its Sw at fw=1. The
            ' smallest such Swbar marks the tangent point. Example: (0.2, 0.001) and (0.5, 0.7)
            ' give m≈2.33, n≈-0.465 and Swbar≈0.629. If fw(i) equals fw(1), m is zero and Swbar
            ' becomes infinite, so that point never wins.
            m = (fw(i) - fw(1)) / (Sw(i) - Sw(1))
            n = fw(1) - m * Sw(1)
            Swbar(i) = (1 - n) / m


            If Swbar(i) < Swbarmin Then
                Swbarmin = Swbar(i)
                ' Widbt is the reciprocal of the tangent slope. BTMobility is the total mobility
                ' at the tangent point divided by the oil mobility at the first row.
                Widbt = (Sw(i) - Sw(1)) / (fw(i) - fw(1))
                Swbt = Sw(i)
                fwbt = fw(i)
                BTMobility = ((krw(i) / Muw) + (kro(i) / Muo)) / (kro(1) / Muo)
                btPoint = i
            End If
        Next i

        Edbt = Eqn_Ed(Swbarmin, Swc, Sg)
        Eabt = Eqn_Eabt(BTMobility)

        '   Add relative permeability data to chart
        chartRelPerm_AddXY(NoPoints)
        '   Set WOR's for prediction
        mWOR(1) = 1
        ' mWOR drives the vertical efficiency. Its copy mWORr gives fw2 and the surface WORs.
        mWOR(2) = 2
        mWOR(3) = 5
        mWOR(4) = 10
        mWOR(5) = 15
        mWOR(6) = 20
        mWOR(7) = 25
        mWOR(8) = 50
        mWOR(9) = 100

        mWORr(1) = 1
        mWORr(2) = 2
        mWORr(3) = 5
        mWORr(4) = 10
        mWORr(5) = 15
        mWORr(6) = 20
        mWORr(7) = 25
        mWORr(8) = 50
        mWORr(9) = 100

        For i = 1 To 9
            mEv(i) = Eqn_Ev(Dykstra, mWOR(i))
            ' For example, a WOR of 5 gives fw2=5/6≈0.833; mWORs converts the WOR with the Bo/Bw
            ' ratio.
            fw2(i) = mWORr(i) / (mWORr(i) + 1)
            mWORs(i) = mWORr(i) * (Bo / Bw)
        Next i

        Call MEDFIT(mEv, mWOR, 2, a, b, c)
        ' Slot 0 gets -a/b from the first two fitted coefficients. This value is used below as the
        ' vertical efficiency at breakthrough.
        mEv(0) = -a / b

        For i = 10 To 1 Step -1
            ' Shifts each entry up one slot, so slot 1 holds the breakthrough entry and slots 2–10
            ' hold the nine WOR values. The arrays therefore need an index 10.
            mWOR(i) = mWOR(i - 1)
            mEv(i) = mEv(i - 1)
        Next i

        Evbt = mEv(0)


        ' Converts STOOIP to reservoir volume and divides by 1-Swc. For example, STOOIP=1e6,
        ' Bo=1.2 and Swc=0.2 give 1.5e6.
        Qft = STOOIP * Bo / (1 - Swc)
        Wif = Eqn_Wif(Qft, Sg)
        OilMovedBt = Qft * (Swbarmin - Swc) * Eabt * Evbt

        ' Npbt subtracts the fill-up water scaled by Evbt before dividing by Bo. BtTime is in
        ' whatever time unit Qi uses.
        Npbt = (OilMovedBt - (Wif * Evbt)) / Bo
        BtTime = OilMovedBt / Qi

        txtBreakthoughTime3.Text = Format(BtTime, "N2")

        ReDim SwAvg(9), fwAvg(9)
        For i = 1 To 9
            ' Finds which pair of fw points brackets each target fw2, then interpolates Sw
            ' linearly. For example, fw 0.8→0.9 over Sw 0.55→0.57 with target 0.833 gives ≈0.5567.
            ' Results past either end take the end Sw.
            LOCATQ(fw, NoPoints, fw2(i), k)
            If k = NoPoints Then
                Sw2(i) = Sw(NoPoints)
            ElseIf k = 0 Then
                Sw2(i) = Sw(1)
            Else
                Sw2(i) = Sw(k) + (fw2(i) - fw(k)) / (fw(k + 1) - fw(k)) * (Sw(k + 1) - Sw(k))
            End If
        Next i

        ' Each SwAvg and fwAvg entry is a midpoint between neighbouring points, with the two ends
        ' kept as they are. Each slope dfwdSw2(i) therefore spans the interval around point i.
        SwAvg(0) = Sw2(1)
        fwAvg(0) = fw2(1)
        SwAvg(9) = Sw2(9)
        fwAvg(9) = fw2(9)
        For i = 1 To 8
            SwAvg(i) = (Sw2(i) + Sw2(i + 1)) / 2
            fwAvg(i) = (fw2(i) + fw2(i + 1)) / 2
        Next i

        ' With no selection (index -1), Method keeps its previous value.
        If lstMethod.SelectedIndex = 0 Then
            Method = 1
        ElseIf lstMethod.SelectedIndex = 1 Then
            Method = 2
        ElseIf lstMethod.SelectedIndex = 2 Then
            Method = 3
        End If

        For i = 1 To 9
            mEa(i) = EaCalc(Method, fw2(i), Mobility)
        Next i

        For i = 1 To 9
            dfwdSw2(i) = (fwAvg(i) - fwAvg(i - 1)) / (SwAvg(i) - SwAvg(i - 1))
            Sw2bar(i) = Eqn_Sw2bar(Sw2(i), fw2(i), dfwdSw2(i))
            mEd(i) = Eqn_Ed(Sw2bar(i), Swc, Sg)
        Next i

        For i = 1 To 9
            ' Only the gas-fill term is divided by Bo; the STOOIP term is already in stock-tank
            ' units.
            mNp(i) = ((STOOIP * mEd(i) * mEa(i) * mEv(i)) - (Qft * Sg * (1 - (mEa(i) * mEv(i)))) / Bo)
            mEr(i) = mNp(i) / STOOIP
        Next i

        For i = 10 To 1 Step -1
            ' The second shift lines mEr and mWORs up with the breakthrough slot. Slot 1 takes
            ' whatever index 0 holds, giving the ten-row table searched in the forecast.
            mWORs(i) = mWORs(i - 1)
            mEr(i) = mEr(i - 1)
        Next i

        For i = 1 To 10
            ' Zeroing the WOR below breakthrough recovery makes the forecast produce no water
            ' before breakthrough.
            If mEr(i) < Npbt / STOOIP Then
                mWORs(i) = 0.0#
            End If
        Next i

        ReDim LogMEr(9), LogWOR(9)

        For i = 1 To 9
            ' Natural log is used here, unlike the log10 of inpLogWOR. A zeroed mWORs gives
            ' negative infinity.
            LogWOR(i) = Math.Log(mWORs(i + 1))
            LogMEr(i) = mEr(i + 1)
        Next i

        '   Calculate production rates, cumulatives, etc based on WORsc correlation

        For i = 1 To NumCalcPeriods
            cWOR(i) = 0#
            ' The search starts with all injection produced as oil: a (Qi/Bo) is the upper bracket
            ' and b (0.1) the lower one.
            OilRate(i) = (Qi) / Bo
            a = (Qi) / Bo
            b = 0.1
            j = 0

            Do
                ' Converts cumulative oil to a recovery fraction and interpolates the surface WOR
                ' from the recovery table. Recoveries outside the table take its end WOR.
                OilCum(i) = OilCum(i - 1) + OilRate(i) * CalcDays(i)
                cEv(i) = OilCum(i) / STOOIP
                k = 1
                LOCATQ(mEr, 10, cEv(i), k)
                If k = 10 Then
                    cWOR(i) = mWORs(10)
                ElseIf k = 0 Then
                    cWOR(i) = mWORs(1)
                ElseIf k = 1 Then
                    cWOR(i) = mWORs(k) + ((cEv(i) - mEr(k)) / (mEr(k + 1) - mEr(k))) * (mWORs(k + 1) - mWORs(k))
                Else
                    cWOR(i) = (mWORs(k)) + ((cEv(i) - mEr(k)) / (mEr(k + 1) - mEr(k))) * (mWORs(k + 1) - mWORs(k))
                End If

                ' Keeps the interpolated WOR inside the 0 to 100*Bo/Bw range spanned by the surface
                ' WOR table.
                If cWOR(i) <= 0.0# Then
                    cWOR(i) = 0.0#
                ElseIf cWOR(i) > 100.0# * Bo / Bw Then
                    cWOR(i) = 100.0# * Bo / Bw
                End If

                ' Voidage is oil*Bo + water*Bw. When cWOR is 0, 1/cWOR is infinite, so cfw
                ' evaluates to 0.
                WaterRate(i) = OilRate(i) * cWOR(i)
                OilCum(i) = OilCum(i - 1) + OilRate(i) * CalcDays(i)
                WaterCum(i) = WaterCum(i - 1) + WaterRate(i) * CalcDays(i)
                WIRate(i) = OilRate(i) * Bo + WaterRate(i) * Bw
                WICum(i) = WICum(i - 1) + WIRate(i) * CalcDays(i)
                cfw(i) = 1 / (1 + (1 / cWOR(i)))
                ' During fill-up nothing is produced and injection equals Qi, so the loop test is
                ' met at once and the brackets are zeroed.
                If WICum(i) < Wif Then
                    WIRate(i) = Qi
                    WICum(i) = WICum(i - 1) + WIRate(i) * CalcDays(i)
                    OilRate(i) = 0
                    OilCum(i) = OilCum(i - 1) + OilRate(i) * CalcDays(i)
                    WaterRate(i) = 0
                    WaterCum(i) = WaterCum(i - 1) + WaterRate(i) * CalcDays(i)
                    cfw(i) = 0
                    a = 0
                    b = 0
                End If
                ' Bisection: if the voidage is above Qi, the current rate becomes the upper bound
                ' and moves halfway to the lower bound; otherwise the reverse. The tolerance is
                ' 0.01 absolute, and after 20000 passes the last values are kept.
                If Math.Abs(WIRate(i) - Qi) >= 0.01 Then
                    If OilRate(i) * Bo + WaterRate(i) * Bw - Qi > 0 Then
                        a = OilRate(i)
                        OilRate(i) = (OilRate(i) + b) / 2
                    Else
                        b = OilRate(i)
                        OilRate(i) = (OilRate(i) + a) / 2
                    End If
                End If
                j = j + 1
                If j > 20000 Then
                    Exit Do
                End If

            Loop Until Math.Abs(WIRate(i) - Qi) < 0.01


        Next i

        ' In this mode there is one report row per calculation period, and each rate is the change
        ' in cumulative divided by that period's days.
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
            For i = 1 To ReportPoints
                ReportDates(i) = CalcDates(i)
                ReportDays(i) = CalcDays(i)
                ReportOilCum(i) = OilCum(i)
                ReportWaterCum(i) = WaterCum(i)
                ReportWICum(i) = WICum(i)
                ReportOilRate(i) = (ReportOilCum(i) - ReportOilCum(i - 1)) / ReportDays(i)
                ReportWaterRate(i) = (ReportWaterCum(i) - ReportWaterCum(i - 1)) / ReportDays(i)
                ReportWIRate(i) = (ReportWICum(i) - ReportWICum(i - 1)) / ReportDays(i)
                ReportWOR(i) = ReportWaterRate(i) / ReportOilRate(i)
                Reportfw(i) = 1 / (1 + (1 / ReportWOR(i)))
            Next i

        ElseIf ReportFrequency = 1 Then
            ' Half-year count from the start of the half-year holding the first period, plus one.
            ReportPoints = DateDiff(DateInterval.Month, FindSOCSY(StartDate), EndDate) \ 6 + 1
            ' ReportDates holds one extra entry so that row i always has the end boundary
            ' ReportDates(i+1). The loop fills entries 2 to ReportPoints+1, six months apart; for
            ' example, a January start gives January, July, January and so on.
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
            i = 1
            Do
                i = i + 1
                ReportDates(i) = DateAdd(DateInterval.Quarter, 2 * (i - 1), ReportDates(1))
            Loop While i <= ReportPoints

            For i = 1 To ReportPoints
                For j = 1 To NumCalcPeriods
                    ' Each period dated inside [start, next start) adds its days, and the row
                    ' keeps the cumulative of the last such period. Rows with no periods have zero
                    ' days.
                    If CalcDates(j) >= ReportDates(i) And CalcDates(j) < ReportDates(i + 1) Then
                        ReportDays(i) += CalcDays(j)
                        ReportOilCum(i) = OilCum(j)
                        ReportWaterCum(i) = WaterCum(j)
                        ReportWICum(i) = WICum(j)
                    End If
                Next j
                ' Pins the last row to the final cumulatives. Because this sits inside the loop,
                ' it runs again on every row.
                ReportOilCum(ReportPoints) = OilCum(NumCalcPeriods)
                ReportWaterCum(ReportPoints) = WaterCum(NumCalcPeriods)
                ReportWICum(ReportPoints) = WICum(NumCalcPeriods)
                ReportOilRate(i) = (ReportOilCum(i) - ReportOilCum(i - 1)) / ReportDays(i)
                ReportWaterRate(i) = (ReportWaterCum(i) - ReportWaterCum(i - 1)) / ReportDays(i)
                ReportWIRate(i) = (ReportWICum(i) - ReportWICum(i - 1)) / ReportDays(i)
                ReportWOR(i) = ReportWaterRate(i) / ReportOilRate(i)
                Reportfw(i) = 1 / (1 + (1 / ReportWOR(i)))
            Next i

        ElseIf ReportFrequency = 2 Then
            ' The row count is the calendar-year difference plus one, and rows start at the year
            ' boundary FindSOCY returns for the first period.
            ReportPoints = CInt(DateDiff(DateInterval.Year, StartDate, EndDate)) + 1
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
            i = 1
            Do
                i = i + 1
                ReportDates(i) = DateAdd(DateInterval.Year, i - 1, ReportDates(1))
            Loop While i <= ReportPoints

            For i = 1 To ReportPoints
                For j = 1 To NumCalcPeriods
                    If CalcDates(j) >= ReportDates(i) And CalcDates(j) < ReportDates(i + 1) Then
                        ReportDays(i) += CalcDays(j)
                        ReportOilCum(i) = OilCum(j)
                        ReportWaterCum(i) = WaterCum(j)
                        ReportWICum(i) = WICum(j)
                    End If
                Next j
                ReportOilRate(i) = (ReportOilCum(i) - ReportOilCum(i - 1)) / ReportDays(i)
                ReportWaterRate(i) = (ReportWaterCum(i) - ReportWaterCum(i - 1)) / ReportDays(i)
                ReportWIRate(i) = (ReportWICum(i) - ReportWICum(i - 1)) / ReportDays(i)
                ReportWOR(i) = ReportWaterRate(i) / ReportOilRate(i)
                Reportfw(i) = 1 / (1 + (1 / ReportWOR(i)))
            Next i
        End If
        GridFill_Extended()
        ' Ten points match the shifted recovery and surface WOR tables.
        chartEWORRecovery_AddXY(10)
        GridFill_ExtendedProfile()

        ' Combo indexes 0–4 choose which profile series is charted; any other index charts
        ' nothing.
        If cboExtendedPredictionChart.SelectedIndex = 0 Then
            chartExtendedProfile_AddXY("Oil", ReportPoints)
        ElseIf cboExtendedPredictionChart.SelectedIndex = 1 Then
            chartExtendedProfile_AddXY("Water", ReportPoints)
        ElseIf cboExtendedPredictionChart.SelectedIndex = 2 Then
            chartExtendedProfile_AddXY("Liquid", ReportPoints)
        ElseIf cboExtendedPredictionChart.SelectedIndex = 3 Then
            chartExtendedProfile_AddXY("WaterInjection", ReportPoints)
        ElseIf cboExtendedPredictionChart.SelectedIndex = 4 Then
            chartExtendedProfile_AddXY("Watercut", ReportPoints)
        End If
        StatusBarPanel2.Text = ""
    End Sub
#End Region

#Region "   Relative Permeability Grid    "
    ''' <summary>
    ''' Clears content and formatting, doubles the header height so the two-line captions fit, and
    ''' sets width -1 and centred fixed text on every column.
    ''' </summary>
    Private Sub Init_RelPerms()
        Dim j As Integer
        With gridRelPerms
            .Clear(C1.Win.C1FlexGrid.ClearFlags.All)

            .Rows(0).Height = 2 * .Rows.DefaultSize
            .Cols(0).Caption = "Sw" & vbNewLine & " [fraction]"
            .Cols(1).Caption = "kro" & vbNewLine & " [fraction]"
            .Cols(2).Caption = "krw" & vbNewLine & " [fraction]"

            For j = 0 To .Cols.Count - 1
                .Cols(j).Width = -1
                .Cols(j).TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
            Next j
        End With
    End Sub
    ''' <summary>
    ''' Writes rows 1 to NoPoints with six decimals below the header row; with no points it leaves
    ''' only the headers.
    ''' </summary>
    Private Sub GridFill_RelPerms()
        gridRelPerms.Clear(C1.Win.C1FlexGrid.ClearFlags.Content)
        Init_RelPerms()
        If NoPoints <= 0 Then Exit Sub
        Dim i As Integer
        For i = 1 To NoPoints
            gridRelPerms(i, 0) = Format(Sw(i), "F6")
            gridRelPerms(i, 1) = Format(kro(i), "F6")
            gridRelPerms(i, 2) = Format(krw(i), "F6")
        Next i
    End Sub
    ''' <summary>
    ''' Parses with default culture settings, unlike the Corey boxes. Rows with a blank or
    ''' non-numeric cell are skipped, so NoPoints counts only complete rows.
    ''' </summary>
    Private Sub TabChange_RelPerms()
        Dim i As Integer
        Dim swVal, kroVal, krwVal As Double
        NoPoints = 0
        For i = 1 To gridRelPerms.Rows.Count - 1
            ' Only rows with all three cells holding numbers are read, packed from slot 1.
            If CStr(gridRelPerms(i, 0)) <> "" And _
               CStr(gridRelPerms(i, 1)) <> "" And _
               CStr(gridRelPerms(i, 2)) <> "" _
               AndAlso Double.TryParse(CStr(gridRelPerms(i, 0)), swVal) AndAlso Double.TryParse(CStr(gridRelPerms(i, 1)), kroVal) AndAlso Double.TryParse(CStr(gridRelPerms(i, 2)), krwVal) Then
                NoPoints = NoPoints + 1
                Sw(NoPoints) = swVal
                kro(NoPoints) = kroVal
                krw(NoPoints) = krwVal
            End If
        Next i
    End Sub
    Private Sub gridRelPerms_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridRelPerms.Leave
        Leave_RelPermGrid()
    End Sub
    ''' <summary>
    ''' Order matters: read the rows, sort them by Sw, then redraw so the grid shows the order used
    ''' by Calculate_Modified.
    ''' </summary>
    Private Sub Leave_RelPermGrid()
        TabChange_RelPerms()
        SortRelPerms(NoPoints, Sw, kro, krw)
        GridFill_RelPerms()
    End Sub
    ''' <summary>
    ''' Insertion sort of slots 1..n, ascending by AR, moving BR and CR with each AR entry. Stopping
    ''' on &lt;= keeps equal Sw rows in their input order. For example, AR 0.5, 0.2 becomes 0.2, 0.5
    ''' with the partner values following.
    ''' </summary>
    Private Sub SortRelPerms(ByVal n As Integer, ByRef AR() As Double, ByRef BR() As Double, ByRef CR() As Double)
        Dim mvArrayVal As Double
        Dim mvArrayValb As Double
        Dim mvArrayValc As Double
        Dim i As Integer
        Dim j As Integer
        For i = 1 To n
            mvArrayVal = AR(i) ' Copy of current element
            mvArrayValb = BR(i)
            mvArrayValc = CR(i)
            j = i - 1 ' Start by comparing element with previous element
            Do While j >= 1 ' Check previous elements
                If AR(j) <= mvArrayVal Then ' Exit if correct position is
                    Exit Do '    found
                End If
                AR(j + 1) = AR(j) ' Otherwise, move elements down
                BR(j + 1) = BR(j)
                CR(j + 1) = CR(j)
                j = j - 1
            Loop
            If AR(j) > mvArrayVal Then j = 0
            AR(j + 1) = mvArrayVal 'Insert current element in right place
            BR(j + 1) = mvArrayValb
            CR(j + 1) = mvArrayValc
        Next
    End Sub
    ''' <summary>
    ''' The same insertion sort as SortRelPerms, with one partner array.
    ''' </summary>
    Private Sub SortXY(ByVal n As Integer, ByRef AR() As Double, ByRef BR() As Double)
        Dim mvArrayVal As Double
        Dim mvArrayValb As Double
        Dim i As Integer
        Dim j As Integer
        For i = 1 To n
            mvArrayVal = AR(i) ' Copy of current element
            mvArrayValb = BR(i)
            j = i - 1 ' Start by comparing element with previous element
            Do While j >= 1 ' Check previous elements
                If AR(j) <= mvArrayVal Then ' Exit if correct position is
                    Exit Do '    found
                End If
                AR(j + 1) = AR(j) ' Otherwise, move elements down
                BR(j + 1) = BR(j)
                j = j - 1
            Loop
            If AR(j) > mvArrayVal Then j = 0
            AR(j + 1) = mvArrayVal 'Insert current element in right place
            BR(j + 1) = mvArrayValb
        Next
    End Sub

#End Region

    ''' <summary>
    ''' Closes the form.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub


End Class
