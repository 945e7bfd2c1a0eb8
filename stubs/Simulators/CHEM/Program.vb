' Stand-in for CHEM.EXE, the chemical (surfactant/polymer) flood simulator that
' frmChemicalFlood runs (see ../Common/Simulator.vb). Reads CHEMIN.DAT as
' frmChemicalFlood.GoFortran writes it and writes CHEMOUT.DAT in the layout of
' frmChemicalFlood.ImportOutput and ImportOutput_Economics.
Module Program

    Sub Main()
        Dim d As New Deck("CHEMIN.DAT")
        Dim iecon As Integer = CInt(d.Rec(1)(0))
        ' BOI, BOF, BW, VISO, VISW, API, SGG / POROS, PERM, THICK, VDP, DSIN, WCLAY, XKVKH /
        ' RHOR, RHOS, CS, VPSDS, EDIN / SWCN, SORW, XKROE, XKRWE, XNO, XNW / DEPTH, AREA, QSS, CP, VPMB
        Dim rs As Double = d.Rec(3)(4), fl As Double() = d.Rec(4), rock As Double() = d.Rec(5)
        Dim slug As Double() = d.Rec(6), kr As Double() = d.Rec(7), pat As Double() = d.Rec(8)
        Dim vdp As Double = Math.Min(0.95, Math.Max(0, rock(3)))
        Dim cs As Double = slug(2), vpsds As Double = Pos(slug(3), 0.1), edin As Double = slug(4)
        If vpsds > 1 Then vpsds = vpsds / 100         ' given in percent of the pore volume
        Dim qss As Double = pat(2), cp As Double = pat(3), vpmb As Double = Pos(pat(4), 0.5)
        Dim pv As Double = 7758 * Pos(pat(1), 40) * Pos(rock(2), 20) * Pos(rock(0), 0.2)
        Dim life As Double = Math.Min(50, (1 + vpsds + vpmb) * pv / (Pos(qss, pv / 3650) * 365))
        ' The residual oil the slug can move: the displacement efficiency given, or one that
        ' grows with the surfactant concentration; less as the permeability varies.
        Dim eff As Double = If(edin > 0, edin, Math.Min(0.8, 10 * cs))
        ' Surfactant, lb per barrel injected over the life: about 350 lb of solution a barrel of
        ' slug, and the slug is the share vpsds of all that is injected.
        Dim f As Forecast = Displacement(pat(1), rock(2), rock(0), 1 - kr(0), kr(1), fl(0), fl(2), qss, life,
                                         eff * (1 - vdp), 0.6 + vdp, rs, 350 * Math.Max(cs, 0.001) * vpsds / (1 + vpsds + vpmb))
        Using w As New StreamWriter("CHEMOUT.DAT")
            w.WriteLine(" CHEMICAL FLOOD PREDICTIVE MODEL (STAND-IN)   " & d.Title)
            w.WriteLine(" PORE VOLUME, RB " & Fmt(f.PoreVolume, 14) & "   OIL IN PLACE, STB " & Fmt(f.OOIP, 14))
            Filler(w, 1, " PATTERN PRODUCTION REPORT")
            Filler(w, 5, " STEP  TIME  OIL  GAS  WATER  CUM.OIL  CUM.GAS  CUM.WATER  CUM.SURF  CUM.POLY")
            Dim cumPoly As Double = 0
            For i As Integer = 0 To f.Count - 1
                Dim surfEnd As Boolean = f.PVInj(i) > vpsds
                cumPoly += If(i = 0 Or Not surfEnd, 0, qss * 0.25 * 365 / 1000)
                w.WriteLine(Row(i + 1, f.Years(i), f.OilRate(i), f.GasRate(i), f.WaterRate(i), f.CumOil(i), f.CumGas(i),
                                f.CumWater(i), Math.Min(f.PVInj(i), vpsds) * f.PoreVolume / 1000, cumPoly))
            Next
            w.WriteLine("1")
            w.WriteLine(" END OF PATTERN PRODUCTION REPORT")
            If iecon = 1 Then
                Dim econ As New Economics(New EconInput(d, d.EconControl()), f, 1, 0.05)
                econ.WriteYearly(w, New String() {"year", "", "oil", "gas", "water", "inj", "injprod", "", "", "", "",
                    "osold", "gsold", "oprice", "gprice", "osales", "gsales", "tsales", "roy", "netsales", "", "sevt", "foc",
                    "voc", "pur", "hc", "wwoc", "pwtc", "ovhd", "toc", "noi", "cnoi", "wc", "tc", "ic", "ccfbt", "", "", "",
                    "", "", "", "stit", "idep", "", "nti", "fit", "atcf", "ccfat"}, 40, 8)
                econ.WriteSummary(w, " PRODUCTION SUMMARY", Summary38)
            End If
        End Using
    End Sub

    ReadOnly Summary38() As String = {"life", "cumoil", "cumgas", "cuminj", "oilperinj", "netoil", "pvnetoil", "pvgross",
        "pvnet", "pvsevt", "pvfoc", "pvvoc", "pvpur", "pvhc", "pvwwoc", "pvpwtc", "pvovhd", "pvtoc", "pvwc", "pvtc", "pvic",
        "pvcap", "zero", "pvexp", "zero", "dcpb", "dcfbt", "rate", "dcf90", "dcf", "dcf10", "sd", "payout", "pi", "pe", "ppb",
        "eff", "ror"}

End Module
