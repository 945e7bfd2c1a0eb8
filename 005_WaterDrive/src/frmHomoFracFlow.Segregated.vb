' Forecasts a waterflood under segregated flow. It first chooses stable or unstable displacement
' and builds a table of injected against recovered movable pore volumes. It then turns that table
' into days of injection and interpolates cumulative oil, water and injection at each calculation
' period. Finally it groups those results into per-period, half-yearly or yearly report points and
' hands them to the grid and chart. The calculation periods, NoSegPoints and the reservoir inputs
' must be set before Segregated runs, and all result arrays are shared form state that is
' re-dimensioned here.
Imports System.Math


Partial Friend Class frmHomoFracFlow
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' Reservoir thickness, read but not assigned here, so it must be set before Segregated runs:
    ''' it drives the dipping recovery formulas and the bulk volume used for injection days.
    ''' </summary>
    Dim ResThickness As Double

    Private Sub Segregated()

        ReDim Wid(NoSegPoints)
        ReDim Npd(NoSegPoints)
        ReDim WidPV(NoSegPoints)
        ReDim NpdPV(NoSegPoints)
        ReDim NpDays(NoSegPoints)
        ReDim ye(NoSegPoints)
        Dim ResAng As Double
        Dim i, L1, L2, j, L3, k, L4, L5, L6, L7, L8 As Integer
        Dim ii, jj, kk As Integer
        ' Stability Criterion         
        If Mobility - GravNo > 1 Then
            Stability = "Unstable"
        Else
            Stability = "Stable"
        End If
        ' Dispacement efficiency
        If Dip = 0 Then
            ' Horizontal case, in movable pore volumes. Example: Mobility 4 gives breakthrough at
            ' 0.25 and the end at 4. A Mobility of 1 or less displaces like a piston: breakthrough
            ' at 1, with all movable oil out, and the curve then runs flat to 2.
            Widbt = 1 / Max(Mobility, 1)
            Widmax = If(Mobility > 1, Mobility, 2)
        Else
            ' Angle of the water-oil interface from the dip. Example: Mobility 1 and GravNo 0.5
            ' give a ratio of -1, so Beta equals the dip. In the stable case Mobility - 1 - GravNo
            ' is at most zero, which keeps Beta non-negative for a positive dip and GravNo.
            Beta = -Atan((Mobility - 1 - GravNo) / GravNo * Tan(Dip * (Pi / 180)))
            ResAng = Beta / (Pi / 180)
            If Stability = "Unstable" Then
                ' Example: Mobility 5 and GravNo 1 give breakthrough at 0.25 and the end at 2.5
                ' movable pore volumes.
                Widbt = 1 / (Mobility - GravNo)
                Widmax = Mobility / (GravNo + 1)
            Else
                ' Example: thickness 50, length 1000 and Beta 10 degrees (tan 0.1763) give 50 /
                ' 352.6 = 0.142, so breakthrough at about 0.858.
                Widbt = 1 - ResThickness / (2 * ResLength * Tan(Beta))
                Widmax = Mobility / (GravNo + 1)
            End If
        End If
        ' At breakthrough recovered oil equals injected water, so both curves start at the same
        ' point.
        Npd(1) = Widbt                          ' Npd
        Wid(1) = Widbt
        ' Breakthrough Oil Recovery
        txtNpdbtS.Text = Format(Widbt * (1 - Sor - Swc), "N6")
        txtDisplacement.Text = Stability

        If Stability = "Unstable" Then
            For i = 2 To NoSegPoints
                ' Injection is split into equal steps from breakthrough to the end. Example: 0.25
                ' to 4 over 4 points gives 0.25, 1.5, 2.75, 4.
                Wid(i) = Wid(i - 1) + (Widmax - Widbt) / (NoSegPoints - 1)

                If Dip = 0 Then
                    Npd(i) = 1 / (Mobility - 1) * (2 * Sqrt(Wid(i) * Mobility) - Wid(i) - 1)
                Else
                    ' Traced with Mobility 5 and GravNo 1: Wid 0.25 gives 0.25 and Wid 2.5 gives
                    ' 1, so the curve runs from breakthrough to full movable recovery.
                    Npd(i) = 1 / (Mobility - 1) * (2 * Sqrt(Wid(i) * Mobility * (1 - (GravNo / (Mobility - 1))) * (1 - (Wid(i) * GravNo / (Mobility - 1)))) - Wid(i) * (1 - ((Mobility + 1) / (Mobility - 1)) * GravNo) - 1)
                End If
            Next i
        Else
            ye(1) = 0
            If Dip = 0 Then
                For i = 2 To NoSegPoints
                    Wid(i) = Wid(i - 1) + (Widmax - Widbt) / (NoSegPoints - 1)
                    Npd(i) = 1

                Next i
            Else
                For i = 2 To NoSegPoints
                    ' The interface height steps from zero to the full thickness. At zero, Npd
                    ' equals the breakthrough value. At full thickness, Npd is 1 and Wid is 1 + H
                    ' / (2 L tan Beta).
                    ye(i) = ye(i - 1) + ResThickness / (NoSegPoints - 1)
                    Npd(i) = 1 - (ResThickness - ye(i)) ^ 2 / (2 * ResThickness * ResLength * Tan(Beta))
                    Wid(i) = Npd(i) + (ye(i) ^ 2 / (2 * ResThickness * ResLength * Tan(Beta)))
                Next i
            End If
        End If


        For i = 1 To NoSegPoints
            WidPV(i) = Wid(i) * (1 - Sor - Swc)
            NpdPV(i) = Npd(i) * (1 - Sor - Swc)
            ' Scales the movable fraction by bulk volume and porosity, then divides by the
            ' injection rate to give the days needed to inject that volume.
            NpDays(i) = WidPV(i) * ResThickness * ResWidth * ResLength * Porosity / (Qwi * 5.614583653707997)  'Qwi is in bwpd
        Next i
        txtNpdS.Text = Format(NpdPV(NoSegPoints), "N6")

        If AppUnits = "Oilfield" Then
            ' Converts the pore-volume fraction into a cumulative oil volume from STOOIP, Boi, Bo
            ' and Swc, which is the same conversion used for OilCum below.
            txtNpbtS.Text = Format(NpdPV(1) * (STOOIP * Boi / (Bo * (1 - Swc))) * 1000000, "N1")
            txtNpS.Text = Format((NpdPV(NoSegPoints) * (STOOIP * Boi / (Bo * (1 - Swc))) * 1000000), "N1")
        Else
            ' Translate txtNp.Text from bbl to m3
            txtNpbtS.Text = Format(NpdPV(1) * (STOOIP * Boi / (Bo * (1 - Swc))) * 1000000 / 6.2898104115282, "N1")  ' in m3
            txtNpS.Text = Format(NpdPV(NoSegPoints) * (STOOIP * Boi / (Bo * (1 - Swc))) * 1000000 / 6.2898104115282, "N1")
        End If
        '----- oil raate, water rate, oil cumulative, water cumulative

        ReDim OilRate(NumCalcPeriods)
        ReDim OilCum(NumCalcPeriods)
        ReDim WaterRate(NumCalcPeriods)
        ReDim WaterCum(NumCalcPeriods)
        ReDim WIRate(NumCalcPeriods)
        ReDim WICum(NumCalcPeriods)
        ReDim cWOR(NumCalcPeriods)
        ReDim cfw(NumCalcPeriods)
        ReDim NpdateS(NumCalcPeriods)
        For j = 1 To NumCalcPeriods
            ' Before breakthrough the producer makes only oil, at the injection rate divided by
            ' Bo, and no water.
            If CalcCumDays(j) < NpDays(1) Then
                OilRate(j) = Qwi / Bo
                WaterRate(j) = 0
                WIRate(j) = Qwi
                OilCum(j) = OilCum(j - 1) + OilRate(j) * CalcDays(j)
                WaterCum(j) = WaterCum(j - 1) + WaterRate(j) * CalcDays(j)
                WICum(j) = WICum(j - 1) + WIRate(j) * CalcDays(j)
                cfw(j) = 0
            Else
                L1 = 1
                ' L1 comes back as the lower index of the NpDays interval that brackets the
                ' current cumulative day. At the last point, recovery is held at its final value.
                Call LOCATQ(NpDays, NoSegPoints, CalcCumDays(j), L1)
                If L1 < NoSegPoints Then
                    ' Linear interpolation. Example: NpDays 100 and 200 with NpdPV 0.3 and 0.4
                    ' give 0.35 on day 150.
                    NpdateS(j) = NpdPV(L1) + (CalcCumDays(j) - NpDays(L1)) / (NpDays(L1 + 1) - NpDays(L1)) * (NpdPV(L1 + 1) - NpdPV(L1))
                Else
                    NpdateS(j) = NpdPV(NoSegPoints)
                End If
                OilCum(j) = NpdateS(j) * (STOOIP * Boi / (Bo * (1 - Swc))) * 1000000
                ' Index 0 is zero after the ReDim, so the first period's rate is its own
                ' cumulative over its days.
                OilRate(j) = (OilCum(j) - OilCum(j - 1)) / CalcDays(j)
                ' Injection stops once the interpolated recovery no longer grows.
                If OilRate(j) > 0 Then
                    WIRate(j) = Qwi
                Else
                    WIRate(j) = 0
                End If
                ' Water produced is whatever injected volume is not displacing oil, divided by Bw.
                ' When injection has stopped and oil is zero, this gives zero.
                WaterRate(j) = (WIRate(j) - OilRate(j) * Bo) / Bw
                WaterCum(j) = WaterCum(j - 1) + WaterRate(j) * CalcDays(j)
                WICum(j) = WICum(j - 1) + WIRate(j) * CalcDays(j)
                If OilRate(j) > 0 Then
                    cfw(j) = WaterRate(j) / (WaterRate(j) + OilRate(j))
                Else
                    cfw(j) = 0
                End If
            End If
        Next j
        '=========================================================
        ReportFrequency = cboReport.SelectedIndex
        ' Index 0 reports each calculation period, 1 groups into half-years and 2 into calendar
        ' years.
        If ReportFrequency = 0 Then

            ReportPointsS = NumCalcPeriods

            ReDim ReportDates(ReportPointsS)
            ReDim ReportDays(ReportPointsS)
            ReDim ReportOilCumS(ReportPointsS)
            ReDim ReportWaterCumS(ReportPointsS)
            ReDim ReportWICumS(ReportPointsS)
            ReDim ReportOilRateS(ReportPointsS)
            ReDim ReportWaterRateS(ReportPointsS)
            ReDim ReportWIRateS(ReportPointsS)
            ReDim ReportWORS(ReportPointsS)
            ReDim ReportfwS(ReportPointsS)

            For ii = 1 To ReportPointsS
                ReportDates(ii) = CalcDates(ii)
                ReportDays(ii) = CalcDays(ii)
                ReportOilCumS(ii) = OilCum(ii)
                ReportWaterCumS(ii) = WaterCum(ii)
                ReportWICumS(ii) = WICum(ii)

                ' Rates come from differences of cumulatives, and report index 0 is zero from the
                ' ReDim.
                ReportOilRateS(ii) = (ReportOilCumS(ii) - ReportOilCumS(ii - 1)) / ReportDays(ii)
                ReportWaterRateS(ii) = (ReportWaterCumS(ii) - ReportWaterCumS(ii - 1)) / ReportDays(ii)
                ReportWIRateS(ii) = (ReportWICumS(ii) - ReportWICumS(ii - 1)) / ReportDays(ii)
                If ReportOilRateS(ii) > 0 Then
                    ReportWORS(ii) = ReportWaterRateS(ii) / ReportOilRateS(ii)
                Else
                    ReportWORS(ii) = 0
                End If
                If ReportOilRateS(ii) > 0 Then
                    ' Equal to water over water plus oil. Example: a WOR of 3 gives 0.75.
                    ReportfwS(ii) = 1 / (1 + 1 / ReportWORS(ii))
                Else
                    ReportfwS(ii) = 0
                End If
            Next ii

        ElseIf ReportFrequency = 1 Then

            ' Counts whole half-years from the start of the first half-year, plus one for the
            ' starting half-year. Example: June 2020 to July 2021 gives 4 points.
            ReportPointsS = CInt(DateDiff(DateInterval.Month, FindSOCSY(StartDate), EndDate) \ 6) + 1
            ' One extra boundary date, so ReportDates(ii + 1) closes the last bin.
            ReDim ReportDates(ReportPointsS + 1)
            ReDim ReportDays(ReportPointsS)
            ReDim ReportOilCumS(ReportPointsS)
            ReDim ReportWaterCumS(ReportPointsS)
            ReDim ReportWICumS(ReportPointsS)
            ReDim ReportOilRateS(ReportPointsS)
            ReDim ReportWaterRateS(ReportPointsS)
            ReDim ReportWIRateS(ReportPointsS)
            ReDim ReportWORS(ReportPointsS)
            ReDim ReportfwS(ReportPointsS)

            ReportDates(1) = FindSOCSY(CalcDates(1))
            jj = 1
            Do
                jj = jj + 1
                ' Each boundary lies two quarters after the previous one, counted from the first.
                ReportDates(jj) = DateAdd(DateInterval.Quarter, 2 * (jj - 1), ReportDates(1))
            Loop Until jj > ReportPointsS

            For ii = 1 To ReportPointsS
                For jj = 1 To NumCalcPeriods
                    ' Bins are half-open. Days are summed, and each cumulative keeps the value
                    ' from the last matching period in loop order.
                    If (CalcDates(jj) >= ReportDates(ii) And CalcDates(jj) < ReportDates(ii + 1)) Then
                        ReportDays(ii) = ReportDays(ii) + CalcDays(jj)
                        ReportOilCumS(ii) = OilCum(jj)
                        ReportWaterCumS(ii) = WaterCum(jj)
                        ReportWICumS(ii) = WICum(jj)
                    End If
                Next jj
                ' Sets the final report point to the end-of-run cumulatives.
                ReportOilCumS(ReportPointsS) = OilCum(NumCalcPeriods)
                ReportWaterCumS(ReportPointsS) = WaterCum(NumCalcPeriods)
                ReportWICumS(ReportPointsS) = WICum(NumCalcPeriods)

                ReportOilRateS(ii) = (ReportOilCumS(ii) - ReportOilCumS(ii - 1)) / ReportDays(ii)
                ReportWaterRateS(ii) = (ReportWaterCumS(ii) - ReportWaterCumS(ii - 1)) / ReportDays(ii)
                ReportWIRateS(ii) = (ReportWICumS(ii) - ReportWICumS(ii - 1)) / ReportDays(ii)
                If ReportOilRateS(ii) > 0 Then
                    ReportWORS(ii) = ReportWaterRateS(ii) / ReportOilRateS(ii)
                Else
                    ReportWORS(ii) = 0
                End If
                If ReportOilRateS(ii) > 0 Then
                    ReportfwS(ii) = 1 / (1 + 1 / ReportWORS(ii))
                Else
                    ReportfwS(ii) = 0
                End If
            Next ii
        ElseIf ReportFrequency = 2 Then ' annually
            ' DateDiff by year counts calendar-year boundaries crossed. Example: June 2020 to
            ' March 2022 gives 2, so 3 points.
            ReportPointsS = DateDiff(DateInterval.Year, StartDate, EndDate) + 1
            ReDim ReportDates(ReportPointsS + 1)
            ReDim ReportDays(ReportPointsS)
            ReDim ReportOilCumS(ReportPointsS)
            ReDim ReportWaterCumS(ReportPointsS)
            ReDim ReportWICumS(ReportPointsS)
            ReDim ReportOilRateS(ReportPointsS)
            ReDim ReportWaterRateS(ReportPointsS)
            ReDim ReportWIRateS(ReportPointsS)
            ReDim ReportWORS(ReportPointsS)
            ReDim ReportfwS(ReportPointsS)

            ' The first annual boundary is taken from the first calculation date through FindSOCY,
            ' and later ones are whole years after it.
            ReportDates(1) = FindSOCY(CalcDates(1))
            jj = 1
            Do
                jj = jj + 1
                ReportDates(jj) = DateAdd(DateInterval.Year, jj - 1, ReportDates(1))
            Loop Until jj > ReportPointsS

            For ii = 1 To ReportPointsS
                For jj = 1 To NumCalcPeriods
                    If (CalcDates(jj) >= ReportDates(ii) And CalcDates(jj) < ReportDates(ii + 1)) Then
                        ReportDays(ii) = ReportDays(ii) + CalcDays(jj)
                        ReportOilCumS(ii) = OilCum(jj)
                        ReportWaterCumS(ii) = WaterCum(jj)
                        ReportWICumS(ii) = WICum(jj)
                    End If
                Next jj
                ReportOilRateS(ii) = (ReportOilCumS(ii) - ReportOilCumS(ii - 1)) / ReportDays(ii)
                ReportWaterRateS(ii) = (ReportWaterCumS(ii) - ReportWaterCumS(ii - 1)) / ReportDays(ii)
                ReportWIRateS(ii) = (ReportWICumS(ii) - ReportWICumS(ii - 1)) / ReportDays(ii)
                If ReportOilRateS(ii) > 0 Then
                    ReportWORS(ii) = ReportWaterRateS(ii) / ReportOilRateS(ii)
                Else
                    ReportWORS(ii) = 0
                End If
                If ReportOilRateS(ii) > 0 Then
                    ReportfwS(ii) = 1 / (1 + 1 / ReportWORS(ii))
                Else
                    ReportfwS(ii) = 0
                End If
            Next ii

        End If
        '===================================================================================
        Call GridFill_Segregated(NoSegPoints)
        ' The grid and chart read the arrays filled above, so they are called only after every
        ' report point is complete.
        Call chartProfile_AddXY(ReportPointsD, ReportPointsS)

    End Sub


End Class
