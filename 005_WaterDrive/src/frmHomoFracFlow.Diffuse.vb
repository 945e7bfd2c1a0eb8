' Computes a waterflood forecast from a fractional-flow table using a Welge tangent construction,
' then groups it into report periods and shows it in two grids and a chart. Diffuse reads the
' shared Sw, fw, krw and kro arrays along with the reservoir, fluid and schedule fields. It finds
' the breakthrough row, builds dimensionless recovery Npd and its elapsed days for each later row,
' and interpolates those onto the calculation dates. All results go into form-level arrays that
' GridFill_Diffuse reads, so the grid fill must run after Diffuse has set them, as Diffuse does at
' its end.
Partial Friend Class frmHomoFracFlow
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    'Diffuse Variables

    Private Sub Diffuse()
        ' Without Preserve, ReDim drops values from any earlier run, so rows below the
        ' breakthrough row keep their default values and appear that way in the grid.
        ReDim Swbar(NoPoints)
        ReDim DeltaSw(NoPoints)
        ReDim Deltafw(NoPoints)
        ReDim Wid(NoPoints)
        ReDim AvgSw(NoPoints)
        ReDim Avgfw(NoPoints)
        ReDim Npd(NoPoints)
        ReDim NpDays(NoPoints)

        ' Starts at 1.0, so only a line whose Swbar lies below 1.0 can set the breakthrough
        ' values; if none does, Widbt, Swbt, fwbt, SFMobility and btPoint keep whatever they held
        ' before.
        Swbarmin = 1.0#
        For j As Integer = 2 To NoPoints

            Dim slope, Slope1 As Object
            ' This is the slope of the chord from row 1 to row j, and Swbar(j) works out to Sw(1)
            ' + 1/slope. For Sw(1)=0.2, fw(1)=0 and row j at Sw=0.5, fw=0.6, the slope is 2 and
            ' Swbar is 0.7. The row with the smallest Swbar has the steepest chord and is taken as
            ' the tangent point; the strict less-than keeps the earlier row on a tie.
            slope = (fw(j) - fw(1)) / (Sw(j) - Sw(1))
            Slope1 = -slope * Sw(1)
            Swbar(j) = (1 - Slope1) / slope
            If Swbar(j) < Swbarmin Then
                Swbarmin = Swbar(j)
                ' Widbt is 1/slope, which is 0.5 in the example above, and is used both as pore
                ' volumes injected and as Npd at breakthrough.
                Widbt = (Sw(j) - Sw(1)) / (fw(j) - fw(1))
                Swbt = Sw(j)
                fwbt = fw(j)
                ' Ratio of total mobility at the breakthrough row to the oil mobility at row 1.
                SFMobility = (krw(j) / Muw + kro(j) / Muo) / (kro(1) / Muo)
                btPoint = j
            End If
        Next
        ' Multiplies pore volume by Widbt and divides by the injection rate Qwi scaled by a fixed
        ' constant; NpDays below uses the same form with each row's Wid.
        Tbreak = Widbt * ResThickness * ResWidth * ResLength * Porosity / (Qwi * 5.614583653707997)

        txtMobilitySF.Text = Format(SFMobility, "N6")
        txtSwbt.Text = Format(Swbt, "N6")
        txtFwbt.Text = Format(fwbt, "N6")
        txtTimebt.Text = Format(Tbreak, "N2")
        txtNpdbt.Text = Format(Widbt, "N6")

        'Now calculate the other npd and time values 
        Npd(btPoint) = Widbt
        NpDays(btPoint) = Tbreak
        ' Each later row uses the chord to the previous row: Wid is its inverse slope, and Npd
        ' adds the midpoint saturation above Swc to the oil still flowing times Wid. For rows Sw
        ' 0.5 to 0.6, fw 0.6 to 0.8 and Swc 0.2, Wid=0.5, AvgSw=0.55 and Avgfw=0.7, so Npd = 0.35
        ' + 0.3*0.5 = 0.5.
        For j As Integer = btPoint + 1 To NoPoints
            DeltaSw(j) = Sw(j) - Sw(j - 1)
            Deltafw(j) = fw(j) - fw(j - 1)
            Wid(j) = DeltaSw(j) / Deltafw(j)
            AvgSw(j) = (Sw(j) + Sw(j - 1)) / 2
            Avgfw(j) = (fw(j) + fw(j - 1)) / 2
            Npd(j) = AvgSw(j) - Swc + (1 - Avgfw(j)) * Wid(j)
            NpDays(j) = Wid(j) * ResThickness * ResWidth * ResLength * Porosity / (Qwi * 5.614583653707997)
        Next

        txtNpd.Text = Format(Npd(NoPoints), "N6")

        If AppUnits = "Oilfield" Then
            ' Npd becomes barrels through STOOIP*Boi/(Bo*(1-Swc)) scaled by 1,000,000; the metric
            ' branch divides that same figure by 6.2898104115282, matching the m³ captions in
            ' GridFill_Diffuse.
            txtNpbt.Text = Format(Widbt * (STOOIP * Boi / (Bo * (1.0# - Swc))) * 1000000.0, "N1")
            txtNp.Text = Format(Npd(NoPoints) * (STOOIP * Boi / (Bo * (1.0# - Swc))) * 1000000.0, "N1")
        Else
            txtNpbt.Text = Format(Widbt * (STOOIP * Boi / (Bo * (1.0# - Swc))) * 1000000.0 / 6.2898104115282, "N1")
            txtNp.Text = Format(Npd(NoPoints) * (STOOIP * Boi / (Bo * (1.0# - Swc))) * 1000000.0 / 6.2898104115282, "N1")
        End If


        'Calculate Forecast Profile data
        ReDim OilRate(NumCalcPeriods), OilCum(NumCalcPeriods), WaterRate(NumCalcPeriods), WaterCum(NumCalcPeriods), WIRate(NumCalcPeriods), WICum(NumCalcPeriods), cWOR(NumCalcPeriods), cfw(NumCalcPeriods), NpdateD(NumCalcPeriods)

        'Loop through cumulative days and find associated Npd value
        For i As Integer = 1 To NumCalcPeriods
            'check to see if producing before breakthrough
            If CalcCumDays(i) < Tbreak Then
                'Before breakthrough rates and cumulatives
                OilRate(i) = Qwi / Bo
                ' Before breakthrough all injected water displaces oil, so the oil rate is Qwi/Bo
                ' and no water is produced.
                WaterRate(i) = 0
                WIRate(i) = Qwi
                ' Cumulatives add onto slot i-1, so period 1 builds on slot 0, which ReDim leaves
                ' at its default.
                OilCum(i) = OilCum(i - 1) + OilRate(i) * CalcDays(i)
                WaterCum(i) = WaterCum(i - 1) + WaterRate(i) * CalcDays(i)
                WICum(i) = WICum(i - 1) + WIRate(i) * CalcDays(i)
                cfw(i) = 0
            Else
                'After breakthrough calculate rates and cumulatives
                Dim J As Integer = 1
                ' J starts at 1 and is passed to LOCATQ with NpDays and the current cumulative
                ' day; the code then treats J as the lower of two bracketing rows.
                LOCATQ(NpDays, NoPoints, CalcCumDays(i), J)
                If J < NoPoints Then
                    ' Linear interpolation between rows J and J+1: with NpDays 100 and 200 and Npd
                    ' 0.4 and 0.5, day 150 gives 0.45. When J reaches NoPoints, Npd is held at its
                    ' last value.
                    NpdateD(i) = Npd(J) + (CalcCumDays(i) - NpDays(J)) / (NpDays(J + 1) - NpDays(J)) * (Npd(J + 1) - Npd(J))
                Else
                    NpdateD(i) = Npd(NoPoints)
                End If
                ' Oil cumulative comes from the interpolated Npd, and the oil rate is its change
                ' divided by the period's days.
                OilCum(i) = NpdateD(i) * (STOOIP * Boi / (Bo * (1.0# - Swc))) * 1000000.0
                OilRate(i) = (OilCum(i) - OilCum(i - 1)) / CalcDays(i)
                WIRate(i) = Qwi
                ' Water rate is the injection left after oil voidage, Qwi minus OilRate*Bo,
                ' divided by Bw; cfw is the water share of the two rates.
                WaterRate(i) = (WIRate(i) - OilRate(i) * Bo) / Bw
                WaterCum(i) = WaterCum(i - 1) + WaterRate(i) * CalcDays(i)
                WICum(i) = WICum(i - 1) + WIRate(i) * CalcDays(i)
                cfw(i) = WaterRate(i) / (WaterRate(i) + OilRate(i))
            End If
        Next


        'Calculate Report Profile Data
        ReportFrequency = cboReport.SelectedIndex

        ' ReportFrequency is the combo's selected index: 0 copies each calc period, 1 groups by
        ' half-years and 2 by years. Any other index leaves the report arrays as they were.
        If ReportFrequency = 0 Then
            'Report Individual Calc Dates
            'Table data is associated with individual dates
            ReportPointsD = NumCalcPeriods
            ReDim ReportDates(ReportPointsD), ReportDays(ReportPointsD), ReportOilCumD(ReportPointsD), ReportWaterCumD(ReportPointsD), ReportWICumD(ReportPointsD), ReportOilRateD(ReportPointsD), ReportWaterRateD(ReportPointsD), ReportWIRateD(ReportPointsD), ReportWORD(ReportPointsD), ReportfwD(ReportPointsD)

            For i As Integer = 1 To ReportPointsD
                ReportDates(i) = CalcDates(i)
                ReportDays(i) = CalcDays(i)
                ReportOilCumD(i) = OilCum(i)
                ReportWaterCumD(i) = WaterCum(i)
                ReportWICumD(i) = WICum(i)
                ' Report rates are rebuilt from cumulative differences over each period's days,
                ' with slot 0 of each cumulative left at its default by ReDim.
                ReportOilRateD(i) = (ReportOilCumD(i) - ReportOilCumD(i - 1)) / ReportDays(i)
                ReportWaterRateD(i) = (ReportWaterCumD(i) - ReportWaterCumD(i - 1)) / ReportDays(i)
                ReportWIRateD(i) = (ReportWICumD(i) - ReportWICumD(i - 1)) / ReportDays(i)

                If ReportOilRateD(i) > 0.0# Then
                    ReportWORD(i) = ReportWaterRateD(i) / ReportOilRateD(i)
                Else
                    ReportWORD(i) = 0
                End If

                If ReportOilRateD(i) > 0.0# Then
                    ' This equals water over water plus oil; both WOR and watercut are set to zero
                    ' when the oil rate is not positive.
                    ReportfwD(i) = 1.0# / (1.0# + 1.0# / ReportWORD(i))
                Else
                    ReportfwD(i) = 0
                End If
            Next
        ElseIf ReportFrequency = 1 Then

            'Report on approximate semi annual interval
            ReportPointsD = CInt(DateDiff(DateInterval.Month, FindSOCSY(StartDate), EndDate) \ 6) + 1
            ' The count above takes whole half-years from the start of the first half-year, plus
            ' one for the starting half-year: June 2020 to July 2021 gives 4 points. ReportDates
            ' has one extra slot so that ReportDates(i + 1) bounds the last interval.
            ReDim ReportDates(ReportPointsD + 1), ReportDays(ReportPointsD), ReportOilCumD(ReportPointsD), ReportWaterCumD(ReportPointsD), ReportWICumD(ReportPointsD), ReportOilRateD(ReportPointsD), ReportWaterRateD(ReportPointsD), ReportWIRateD(ReportPointsD), ReportWORD(ReportPointsD), ReportfwD(ReportPointsD)
            ' Report dates start at FindSOCSY of the first calc date and step by two quarters, and
            ' the loop also fills slot ReportPointsD+1.
            ReportDates(1) = FindSOCSY(CalcDates(1))
            Dim i As Integer = 1
            Do
                i = i + 1
                ReportDates(i) = DateAdd(DateInterval.Quarter, 2 * (i - 1), ReportDates(1))
            Loop Until i > ReportPointsD

            'Calculate the cumulatives for each date in the reporting range and associate to paired semiannual date
            For i = 1 To ReportPointsD
                For j As Integer = 1 To NumCalcPeriods
                    ' A calc period belongs to report slot i when its date falls in the half-open
                    ' range from ReportDates(i) up to ReportDates(i+1). Days add up, while each
                    ' cumulative takes the value of the last matching period.
                    If CalcDates(j) >= ReportDates(i) And CalcDates(j) < ReportDates(i + 1) Then
                        ReportDays(i) += CalcDays(j)
                        ReportOilCumD(i) = OilCum(j)
                        ReportWaterCumD(i) = WaterCum(j)
                        ReportWICumD(i) = WICum(j)
                    End If
                Next

                'Do final data point for end date
                ReportOilCumD(ReportPointsD) = OilCum(NumCalcPeriods)
                ReportWaterCumD(ReportPointsD) = WaterCum(NumCalcPeriods)
                ReportWICumD(ReportPointsD) = WICum(NumCalcPeriods)

                ' As in the per-period report, the first slot's rate measures from slot 0 of the
                ' cumulatives.
                ReportOilRateD(i) = (ReportOilCumD(i) - ReportOilCumD(i - 1)) / ReportDays(i)
                ReportWaterRateD(i) = (ReportWaterCumD(i) - ReportWaterCumD(i - 1)) / ReportDays(i)
                ReportWIRateD(i) = (ReportWICumD(i) - ReportWICumD(i - 1)) / ReportDays(i)

                If ReportOilRateD(i) > 0.0# Then
                    ReportWORD(i) = ReportWaterRateD(i) / ReportOilRateD(i)
                Else
                    ReportWORD(i) = 0
                End If

                If ReportOilRateD(i) > 0.0# Then
                    ReportfwD(i) = 1.0# / (1.0# + 1.0# / ReportWORD(i))
                Else
                    ReportfwD(i) = 0
                End If
            Next

        ElseIf ReportFrequency = 2 Then
            'Report on an annual basis forecast periods associate with first of year
            ReportPointsD = DateDiff(DateInterval.Year, StartDate, EndDate) + 1
            ' DateDiff by Year counts calendar-year boundaries crossed, so June 2020 to July 2021
            ' gives 1 and two report points; ReportDates again gets an extra slot to close the
            ' last range.
            ReDim ReportDates(ReportPointsD + 1), ReportDays(ReportPointsD), ReportOilCumD(ReportPointsD), ReportWaterCumD(ReportPointsD), ReportWICumD(ReportPointsD), ReportOilRateD(ReportPointsD), ReportWaterRateD(ReportPointsD), ReportWIRateD(ReportPointsD), ReportWORD(ReportPointsD), ReportfwD(ReportPointsD)

            ReportDates(1) = FindSOCY(CalcDates(1))
            Dim i As Integer = 1
            Do
                i += 1
                ' Dates step one year at a time from FindSOCY of the first calc date.
                ReportDates(i) = DateAdd(DateInterval.Year, i - 1, ReportDates(1))
            Loop Until i > ReportPointsD

            'Calculate the cumulatives for each date in the reporting range and associate to paired annual date
            For i = 1 To ReportPointsD
                For j As Integer = 1 To NumCalcPeriods
                    ' Uses the same grouping as the half-year case, but here no step forces the
                    ' last slot to the final cumulatives.
                    If CalcDates(j) >= ReportDates(i) And CalcDates(j) < ReportDates(i + 1) Then
                        ReportDays(i) += CalcDays(j)
                        ReportOilCumD(i) = OilCum(j)
                        ReportWaterCumD(i) = WaterCum(j)
                        ReportWICumD(i) = WICum(j)
                    End If
                Next


                ReportOilRateD(i) = (ReportOilCumD(i) - ReportOilCumD(i - 1)) / ReportDays(i)
                ReportWaterRateD(i) = (ReportWaterCumD(i) - ReportWaterCumD(i - 1)) / ReportDays(i)
                ReportWIRateD(i) = (ReportWICumD(i) - ReportWICumD(i - 1)) / ReportDays(i)

                If ReportOilRateD(i) > 0.0# Then
                    ReportWORD(i) = ReportWaterRateD(i) / ReportOilRateD(i)
                Else
                    ReportWORD(i) = 0
                End If

                If ReportOilRateD(i) > 0.0# Then
                    ReportfwD(i) = 1.0# / (1.0# + 1.0# / ReportWORD(i))
                Else
                    ReportfwD(i) = 0
                End If
            Next
        End If

        'Populate Hot Points Grid
        GridFill_Diffuse()

        'Add points to chart
        chartDiffuseWelge_AddXY(NoPoints)

    End Sub

    ''' <summary>
    ''' Fills the Welge table from the per-row arrays and the profile table from the report arrays,
    ''' so it shows whatever Diffuse last stored.
    ''' </summary>
    Private Sub GridFill_Diffuse()
        Dim i, j As Integer

        'Populate welge grid
        With gridDiffuseWelge
            'Add Column Information in Grid
            .Clear()
            .Cols.Count = 9
            ' Row 0 is the header, so grid rows 1 to NoPoints line up with the array indices.
            .Rows.Count = NoPoints + 1
            .Rows(0).Height = 2 * .Rows.DefaultSize
            .Cols(0).Caption = "Swe"
            .Cols(1).Caption = "fwe"
            .Cols(2).Caption = "Delta Swe"
            .Cols(3).Caption = "Delta fwe"
            .Cols(4).Caption = "Wid"
            .Cols(5).Caption = "Avg Swe"
            .Cols(6).Caption = "Avg fwe"
            .Cols(7).Caption = "Npd"
            .Cols(8).Caption = "Days"

            For i = 1 To NoPoints
                ' Rows up to btPoint show defaults for the deltas, Wid and averages, since Diffuse
                ' fills those only from btPoint+1.
                gridDiffuseWelge(i, 0) = Format(Sw(i), "N6")
                gridDiffuseWelge(i, 1) = Format(fw(i), "N6")
                gridDiffuseWelge(i, 2) = Format(DeltaSw(i), "N6")
                gridDiffuseWelge(i, 3) = Format(Deltafw(i), "N6")
                gridDiffuseWelge(i, 4) = Format(Wid(i), "N6")
                gridDiffuseWelge(i, 5) = Format(AvgSw(i), "N6")
                gridDiffuseWelge(i, 6) = Format(Avgfw(i), "N6")
                gridDiffuseWelge(i, 7) = Format(Npd(i), "N6")
                gridDiffuseWelge(i, 8) = Format(NpDays(i), "N2")
            Next

            'Set column format and autowidth
            For j = 0 To .Cols.Count - 1
                .Cols(j).Width = -1
                .Cols(j).TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
            Next

            .Visible = True
        End With

        'Populate profile grid
        With gridDiffuseProfile
            'Add Column Information in Grid
            .Clear()
            .Cols.Count = 10
            .Rows.Count = ReportPointsD + 1
            ' The doubled header height leaves room for the two-line captions split with vbCrLf.
            .Rows(0).Height = 2 * .Rows.DefaultSize
            .Cols(0).Caption = "Date"

            If AppUnits = "Oilfield" Then
                .Cols(1).Caption = "WI Rate" & vbCrLf & "(bbl/d)"
                .Cols(2).Caption = "WI Cumulative" & vbCrLf & "(bbl)"
                .Cols(3).Caption = "Oil Rate" & vbCrLf & "(bbl/d)"
                .Cols(4).Caption = "Oil Cumulative" & vbCrLf & "(bbl)"
                .Cols(5).Caption = "Recovery Factor" & vbCrLf & "(fraction)"
                .Cols(6).Caption = "Water Rate" & vbCrLf & "(bbl/d)"
                .Cols(7).Caption = "Water Cumulative" & vbCrLf & "(bbl)"
            Else
                .Cols(1).Caption = "WI Rate" & vbCrLf & "(m³/d)"
                .Cols(2).Caption = "WI Cumulative" & vbCrLf & "(m³)"
                .Cols(3).Caption = "Oil Rate" & vbCrLf & "(m³/d)"
                .Cols(4).Caption = "Oil Cumulative" & vbCrLf & "(m³)"
                .Cols(5).Caption = "Recovery Factor" & vbCrLf & "(fraction)"
                .Cols(6).Caption = "Water Rate" & vbCrLf & "(m³/d)"
                .Cols(7).Caption = "Water Cumulative" & vbCrLf & "(m³)"
            End If
            .Cols(8).Caption = "WOR"
            .Cols(9).Caption = "Watercut"

            For i = 1 To ReportPointsD
                If ReportFrequency < 2 Then
                    ' Frequencies 0 and 1 label rows by month and year; annual rows show the year
                    ' alone.
                    .Item(i, 0) = ReportDates(i).ToString("MMM-yyyy")
                ElseIf ReportFrequency = 2 Then
                    .Item(i, 0) = ReportDates(i).ToString("yyyy")
                End If

                If AppUnits = "Oilfield" Then
                    .Item(i, 1) = Format(ReportWIRateD(i), "N1")
                    .Item(i, 2) = Format(ReportWICumD(i), "N1")
                    .Item(i, 3) = Format(ReportOilRateD(i), "N1")
                    .Item(i, 4) = Format(ReportOilCumD(i), "N1")
                    .Item(i, 6) = Format(ReportWaterRateD(i), "N1")
                    .Item(i, 7) = Format(ReportWaterCumD(i), "N1")
                Else
                    ' Report arrays hold barrels, so the metric branch converts with the same
                    ' divisor Diffuse uses for its totals.
                    .Item(i, 1) = Format(ReportWIRateD(i) / 6.2898104115282, "N1")
                    .Item(i, 2) = Format(ReportWICumD(i) / 6.2898104115282, "N1")
                    .Item(i, 3) = Format(ReportOilRateD(i) / 6.2898104115282, "N1")
                    .Item(i, 4) = Format(ReportOilCumD(i) / 6.2898104115282, "N1")
                    .Item(i, 6) = Format(ReportWaterRateD(i) / 6.2898104115282, "N1")
                    .Item(i, 7) = Format(ReportWaterCumD(i) / 6.2898104115282, "N1")
                End If

                ' Recovery factor divides the barrel cumulative by STOOIP scaled by 1,000,000,
                ' whichever unit branch ran above.
                .Item(i, 5) = Format(ReportOilCumD(i) / (STOOIP * 1000000.0), "N6")
                .Item(i, 8) = Format(ReportWORD(i), "N2")
                .Item(i, 9) = Format(ReportfwD(i), "N6")
            Next

            'Set column format and autowidth
            For j = 0 To .Cols.Count - 1
                .Cols(j).Width = -1
                .Cols(j).TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
            Next

            .Visible = True
        End With
    End Sub

End Class
