' Converts between bubble-point pressure and solution gas-oil ratio using a family of empirical
' correlations chosen by a name string. PbCalc computes the pressure from a gas-oil ratio, API
' gravity, gas gravity and reservoir temperature. GORCalc goes the other way, starting from a
' pressure. Most GORCalc branches are the algebraic inverse of the matching PbCalc branch and
' reuse its coefficients. For five labels, GORCalc instead bisects on repeated PbCalc calls, so
' each pair must change together. Both functions return Object, and a name that matches no case
' gives Nothing.
Partial Public Class frmPVT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every branch assigns Pb from the same four inputs, and (ResT + 460) turns a Fahrenheit
    ''' temperature into Rankine. If Correlation matches no case, Pb stays unassigned and the
    ''' function returns Nothing.
    ''' </summary>
    Function PbCalc(APIGravity As Double, GasGravity As Decimal, ResT As Double, GOR As Double, Correlation As String)

        Dim PseudoOilGravity As Decimal
        Dim Pb As Object
        Dim B As Double

        ' Oil specific gravity from API gravity: API 35 gives 141.5 / 166.5 ≈ 0.850. Only some
        ' branches use it.
        PseudoOilGravity = 141.5 / (APIGravity + 131.5)
        Select Case Correlation
            Case "Standing"
                ' Take GOR 500, gas gravity 0.75, ResT 200 and API 35. Then (500 / 0.75)^0.83 ≈
                ' 220.7 and 10^(0.182 − 0.4375) ≈ 0.555, so Pb ≈ 18 × 220.7 × 0.555 ≈ 2206.
                Pb = 18 * ((GOR / GasGravity) ^ 0.83) * 10 ^ (0.00091 * ResT - 0.0125 * APIGravity)
            Case "Lasater"
                Dim stemp, GOROil As Double
                ' The formula for stemp switches at API 40. For API 35 the linear form gives 630 −
                ' 350 = 280.
                If APIGravity > 40 Then
                    stemp = 73110 * APIGravity ^ (-1.562)
                Else
                    stemp = 630 - 10 * APIGravity
                End If
                GOROil = GOR / 379.3
                ' B is GOROil divided by itself plus a positive term, so for positive inputs it
                ' lies between 0 and 1 and rises with GOR. GORCalc reverses this step, which is
                ' why the constant 379.3 × 350 = 132755 appears there.
                B = GOROil / (GOROil + (350 * PseudoOilGravity) / stemp)
                ' The 0.6 threshold picks a power fit for high B and an exponential fit for low B.
                ' Both scale with absolute temperature divided by gas gravity.
                If B > 0.6 Then
                    Pb = (8.26 * B ^ 3.56 + 1.95) * (ResT + 460) / GasGravity
                Else
                    Pb = (0.679 * Math.Exp(2.786 * B) - 0.323) * (ResT + 460) / GasGravity
                End If
            Case "Vasquez-Beggs"
                Dim a, bExp, c As Decimal
                ' The coefficient sets split at API 30. GORCalc uses the same sets and threshold,
                ' so the two branches invert each other exactly.
                If APIGravity > 30 Then
                    a = 0.0178
                    bExp = 1.187
                    c = 23.931
                Else
                    a = 0.0362
                    bExp = 1.0937
                    c = 25.724
                End If
                ' Raising to 1 / bExp undoes the Pbub ^ b power used in GORCalc.
                Pb = (GOR / (a * GasGravity * Math.Exp((c * APIGravity) / (ResT + 460)))) ^ (1 / bExp)
            Case "Glaso"
                Dim PbStar As Object

                PbStar = (GOR / GasGravity) ^ 0.816 * ResT ^ 0.172 / APIGravity ^ 0.989
                ' This is quadratic in log10(PbStar) and peaks at log10(PbStar) = 1.7447 / (2 ×
                ' 0.30218) ≈ 2.89, that is PbStar ≈ 770 and Pb ≈ 19,300. Above that Pb falls as GOR
                ' rises, so the Glaso bisection cannot reach a larger Pbub and runs to its pass
                ' limit. Log10 also needs PbStar > 0.
                Pb = 10 ^ (1.7669 + 1.7447 * Math.Log10(PbStar) - 0.30218 * (Math.Log10(PbStar)) ^ 2)
            Case "Al-Marhoun"
                ' The GOR exponent 0.715082 is the reciprocal of the 1.39844 power GORCalc uses to
                ' invert this line, so change both together.
                Pb = 0.00538088 * GOR ^ 0.715082 * GasGravity ^ -1.87784 * PseudoOilGravity ^ 3.1437 * (ResT + 460) ^ 1.32657
            Case "McCain"
                Dim Rstemp As Double
                Rstemp = (GOR / GasGravity) ^ 0.83 * 10 ^ (0.00091 * ResT - 0.0125 * APIGravity)
                ' Rstemp below 1.4, which happens at small GOR, makes Pb negative.
                Pb = 18.2 * (Rstemp - 1.4)
            Case "Dokla-Osman"
                Pb = 8363.86 * GasGravity ^ -1.01049 * PseudoOilGravity ^ 0.107991 * (ResT + 460) ^ -0.952584 * GOR ^ 0.724047
            Case "Farshad"
                ' Subtracting 7.2818 can make Pb negative at small GOR. GORCalc adds it back
                ' before taking the 1 / 0.6343 power.
                Pb = 64.14 * ((GOR ^ 0.6343) * (GasGravity ^ -1.15036) * 10 ^ (0.000335 * ResT + -0.00797 * APIGravity) - 7.2818)
            Case "DeGhetto"
                ' Four API bands, split at 10, 22.3 and 31.1, each have their own form. The fixed
                ' exponents here are reciprocals of the Pbub powers in the matching GORCalc band,
                ' for example 0.89863 = 1 / 1.1128. The band edges must be identical in both
                ' functions.
                If APIGravity <= 10 Then
                    Pb = 10.7025 * ((GOR / GasGravity) ^ 0.8986340762041697) / (10 ^ (0.0169 * APIGravity + -0.00156 * ResT))
                ElseIf APIGravity <= 22.3 Then
                    Pb = ((56.434 * GOR) / (GasGravity * (10 ^ (10.9267 * APIGravity / (ResT + 460))))) ^ 0.829393713195654
                ElseIf APIGravity <= 31.1 Then
                    Pb = (GOR / (0.10084 * GasGravity ^ 0.2556 * 10 ^ (7.4576 * APIGravity / (ResT + 460)))) ^ 1.0133765707336846
                Else
                    Pb = (GOR / (0.01347 * GasGravity ^ 0.3873 * 10 ^ (12.753 * APIGravity / (ResT + 460)))) ^ 0.8536064874093043
                End If
            Case "Kartoatmodjo-Schmidt"
                ' The split is at API 30, and the exponents are 1 / 1.0014 and 1 / 1.0937,
                ' matching GORCalc's Pbub powers.
                If APIGravity <= 30 Then
                    Pb = (GOR / (0.05958 * (GasGravity ^ 0.7972) * 10 ^ (13.1405 * APIGravity / (ResT + 460)))) ^ 0.9986019572598361
                Else
                    Pb = ((GOR / (0.0315 * GasGravity ^ 0.7587 * 10 ^ (11.2895 * APIGravity / (ResT + 460)))) ^ 0.9143275121148396)
                End If
            Case "Almehaideb"
                Dim X As Double

                ' X grows with GOR × ResT, so Pb is not a single power of GOR. GORCalc handles
                ' this case by bisection rather than algebra.
                X = 1.122018 + 0.00000141 * ((GOR * ResT) / PseudoOilGravity ^ 2)
                ' The −620.592 intercept gives a negative Pb when GOR and temperature are small.
                Pb = -620.592 + 6.23087 * (((GOR * PseudoOilGravity) / (GasGravity * X ^ 1.38559))) + 2.89868 * ResT
            Case "Hanafy-Macary"
                Dim temp As Double

                temp = Math.Exp(0.00077 * ResT - 0.0097 * APIGravity - 0.4003 * GasGravity)
                ' Pb is positive only while GOR ^ 0.51 exceeds 4.7927, that is, above a GOR of
                ' about 21.6.
                Pb = 204.257 * temp * (GOR ^ 0.51 - 4.7927)
            Case "Petrosky"
                Dim temp As Double

                temp = 0.00004561 * ResT ^ 1.3911 - 0.0007916 * APIGravity ^ 1.541
                ' Pb is positive only when the bracketed term exceeds 12.34. GORCalc reverses this
                ' line by flipping the sign of temp and raising to 1.73184, which is 1 / 0.5774.
                Pb = 112.727 * ((GOR ^ 0.5774 / GasGravity ^ 0.8439 * 10 ^ temp) - 12.34)
            Case "Al-Shammasi"
                Pb = (PseudoOilGravity) ^ (5.527215) * Math.Exp(-1.841408 * (PseudoOilGravity * GasGravity)) * (GOR * (460 + ResT) * GasGravity) ^ (0.783716)
            Case "Dindoruk-Christman"
                ' Dim A(11) allocates indices 0 to 11. Only indices 1 to 11 are set, matching the
                ' coefficient numbering used below.
                Dim A(11) As Decimal, Vbob As Double
                A(1) = 0.000000000142828
                A(2) = 2.844591797
                A(3) = -0.000674896
                A(4) = 1.225226436
                A(5) = 0.033383304
                A(6) = -0.272945957
                A(7) = -0.084226069
                A(8) = 1.869979257
                A(9) = 1.221486524
                A(10) = 1.370508349
                A(11) = 0.011688308
                ' A(6) is negative, so the 2 × GOR ^ A(6) term falls as GOR grows. That shrinks
                ' the squared denominator and enlarges the magnitude of the exponent Vbob.
                Vbob = (A(1) * ResT ^ A(2) + A(3) * APIGravity ^ A(4)) / ((A(5) + 2 * GOR ^ A(6) / GasGravity ^ A(7)) ^ 2)
                Pb = A(8) * ((GOR ^ A(9)) / (GasGravity ^ A(10)) * (10 ^ Vbob) + A(11))
        End Select

        PbCalc = Pb
    End Function

    ''' <summary>
    ''' Given a bubble-point pressure Pbub, returns the gas-oil ratio that PbCalc would map to it
    ''' under the same correlation. An unmatched Correlation leaves the Object result as Nothing.
    ''' </summary>
    Function GORCalc(APIGravity As Double, GasGravity As Decimal, ResT As Double, Pbub As Double, Correlation As String)

        Dim PseudoOilGravity As Decimal
        Dim GOR, GORBack, TempGOR, Pbtemp, TempGOR2 As Double
        Dim schaltcntr As Integer

        PseudoOilGravity = 141.5 / (APIGravity + 131.5)
        Select Case Correlation
            Case "Standing"
                ' Closed-form inverse of the first PbCalc branch: Pbub 2206 with the inputs of
                ' that example returns about 500. The same expression seeds every bisection below.
                GORCalc = GasGravity * (Pbub / (18 * 10 ^ (0.00091 * ResT - 0.0125 * APIGravity))) ^ (1 / 0.83)
            Case "Lasater"
                Dim stemp, x As Double

                If APIGravity > 40 Then
                    stemp = 73110 * APIGravity ^ (-1.562)
                Else
                    stemp = 630 - 10 * APIGravity
                End If
                ' x plays the role of B in PbCalc. The 3.29 threshold on Pbub × gas gravity /
                ' absolute temperature chooses between the log fit and the power fit.
                If Pbub * GasGravity / (ResT + 460) < 3.29 Then
                    x = 0.359 * Math.Log(1.473 * Pbub * GasGravity / (ResT + 460) + 0.476)
                Else
                    x = (0.121 * Pbub * GasGravity / (ResT + 460) - 0.236) ^ 0.281
                End If
                ' Solve B = G / (G + 350 × PseudoOilGravity / stemp) for GOR, with G = GOR /
                ' 379.3. This gives 379.3 × 350 × PseudoOilGravity × B / (stemp × (1 − B)), hence
                ' 132755. If x reaches 1 or more, the result becomes infinite or negative.
                GORCalc = 132755 * PseudoOilGravity * x / (stemp * (1 - x))
            Case "Vasquez-Beggs"
                Dim a, b, c As Decimal
                If APIGravity > 30 Then
                    a = 0.0178
                    b = 1.187
                    c = 23.931
                Else
                    a = 0.0362
                    b = 1.0937
                    c = 25.724
                End If
                GORCalc = a * GasGravity * Pbub ^ b * Math.Exp((c * APIGravity) / (ResT + 460))
            Case "Glaso"
                ' The search starts from the closed-form seed and brackets it between one tenth
                ' and ten times that value. A root outside the bracket is never reached, and the
                ' loop then runs to its pass limit.
                TempGOR = GasGravity * (Pbub / (18 * 10 ^ (0.00091 * ResT - 0.0125 * APIGravity))) ^ (1 / 0.83)
                GOR = TempGOR
                TempGOR2 = TempGOR * 10
                GORBack = 0.1 * TempGOR
                schaltcntr = 0

                Do

                    ' The search assumes Pb rises with GOR. A Pb that is too high moves the upper
                    ' bound down to GOR; one that is too low moves the lower bound up.
                    Pbtemp = PbCalc(APIGravity, GasGravity, ResT, GOR, "Glaso")

                    If Pbtemp - Pbub > 0 Then
                        TempGOR2 = GOR
                        GOR = (GOR + GORBack) / 2
                    Else
                        GORBack = GOR
                        GOR = (GOR + TempGOR2) / 2
                    End If
                    schaltcntr = schaltcntr + 1
                    ' This caps the search at 2001 evaluations. The exit test checks only the
                    ' pressure error, so without the cap a bracket that cannot reach Pbub would
                    ' never stop.
                    If schaltcntr > 2000 Then Exit Do
                Loop Until Math.Abs(Pbtemp - Pbub) < 0.001
                ' GOR is moved to the next midpoint before the exit test. The returned value is
                ' therefore one halving step past the last point that was evaluated.
                GORCalc = GOR
            Case "Al-Marhoun"
                ' The power 1.39844 is 1 / 0.715082, the GOR exponent in PbCalc.
                GORCalc = (Pbub / (0.00538088 * GasGravity ^ -1.87784 * PseudoOilGravity ^ 3.1437 * (ResT + 460) ^ 1.32657)) ^ 1.3984410179531859
            Case "McCain"
                Dim Rstemp As Double

                ' Undoes PbCalc's 18.2 × (Rstemp − 1.4) step before reversing the power law.
                Rstemp = (Pbub / 18.2) + 1.4
                GORCalc = ((Rstemp) / 10 ^ (0.00091 * ResT - 0.0125 * APIGravity)) ^ (1 / 0.83) * GasGravity
            Case "Dokla-Osman"
                ' The power 1.38113 is 1 / 0.724047, the GOR exponent in PbCalc.
                GORCalc = (Pbub / (8363.86 * GasGravity ^ -1.01049 * PseudoOilGravity ^ 0.107991 * (ResT + 460) ^ -0.952584)) ^ 1.3811258108934916
            Case "Farshad"
                GORCalc = (((Pbub / 64.14) + 7.2818) / (GasGravity ^ -1.15036 * 10 ^ (0.000335 * ResT - 0.00797 * APIGravity))) ^ (1 / 0.6343)
            Case "DeGhetto"

                If APIGravity <= 10 Then
                    GORCalc = GasGravity * (Pbub / 10.7025 * 10 ^ (0.0169 * APIGravity - 0.00156 * ResT)) ^ 1.1128
                ElseIf APIGravity <= 22.3 Then
                    GORCalc = GasGravity * Pbub ^ 1.2057 / 56.434 * 10 ^ (10.9267 * APIGravity / (ResT + 460))
                ElseIf APIGravity <= 31.1 Then
                    GORCalc = 0.10084 * GasGravity ^ 0.2556 * Pbub ^ 0.9868 * 10 ^ (7.4576 * APIGravity / (ResT + 460))
                Else
                    GORCalc = 0.01347 * GasGravity ^ 0.3873 * Pbub ^ 1.1715 * 10 ^ (12.753 * APIGravity / (ResT + 460))
                End If
            Case "Kartoatmodjo-Schmidt"
                If APIGravity <= 30 Then
                    GORCalc = 0.05958 * GasGravity ^ 0.7972 * Pbub ^ 1.0014 * 10 ^ (13.1405 * APIGravity / (ResT + 460))
                Else
                    GORCalc = 0.0315 * GasGravity ^ 0.7587 * Pbub ^ 1.0937 * 10 ^ (11.2895 * APIGravity / (ResT + 460))
                End If
            Case "Almehaideb"
                TempGOR = GasGravity * (Pbub / (18 * 10 ^ (0.00091 * ResT - 0.0125 * APIGravity))) ^ (1 / 0.83)
                GOR = TempGOR
                ' Same bisection as the previous search, but the bracket is wider: one thousandth
                ' to one thousand times the seed.
                TempGOR2 = TempGOR * 1000
                GORBack = 0.001 * TempGOR
                schaltcntr = 0
                Do
                    Pbtemp = PbCalc(APIGravity, GasGravity, ResT, GOR, "Almehaideb")
                    If Pbtemp - Pbub > 0 Then
                        TempGOR2 = GOR
                        GOR = (GOR + GORBack) / 2
                    Else
                        GORBack = GOR
                        GOR = (GOR + TempGOR2) / 2
                    End If
                    schaltcntr = schaltcntr + 1
                    If schaltcntr > 2000 Then Exit Do
                Loop Until Math.Abs(Pbtemp - Pbub) < 0.001
                GORCalc = GOR
            Case "Hanafy-Macary"
                TempGOR = GasGravity * (Pbub / (18 * 10 ^ (0.00091 * ResT - 0.0125 * APIGravity))) ^ (1 / 0.83)
                GOR = TempGOR
                TempGOR2 = TempGOR * 1000
                GORBack = 0.001 * TempGOR
                schaltcntr = 0

                Do
                    ' In this branch, PbCalc returns a negative pressure below a GOR of about
                    ' 21.6. The search counts that as too low and raises the lower bound.
                    Pbtemp = PbCalc(APIGravity, GasGravity, ResT, GOR, "Hanafy-Macary")
                    If Pbtemp - Pbub > 0 Then
                        TempGOR2 = GOR
                        GOR = (GOR + GORBack) / 2
                    Else
                        GORBack = GOR
                        GOR = (GOR + TempGOR2) / 2
                    End If
                    schaltcntr = schaltcntr + 1
                    If schaltcntr > 2000 Then Exit Do
                Loop Until Math.Abs(Pbtemp - Pbub) < 0.001
                GORCalc = GOR
            Case "Petrosky"
                Dim temp As Double

                ' temp is the negative of PbCalc's exponent, so multiplying by 10 ^ temp removes
                ' the temperature and gravity factor.
                temp = 0.0007916 * APIGravity ^ 1.541 - 0.00004561 * ResT ^ 1.3911
                GORCalc = ((Pbub / 112.727 + 12.34) * GasGravity ^ 0.8439 * 10 ^ temp) ^ 1.73184
            Case "Al-Shammasi"
                ' Same seed, 1000-fold bracket, 0.001 tolerance and 2001-pass cap as the other
                ' bisections.
                TempGOR = GasGravity * (Pbub / (18 * 10 ^ (0.00091 * ResT - 0.0125 * APIGravity))) ^ (1 / 0.83)
                GOR = TempGOR
                TempGOR2 = TempGOR * 1000
                GORBack = 0.001 * TempGOR
                schaltcntr = 0
                Do
                    Pbtemp = PbCalc(APIGravity, GasGravity, ResT, GOR, "Al-Shammasi")
                    If Pbtemp - Pbub > 0 Then
                        TempGOR2 = GOR
                        GOR = (GOR + GORBack) / 2
                    Else

                        GORBack = GOR
                        GOR = (GOR + TempGOR2) / 2
                    End If
                    schaltcntr = schaltcntr + 1
                    If schaltcntr > 2000 Then Exit Do
                Loop Until Math.Abs(Pbtemp - Pbub) < 0.001
                GORCalc = GOR
            Case "Dindoruk-Christman"
                ' Identical search, with each pass calling the branch that uses the coefficient
                ' array A.
                TempGOR = GasGravity * (Pbub / (18 * 10 ^ (0.00091 * ResT - 0.0125 * APIGravity))) ^ (1 / 0.83)
                GOR = TempGOR
                TempGOR2 = TempGOR * 1000
                GORBack = 0.001 * TempGOR
                schaltcntr = 0
                Do
                    Pbtemp = PbCalc(APIGravity, GasGravity, ResT, GOR, "Dindoruk-Christman")
                    If Pbtemp - Pbub > 0 Then
                        TempGOR2 = GOR
                        GOR = (GOR + GORBack) / 2
                    Else
                        GORBack = GOR
                        GOR = (GOR + TempGOR2) / 2
                    End If
                    schaltcntr = schaltcntr + 1
                    If schaltcntr > 2000 Then Exit Do
                Loop Until Math.Abs(Pbtemp - Pbub) < 0.001
                GORCalc = GOR
        End Select

    End Function

End Class
