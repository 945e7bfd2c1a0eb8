' Stand-in for INSITU.EXE, the in-situ combustion simulator that frmCombustion runs (see
' ../Common/Simulator.vb). Reads INSITUIN.DAT as frmCombustion.GoFortran writes it and writes
' INSITUOUT.DAT in the layout of frmCombustion.ImportOutput and ImportOutput_Economics.
Module Program

    Sub Main()
        Dim d As New Deck("INSITUIN.DAT")
        Dim iecon As Integer = CInt(d.Rec(1)(3))
        ' DEPTH, PFORM, TFORM / TNET, PERM, POROS / SOI, SGI, SWI / API, VISO, BOI, BWI /
        ' AREA, WELLSP, ARIN, FWA, SWEEP, BRNMX
        Dim res As Double() = d.Rec(3), sat As Double() = d.Rec(4), oil As Double() = d.Rec(5), pat As Double() = d.Rec(6)
        Dim area As Double = pat(0), tnet As Double = res(0), poros As Double = res(2)
        Dim sweep As Double = Math.Min(1, Pos(pat(4), 0.5)), fwa As Double = pat(3)
        Dim pv As Double = 7758 * Pos(area, 10) * Pos(tnet, 20) * Pos(poros, 0.3)
        ' Air, Mscf/D: the rate given, or enough to burn through the pattern in ten years.
        Dim air As Double = Pos(pat(2), 0.1 * pv * 10 / 3650)
        ' About 10 Mscf of air burns through a barrel of pore space; the water injected with it
        ' (FWA, bbl per Mscf) carries the heat forward.
        Dim rb As Double = air / 10 * (1 + Math.Max(0, fwa))
        Dim life As Double = Math.Min(50, sweep * pv / (rb * 365) + 2)
        Dim f As Forecast = Displacement(area, tnet, poros, sat(0), 0.1 * sat(0), oil(2), oil(3), rb, life,
                                         0.8 * sweep, 0.5, 0, air / rb)
        Using w As New StreamWriter("INSITUOUT.DAT")
            w.WriteLine(" IN-SITU COMBUSTION PREDICTIVE MODEL (STAND-IN)   " & d.Title)
            w.WriteLine(" PORE VOLUME, RB " & Fmt(f.PoreVolume, 14) & "   OIL IN PLACE, STB " & Fmt(f.OOIP, 14))
            Filler(w, 1, " COMBUSTION PATTERN RECOVERY REPORT")
            Filler(w, 4, " STEP TIME OIL CUM.OIL CUM.GAS CUM.WATER CUM.AIR CUM.WATER.INJ AOR BURNED RECOVERY")
            For i As Integer = 0 To f.Count - 1
                Dim wasteGas As Double = 0.9 * f.CumInj(i) / 1000
                Dim waterInj As Double = f.CumInj(i) * Math.Max(0, fwa)
                w.WriteLine(Row(i + 1, f.Years(i), f.OilRate(i), f.CumOil(i), wasteGas, f.CumWater(i), f.CumInj(i) / 1000, waterInj,
                                If(f.CumOil(i) > 0, f.CumInj(i) / f.CumOil(i), 0), Math.Min(1, f.PVInj(i) / sweep), f.Recovery(i)))
            Next
            w.WriteLine("1")
            Filler(w, 6, " PATTERN RATES")
            For i As Integer = 0 To f.Count - 1
                w.WriteLine(Row(i + 1, f.Years(i), f.OilRate(i), 0.9 * f.InjRate(i), f.WaterRate(i), f.InjRate(i),
                                f.InjRate(i) * Math.Max(0, fwa), f.Recovery(i), f.PVInj(i)))
            Next
            w.WriteLine("1")
            If iecon = 1 Then
                Dim econ As New Economics(New EconInput(d, d.EconControl()), f, 1, 0.02)
                econ.WriteYearly(w, New String() {"year", "", "oil", "injprod", "water", "inj", "", "", "", "", "",
                    "osold", "oprice", "osales", "roy", "netsales", "", "sevt", "foc", "voc", "pur", "hc", "", "wwoc", "pwtc", "",
                    "ovhd", "toc", "noi", "cnoi", "wc", "tc", "ic", "ccfbt", "", "", "", "", "stit", "idep", "", "", "nti", "fit",
                    "atcf", "ccfat"}, 40, 8)
                econ.WriteSummary(w, "0 PRODUCTION SUMMARY", New String() {"life", "cumoil", "injratio", "netoil", "pvnetoil",
                    "pvgross", "pvnet", "pvsevt", "pvfoc", "pvvoc", "pvpur", "pvhc", "zero", "pvwwoc", "pvpwtc", "zero", "pvovhd",
                    "pvtoc", "pvwc", "pvtc", "pvic", "pvcap", "zero", "pvexp", "zero", "dcpb", "dcfbt", "rate", "dcf90", "dcf",
                    "dcf10", "sd", "payout", "pi", "pe", "ppb", "eff", "ror"})
            End If
        End Using
    End Sub

End Module
