' Shared by the six simulator stand-ins under stubs/Simulators (CO2, CHEM, POLY, INSITU, STEAM,
' IDPM). The real simulators are outside Windows programs that EORgui starts and that this
' repository does not hold. These stand-ins read the input file the form writes (comma-separated
' records after a title line, closed by END), compute a pattern forecast from it and write the
' report in the layout the form's importer parses. The forecast is a simple displacement model
' written for this project: pore volume and oil in place from area, thickness, porosity and
' saturation; recovery that grows with the pore volumes injected towards a limit set by the
' process; and, when economics are asked for, yearly cash flows from the prices and costs given.
Imports System.Globalization
Imports System.IO
Imports System.Text

Public Module Simulator

    Public ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

    ''' <summary>The records of an input file, each split at its commas.</summary>
    Public Class Deck
        Public ReadOnly Lines As New List(Of String)

        Public Sub New(ByVal fileName As String)
            For Each l As String In File.ReadAllLines(fileName)
                Lines.Add(l.Trim())
            Next
        End Sub

        Public ReadOnly Property Title As String
            Get
                Return If(Lines.Count > 0, Lines(0), "")
            End Get
        End Property

        ''' <summary>The numbers of record i (0 is the title line); a word that is no number is 0.</summary>
        Public Function Rec(ByVal i As Integer) As Double()
            If i >= Lines.Count Then Return New Double(9) {}
            Dim parts() As String = Lines(i).Split(","c)
            Dim v(Math.Max(parts.Length, 10) - 1) As Double
            For k As Integer = 0 To parts.Length - 1
                Double.TryParse(parts(k).Trim(), NumberStyles.Float, Inv, v(k))
            Next
            Return v
        End Function

        ''' <summary>The economics control record: the one after the title's second appearance.</summary>
        Public Function EconControl() As Integer
            For k As Integer = 1 To Lines.Count - 1
                If Lines(k) = Title Then Return k + 1
            Next
            Return Lines.Count
        End Function

        ''' <summary>The index of the first END line at or after i, or -1.</summary>
        Public Function EndAfter(ByVal i As Integer) As Integer
            For k As Integer = i To Lines.Count - 1
                If Lines(k).ToUpperInvariant() = "END" Then Return k
            Next
            Return -1
        End Function
    End Class

    ''' <summary>A pattern forecast at fixed time steps.</summary>
    Public Class Forecast
        Public Years As New List(Of Double)       ' time, years
        Public PVInj As New List(Of Double)       ' pore volumes injected
        Public OilRate As New List(Of Double)     ' STB/D
        Public WaterRate As New List(Of Double)   ' STB/D
        Public GasRate As New List(Of Double)     ' Mscf/D
        Public InjRate As New List(Of Double)     ' injectant, its own unit per day
        Public CumOil As New List(Of Double)      ' MSTB
        Public CumWater As New List(Of Double)    ' MSTB
        Public CumGas As New List(Of Double)      ' MMscf
        Public CumInj As New List(Of Double)      ' thousands of the injectant unit
        Public Recovery As New List(Of Double)    ' fraction of oil in place
        Public OOIP As Double                     ' STB
        Public PoreVolume As Double               ' RB

        Public ReadOnly Property Count As Integer
            Get
                Return Years.Count
            End Get
        End Property

        ''' <summary>Volumes of each project year (1-based), in thousands: oil, water, gas, injectant.</summary>
        Public Function Yearly(ByVal which As String, ByVal nYears As Integer) As Double()
            Dim cum As List(Of Double) = If(which = "oil", CumOil, If(which = "water", CumWater, If(which = "gas", CumGas, CumInj)))
            Dim y(nYears) As Double
            For k As Integer = 1 To nYears
                y(k) = CumAt(cum, k) - CumAt(cum, k - 1)
            Next
            Return y
        End Function

        Private Function CumAt(ByVal cum As List(Of Double), ByVal t As Double) As Double
            If Count = 0 OrElse t <= 0 Then Return 0
            For i As Integer = 1 To Count - 1
                If Years(i) >= t Then
                    Dim f As Double = (t - Years(i - 1)) / (Years(i) - Years(i - 1))
                    Return cum(i - 1) + f * (cum(i) - cum(i - 1))
                End If
            Next
            Return cum(Count - 1)
        End Function
    End Class

    ''' <summary>
    ''' Forecasts one pattern. area in acres, thick in feet, poros and the saturations as
    ''' fractions, bo in RB/STB, injRate in RB/D of injected fluid, life in years. The oil that the
    ''' process can move is the waterflood share (soi - sor) plus eorShare of the residual oil; it
    ''' comes out as 1 - exp(-PV/tau) of the pore volumes injected.
    ''' </summary>
    Public Function Displacement(ByVal area As Double, ByVal thick As Double, ByVal poros As Double, ByVal soi As Double,
                                 ByVal sor As Double, ByVal bo As Double, ByVal bw As Double, ByVal injRate As Double,
                                 ByVal life As Double, ByVal eorShare As Double, ByVal tau As Double, ByVal gor As Double,
                                 ByVal injPerRB As Double) As Forecast
        Dim f As New Forecast
        area = Pos(area, 40) : thick = Pos(thick, 20) : poros = Pos(poros, 0.2) : bo = Pos(bo, 1.1) : bw = Pos(bw, 1)
        If soi <= 0 Or soi > 1 Then soi = 0.7
        If sor < 0 Or sor >= soi Then sor = 0.3 * soi
        injRate = Pos(injRate, 0.1 * 7758 * area * thick * poros / 365)
        life = Math.Min(Pos(life, 20), 50)
        f.PoreVolume = 7758 * area * thick * poros
        f.OOIP = f.PoreVolume * soi / bo
        Dim limit As Double = Math.Min(0.95, ((soi - sor) + eorShare * sor) / soi)
        Dim dt As Double = 0.25
        Dim n As Integer = CInt(Math.Ceiling(life / dt))
        Dim prevOil As Double = 0
        For i As Integer = 0 To n
            Dim t As Double = i * dt
            Dim pv As Double = injRate * 365 * t / f.PoreVolume
            Dim rec As Double = limit * (1 - Math.Exp(-pv / Pos(tau, 1)))
            Dim cumOil As Double = f.OOIP * rec                      ' STB
            Dim oil As Double = If(i = 0, 0, (cumOil - prevOil) / (dt * 365))
            Dim water As Double = If(i = 0, 0, Math.Max(0, injRate - oil * bo) / bw)
            f.Years.Add(t)
            f.PVInj.Add(pv)
            f.OilRate.Add(oil)
            f.WaterRate.Add(water)
            f.GasRate.Add(oil * gor / 1000)
            f.InjRate.Add(If(i = 0, 0, injRate * injPerRB))
            f.CumOil.Add(cumOil / 1000)
            f.CumWater.Add(If(i = 0, 0, f.CumWater(i - 1) + water * dt * 365 / 1000))
            f.CumGas.Add(cumOil * gor / 1000000.0)
            f.CumInj.Add(injRate * injPerRB * 365 * t / 1000)
            f.Recovery.Add(rec)
            prevOil = cumOil
        Next
        Return f
    End Function

    Public Function Pos(ByVal v As Double, ByVal fallback As Double) As Double
        Return If(v > 0 AndAlso Not Double.IsNaN(v) AndAlso Not Double.IsInfinity(v), v, fallback)
    End Function

    ''' <summary>A number in at most width characters, right-aligned, as the fixed-width tables want.</summary>
    Public Function Fmt(ByVal v As Double, ByVal width As Integer) As String
        For Each spec As String In New String() {"F2", "F1", "F0"}
            Dim s As String = v.ToString(spec, Inv)
            If s.Length < width Then Return s.PadLeft(width)
        Next
        Return v.ToString("0.0E+0", Inv).PadLeft(width)
    End Function

    ''' <summary>A free-format table row: the numbers separated by blanks.</summary>
    Public Function Row(ParamArray values() As Double) As String
        Dim sb As New StringBuilder(" ")
        For Each v As Double In values
            sb.Append(Fmt(v, 10))
        Next
        Return sb.ToString()
    End Function

    ''' <summary>Lines that the importers skip over.</summary>
    Public Sub Filler(ByVal w As TextWriter, ByVal count As Integer, ByVal text As String)
        For i As Integer = 1 To count
            w.WriteLine(If(i = 1, text, " " & New String("-"c, 60)))
        Next
    End Sub

    ' ---------------------------------------------------------------------------------------
    ' Economics
    ' ---------------------------------------------------------------------------------------

    ''' <summary>The economics records of an input file, found by their place around the record
    ''' that starts "0, 1991, 1993," (the start year) and the END that closes them.</summary>
    Public Class EconInput
        Public Years As Integer
        Public StartYear As Integer = 2000
        Public Patterns(50) As Double
        Public DiscountRate, Inflation, Royalty, Severance, FedTax, StateTax As Double
        Public OilPrice, GasPrice, InjPrice, FixedCost, OpCost, Transport, Tangible, Intangible As Double
        Public WorkoverCost, WaterCost As Double

        ''' <summary>A rate given either as a percentage or as a fraction, as a fraction.</summary>
        Private Shared Function Frac(ByVal v As Double) As Double
            Return If(v > 1, v / 100, v)
        End Function

        Public Sub New(ByVal d As Deck, ByVal controlRecord As Integer)
            Years = Math.Max(1, Math.Min(50, CInt(d.Rec(controlRecord)(0))))
            Dim nct As Boolean = d.Rec(controlRecord)(6) = 1, nci As Boolean = d.Rec(controlRecord)(7) = 1
            Dim yearRec As Integer = -1
            For k As Integer = controlRecord To d.Lines.Count - 1
                If d.Lines(k).Replace(" ", "").StartsWith("0,1991,1993,") Then yearRec = k : Exit For
            Next
            If yearRec < 0 Then Return
            StartYear = CInt(d.Rec(yearRec)(3))
            ' The rates record is the one before the start year in every form but INSITU, where
            ' it is the one before "0, 0, 0, 0" ... both are the last 8-value record before it.
            Dim rates As Double() = Nothing
            For k As Integer = yearRec - 1 To controlRecord Step -1
                Dim r As Double() = d.Rec(k)
                If d.Lines(k).Split(","c).Length = 8 Then rates = r : Exit For
            Next
            If rates IsNot Nothing Then
                DiscountRate = Frac(rates(0)) : Inflation = Frac(rates(1)) : Royalty = Frac(rates(2))
                Severance = Frac(rates(3)) : FedTax = Frac(rates(4)) : StateTax = Frac(rates(7))
            End If
            ' The patterns per year follow the escalation record: one line per started ten years.
            Dim k2 As Integer = yearRec + 1
            Do While k2 < d.Lines.Count AndAlso d.Lines(k2).Split(","c).Length <> 6 AndAlso d.Lines(k2).Split(","c).Length <> 8
                k2 += 1
            Loop
            ' Some forms write "0, 0, 0" between the escalations and the patterns.
            Do While k2 + 1 < d.Lines.Count AndAlso d.Lines(k2 + 1).Replace(" ", "") = "0,0,0"
                k2 += 1
            Loop
            Dim patLines As Integer = CInt(Math.Ceiling(Years / 10.0))
            Dim y As Integer = 1
            For k As Integer = k2 + 1 To k2 + patLines
                For Each v As Double In d.Rec(k)
                    If y <= 50 And y <= Years Then Patterns(y) = v
                    y += 1
                    If (y - 1) Mod 10 = 0 Then Exit For
                Next
            Next
            ' Then the price records (low, mid, high; the mid case is used) up to END, whose last
            ' records are the fixed and variable operating costs and the transport cost, and the
            ' tangible and intangible capital per pattern when their flags are set.
            Dim endRec As Integer = d.EndAfter(k2 + patLines + 1)
            Dim tail As New List(Of Double())
            For k As Integer = k2 + patLines + 1 To endRec - 1
                tail.Add(d.Rec(k))
            Next
            Dim last As Integer = tail.Count - 1
            If nci And last >= 0 Then Intangible = tail(last)(2) : last -= 1
            If nct And last >= 0 Then Tangible = tail(last)(2) : last -= 1
            If last >= 2 Then
                Transport = tail(last)(1) : OpCost = tail(last - 1)(1) : FixedCost = tail(last - 2)(1)
            End If
            If tail.Count > 0 Then OilPrice = tail(0)(1)
            If tail.Count > 1 And last - 2 > 1 Then GasPrice = tail(1)(1)
            If tail.Count > 2 And last - 2 > 2 Then InjPrice = tail(2)(1)
        End Sub
    End Class

    ''' <summary>Yearly cash flow of the project: each year's new patterns follow the pattern
    ''' forecast from their own start. Volumes in thousands, money in millions of dollars.</summary>
    Public Class Economics
        Public ReadOnly Series As New Dictionary(Of String, Double())
        Public ReadOnly Summary As New Dictionary(Of String, Double)
        Public ReadOnly N As Integer

        Public Function S(ByVal key As String) As Double()
            Return Series(key)
        End Function

        Public Sub New(ByVal e As EconInput, ByVal f As Forecast, ByVal injUnitPerMSTB As Double, ByVal handlingPerUnit As Double)
            N = e.Years
            Dim keys() As String = {"year", "oil", "gas", "water", "inj", "injprod", "osold", "gsold", "oprice", "gprice", "osales", "gsales",
                "tsales", "roy", "netsales", "sevt", "foc", "voc", "pur", "hc", "wwoc", "pwtc", "ovhd", "toc", "noi", "cnoi", "wc", "tc",
                "ic", "ccfbt", "stit", "idep", "nti", "fit", "atcf", "ccfat", "zero"}
            For Each k As String In keys
                Series(k) = New Double(N) {}
            Next
            Dim po As Double() = f.Yearly("oil", N), pw As Double() = f.Yearly("water", N), pg As Double() = f.Yearly("gas", N), pi As Double() = f.Yearly("inj", N)
            Dim active As Double = 0
            For y As Integer = 1 To N
                S("year")(y) = e.StartYear + y - 1
                active += e.Patterns(y)
                For k As Integer = 1 To y       ' patterns started in year k are in their year y-k+1
                    S("oil")(y) += e.Patterns(k) * po(y - k + 1)
                    S("water")(y) += e.Patterns(k) * pw(y - k + 1)
                    S("gas")(y) += e.Patterns(k) * pg(y - k + 1)
                    S("inj")(y) += e.Patterns(k) * pi(y - k + 1) * injUnitPerMSTB
                Next
                S("injprod")(y) = 0.3 * S("inj")(y)
                Dim esc As Double = Math.Pow(1 + e.Inflation, y - 1)
                S("oprice")(y) = e.OilPrice * esc
                S("gprice")(y) = e.GasPrice * esc
                S("osold")(y) = S("oil")(y) * (1 - e.Royalty)
                S("gsold")(y) = S("gas")(y) * (1 - e.Royalty)
                S("osales")(y) = S("oil")(y) * S("oprice")(y) / 1000
                S("gsales")(y) = S("gas")(y) * S("gprice")(y) / 1000
                S("tsales")(y) = S("osales")(y) + S("gsales")(y)
                S("roy")(y) = S("tsales")(y) * e.Royalty
                S("netsales")(y) = S("tsales")(y) - S("roy")(y)
                S("sevt")(y) = S("netsales")(y) * e.Severance
                S("foc")(y) = active * e.FixedCost * esc / 1000000.0
                S("voc")(y) = S("oil")(y) * (e.OpCost + e.Transport) * esc / 1000
                S("pur")(y) = S("inj")(y) * e.InjPrice * esc / 1000
                S("hc")(y) = S("inj")(y) * handlingPerUnit * esc / 1000
                S("wwoc")(y) = active * e.WorkoverCost / 1000000.0
                S("pwtc")(y) = S("water")(y) * e.WaterCost / 1000
                S("ovhd")(y) = 0.1 * (S("foc")(y) + S("voc")(y))
                S("toc")(y) = S("sevt")(y) + S("foc")(y) + S("voc")(y) + S("pur")(y) + S("hc")(y) + S("wwoc")(y) + S("pwtc")(y) + S("ovhd")(y)
                S("noi")(y) = S("netsales")(y) - S("toc")(y)
                S("cnoi")(y) = S("cnoi")(y - 1) + S("noi")(y)
                S("tc")(y) = e.Patterns(y) * e.Tangible / 1000000.0
                S("ic")(y) = e.Patterns(y) * e.Intangible / 1000000.0
                S("ccfbt")(y) = S("ccfbt")(y - 1) + S("noi")(y) - S("tc")(y) - S("ic")(y)
                S("idep")(y) = S("ic")(y) + (S("tc")(1) + S("tc")(y)) / 7
                S("stit")(y) = Math.Max(0, S("noi")(y) - S("idep")(y)) * e.StateTax
                S("nti")(y) = S("noi")(y) - S("idep")(y) - S("stit")(y)
                S("fit")(y) = Math.Max(0, S("nti")(y)) * e.FedTax
                S("atcf")(y) = S("noi")(y) - S("tc")(y) - S("ic")(y) - S("stit")(y) - S("fit")(y)
                S("ccfat")(y) = S("ccfat")(y - 1) + S("atcf")(y)
            Next
            Dim r As Double = e.DiscountRate
            Dim pv = Function(key As String) As Double
                         Dim sum As Double = 0
                         For y As Integer = 1 To N
                             sum += S(key)(y) / Math.Pow(1 + r, y - 0.5)
                         Next
                         Return sum
                     End Function
            Dim total = Function(key As String) As Double
                            Dim sum As Double = 0
                            For y As Integer = 1 To N
                                sum += S(key)(y)
                            Next
                            Return sum
                        End Function
            Dim life As Integer = N
            Do While life > 1 AndAlso S("atcf")(life) <= 0
                life -= 1
            Loop
            Dim payout As Double = N
            For y As Integer = 1 To N
                If S("ccfat")(y) >= 0 Then payout = y : Exit For
            Next
            Dim dcf As Double = pv("atcf"), cap As Double = pv("tc") + pv("ic"), exps As Double = pv("toc") + cap
            Summary("life") = life
            Summary("cumoil") = total("oil")
            Summary("cumgas") = total("gas")
            Summary("cuminj") = total("inj")
            Summary("cuminjprod") = total("injprod")
            Summary("injratio") = If(total("oil") > 0, total("inj") / total("oil"), 0)
            Summary("netratio") = If(total("osold") > 0, (total("inj") - total("injprod")) / total("osold"), 0)
            Summary("oilperinj") = If(total("inj") > 0, total("oil") / total("inj"), 0)
            Summary("netoil") = total("osold")
            Summary("pvnetoil") = pv("osold")
            Summary("pvgross") = pv("tsales")
            Summary("pvnet") = pv("netsales")
            For Each k As String In New String() {"sevt", "foc", "voc", "pur", "hc", "wwoc", "pwtc", "ovhd", "toc", "wc", "tc", "ic"}
                Summary("pv" & k) = pv(k)
            Next
            Summary("pvcap") = cap
            Summary("zero") = 0
            Summary("pvexp") = exps
            Summary("dcpb") = If(pv("osold") > 0, exps * 1000 / pv("osold"), 0)
            Summary("dcfbt") = pv("noi") - cap
            Summary("rate") = 100 * r
            Summary("dcf") = dcf
            Summary("dcf90") = dcf - 1.2816 * 0.15 * Math.Abs(dcf)
            Summary("dcf10") = dcf + 1.2816 * 0.15 * Math.Abs(dcf)
            Summary("sd") = 0.15 * Math.Abs(dcf)
            Summary("payout") = payout
            Summary("pi") = If(cap > 0, dcf / cap, 0)
            Summary("pe") = If(exps > 0, dcf / exps, 0)
            Summary("ppb") = If(pv("osold") > 0, dcf * 1000 / pv("osold"), 0)
            Summary("eff") = If(cap > 0, (dcf + cap) / cap, 0)
            Summary("oilprice") = e.OilPrice
            ' Up to the economic life: the losing years after it would give the rate a second root.
            Summary("ror") = 100 * RateOfReturn(S("atcf"), life)
        End Sub

        ''' <summary>The discount rate at which the after-tax cash flows sum to zero, by bisection.</summary>
        Private Shared Function RateOfReturn(ByVal cf() As Double, ByVal n As Integer) As Double
            Dim npv = Function(rate As Double) As Double
                          Dim sum As Double = 0
                          For y As Integer = 1 To n
                              sum += cf(y) / Math.Pow(1 + rate, y - 0.5)
                          Next
                          Return sum
                      End Function
            Dim lo As Double = -0.9, hi As Double = 10
            If npv(lo) * npv(hi) > 0 Then Return 0
            For i As Integer = 1 To 100
                Dim m As Double = (lo + hi) / 2
                If npv(lo) * npv(m) <= 0 Then hi = m Else lo = m
            Next
            Return (lo + hi) / 2
        End Function

        ''' <summary>
        ''' Writes the yearly table after "0UNDISCOUNTED MEAN VALUES": pages of up to ten years,
        ''' one line per row of rowKeys (a key of Series, or "" for a row the form does not
        ''' read), each a label of labelWidth characters from column 2 and then numWidth-wide
        ''' numbers, and the closing line "1".
        ''' </summary>
        Public Sub WriteYearly(ByVal w As TextWriter, ByVal rowKeys() As String, ByVal labelWidth As Integer, ByVal numWidth As Integer)
            w.WriteLine("0UNDISCOUNTED MEAN VALUES")
            w.WriteLine("  (VOLUMES IN THOUSANDS, MONEY IN MILLIONS OF DOLLARS)")
            For first As Integer = 1 To N Step 10
                Dim last As Integer = Math.Min(N, first + 9)
                For r As Integer = 0 To rowKeys.Length - 1
                    Dim key As String = If(rowKeys(r) = "", "zero", rowKeys(r))
                    Dim label As String = (If(rowKeys(r) = "", "ROW " & (r + 1), key.ToUpperInvariant() & " ROW " & (r + 1))).PadRight(labelWidth).Substring(0, labelWidth)
                    Dim sb As New StringBuilder("  " & label)
                    For y As Integer = first To last
                        sb.Append(If(key = "year", S(key)(y).ToString("F0", Inv).PadLeft(numWidth), Fmt(S(key)(y), numWidth)))
                    Next
                    w.WriteLine(sb.ToString())
                Next
            Next
            w.WriteLine("1")
        End Sub

        ''' <summary>Writes the summary after its heading: one line a value, label from column 4,
        ''' value from column 45, and the closing line "1".</summary>
        Public Sub WriteSummary(ByVal w As TextWriter, ByVal heading As String, ByVal keys() As String)
            w.WriteLine(heading)
            For Each k As String In keys
                w.WriteLine("    " & ("VALUE OF " & k.ToUpperInvariant()).PadRight(41) & (" " & Fmt(Summary(k), 9).Trim()).PadRight(12))
            Next
            w.WriteLine("1")
        End Sub
    End Class

End Module
