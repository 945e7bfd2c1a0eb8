' Builds a multi-layer waterflood forecast from one reference prediction table, then adds
' closed-form correlations for sweep and conductance. Combine_Layers reads the shared c_ tables of
' cumulative days, volumes and rates. For each layer it reads those tables at a stretched time,
' scales the values by the layer's size, and sums the layers into an extra total column. It then
' groups those totals into report arrays that feed the results grid and two charts. All of these
' arrays are form-level state that is re-dimensioned on every call, so the sums start from zero on
' each run. The other functions do not depend on that state.
Imports C1.Win.C1FlexGrid
Imports C1.C1Excel

Partial Friend Class frmCGMPreds
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Expects the c_ tables, CalcCumDays, CalcDates, CalcDays and the per-layer property arrays to
    ''' be filled first; every array is used from index 1, and layer 1 is the reference that the
    ''' other layers are scaled against.
    ''' </summary>
    Private Sub Combine_Layers(ByVal NumCalcPeriods As Integer)

        ' The _star arrays hold the reference curve read at each layer's stretched time, before
        ' any size scaling.
        ReDim cl_sumDt_star(NumCalcPeriods, NoLayers)
        ReDim cl_iw_star(NumCalcPeriods, NoLayers)
        ReDim cl_Qo_star(NumCalcPeriods, NoLayers)
        ReDim cl_Qw_star(NumCalcPeriods, NoLayers)
        ReDim cl_Np_star(NumCalcPeriods, NoLayers)
        ReDim cl_Wp_star(NumCalcPeriods, NoLayers)
        ReDim cl_Winj_star(NumCalcPeriods, NoLayers)

        ' These get one extra column, NoLayers + 1, which holds the field total; ReDim zero-fills
        ' it, so the += summing further down starts clean.
        ReDim cl_iw(NumCalcPeriods, NoLayers + 1)
        ReDim cl_Qo(NumCalcPeriods, NoLayers + 1)
        ReDim cl_Qw(NumCalcPeriods, NoLayers + 1)
        ReDim cl_Np(NumCalcPeriods, NoLayers + 1)
        ReDim cl_Wp(NumCalcPeriods, NoLayers + 1)
        ReDim cl_Winj(NumCalcPeriods, NoLayers + 1)
        ReDim cl_Er(NumCalcPeriods, NoLayers + 1)
        ReDim cl_WOR(NumCalcPeriods, NoLayers + 1)
        ReDim cl_Dt(NumCalcPeriods)
        ReDim cl_iwavg(NumCalcPeriods)
        ReDim cl_Qoavg(NumCalcPeriods)
        ReDim cl_Qwavg(NumCalcPeriods)

        Dim Pt As Integer, k As Integer, L As Integer, iPmin As Integer, j As Integer, n As Integer, z As Double, nP As Integer, nL As Integer
        Dim i As Integer

        ' Reset before summing, because the loop only adds to the running total.
        LayerSTOOIP = 0
        If AppUnits = "Oilfield" Then
            For i = 1 To NoLayers
                LayerSTOOIP += 7758.366904237324 * AreaAcres * lThickness(i) * lPorosity(i) * (1 - Sgi - Swc) / Bo
            Next i
            ' Shown in millions of the unit the formula produces.
            txtLayerSTOOIP.Text = Format(LayerSTOOIP / 1000000, "#,##0.0000")
        Else
            For i = 1 To NoLayers
                ' Thickness is divided by feettometre so the same formula as the Oilfield branch
                ' applies; the displayed value is also divided by 6.2898104115282.
                LayerSTOOIP += 7758.366904237324 * AreaAcres * (lThickness(i) / feettometre) * lPorosity(i) * (1 - Sgi - Swc) / Bo
            Next i
            txtLayerSTOOIP.Text = Format(LayerSTOOIP / 1000000 / 6.2898104115282, "#,##0.0000")
        End If
        For Pt = 1 To NumCalcPeriods
            For i = 1 To NoLayers
                'Get correct time
                cl_sumDt_star(Pt, i) = CalcCumDays(Pt) * lPermPoro(i) / lPermPoro(1)
                ' The reference table has 66 rows when Sgi is positive and 46 rows otherwise, so
                ' the search bound and the end clamp follow Sgi.
                If Sgi > 0 Then
                    ' z is treated as follows: the last row means past the end of the table, so
                    ' values are held at the final row; 0 means before the start, so the first row
                    ' is used; anything else means between rows z and z+1.
                    LOCATQ(c_sumDt, 66, cl_sumDt_star(Pt, i), z)
                    If z = 66 Then
                        cl_Np_star(Pt, i) = c_Np(66)
                        cl_Wp_star(Pt, i) = c_Wp(66)
                        cl_Winj_star(Pt, i) = c_Winj(66)
                        cl_Qo_star(Pt, i) = c_Qo(66)
                        cl_Qw_star(Pt, i) = c_Qw(66)
                        cl_iw_star(Pt, i) = c_iw(66)
                    Else : If z = 0 Then
                            cl_Np_star(Pt, i) = c_Np(1)
                            cl_Wp_star(Pt, i) = c_Wp(1)
                            cl_Winj_star(Pt, i) = c_Winj(1)
                            cl_Qo_star(Pt, i) = c_Qo(1)
                            cl_Qw_star(Pt, i) = c_Qw(1)
                            cl_iw_star(Pt, i) = c_iw(1)
                        Else
                            ' Linear interpolation between rows z and z+1, for example c_sumDt of
                            ' 100 and 200 with a stretched time of 150 gives a fraction of 0.5, so
                            ' the result is the midpoint of c_Np(z) and c_Np(z+1).
                            cl_Np_star(Pt, i) = c_Np(z) + (cl_sumDt_star(Pt, i) - c_sumDt(z)) / (c_sumDt(z + 1) - c_sumDt(z)) * (c_Np(z + 1) - c_Np(z))
                            cl_Wp_star(Pt, i) = c_Wp(z) + (cl_sumDt_star(Pt, i) - c_sumDt(z)) / (c_sumDt(z + 1) - c_sumDt(z)) * (c_Wp(z + 1) - c_Wp(z))
                            cl_Winj_star(Pt, i) = c_Winj(z) + (cl_sumDt_star(Pt, i) - c_sumDt(z)) / (c_sumDt(z + 1) - c_sumDt(z)) * (c_Winj(z + 1) - c_Winj(z))
                            cl_Qo_star(Pt, i) = c_Qo(z) + (cl_sumDt_star(Pt, i) - c_sumDt(z)) / (c_sumDt(z + 1) - c_sumDt(z)) * (c_Qo(z + 1) - c_Qo(z))
                            cl_Qw_star(Pt, i) = c_Qw(z) + (cl_sumDt_star(Pt, i) - c_sumDt(z)) / (c_sumDt(z + 1) - c_sumDt(z)) * (c_Qw(z + 1) - c_Qw(z))
                            cl_iw_star(Pt, i) = c_iw(z) + (cl_sumDt_star(Pt, i) - c_sumDt(z)) / (c_sumDt(z + 1) - c_sumDt(z)) * (c_iw(z + 1) - c_iw(z))
                        End If
                    End If
                Else
                    ' Same lookup as above, against the 46-row table.
                    LOCATQ(c_sumDt, 46, cl_sumDt_star(Pt, i), z)
                    If z = 46 Then
                        cl_Np_star(Pt, i) = c_Np(46)
                        cl_Wp_star(Pt, i) = c_Wp(46)
                        cl_Winj_star(Pt, i) = c_Winj(46)
                        cl_Qo_star(Pt, i) = c_Qo(46)
                        cl_Qw_star(Pt, i) = c_Qw(46)
                        cl_iw_star(Pt, i) = c_iw(46)
                    Else : If z = 0 Then
                            cl_Np_star(Pt, i) = c_Np(1)
                            cl_Wp_star(Pt, i) = c_Wp(1)
                            cl_Winj_star(Pt, i) = c_Winj(1)
                            cl_Qo_star(Pt, i) = c_Qo(1)
                            cl_Qw_star(Pt, i) = c_Qw(1)
                            cl_iw_star(Pt, i) = c_iw(1)
                        Else
                            cl_Np_star(Pt, i) = c_Np(z) + (cl_sumDt_star(Pt, i) - c_sumDt(z)) / (c_sumDt(z + 1) - c_sumDt(z)) * (c_Np(z + 1) - c_Np(z))
                            cl_Wp_star(Pt, i) = c_Wp(z) + (cl_sumDt_star(Pt, i) - c_sumDt(z)) / (c_sumDt(z + 1) - c_sumDt(z)) * (c_Wp(z + 1) - c_Wp(z))
                            cl_Winj_star(Pt, i) = c_Winj(z) + (cl_sumDt_star(Pt, i) - c_sumDt(z)) / (c_sumDt(z + 1) - c_sumDt(z)) * (c_Winj(z + 1) - c_Winj(z))
                            cl_Qo_star(Pt, i) = c_Qo(z) + (cl_sumDt_star(Pt, i) - c_sumDt(z)) / (c_sumDt(z + 1) - c_sumDt(z)) * (c_Qo(z + 1) - c_Qo(z))
                            cl_Qw_star(Pt, i) = c_Qw(z) + (cl_sumDt_star(Pt, i) - c_sumDt(z)) / (c_sumDt(z + 1) - c_sumDt(z)) * (c_Qw(z + 1) - c_Qw(z))
                            cl_iw_star(Pt, i) = c_iw(z) + (cl_sumDt_star(Pt, i) - c_sumDt(z)) / (c_sumDt(z + 1) - c_sumDt(z)) * (c_iw(z + 1) - c_iw(z))
                        End If
                    End If
                End If
            Next i
        Next Pt
        For Pt = 1 To NumCalcPeriods
            For i = 1 To NoLayers
                ' Cumulative volumes scale by the layer's PoroThick and rates by its PermThick,
                ' both relative to layer 1; a layer with double layer 1's PermThick gets double
                ' its rates.
                cl_Np(Pt, i) = cl_Np_star(Pt, i) * lPoroThick(i) / lPoroThick(1)
                cl_Wp(Pt, i) = cl_Wp_star(Pt, i) * lPoroThick(i) / lPoroThick(1)
                cl_Winj(Pt, i) = cl_Winj_star(Pt, i) * lPoroThick(i) / lPoroThick(1)
                cl_Qo(Pt, i) = cl_Qo_star(Pt, i) * lPermThick(i) / lPermThick(1)
                cl_Qw(Pt, i) = cl_Qw_star(Pt, i) * lPermThick(i) / lPermThick(1)
                cl_iw(Pt, i) = cl_iw_star(Pt, i) * lPermThick(i) / lPermThick(1)
            Next i
        Next Pt
        For Pt = 1 To NumCalcPeriods
            For i = 1 To NoLayers
                ' Sums every layer into the total column; calling this twice without the ReDim
                ' above would double the totals.
                cl_Qo(Pt, NoLayers + 1) += cl_Qo(Pt, i)
                cl_Qw(Pt, NoLayers + 1) += cl_Qw(Pt, i)
                cl_iw(Pt, NoLayers + 1) += cl_iw(Pt, i)
                cl_Np(Pt, NoLayers + 1) += cl_Np(Pt, i)
                cl_Wp(Pt, NoLayers + 1) += cl_Wp(Pt, i)
                cl_Winj(Pt, NoLayers + 1) += cl_Winj(Pt, i)
            Next i
            ' Recovery is the total cumulative oil as a fraction of LayerSTOOIP; only the total
            ' column of cl_Er and cl_WOR is filled.
            cl_Er(Pt, NoLayers + 1) = cl_Np(Pt, NoLayers + 1) / LayerSTOOIP
            ' WOR is set to 0 when total oil rate is not positive.
            If cl_Qo(Pt, NoLayers + 1) > 0 Then
                cl_WOR(Pt, NoLayers + 1) = cl_Qw(Pt, NoLayers + 1) / cl_Qo(Pt, NoLayers + 1)
            Else
                cl_WOR(Pt, NoLayers + 1) = 0
            End If
        Next Pt

        'write to report grids
        If ReportFrequency = 0 Then
            'total run
            ReportPoints = NumCalcPeriods
            ' With ReportFrequency 0 there is one report row per calculation period, copied
            ' straight from the total column.
            ReDim ReportDates(ReportPoints), ReportDays(ReportPoints), ReportOilCum(ReportPoints), ReportWaterCum(ReportPoints), ReportWICum(ReportPoints), ReportOilRate(ReportPoints), ReportWaterRate(ReportPoints), ReportWIRate(ReportPoints), ReportWOR(ReportPoints), Reportfw(ReportPoints)
            For Pt = 1 To ReportPoints
                ReportDates(Pt) = CalcDates(Pt)
                ReportDays(Pt) = CalcDays(Pt)
                ReportOilCum(Pt) = cl_Np(Pt, NoLayers + 1)
                ReportWaterCum(Pt) = cl_Wp(Pt, NoLayers + 1)
                ReportWICum(Pt) = cl_Winj(Pt, NoLayers + 1)
                ReportOilRate(Pt) = cl_Qo(Pt, NoLayers + 1)
                ReportWaterRate(Pt) = cl_Qw(Pt, NoLayers + 1)
                ReportWIRate(Pt) = cl_iw(Pt, NoLayers + 1)
                ' fw equals Qw / (Qo + Qw): a WOR of 3 gives 1 / (1 + 1/3) = 0.75.
                ReportWOR(Pt) = ReportWaterRate(Pt) / ReportOilRate(Pt)
                Reportfw(Pt) = 1 / (1 + (1 / ReportWOR(Pt)))
            Next Pt
        Else : If ReportFrequency = 1 Then
                'semi-annual
                ReportPoints = DateDiff(DateInterval.Month, FindSOCSY(StartDate), EndDate) \ 6 + 1
                ' ReportDates gets one more entry than the other arrays, so the upper bound
                ' ReportDates(k + 1) exists for the last bucket; for example, 18 months gives 18 \
                ' 6 + 1 = 4 points and 5 dates.
                ReDim ReportDates(ReportPoints + 1), ReportDays(ReportPoints), ReportOilCum(ReportPoints), ReportWaterCum(ReportPoints), ReportWICum(ReportPoints), ReportOilRate(ReportPoints), ReportWaterRate(ReportPoints), ReportWIRate(ReportPoints), ReportWOR(ReportPoints), Reportfw(ReportPoints)
                ReportDates(1) = FindSOCSY(CalcDates(1))
                Pt = 1
                Do
                    Pt = Pt + 1
                    ' Two quarters is six months, measured from the first boundary.
                    ReportDates(Pt) = DateAdd(DateInterval.Quarter, 2 * (Pt - 1), ReportDates(1))
                Loop Until Pt > ReportPoints
                For k = 1 To ReportPoints
                    For n = 1 To NumCalcPeriods
                        ' Each bucket is half-open, from ReportDates(k) up to but not including
                        ' ReportDates(k+1); days are summed, while cumulatives and rates are
                        ' overwritten, so the last period in the bucket wins.
                        If CalcDates(n) >= ReportDates(k) And CalcDates(n) < ReportDates(k + 1) Then
                            ReportDays(k) += CalcDays(n)
                            ReportOilCum(k) = cl_Np(n, NoLayers + 1)
                            ReportWaterCum(k) = cl_Wp(n, NoLayers + 1)
                            ReportWICum(k) = cl_Winj(n, NoLayers + 1)
                            ReportOilRate(k) = cl_Qo(n, NoLayers + 1)
                            ReportWaterRate(k) = cl_Qw(n, NoLayers + 1)
                            ReportWIRate(k) = cl_iw(n, NoLayers + 1)
                        End If
                    Next n
                    ' Forces the final report row to the last calculation period's values; this
                    ' runs inside the k loop, so it is re-applied on every pass.
                    ReportOilCum(ReportPoints) = cl_Np(NumCalcPeriods, NoLayers + 1)
                    ReportWaterCum(ReportPoints) = cl_Wp(NumCalcPeriods, NoLayers + 1)
                    ReportWICum(ReportPoints) = cl_Winj(NumCalcPeriods, NoLayers + 1)
                    ReportOilRate(ReportPoints) = cl_Qo(NumCalcPeriods, NoLayers + 1)
                    ReportWaterRate(ReportPoints) = cl_Qw(NumCalcPeriods, NoLayers + 1)
                    ReportWIRate(ReportPoints) = cl_iw(NumCalcPeriods, NoLayers + 1)
                    ReportWOR(k) = ReportWaterRate(k) / ReportOilRate(k)
                    Reportfw(k) = 1 / (1 + (1 / ReportWOR(k)))
                Next k
            Else : If ReportFrequency = 2 Then
                    'annual
                    ReportPoints = DateDiff(DateInterval.Year, StartDate, EndDate) + 1
                    ' Annual reporting works like the semi-annual path but steps whole years from
                    ' FindSOCY; it does not force the final row.
                    ReDim ReportDates(ReportPoints + 1), ReportDays(ReportPoints), ReportOilCum(ReportPoints), ReportWaterCum(ReportPoints), ReportWICum(ReportPoints), ReportOilRate(ReportPoints), ReportWaterRate(ReportPoints), ReportWIRate(ReportPoints), ReportWOR(ReportPoints), Reportfw(ReportPoints)
                    ReportDates(1) = FindSOCY(CalcDates(1))
                    Pt = 1
                    Do
                        Pt = Pt + 1
                        ' Builds boundaries up to ReportPoints + 1, one year apart.
                        ReportDates(Pt) = DateAdd(DateInterval.Year, (Pt - 1), ReportDates(1))
                    Loop Until Pt > ReportPoints
                    For k = 1 To ReportPoints
                        For n = 1 To NumCalcPeriods
                            If CalcDates(n) >= ReportDates(k) And CalcDates(n) < ReportDates(k + 1) Then
                                ReportDays(k) += CalcDays(n)
                                ReportOilCum(k) = cl_Np(n, NoLayers + 1)
                                ReportWaterCum(k) = cl_Wp(n, NoLayers + 1)
                                ReportWICum(k) = cl_Winj(n, NoLayers + 1)
                                ReportOilRate(k) = cl_Qo(n, NoLayers + 1)
                                ReportWaterRate(k) = cl_Qw(n, NoLayers + 1)
                                ReportWIRate(k) = cl_iw(n, NoLayers + 1)
                            End If
                        Next n
                        ' Same WOR and fw derivation as the other report paths.
                        ReportWOR(k) = ReportWaterRate(k) / ReportOilRate(k)
                        Reportfw(k) = 1 / (1 + (1 / ReportWOR(k)))
                    Next k
                End If
            End If
        End If


        ' The grid and both charts read the Report arrays just filled, so they must come after the
        ' report step above.
        GridFill_gridCombinedLayerResults(ReportFrequency, ReportPoints)

        'Plot
        'CGM prediction right-side plot - either Np, Wp, Qoavg, Qwavg
        If cboPredictionChart.SelectedIndex = 0 Then
            ' Chooses the profile series from the combo index; an index outside 0 to 4 draws no
            ' profile.
            Call chartSimpleProfile_AddXY("Oil", ReportPoints)
        Else : If cboPredictionChart.SelectedIndex = 1 Then
                Call chartSimpleProfile_AddXY("Water", ReportPoints)
            Else : If cboPredictionChart.SelectedIndex = 2 Then
                    Call chartSimpleProfile_AddXY("Liquid", ReportPoints)
                Else : If cboPredictionChart.SelectedIndex = 3 Then
                        Call chartSimpleProfile_AddXY("WaterInjection", ReportPoints)
                    Else : If cboPredictionChart.SelectedIndex = 4 Then
                            Call chartSimpleProfile_AddXY("Watercut", ReportPoints)
                        End If
                    End If
                End If
            End If
        End If


        ' The WOR-recovery chart is drawn whatever the combo selection.
        Call chartWORRecovery_AddXY(ReportPoints)
    End Sub
    ''' <summary>
    ''' Parameters are untyped and so late-bound; the result is a curve fit in mobility ratio and
    ''' Ea, with one constant set for MobilityRatio at or below 1 and another above 1.
    ''' </summary>
    Private Function ConductanceRatio(ByVal MobilityRatio, ByVal Ea) As Double
        'Typically:
        'fws = 0.6 to 0.7
        'Mr = 5 to 20
        Dim a, b, c, d, e, f, g As Double
        ' When Ea is exactly 1 the fit is skipped and the mobility ratio itself is returned.
        If Ea = 1 Then ConductanceRatio = MobilityRatio : Exit Function
        ' A ratio of exactly 1 takes the first constant set.
        If MobilityRatio <= 1 Then
            'constants for Ci,CiBT when Mr < 1 [fw=0.1-0.9]
            a = 0.06063553
            b = -2.039996
            c = 0.02536749
            d = 1.63664
            e = -0.6240706
            f = -0.0002522163
            g = 2.958276
        Else
            'constants for Ci,CiBT when Mr > 1 [fw=0.1-0.9]
            a = 0.4371235
            b = 0.5804613
            c = -0.004392097
            d = 0.01001704
            e = 1.289977
            f = 2.379785E-05
            g = -0.01503834
        End If
        ' a + (b + c·Ea)·M^(d + e·Ea) + f·(M/Ea)² + g·M, where Ea shifts both the coefficient and
        ' the exponent of the power term.
        ConductanceRatio = a + (b + c * Ea) * MobilityRatio ^ (d + e * Ea) + f * (MobilityRatio / Ea) ^ 2 + g * MobilityRatio
    End Function
    ''' <summary>
    ''' Rational function in the square root of Mobility, with powers 0 to 2.5 in both numerator and
    ''' denominator; at Mobility 0 it returns a, about 10.28, and at Mobility 1 the sums 79.04 /
    ''' 74.16 give about 1.066.
    ''' </summary>
    Private Function Coeff_C(ByVal Mobility) As Double
        'Typically:
        'fws = 0.6 to 0.7
        'Mr = 5 to 20
        Dim a, b, c, d, e, f, g, h, i, cj, k As Double
        a = 10.28115768
        b = -19.6968625
        c = -39.862245
        d = 105.7856568
        e = 141.7883557
        f = -130.712291
        g = -352.260763
        h = -153.318158
        i = 276.2002479
        cj = 271.0998493
        k = 42.8931883
        Coeff_C = (a + c * Mobility ^ 0.5 + e * Mobility + g * Mobility ^ 1.5 + i * Mobility ^ 2 + k * Mobility ^ 2.5) / (1 + b * Mobility ^ 0.5 + d * Mobility + f * Mobility ^ 1.5 + h * Mobility ^ 2 + cj * Mobility ^ 2.5)
    End Function
    ''' <summary>
    ''' At Wi_WiBT = 1 the log is 0, so b equals a, the ei difference cancels and the result is
    ''' exactly 1; larger values add a·e^(-a) times the growth in ei from a to b.
    ''' </summary>
    Private Function Qi_QiBT(ByVal EaBT, ByVal Wi_WiBT) As Double
        Dim a, b As Double
        a = 3.65 * EaBT
        b = a + Math.Log(Wi_WiBT)
        Qi_QiBT = 1 + a * Math.Exp(-a) * (ei(b) - ei(a))
    End Function
    ''' <summary>
    ''' Method selects one of three constant sets, and the result is returned as an untyped value.
    ''' </summary>
    Public Function EaCalc(ByVal Method As Integer, ByVal fws As Double, ByVal Mobility As Double)
        Dim a, b, c, d, e, f
        If Method = 1 Then
            'hc_asc_v4 for Mr >= 6, fws=0.1-0.9 (good third choice, between 2 and 3)
            a = -0.2062
            b = -0.0712
            c = -0.511
            d = 0.3048
            e = 0.123
            f = 0.4394
        Else : If Method = 2 Then
                '2) hc_asc_v7 for Mr >= 1, fws=0.1-0.9 (best)
                'BEST NEW RMS
                a = -0.3014
                b = -0.1568
                c = -0.9402
                d = 0.3714
                e = -0.0865
                f = 0.8805
            Else : If Method = 3 Then
                    'hc_asc_v8 for Mr >= 1, fws=0.5-0.9 (2nd best)
                    a = -0.2077
                    b = -0.1059
                    c = -0.3526
                    d = 0.2608
                    e = 0.2444
                    f = 0.3158
                End If
            End If
        End If
        ' Worked example for Method 2 with Mobility 1 and fws 0.5: (−0.3014·ln 0.8432 −
        ' 0.9402)·0.5 ≈ −0.444, and 0.3714·ln 0.9135 ≈ −0.034. The denominator is then about
        ' 1.403, so EaCalc ≈ 0.71.
        EaCalc = 1 / ((a * Math.Log(Mobility + b) + c) * fws + d * Math.Log(Mobility + e) + f + 1)
        ' The result is clamped into the range 0 to 1, so a negative or very small denominator
        ' cannot yield a sweep outside that range.
        If EaCalc < 0 Then EaCalc = 0
        If EaCalc > 1 Then EaCalc = 1
    End Function
End Class
