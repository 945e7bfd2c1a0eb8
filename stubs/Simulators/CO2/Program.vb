' Stand-in for CO2.EXE, the CO2 miscible flood simulator that frmCO2Flood runs (see
' ../Common/Simulator.vb). Reads CO2IN.DAT as frmCO2Flood.GoFortran writes it and writes
' CO2OUT.DAT in the layout of frmCO2Flood.ImportOutput and ImportOutput_Economics.
Module Program

    Sub Main()
        Dim d As New Deck("CO2IN.DAT")
        Dim ctl As Double() = d.Rec(1), res As Double() = d.Rec(2), fl As Double() = d.Rec(3)
        Dim flood As Double() = d.Rec(4), het As Double() = d.Rec(5), kr As Double() = d.Rec(6)
        Dim ires As Integer = CInt(ctl(0)), iecon As Integer = CInt(ctl(3))
        ' PRES, TRES, POROS, THICK, AREA, PERM, DEPTH / XKVH, SALN, BO, RS, BW, BCO2, API, SGG /
        ' FOINIT, DELTR, DELC3, QRES, WAG, HPVWSI, PVMAX / VWAT, VOIL, VISC, VDP, YK, VDPL, LAYERS /
        ' XNO, XNW, XKROE, XKRWE, SWCN, SORW
        Dim poros As Double = res(2), thick As Double = res(3), area As Double = res(4)
        Dim bo As Double = fl(2), rs As Double = fl(3), bw As Double = fl(4), bco2 As Double = Pos(fl(5), 0.5)
        Dim qres As Double = flood(3), wag As Double = Math.Max(0, flood(4)), pvmax As Double = Pos(flood(6), 1.5)
        Dim vdp As Double = Math.Min(0.95, Math.Max(0, het(3)))
        Dim swc As Double = kr(4), sor As Double = kr(5)
        Dim pv As Double = 7758 * Pos(area, 40) * Pos(thick, 20) * Pos(poros, 0.2)
        Dim life As Double = Math.Min(50, pvmax * pv / (Pos(qres, pv / 3650) * 365))
        ' A third of the residual oil is swept by miscible CO2 in a uniform layer, less as the
        ' permeability varies; the CO2 share of each injected barrel follows the WAG ratio.
        Dim f As Forecast = Displacement(area, thick, poros, 1 - swc, sor, bo, bw, qres, life,
                                         0.6 * (1 - vdp), 0.5 + vdp, rs, 1 / (1 + wag) / bco2)
        Using w As New StreamWriter("CO2OUT.DAT")
            w.WriteLine(" CO2 MISCIBLE FLOOD PREDICTIVE MODEL (STAND-IN)   " & d.Title)
            w.WriteLine(" PORE VOLUME, RB " & Fmt(f.PoreVolume, 14) & "   OIL IN PLACE, STB " & Fmt(f.OOIP, 14))
            Dim cumWI As Double = 0
            If ires = 1 Then
                Filler(w, 1, " 1D SUMMARY")
                Filler(w, 18, " TIME   DIM.TIME   HCPV CO2   HCPV WATER   RATES AND CUMULATIVES")
                For i As Integer = 0 To f.Count - 1
                    cumWI = f.CumInj(i) * wag * bco2
                    w.WriteLine(Row(f.Years(i), f.PVInj(i), f.PVInj(i) / (1 + wag), f.PVInj(i) * wag / (1 + wag), f.OilRate(i),
                                    f.InjRate(i) * 0.3, f.WaterRate(i), f.CumOil(i), f.CumInj(i) * 0.3 / 1000, f.CumWater(i),
                                    cumWI, f.CumInj(i) / 1000, f.Recovery(i)))
                Next
                w.WriteLine("1")
            Else
                Filler(w, 1, " " & ires & "D PATTERN PRODUCTION SUMMARY ALL LAYERS")
                Filler(w, 23, " TIME  DIM.TIME  OIL  WATER  GAS  CO2 RATES  CUMULATIVES  WOR  GOR  RECOVERY")
                For i As Integer = 0 To f.Count - 1
                    Dim co2 As Double = f.InjRate(i) * 0.3
                    w.WriteLine(Row(f.Years(i), f.PVInj(i), f.OilRate(i), f.WaterRate(i), f.GasRate(i), co2,
                                    f.CumOil(i), f.CumWater(i), f.CumGas(i), f.CumInj(i) * 0.3 / 1000,
                                    If(f.OilRate(i) > 0, f.WaterRate(i) / f.OilRate(i), 0),
                                    If(f.OilRate(i) > 0, 1000 * (f.GasRate(i) + co2) / f.OilRate(i), 0),
                                    f.Recovery(i), f.Recovery(i) * (1 - swc)))
                Next
                w.WriteLine("1")
                Filler(w, 7, " PATTERN INJECTION SUMMARY ALL LAYERS")
                For i As Integer = 0 To f.Count - 1
                    Dim wi As Double = If(i = 0, 0, qres * wag / (1 + wag) / Pos(bw, 1))
                    cumWI += wi * 0.25 * 365 / 1000
                    w.WriteLine(Row(i, f.Years(i), wi, f.InjRate(i), f.PVInj(i) * wag / (1 + wag), f.PVInj(i) / (1 + wag),
                                    f.PVInj(i), wag, cumWI, f.CumInj(i) / 1000))
                Next
                w.WriteLine("1")
            End If
            If iecon = 1 Then
                Dim ctlRec As Integer = d.EconControl()
                Dim econ As New Economics(New EconInput(d, ctlRec), f, 1, 0.25)
                econ.WriteYearly(w, New String() {"year", "oil", "gas", "water", "injprod", "inj", "", "", "", "",
                    "osold", "gsold", "oprice", "gprice", "osales", "gsales", "tsales", "roy", "netsales", "sevt", "foc", "voc",
                    "pur", "hc", "wwoc", "pwtc", "ovhd", "toc", "noi", "cnoi", "wc", "tc", "ic", "ccfbt", "", "", "", "",
                    "stit", "idep", "nti", "", "fit", "atcf", "ccfat"}, 37, 9)
                econ.WriteSummary(w, "0 PRODUCTION SUMMARY", New String() {"life", "cumoil", "cumgas", "cuminj", "cuminjprod",
                    "injratio", "netratio", "netoil", "pvnetoil", "pvgross", "pvnet", "pvsevt", "pvfoc", "pvvoc", "pvpur", "pvhc",
                    "pvwwoc", "pvpwtc", "pvovhd", "pvtoc", "pvwc", "pvtc", "pvic", "pvcap", "zero", "pvexp", "zero", "dcpb",
                    "dcfbt", "rate", "dcf90", "dcf", "dcf10", "sd", "payout", "pi", "pe", "ppb", "eff", "oilprice", "ror"})
            End If
        End Using
    End Sub

End Module
