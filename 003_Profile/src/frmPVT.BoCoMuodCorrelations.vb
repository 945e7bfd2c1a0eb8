' Evaluates empirical correlations chosen by name: BoCalc returns a Bo value, CoCalc a Co value
' and MuodCalc a Muod value, each by testing the Correlation string against a fixed chain of
' literal names. BoCalc is the only caller of CoCalc here. When ResP is above a nonzero Pbub,
' BoCalc first computes Bo at the bubble point with the chosen formula, then asks CoCalc for Co
' and shrinks that value exponentially with the pressure excess. The three functions share no
' state, and each converts APIGravity to a specific gravity locally where it needs one.
Option Strict Off
Option Explicit On 
Imports System.Math
Imports C1.C1Excel
Imports alglibnet2

Partial Public Class frmPVT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every branch yields Bo at the bubble point from GOR, the gravities and ResT; ResP and Pbub
    ''' only matter for the correction after the chain. A name that matches no branch leaves oBo
    ''' unset.
    ''' </summary>
    Function BoCalc(ByVal APIGravity As Double, ByVal GasGravity As Decimal, ByVal ResP As Double, ByVal ResT As Double, ByVal Pbub As Double, ByVal GOR As Double, ByVal Correlation As String)
        'declare variables
        Dim Dens, Dens2, Z As Double
        ' Standard API-to-specific-gravity conversion: API 35 gives 141.5 / 166.5, about 0.850.
        ' The Double result is stored as Decimal through an implicit conversion under Option
        ' Strict Off.
        Dim GR As Decimal = 141.5 / (APIGravity + 131.5)
        Dim iBo50, iBo75, iMBeta, BoCo(14) As Decimal
        Dim iRho, iM, [iN] As Double
        Dim oBo
        Dim BoBub As Double
        Dim CoP As Decimal
        ' True only when both pressures are nonzero and ResP exceeds Pbub, as with ResP 3000 and
        ' Pbub 2000; ResP equal to Pbub, or a zero Pbub, keeps the bubble-point value.
        Dim UCoP As Boolean = ResP <> 0 And Pbub <> 0 And ResP > Pbub
        Dim UseCoP As Boolean
        If UCoP = True Then
            UseCoP = True
        Else
            UseCoP = False
        End If
        'calculate Bo at specified pressure           
        If Correlation = "Standing" Then
            oBo = 0.972 + 0.000147 * ((GOR * ((GasGravity / GR) ^ 0.5) + 1.25 * ResT) ^ 1.175)
        ElseIf Correlation = "Vasquez-Beggs" Then
            ' The test is strict, so APIGravity of exactly 30 takes the second coefficient set.
            If APIGravity > 30 Then
                iBo50 = 4.67 * (10 ^ -4)
                iBo75 = 1.1 * (10 ^ -5)
                iMBeta = 1.337 * (10 ^ -9)
            Else
                iBo50 = 4.677 * (10 ^ -4)
                iBo75 = 1.751 * (10 ^ -5)
                iMBeta = -1.811 * (10 ^ -8)
            End If
            ' Worked case: API 35, GasGravity 0.8, GOR 500 and ResT 200 give 1 + 0.2335 + 0.0674 +
            ' 0.0041, about 1.305.
            oBo = 1 + iBo50 * GOR + iBo75 * (ResT - 60) * (APIGravity / GasGravity) + iMBeta * GOR * (ResT - 60) * (APIGravity / GasGravity)
        ElseIf Correlation = "Glaso" Then
            iRho = (GOR * (GasGravity / GR) ^ 0.526) + 0.968 * ResT
            oBo = 10 ^ (-6.58511 + 2.91329 * LOG10(iRho) - 0.27683 * (LOG10(iRho)) ^ 2) + 1
        ElseIf Correlation = "Al-Marhoun" Then
            iM = (GOR ^ 0.74239) * GasGravity ^ 0.323294 * GR ^ (-1.20204)
            oBo = 0.94581 + 0.000862963 * (ResT - 60) + 0.00182594 * iM + 0.00000318099 * iM ^ 2
        ElseIf Correlation = "McCain" Then
            [iN] = GOR * (GasGravity / GR) ^ 0.5 + 1.25 * ResT
            oBo = 0.9759 + 0.00012 * [iN] ^ 1.2
        ElseIf Correlation = "Dokla-Osman" Then
            iM = GOR ^ 0.773572 * GasGravity ^ 0.40402 * GR ^ (-0.882605)
            ' ResT + 460 turns a Fahrenheit temperature into Rankine, whereas the other branches
            ' use ResT directly or as ResT - 60.
            oBo = 0.0431935 + 0.00156667 * (ResT + 460) + 0.00139775 * iM + 0.00000380525 * iM ^ 2
        ElseIf Correlation = "Farshad" Then
            oBo = 1 + 0.00003 * GOR ^ 1.3267 + (0.000292 + 0.0000459 * GOR ^ 0.4595) * (ResT - 60) ^ 0.5657 * APIGravity ^ 0.72 * GasGravity ^ (-0.215)
        ElseIf Correlation = "DeGhetto" Then
            ' Uses the same API threshold, coefficients and formula as the Vasquez-Beggs branch,
            ' so both names give the same bubble-point Bo.
            If APIGravity > 30 Then
                iBo50 = 4.67 * (10 ^ -4)
                iBo75 = 1.1 * (10 ^ -5)
                iMBeta = 1.337 * (10 ^ -9)
            Else
                iBo50 = 4.677 * (10 ^ -4)
                iBo75 = 1.751 * (10 ^ -5)
                iMBeta = -1.811 * (10 ^ -8)
            End If
            oBo = 1 + iBo50 * GOR + iBo75 * (ResT - 60) * (APIGravity / GasGravity) + iMBeta * GOR * (ResT - 60) * (APIGravity / GasGravity)
        ElseIf Correlation = "Kartoatmodjo-Schmidt" Then
            iRho = (GOR ^ 0.755) * GasGravity ^ 0.25 * GR ^ (-1.5) + 0.45 * ResT
            oBo = 0.98496 + 0.0001 * (iRho ^ 1.5)
        ElseIf Correlation = "Almehaideb" Then
            oBo = 1.122018 + 0.00000141 * (GOR * ResT / GR ^ 2)
        ElseIf Correlation = "Hanafy-Macary" Then
            Dim ExpTerm As Double
            ' GR and GasGravity are Decimal and Exp takes Double, so their quotient is converted
            ' first.
            ExpTerm = Exp(0.0004 * GOR + 0.0006 * CDbl(GR / GasGravity))
            oBo = ExpTerm * (1.0031 + 0.0008 * ResT)
        ElseIf Correlation = "Petrosky" Then
            oBo = 1.0113 + 0.0000720046 * (((GOR ^ 0.3738) * (GasGravity ^ 0.2914 / GR ^ 0.6265) + 0.24626 * (ResT ^ 0.5371)) ^ 3.0936)
        ElseIf Correlation = "Al-Shammasi" Then
            oBo = 1 + 0.000000553 * (GOR * (ResT - 60)) + 0.000181 * (GOR / GR) + 0.000449 * ((ResT - 60) / GR) + 0.000206 * ((GOR * GasGravity) / GR)
        ElseIf Correlation = "Dindoruk-Christman" Then
            ' Index 0 of BoCo is never read; the coefficients sit at 1 through 14 so the formula
            ' can refer to them by position.
            BoCo(1) = 2.510755
            BoCo(2) = -4.852538
            BoCo(3) = 11.835
            BoCo(4) = 136542.8
            BoCo(5) = 2.25288
            BoCo(6) = 10.0719
            BoCo(7) = 0.4450849
            BoCo(8) = 5.352624
            BoCo(9) = -0.6309052
            BoCo(10) = 0.9000749
            BoCo(11) = 0.9871766
            BoCo(12) = 0.0007865146
            BoCo(13) = 0.000002689173
            BoCo(14) = 0.00001100001
            Dens = (GOR ^ BoCo(1) * GasGravity ^ BoCo(2) / GR ^ BoCo(3) + BoCo(4) * (ResT - 60) ^ BoCo(5) + BoCo(6) * GOR) ^ BoCo(7)
            Dens2 = (BoCo(8) + 2 * GOR ^ BoCo(9) / GasGravity ^ BoCo(10) * (ResT - 60)) ^ 2
            ' Z is the ratio of the two intermediate terms; Bo is then a quadratic in Z plus a
            ' temperature-gravity term.
            Z = Dens / Dens2
            oBo = BoCo(11) + BoCo(12) * Z + BoCo(13) * Z ^ 2 + BoCo(14) * (ResT - 60) * APIGravity / GasGravity
        End If
        'Calculate Bo at specified pressure (pressure > bubble-point pressure)
        If UseCoP = True Then
            BoBub = oBo
            ' The listed names pass themselves to CoCalc, and every other name uses the
            ' Vasquez-Beggs Co. A name CoCalc has no branch for comes back as 0, which makes the
            ' exponential factor below exactly 1.
            If Correlation = "Kartoatmodjo-Schmidt" Then
                CoP = CoCalc(APIGravity, GasGravity, ResP, ResT, GOR, "Kartoatmodjo-Schmidt")
            ElseIf Correlation = "Petrosky" Then
                CoP = CoCalc(APIGravity, GasGravity, ResP, ResT, GOR, "Petrosky")
            ElseIf Correlation = "Elsharkawy" Then
                CoP = CoCalc(APIGravity, GasGravity, ResP, ResT, GOR, "Elsharkawy")
            ElseIf Correlation = "Farshad" Then
                CoP = CoCalc(APIGravity, GasGravity, ResP, ResT, GOR, "Farshad")
            ElseIf Correlation = "DeGhetto" Then
                CoP = CoCalc(APIGravity, GasGravity, ResP, ResT, GOR, "DeGhetto")
            ElseIf Correlation = "McCain" Then
                CoP = CoCalc(APIGravity, GasGravity, ResP, ResT, GOR, "McCain")
            ElseIf Correlation = "Dindoruk-Christman" Then
                CoP = CoCalc(APIGravity, GasGravity, ResP, ResT, GOR, "Dindoruk-Christman")
            Else
                CoP = CoCalc(APIGravity, GasGravity, ResP, ResT, GOR, "Vasquez-Beggs")
            End If
            ' Pbub - ResP is negative here, so a positive Co shrinks Bo: BoBub 1.3, Co 1e-5 and an
            ' excess of 1000 give 1.3 * exp(-0.01), about 1.287.
            oBo = BoBub * Exp(CDbl(CoP) * (Pbub - ResP))
        End If
        Return oBo
    End Function
    ''' <summary>
    ''' Returns Co as Decimal, and a name with no branch returns 0. Most branches divide by ResP or
    ''' raise it to a negative power, so a zero ResP gives an infinite Double that CDec cannot
    ''' convert; BoCalc only calls this with ResP nonzero and above Pbub.
    ''' </summary>
    Function CoCalc(ByVal APIGravity As Double, ByVal GasGravity As Decimal, ByVal ResP As Double, ByVal ResT As Double, ByVal GOR As Double, ByVal Correlation As String) As Decimal
        'declare variables
        Dim GR As Decimal = 141.5 / (APIGravity + 131.5)
        Dim CO As Decimal
        Dim CoX As Double
        Dim CoC(13) As Decimal
        Dim CoNum, CoDen As Double
        'calculate Co
        If Correlation = "Vasquez-Beggs" Then
            ' With GOR 500, ResT 200, GasGravity 0.8, API 35 and ResP 3000, the numerator is
            ' 4004.35, giving about 1.33e-5.
            CO = CDec((5 * GOR + 17.2 * ResT - (1180 * GasGravity) + 12.61 * APIGravity - 1433) / (ResP * 100000))
        ElseIf Correlation = "McCain" Then
            ' The same terms as the Vasquez-Beggs branch in another order, so both names give the
            ' same Co.
            CO = CDec(((-1433 + 5 * GOR + 17.2 * ResT - (1180 * GasGravity) + 12.61 * APIGravity)) / (ResP * 100000))

        ElseIf Correlation = "Farshad" Then
            CoX = GOR ^ 0.1982 * ResT ^ 0.6685 * GasGravity ^ (-0.21435) * APIGravity ^ 1.0116 * ResP ^ (-0.1616)
            ' Co is a power of ten here, so it is positive for any finite CoX.
            CO = CDec(10 ^ (-5.4531 + 0.000503 * CoX - 0.000000035 * CoX ^ 2))

        ElseIf Correlation = "DeGhetto" Then
            ' The bands include their upper edge: API 22.3 takes the second formula and 25 the
            ' third, and anything above 31.1 reuses the Vasquez-Beggs expression.
            If APIGravity <= 10 Then
                CO = CDec((-889.6 + 3.1374 * GOR + 20 * ResT - 627.3 * GasGravity - 81.4476 * APIGravity) / (ResP * 100000))
            ElseIf APIGravity <= 22.3 Then
                CO = CDec((-2841.8 + 2.9646 * GOR + 25.5439 * ResT - 1230.5 * GasGravity + 41.91 * APIGravity) / (ResP * 100000))
            ElseIf APIGravity <= 31.1 Then
                CO = CDec((-705.288 + 2.2246 * GOR + 26.0644 * ResT - 2080.823 * GasGravity - 9.6807 * APIGravity) / (ResP * 100000))
            Else
                CO = CDec((5 * GOR + 17.2 * ResT - (1180 * GasGravity) + 12.61 * APIGravity - 1433) / (ResP * 100000))
            End If
        ElseIf Correlation = "Kartoatmodjo-Schmidt" Then
            CO = CDec(0.0000068257 * (GOR ^ 0.5002) / ResP * (ResT ^ 0.76606) * (GasGravity ^ 0.35505) * (APIGravity ^ 0.3613))

        ElseIf Correlation = "Almehaideb" Then
            ' Unlike the other linear forms, the denominator is ResP offset by 3755.53, with no
            ' 100000 factor.
            CO = CDec((-70603.2 + 98.404 * GOR + 378.266 * ResT - 6102.03 * GasGravity + 755.345 * APIGravity) / (ResP + 3755.53))
        ElseIf Correlation = "Petrosky" Then
            CO = CDec(0.000000170581 * (GOR ^ 0.69357) * GasGravity ^ 0.1885 * APIGravity ^ 0.3272 * ResT ^ 0.6729 * ResP ^ (-0.5906))
        ElseIf Correlation = "Dindoruk-Christman" Then
            CoC(1) = 0.980922372
            CoC(2) = 0.021003077
            CoC(3) = 0.338486128
            CoC(4) = 20.00006358
            CoC(5) = 0.300001059
            CoC(6) = -0.876813622
            CoC(7) = 1.759732076
            CoC(8) = 2.749114986
            CoC(9) = -1.713572145
            CoC(10) = 9.999932841
            CoC(11) = 4.487462368
            CoC(12) = 0.00519704
            CoC(13) = 0.00001258
            ' Follows the same two-term structure as the Dindoruk-Christman Bo branch, with its
            ' own coefficients; index 0 of CoC is never read.
            CoX = (GOR ^ CoC(1) * GasGravity ^ CoC(2) / GR ^ CoC(3) + CoC(4) * (ResT - 60) ^ CoC(5) + CoC(6) * GOR) ^ CoC(7)
            CoDen = (CoC(8) + 2 * GOR ^ CoC(9) / GasGravity ^ CoC(10) * (ResT - 60)) ^ 2
            CoNum = CoX / CoDen
            ' The quadratic in CoNum is scaled by 1e-6 to give Co.
            CO = CDec((CoC(11) + CoC(12) * CoNum + CoC(13) * (CoNum ^ 2)) * 0.000001)
        End If
        Return CO
    End Function
    ''' <summary>
    ''' Each matched branch returns at once. Only the Dindoruk-Christman branch uses Pbub and GOR;
    ''' the others depend on APIGravity and ResT. A name with no branch reaches End Function and
    ''' returns Nothing.
    ''' </summary>
    Function MuodCalc(ByVal APIGravity As Double, ByVal ResP As Double, ByVal ResT As Double, ByVal Pbub As Double, ByVal GOR As Double, ByVal Correlation As String)
        'declare variables
        Dim MuodSplit1, MuodSplit2 As Double
        Dim MuodC(10), X, Xx, Am As Double
        'calculate MUOD
        If Correlation = "Beal" Then
            MuodSplit1 = (0.32 + 18000000 / (APIGravity ^ 4.53))
            MuodSplit2 = (360 / (ResT + 200)) ^ ((10) ^ (0.43 + (8.33 / APIGravity)))
            Return MuodSplit1 * MuodSplit2
        ElseIf Correlation = "Beggs-Robinson" Then
            ' Example: API 35 and ResT 200 give Xx of about 0.445 and a result of 10^0.445 - 1,
            ' about 1.79.
            Xx = (ResT ^ -1.163) * (10 ^ (3.0324 - 0.02023 * APIGravity))
            Return (10 ^ Xx) - 1
        ElseIf Correlation = "Glaso" Then
            ' LOG10(APIGravity) is raised to a non-integer power, so APIGravity must exceed 1 for
            ' a real result; the same holds for the next branch.
            Return (31410000000 * (ResT ^ -3.444) * (LOG10(APIGravity) ^ (10.313 * LOG10(ResT) - 36.447)))
        ElseIf Correlation = "Kartoatmodjo-Schmidt" Then
            Return (1600000000 * (ResT ^ -2.8177) * (LOG10(APIGravity) ^ (5.7526 * LOG10(ResT) - 26.9718)))
        ElseIf Correlation = "De-Ghetto" Then
            If APIGravity <= 10 Then
                Return (10 ^ (10 ^ (1.90296 - 0.012619 * APIGravity - 0.61748 * LOG10(ResT))) - 1)
            ElseIf APIGravity <= 22.3 Then
                Return (10 ^ (10 ^ (2.06492 - 0.0179 * APIGravity - 0.70226 * LOG10(ResT))) - 1)
            ElseIf APIGravity <= 31.1 Then
                Return (220150000000 * (ResT ^ -3.556) * (LOG10(APIGravity) ^ (12.5428 * LOG10(ResT) - 45.7874)))
            Else
                Return (10 ^ (10 ^ (1.67083 - 0.017628 * APIGravity - 0.61304 * LOG10(ResT))) - 1)
            End If
        ElseIf Correlation = "Chew-Connally" Then
            ' Computes the same expression as the Beal branch.
            X = (0.32 + 18000000 / (APIGravity ^ 4.53))
            Xx = (360 / (ResT + 200)) ^ ((10) ^ (0.43 + (8.33 / APIGravity)))
            Return X * Xx
        ElseIf Correlation = "McCain" Then
            Return (10 ^ (10 ^ (1.8653 - 0.025086 * APIGravity - 0.5644 * LOG10(ResT))) - 1)
        ElseIf Correlation = "Dindoruk-Christman" Then
            MuodC(1) = 14.505357625
            MuodC(2) = -44.868655416
            MuodC(3) = 9365790000
            MuodC(4) = -4.194017808
            MuodC(5) = -0.0000000031461171
            MuodC(6) = 1.517652716
            MuodC(7) = 0.010433654
            MuodC(8) = -0.00077688
            ' Am is the exponent on LOG10(APIGravity) and changes with temperature: ResT 200 gives
            ' about 14.505 * 2.301 - 44.869, roughly -11.49.
            Am = MuodC(1) * LOG10(ResT) + MuodC(2)
            ' The denominator adds a Pbub power term to a GOR power term, so this is the only
            ' viscosity result that depends on them.
            Return MuodC(3) * (ResT ^ MuodC(4)) * (LOG10(APIGravity) ^ Am) / (MuodC(5) * (Pbub ^ MuodC(6)) + MuodC(7) * (GOR ^ MuodC(8)))
        End If
    End Function
End Class
