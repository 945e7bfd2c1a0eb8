' Holds the empirical correlations the form uses for displacement efficiency, sweep and the
' swept-average saturation, plus setup and filling of its FlexGrid result tables. Each Init_
' routine wipes a grid, sets its size where needed, and writes multi-line header captions in
' oilfield or metric units according to AppUnits. Each GridFill_ routine calls its Init_ first,
' then copies the form's arrays row by row into the cells as formatted text. Grid row 0 is the
' header, so array element ir lands in grid row ir and the arrays are read from index 1. The
' arrays hold oilfield values, which are converted only as they are written in metric mode.
Imports C1.Win.C1FlexGrid
Imports C1.C1Excel
Imports System.Math

Partial Class frmCGMPreds
    Inherits System.Windows.Forms.Form

#Region "Variable Dimension"

    'Cycle Gas Material Balance

    ' Several arrays for all regions

    ' Several arrays for the free flow regions

#End Region

#Region "Equations to Estimate Data"

    ''' <summary>
    ''' Scales the rise of Swbar above Swi + Sgi by the span 1 - Swi - Sgi. Example: Swbar 0.6, Swi
    ''' 0.2 and Sgi 0 give 0.4 / 0.8 = 0.5. Swi + Sgi must not equal 1, or the denominator is zero.
    ''' </summary>
    Public Function Eqn_Ed(Swbar, Swi, Sgi)
        Return (Swbar - Swi - Sgi) / (1 - Swi - Sgi)
    End Function

    ''' <summary>
    ''' Curve fit in the mobility ratio: a constant, an exponential decay and a hyperbolic term,
    ''' summed and divided by 100. At MobilityRatio 0 the sum is 134.668..., giving about 1.3467. As
    ''' the ratio grows, the exponential and C4 terms fade, so the result approaches C1 / 100, about
    ''' 0.4865.
    ''' </summary>
    Public Function Eqn_Eabt(MobilityRatio)
        Dim C1, C2, C3, C4, C5 As Double

        C1 = 48.65391695
        C2 = 15.61135479
        C3 = 0.475960037
        C4 = 70.40273403
        C5 = 0.084653583
        Return (C1 + C2 * Exp(-C3 * MobilityRatio) + C4 / (1 + (C4 * C5 * MobilityRatio))) / 100
    End Function

    ''' <summary>
    ''' Two stages: first builds a correlating group from WOR, DykstraV and the form-level Mobility
    ''' field, then evaluates a quartic in the natural log of that group and exponentiates it.
    ''' Mobility is not a parameter, so it must be set before this is called.
    ''' </summary>
    Public Function Eqn_Ev(DykstraV, WOR)
        Dim A0, A1, A2, A3, A4, logfunc, tempstr As Double
        ' Exponent for the power of ten in the denominator below. Example: DykstraV 0.5 gives
        ' 0.411325 + 0.48675 - 0.6891 = 0.208975, so the divisor factor is about 10 ^ 0.208975,
        ' roughly 1.618.
        logfunc = 1.6453 * (DykstraV ^ 2) + 0.9735 * DykstraV - 0.6891
        ' Despite its name, tempstr is a Double. The group must come out positive: Log on the next
        ' line gives negative infinity for zero and NaN for a negative value.
        tempstr = (WOR + 0.4) * (18.948 - 2.499 * DykstraV) / ((Mobility - 0.8094 * DykstraV + 1.137) * (10 ^ logfunc))
        ' logfunc is reused here; the one-argument Math.Log is the natural logarithm.
        logfunc = Log(tempstr)
        A0 = -1.73131066
        A1 = 0.912538256
        A2 = -0.18260794
        A3 = 0.015899931
        A4 = -0.00048688976
        ' Exp of a polynomial in ln(x) is a power law with curvature. For finite input the result
        ' is positive.
        Return Math.Exp(A0 + A1 * logfunc + A2 * logfunc ^ 2 + A3 * logfunc ^ 3 + A4 * logfunc ^ 4)
    End Function

    ''' <summary>
    ''' Extends from Sw2 by (1 - fw2) / dfwdSw2. Example: Sw2 0.6, fw2 0.9 and slope 2 give 0.6 +
    ''' 0.05 = 0.65. At fw2 = 1 the result equals Sw2. dfwdSw2 must be nonzero.
    ''' </summary>
    Public Function Eqn_Sw2bar(Sw2, fw2, dfwdSw2) As Double
        Return Sw2 + ((1 - fw2) / dfwdSw2)
    End Function

#End Region

#Region "Grid Functions"

    ''' <summary>
    ''' Clear(ClearFlags.All) drops content and styling, so the captions are rebuilt on every call.
    ''' Unlike the other Init routines, this one sets neither Rows.Count nor Cols.Count. The grid
    ''' must therefore already have three columns and at least NoPoints + 1 rows.
    ''' </summary>
    Private Sub Init_RelPerms()
        Dim ic As Integer
        With gridRelPerms
            .Clear(ClearFlags.All)
            ' Double height so the two-line captions fit.
            .Rows(0).Height = 2 * .Rows.DefaultSize
            .Cols(0).Caption = "Sw" & vbCrLf & " [fraction]"
            .Cols(1).Caption = "kro" & vbCrLf & " [fraction]"
            .Cols(2).Caption = "krw" & vbCrLf & " [fraction]"

            For ic = 0 To .Cols.Count - 1
                ' A width of -1 returns each column to the grid's default width.
                .Cols(ic).Width = -1
                .Cols(ic).TextAlignFixed = TextAlignEnum.CenterCenter
            Next
        End With
    End Sub

    Private Sub GridFill_RelPerms()

        ' Init_RelPerms runs right after this and reapplies the headers.
        gridRelPerms.Clear(ClearFlags.Content)
        Call Init_RelPerms()

        ' With NoPoints zero or less, only the header row remains.
        If (NoPoints > 0) Then
            For ir = 1 To NoPoints
                ' F6 writes six decimals. Sw, kro and krw are read from index 1 so that element ir
                ' fills grid row ir.
                gridRelPerms(ir, 0) = Format(Sw(ir), "F6")
                gridRelPerms(ir, 1) = Format(kro(ir), "F6")
                gridRelPerms(ir, 2) = Format(krw(ir), "F6")
            Next ir
        End If

    End Sub

    Private Sub Init_gridInterference()
        With gridInterference
            .Clear(ClearFlags.All)
            .Cols.Count = 7
            ' 21 rows are the header plus the 20 step rows written by GridFill_gridInterference.
            .Rows.Count = 21
            .Rows(0).Height = 3 * .Rows.DefaultSize

            ' Only the exact string "Oilfield" selects these captions; any other AppUnits value
            ' gets the metric ones.
            If AppUnits = "Oilfield" Then
                .Cols(0).Caption = "Winj" & ControlChars.CrLf & "[bbls]"
                .Cols(1).Caption = "Oil bank" & ControlChars.CrLf & "radius" & ControlChars.CrLf & "[ft]"
                .Cols(2).Caption = "Water bank" & ControlChars.CrLf & "radius" & ControlChars.CrLf & "[ft]"
                .Cols(3).Caption = "Injection" & ControlChars.CrLf & "rate" & ControlChars.CrLf & "[bbl/d]"
                .Cols(4).Caption = "Avg.injection" & ControlChars.CrLf & "rate" & ControlChars.CrLf & "[bbl/d]"
            Else
                ' ChrW(179) is the superscript three in m³.
                .Cols(0).Caption = "Winj" & ControlChars.CrLf & "[m" & ChrW(179) & "]"
                .Cols(1).Caption = "Oil bank" & ControlChars.CrLf & "radius" & ControlChars.CrLf & "[m]"
                .Cols(2).Caption = "Water bank" & ControlChars.CrLf & "radius" & ControlChars.CrLf & "[m]"
                .Cols(3).Caption = "Injection" & ControlChars.CrLf & "rate" & ControlChars.CrLf & "[m" & ChrW(179) & "/d]"
                .Cols(4).Caption = "Avg.injection" & ControlChars.CrLf & "rate" & ControlChars.CrLf & "[m" & ChrW(179) & "/d]"
            End If

            ' The time columns are in days under both unit systems, so they are set outside the
            ' branch.
            .Cols(5).Caption = "Delta" & ControlChars.CrLf & "Time" & ControlChars.CrLf & "[days]"
            .Cols(6).Caption = "Cumulative" & ControlChars.CrLf & "Time" & ControlChars.CrLf & "[days]"

            For ic = 0 To .Cols.Count - 1
                .Cols(ic).TextAlignFixed = TextAlignEnum.CenterCenter
            Next
        End With
    End Sub

    Private Sub GridFill_gridInterference()

        gridInterference.Clear(ClearFlags.Content)
        Call Init_gridInterference()

        ' Always writes rows 1 to 20, so every s_ array must have elements up to index 20.
        For ir = 1 To 20
            If (AppUnits = "Oilfield") Then
                gridInterference(ir, 0) = Format(s_Winj(ir), "N2")
                gridInterference(ir, 1) = Format(s_ro(ir), "N2")
                gridInterference(ir, 2) = Format(s_r(ir), "N2")
                gridInterference(ir, 3) = Format(s_iw(ir), "N2")
                gridInterference(ir, 4) = Format(s_iwbar(ir), "N2")
            Else
                ' In metric mode, volumes and rates are multiplied by this fixed factor so the
                ' numbers match the m³ captions. For example, 1000 becomes "158.99" after N2
                ' formatting.
                gridInterference(ir, 0) = Format(s_Winj(ir) * 0.15898730400000016, "N2")
                ' Radii are scaled by the form's feettometre field instead of the volume factor.
                gridInterference(ir, 1) = Format(s_ro(ir) * feettometre, "N2")
                gridInterference(ir, 2) = Format(s_r(ir) * feettometre, "N2")
                gridInterference(ir, 3) = Format(s_iw(ir) * 0.15898730400000016, "N2")
                gridInterference(ir, 4) = Format(s_iwbar(ir) * 0.15898730400000016, "N2")
            End If
            ' Times are written unscaled in both modes.
            gridInterference(ir, 5) = Format(s_Dt(ir), "N2")
            gridInterference(ir, 6) = Format(s_sumDt(ir), "N2")
        Next ir
        ' Columns are resized only after all 20 rows hold text, so widths fit the final values.
        gridInterference.AutoSizeCols(15)
    End Sub

    Private Sub Init_gridBreakthrough()
        With gridBreakthrough
            .Clear(ClearFlags.All)
            ' 9 columns and 21 rows: the header plus 20 data rows, matching the loop in
            ' GridFill_gridBreakthrough.
            .Cols.Count = 9
            .Rows.Count = 21
            .Rows(0).Height = 3 * .Rows.DefaultSize

            If AppUnits = "Oilfield" Then
                .Cols(0).Caption = "Winj" & ControlChars.CrLf & "[bbls]"
                ' Areal sweep and conductance ratio carry no units, so their captions are the same
                ' in both branches.
                .Cols(1).Caption = "Areal sweep" & ControlChars.CrLf & "efficiency"
                .Cols(2).Caption = "Conductance" & ControlChars.CrLf & "ratio"
                .Cols(3).Caption = "Injection" & ControlChars.CrLf & "rate" & ControlChars.CrLf & "[bbl/d]"
                .Cols(4).Caption = "Avg.injection" & ControlChars.CrLf & "rate" & ControlChars.CrLf & "[bbl/d]"
                .Cols(5).Caption = "Delta" & ControlChars.CrLf & "Time" & ControlChars.CrLf & "[days]"
                .Cols(6).Caption = "Cumulative" & ControlChars.CrLf & "Time" & ControlChars.CrLf & "[days]"
                .Cols(7).Caption = "Oil Rate" & ControlChars.CrLf & "[bbl/d]"
                .Cols(8).Caption = "Cumulative" & ControlChars.CrLf & "Oil" & ControlChars.CrLf & "[bbls]"
            Else 'Metric Units
                .Cols(0).Caption = "Winj" & ControlChars.CrLf & "[m" & ChrW(179) & "]"
                .Cols(1).Caption = "Areal sweep" & ControlChars.CrLf & "efficiency"
                .Cols(2).Caption = "Conductance" & ControlChars.CrLf & "ratio"
                .Cols(3).Caption = "Injection" & ControlChars.CrLf & "rate" & ControlChars.CrLf & "[m" & ChrW(179) & "/d]"
                .Cols(4).Caption = "Avg.injection" & ControlChars.CrLf & "rate" & ControlChars.CrLf & "[m" & ChrW(179) & "/d]"
                .Cols(5).Caption = "Delta" & ControlChars.CrLf & "Time" & ControlChars.CrLf & "[days]"
                .Cols(6).Caption = "Cumulative" & ControlChars.CrLf & "Time" & ControlChars.CrLf & "[days]"
                .Cols(7).Caption = "Oil Rate" & ControlChars.CrLf & "[m" & ChrW(179) & "/d]"
                .Cols(8).Caption = "Cumulative" & ControlChars.CrLf & "Oil" & ControlChars.CrLf & "[m" & ChrW(179) & "]"
            End If

            For ic = 0 To .Cols.Count - 1
                .Cols(ic).TextAlignFixed = TextAlignEnum.CenterCenter
            Next
        End With
    End Sub

    Private Sub GridFill_gridBreakthrough()

        gridBreakthrough.Clear(ClearFlags.Content)
        Call Init_gridBreakthrough()

        ' Fixed at 20 rows, so every f_ array must have elements up to index 20.
        For ir = 1 To 20
            If (AppUnits = "Oilfield") Then
                gridBreakthrough(ir, 0) = Format(f_Winj(ir), "N2")
                ' Unit-free ratios use N4 (four decimals); volume, rate and time columns use N2.
                gridBreakthrough(ir, 1) = Format(f_Ea(ir), "N4")
                gridBreakthrough(ir, 2) = Format(f_CondRatio(ir), "N4")
                gridBreakthrough(ir, 3) = Format(f_iw(ir), "N2")
                gridBreakthrough(ir, 4) = Format(f_iwbar(ir), "N2")
                gridBreakthrough(ir, 5) = Format(f_Dt(ir), "N2")
                gridBreakthrough(ir, 6) = Format(f_sumDt(ir), "N2")
                gridBreakthrough(ir, 7) = Format(f_qo(ir), "N2")
                gridBreakthrough(ir, 8) = Format(f_Np(ir), "N2")
            Else
                gridBreakthrough(ir, 0) = Format(f_Winj(ir) * 0.15898730400000016, "N2")
                gridBreakthrough(ir, 1) = Format(f_Ea(ir), "N4")
                gridBreakthrough(ir, 2) = Format(f_CondRatio(ir), "N4")
                gridBreakthrough(ir, 3) = Format(f_iw(ir) * 0.15898730400000016, "N2")
                gridBreakthrough(ir, 4) = Format(f_iwbar(ir) * 0.15898730400000016, "N2")
                gridBreakthrough(ir, 5) = Format(f_Dt(ir), "N2")
                gridBreakthrough(ir, 6) = Format(f_sumDt(ir), "N2")
                ' Oil rate and cumulative oil are scaled by the same volume factor as injection.
                gridBreakthrough(ir, 7) = Format(f_qo(ir) * 0.15898730400000016, "N2")
                gridBreakthrough(ir, 8) = Format(f_Np(ir) * 0.15898730400000016, "N2")
            End If

        Next ir
        ' Resizing after filling sizes the columns to the written values.
        gridBreakthrough.AutoSizeCols(15)
    End Sub

    Private Sub Init_gridPostBreakthrough()
        With gridPostBreakthrough
            .Clear(ClearFlags.All)
            ' 23 columns and 28 rows: the header plus 27 data rows. Only the layout and captions
            ' are set here.
            .Cols.Count = 23
            .Rows.Count = 28
            .Rows(0).Height = 3 * .Rows.DefaultSize

            If AppUnits = "Oilfield" Then
                ' Most columns are ratios, fractions or saturations and read the same in both
                ' systems. Only columns 1, 12, 13, 17, 18, 21 and 22 carry units that change
                ' between the branches.
                .Cols(0).Caption = "Winj / WiBT" & ControlChars.CrLf & "ratio"
                .Cols(1).Caption = "Winj" & ControlChars.CrLf & "[bbls]"
                .Cols(2).Caption = "Areal sweep" & ControlChars.CrLf & "efficiency"
                .Cols(3).Caption = "Qi / QiBT" & ControlChars.CrLf & "ratio"
                .Cols(4).Caption = "Pore volumes" & ControlChars.CrLf & "injected" & ControlChars.CrLf & "[Qi]"
                .Cols(5).Caption = "dfw / dSw"
                .Cols(6).Caption = "Sw2" & ControlChars.CrLf & "[fraction]"
                .Cols(7).Caption = "fw2" & ControlChars.CrLf & "[fraction]"
                .Cols(8).Caption = "Swept Average" & ControlChars.CrLf & "Sw2" & ControlChars.CrLf & "[fraction]"
                .Cols(9).Caption = "Incremental Oil" & ControlChars.CrLf & "Delta Np"
                .Cols(10).Caption = "Surface" & ControlChars.CrLf & "Water–Oil ratio"
                .Cols(11).Caption = "Displacement" & ControlChars.CrLf & "efficiency" & ControlChars.CrLf & "Ed"
                .Cols(12).Caption = "Cumulative oil" & ControlChars.CrLf & "production" & ControlChars.CrLf & "[bbl]"
                .Cols(13).Caption = "Cumulative water" & ControlChars.CrLf & "production" & ControlChars.CrLf & "[bbl]"
                .Cols(14).Caption = "krw @ Sw2 bar"
                .Cols(15).Caption = "Mobility ratio" & ControlChars.CrLf & "Post" & ControlChars.CrLf & "Breakthrough"
                .Cols(16).Caption = "Conductance" & ControlChars.CrLf & "ratio"
                .Cols(17).Caption = "Injection" & ControlChars.CrLf & "rate" & ControlChars.CrLf & "[bbl/d]"
                .Cols(18).Caption = "Avg.injection" & ControlChars.CrLf & "rate" & ControlChars.CrLf & "[bbl/d]"
                .Cols(19).Caption = "Delta" & ControlChars.CrLf & "Time" & ControlChars.CrLf & "[days]"
                .Cols(20).Caption = "Cumulative" & ControlChars.CrLf & "Time" & ControlChars.CrLf & "[days]"
                .Cols(21).Caption = "Oil Rate" & ControlChars.CrLf & "[bbl/d]"
                .Cols(22).Caption = "Water Rate" & ControlChars.CrLf & "[bbl/d]"
            Else 'Metric Units
                .Cols(0).Caption = "Winj / WiBT" & ControlChars.CrLf & "ratio"
                .Cols(1).Caption = "Winj" & ControlChars.CrLf & "[m" & ChrW(179) & "]"
                .Cols(2).Caption = "Areal sweep" & ControlChars.CrLf & "efficiency"
                .Cols(3).Caption = "Qi / QiBT" & ControlChars.CrLf & "ratio"
                .Cols(4).Caption = "Pore volumes" & ControlChars.CrLf & "injected" & ControlChars.CrLf & "[Qi]"
                .Cols(5).Caption = "dfw / dSw"
                .Cols(6).Caption = "Sw2" & ControlChars.CrLf & "[fraction]"
                .Cols(7).Caption = "fw2" & ControlChars.CrLf & "[fraction]"
                .Cols(8).Caption = "Swept Average" & ControlChars.CrLf & "Sw2" & ControlChars.CrLf & "[fraction]"
                .Cols(9).Caption = "Incremental Oil" & ControlChars.CrLf & "Delta Np"
                .Cols(10).Caption = "Surface" & ControlChars.CrLf & "Water–Oil ratio"
                .Cols(11).Caption = "Displacement" & ControlChars.CrLf & "efficiency" & ControlChars.CrLf & "Ed"
                .Cols(12).Caption = "Cumulative oil" & ControlChars.CrLf & "production" & ControlChars.CrLf & "[m" & ChrW(179) & "]"
                .Cols(13).Caption = "Cumulative water" & ControlChars.CrLf & "production" & ControlChars.CrLf & "[m" & ChrW(179) & "]"
                .Cols(14).Caption = "krw @ Sw2 bar"
                .Cols(15).Caption = "Mobility ratio" & ControlChars.CrLf & "Post" & ControlChars.CrLf & "Breakthrough"
                .Cols(16).Caption = "Conductance" & ControlChars.CrLf & "ratio"
                .Cols(17).Caption = "Injection" & ControlChars.CrLf & "rate" & ControlChars.CrLf & "[m" & ChrW(179) & "/d]"
                .Cols(18).Caption = "Avg.injection" & ControlChars.CrLf & "rate" & ControlChars.CrLf & "[m" & ChrW(179) & "/d]"
                .Cols(19).Caption = "Delta" & ControlChars.CrLf & "Time" & ControlChars.CrLf & "[days]"
                .Cols(20).Caption = "Cumulative" & ControlChars.CrLf & "Time" & ControlChars.CrLf & "[days]"
                .Cols(21).Caption = "Oil Rate" & ControlChars.CrLf & "[m" & ChrW(179) & "/d]"
                .Cols(22).Caption = "Water Rate" & ControlChars.CrLf & "[m" & ChrW(179) & "/d]"
            End If

            ' TextAlignFixed centres only the fixed header cells; data cells keep their own
            ' alignment.
            For ic = 0 To .Cols.Count - 1
                .Cols(ic).TextAlignFixed = TextAlignEnum.CenterCenter
            Next
        End With
    End Sub

#End Region

End Class
