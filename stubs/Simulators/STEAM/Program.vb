' Stand-in for STEAM.EXE, the steam flood simulator that frmSteamFlood runs (see
' ../Common/Simulator.vb). Reads STEAMIN.DAT as frmSteamFlood.GoFortran writes it and writes
' STEAMOUT.DAT in the layout of frmSteamFlood.ImportOutput.
Module Program

    Sub Main()
        Dim d As New Deck("STEAMIN.DAT")
        Dim istab As Integer = CInt(d.Rec(1)(3))
        ' With ISTAB 2 the viscosity and steam tables (NVT and NST lines) come first.
        Dim r As Integer = 2
        If istab = 2 Then r = 3 + CInt(d.Rec(2)(0)) + CInt(d.Rec(2)(1))
        ' DEPTH, PFORM, TFORM, TGROSS, TNET / PERM, POROS, RHORK, HCAPR, ALPHA / ACRES, PIINI, EHTI,
        ' FTAVG, DIP / SOR(1), SOR(3), SOR(4), SWR(1), SWR(3), SWR(4) / SOI, SGI, SWI, SST, RS / ...
        ' and, last before END: HTPR, E11, TIMAX, ECO, OVERI / NTS, TIMINC, WI, PGENS, XQUAL
        Dim geo As Double() = d.Rec(r), rock As Double() = d.Rec(r + 1), pat As Double() = d.Rec(r + 2)
        Dim sor As Double = d.Rec(r + 3)(0), sat As Double() = d.Rec(r + 4)
        Dim endRec As Integer = d.EndAfter(r)
        Dim times As Double() = d.Rec(endRec - 2), inj As Double() = d.Rec(endRec - 1)
        Dim tnet As Double = Pos(geo(4), geo(3)), acres As Double = pat(0), poros As Double = rock(1)
        Dim life As Double = Pos(times(2), 10)
        If life > 100 Then life = life / 365           ' given in days
        Dim wi As Double = Pos(inj(2), 0.1 * 7758 * Pos(acres, 5) * Pos(tnet, 30) * Pos(poros, 0.3) / 365)
        Dim quality As Double = Math.Min(1, Pos(inj(4), 0.7))
        ' Hot water and steam move most of the residual oil; the better the steam, the more.
        Dim f As Forecast = Displacement(acres, tnet, poros, sat(0), sor, 1.05, 1, wi, life, 0.5 * quality, 0.6, sat(4), 1)
        Using w As New StreamWriter("STEAMOUT.DAT")
            w.WriteLine(" STEAM FLOOD PREDICTIVE MODEL (STAND-IN)   " & d.Title)
            w.WriteLine(" INITIAL OIL IN PLACE (STB) = " & f.OOIP.ToString("F0", Inv))
            Filler(w, 1, " PATTERN PRODUCTION/INJECTION REPORT")
            Filler(w, 5, " STEP TIME OIL GAS WATER STEAM CUM.OIL CUM.GAS CUM.WATER CUM.STEAM OSR")
            For i As Integer = 0 To f.Count - 1
                w.WriteLine(Row(i + 1, f.Years(i), f.OilRate(i), f.GasRate(i), f.WaterRate(i), f.InjRate(i), f.CumOil(i),
                                f.CumGas(i), f.CumWater(i), f.CumInj(i), If(f.InjRate(i) > 0, f.OilRate(i) / f.InjRate(i), 0)))
            Next
            w.WriteLine("1")
            w.WriteLine(" END OF PATTERN PRODUCTION/INJECTION REPORT")
        End Using
    End Sub

End Module
