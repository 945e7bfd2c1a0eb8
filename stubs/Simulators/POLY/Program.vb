' Stand-in for POLY.EXE, the polymer flood simulator that frmPolymer runs (see
' ../Common/Simulator.vb). Reads POLYIN.DAT as frmPolymer.GoFortran writes it and writes
' POLYOUT.DAT in the layout of frmPolymer.ImportOutput and ImportOutput_Economics.
Module Program

    Sub Main()
        Dim d As New Deck("POLYIN.DAT")
        Dim iecon As Integer = CInt(d.Rec(1)(3))
        ' BO, BW, VISW, VISO / API, TEMP, GOR, SGG, PFORM / VDP / (LYROPT, NLDP / PHI, PERM, PAY,
        ' SWIT) or (NLAYER / one line a layer: i, PHIL, PERML, PAYL, SWIL) / CONCP, VISP, RF, DSPAF,
        ' RRF, VPMB, VIMAX / XKPL, XNPL / SWC, SORW, XKROE, XKRWE, XNO, XNW / DEPTH, APAT, RW, CP, QRES
        Dim fl As Double() = d.Rec(2), gor As Double = d.Rec(3)(2), vdp As Double = d.Rec(4)(0)
        Dim phi, pay, swi As Double, r As Integer
        If vdp <> -1 Then
            Dim lay As Double() = d.Rec(6)
            phi = lay(0) : pay = lay(2) : swi = lay(3) : r = 7
        Else
            Dim n As Integer = CInt(d.Rec(5)(0))
            For k As Integer = 1 To n
                Dim lay As Double() = d.Rec(5 + k)
                phi += lay(1) * lay(3) : pay += lay(3) : swi += lay(4) * lay(3)
            Next
            phi = phi / Pos(pay, 1) : swi = swi / Pos(pay, 1) : r = 6 + n : vdp = 0.5
        End If
        Dim poly As Double() = d.Rec(r), kr As Double() = d.Rec(r + 2), pat As Double() = d.Rec(r + 3)
        Dim vpmb As Double = Pos(poly(5), 0.3), rrf As Double = Pos(poly(4), 1), qres As Double = pat(4)
        Dim pv As Double = 7758 * Pos(pat(1), 20) * Pos(pay, 20) * Pos(phi, 0.2)
        qres = Pos(qres, pv / 3650)         ' none given: a tenth of the pore volume a year
        Dim life As Double = Math.Min(50, (1 + vpmb) * pv / (Pos(qres, pv / 3650) * 365))
        Dim soi As Double = 1 - If(swi > 0, swi, kr(0))
        ' Polymer improves the sweep of a varied reservoir: more so the more the water is slowed.
        Dim improve As Double = Math.Min(0.4, 0.1 * Math.Log(1 + rrf) + 0.3 * Math.Max(0, Math.Min(0.95, vdp)))
        Dim f As Forecast = Displacement(pat(1), pay, phi, soi, kr(1), fl(0), fl(1), qres, life, improve,
                                         0.8, gor, 350 * Math.Max(pat(3), 1) / 1000000.0)
        Using w As New StreamWriter("POLYOUT.DAT")
            w.WriteLine(" POLYMER FLOOD PREDICTIVE MODEL (STAND-IN)   " & d.Title)
            w.WriteLine(" PORE VOLUME, RB " & Fmt(f.PoreVolume, 14) & "   OIL IN PLACE, STB " & Fmt(f.OOIP, 14))
            Filler(w, 1, " PATTERN PRODUCTION REPORT")
            Filler(w, 6, " TIME  OIL  GAS  WATER  CUM.OIL  CUM.GAS  CUM.WATER  RECOVERY  WOR")
            For i As Integer = 0 To f.Count - 1
                w.WriteLine(Row(f.Years(i), f.OilRate(i), f.GasRate(i), f.WaterRate(i), f.CumOil(i), f.CumGas(i),
                                f.CumWater(i), f.Recovery(i), If(f.OilRate(i) > 0, f.WaterRate(i) / f.OilRate(i), 0)))
            Next
            w.WriteLine("1")
            Filler(w, 6, " PATTERN INJECTION REPORT")
            For i As Integer = 0 To f.Count - 1
                w.WriteLine(Row(i + 1, f.PVInj(i), If(i = 0, 0, qres), f.InjRate(i) * 1000, If(i = 0, 0, qres / Pos(pat(2), 0.5) / 100),
                                f.CumWater(i) + f.PVInj(i) * f.PoreVolume / 1000, f.CumInj(i)))
            Next
            w.WriteLine("1")
            If iecon = 1 Then
                Dim econ As New Economics(New EconInput(d, d.EconControl()), f, 1, 0.05)
                econ.WriteYearly(w, New String() {"year", "", "oil", "gas", "water", "inj", "", "", "", "",
                    "osold", "gsold", "oprice", "gprice", "osales", "gsales", "tsales", "roy", "netsales", "", "sevt", "foc",
                    "voc", "pur", "hc", "wwoc", "pwtc", "ovhd", "toc", "noi", "cnoi", "wc", "tc", "ic", "ccfbt", "", "", "",
                    "", "", "stit", "idep", "", "nti", "fit", "atcf", "ccfat"}, 40, 8)
                econ.WriteSummary(w, "0 PRODUCTION SUMMARY", New String() {"life", "cumoil", "cumgas", "cuminj", "oilperinj",
                    "netoil", "pvnetoil", "pvgross", "pvnet", "pvsevt", "pvfoc", "pvvoc", "pvpur", "pvhc", "pvwwoc", "pvpwtc",
                    "pvovhd", "pvtoc", "pvwc", "pvtc", "pvic", "pvcap", "zero", "pvexp", "zero", "dcpb", "dcfbt", "rate", "dcf90",
                    "dcf", "dcf10", "sd", "payout", "pi", "pe", "ppb", "eff", "ror"})
            End If
        End Using
    End Sub

End Module
