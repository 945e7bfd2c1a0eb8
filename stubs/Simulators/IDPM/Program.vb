' Stand-in for IDPM.EXE, the infill drilling simulator that frmInfill runs (see
' ../Common/Simulator.vb). Reads IDPMIN.DAT as frmInfill.GoFortran writes it and writes
' IDPMOUT.DAT in the layout of frmInfill.ImportOutput: the pattern as it is, then with infill wells.
Module Program

    Sub Main()
        Dim d As New Deck("IDPMIN.DAT")
        ' IARRP ... / IGOIN, ILAYER, ... / VAREA, VDW, VDBWLS, VCONEC, VRATE, VRATE1, VCUT, CUTMAX,
        ' DTMAX / VCROC, VREFP, VRESP, VTOP, VTEMP / DENWST, BWI, CMPWTR, VISWTR, SGGV / APIV, BOI,
        ' CMPOIL, VISOIL, GORV / VXNO, VXNW, VXKROE, VXKRWE, VSWC, VSORW, SOI / layers
        Dim pat As Double() = d.Rec(3), wat As Double() = d.Rec(5), oil As Double() = d.Rec(6), kr As Double() = d.Rec(7)
        Dim endRec As Integer = d.EndAfter(8)
        ' The layers: one averaged line after IDYST, or one line a layer (porosity, k, thickness).
        Dim phi, h As Double
        For k As Integer = 8 To endRec - 1
            Dim lay As Double() = d.Rec(k)
            If d.Lines(k).Split(","c).Length >= 3 Then phi += lay(0) * lay(2) : h += lay(2)
        Next
        phi = phi / Pos(h, 1)
        Dim area As Double = pat(0), rate As Double = pat(4), rate1 As Double = Pos(pat(5), pat(4))
        Dim days As Double = Pos(pat(8), 3650)
        Dim life As Double = If(days > 50, days / 365, days)
        Dim soi As Double = If(kr(6) > 0, kr(6), 1 - kr(4))
        Dim f As Forecast = Displacement(area, h, phi, soi, kr(5), oil(1), wat(1), rate, life, 0, 0.7, oil(4), 1)
        ' Infill wells halve the spacing: the same pattern, more of it swept, at the infill rate.
        Dim g As Forecast = Displacement(area, h, phi, soi, kr(5), oil(1), wat(1), rate + rate1, life, 0.15, 0.6, oil(4), 1)
        Using w As New StreamWriter("IDPMOUT.DAT")
            w.WriteLine(" INFILL DRILLING PREDICTIVE MODEL (STAND-IN)   " & d.Title)
            w.WriteLine(" PORE VOLUME, RB " & Fmt(f.PoreVolume, 14) & "   OIL IN PLACE, STB " & Fmt(f.OOIP, 14))
            Filler(w, 1, " PERFORMANCE VERSUS TIME FOR NON-INFILL CASE")
            Filler(w, 4, " DAYS OIL WATER CUM.OIL CUM.WATER PV.INJ RECOVERY")
            For i As Integer = 0 To f.Count - 1
                w.WriteLine(Row(f.Years(i) * 365, f.OilRate(i), f.WaterRate(i), f.CumOil(i), f.CumWater(i), f.PVInj(i), f.Recovery(i)))
            Next
            w.WriteLine("1")
            Filler(w, 7, " PERFORMANCE VERSUS TIME FOR INFILL CASE")
            For i As Integer = 0 To g.Count - 1
                w.WriteLine(Row(g.Years(i) * 365, g.OilRate(i), g.WaterRate(i), g.CumOil(i), g.CumWater(i), g.PVInj(i), g.Recovery(i)))
            Next
            w.WriteLine("")
            w.WriteLine(" END OF INFILL REPORT")
        End Using
    End Sub

End Module
