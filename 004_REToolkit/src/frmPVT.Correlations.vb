' Evaluates empirical oil-property correlations chosen by name: the oil formation volume factor,
' the oil compressibility, and the dead-oil viscosity. BoCalc computes a volume factor from the
' named correlation. When reservoir pressure is above the bubble point, it calls CoCalc for a
' compressibility and shrinks that value exponentially. MuodCalc stands alone and shares only the
' convention that the correlation name must match a branch string exactly. All three derive
' specific gravity from API gravity the same way where they need it, and no state is kept between
' calls.
Option Explicit On
Imports C1.Win.C1FlexGrid
Imports C1.C1Excel

Partial Friend Class frmPVT
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

#Region "Correlations Variables"
#End Region

#Region "Calculations"
    ''' <summary>
    ''' Has no declared return type, so it returns the Object held in Bo. A name that matches no
    ''' branch leaves Bo unset.
    ''' </summary>
    Public Function BoCalc(ByVal APIGravity As Double, ByVal GasGravity As Decimal, ByVal ResP As Double, ByVal ResT As Double, ByVal Pbub As Double, ByVal GOR As Double, ByVal Correlation As String)
        ' Only indices 1 to 14 are filled and read; index 0 stays zero.
        Dim A(14) As Decimal
        Dim Rs, Bob, Rc, Bod, Yg As Double
        Dim OilGravity As Decimal
        Dim Bo As Object
        Dim Bubble As Boolean
        ' Converts API gravity to specific gravity, for example API 35 gives 141.5 / 166.5 =
        ' 0.8498.
        OilGravity = 141.5 / (APIGravity + 131.5)
        ' Undersaturated handling applies only when both pressures are nonzero and reservoir
        ' pressure strictly exceeds the bubble point; otherwise the correlation value is returned
        ' unchanged.
        If ResP <> 0 And Pbub <> 0 And ResP > Pbub Then
            Bubble = True
        Else
            Bubble = False
        End If
        If Correlation = "Standing" Then
            ' Example: GOR 500, gas gravity 0.75, oil gravity 0.8498 and temperature 200 give a
            ' bracket of about 469.7 + 250 = 719.7, and 719.7^1.175 is about 2275, so Bo is about
            ' 0.972 + 0.334 = 1.306.
            Bo = 0.972 + 0.000147 * ((GOR * ((GasGravity / OilGravity) ^ 0.5) + 1.25 * ResT) ^ 1.175)
        ElseIf Correlation = "Vasquez-Beggs" Then
            Dim Ai, Bi, Ci As Decimal
            ' API exactly 30 falls into the lower-gravity coefficient set.
            If APIGravity > 30 Then
                Ai = 0.000467
                Bi = 0.000011
                Ci = 0.000000001337
            Else
                Ai = 0.0004677
                Bi = 0.00001751
                Ci = -0.00000001811
            End If
            Bo = 1 + Ai * GOR + Bi * (ResT - 60) * (APIGravity / GasGravity) + Ci * GOR * (ResT - 60) * (APIGravity / GasGravity)
        ElseIf Correlation = "Glaso" Then
            ' Glaso takes Log10 of this term, so Yg must be positive for a finite result.
            Yg = (GOR * ((GasGravity / OilGravity) ^ 0.526)) + (0.968 * ResT)
            Bo = (10 ^ (-6.58511 + 2.91329 * Math.Log10(Yg) - 0.27683 * Math.Log10(Yg) ^ 2)) + 1
        ElseIf Correlation = "Al-Marhoun" Then
            Dim F As Double
            F = (GOR ^ (0.74239)) * (GasGravity ^ (0.323294)) * (OilGravity ^ (-1.20204))
            Bo = 0.94581 + 0.000862963 * (ResT - 60) + 0.00182594 * F + 0.00000318099 * F ^ 2
        ElseIf Correlation = "McCain" Then
            Dim BoMcCain As Double
            BoMcCain = GOR * ((GasGravity / OilGravity) ^ 0.5) + 1.25 * ResT
            Bo = 0.9759 + 0.00012 * (BoMcCain) ^ 1.2
        ElseIf Correlation = "Dokla-Osman" Then
            Dim BoDoklaOsman As Double
            BoDoklaOsman = (GOR ^ (0.773572)) * (GasGravity ^ (0.40402)) * (OilGravity ^ (-0.882605))
            Bo = 0.0431935 + 0.00156667 * (ResT + 460) + 0.00139775 * BoDoklaOsman + 0.00000380525 * BoDoklaOsman ^ 2
        ElseIf Correlation = "Farshad" Then
            Bo = 1 + 0.00003 * GOR ^ (1.3267) + (0.000292 + 0.0000459 * GOR ^ (0.4595)) * (ResT - 60) ^ (0.5657) * (APIGravity ^ (0.72)) * (GasGravity ^ (-0.215))
        ElseIf Correlation = "DeGhetto" Then
            ' DeGhetto reuses the Vasquez-Beggs coefficients and formula unchanged.
            Dim Ai, Bi, Ci As Decimal
            If APIGravity > 30 Then
                Ai = 0.000467
                Bi = 0.000011
                Ci = 0.000000001337
            Else
                Ai = 0.0004677
                Bi = 0.00001751
                Ci = -0.00000001811
            End If
            Bo = 1 + Ai * GOR + Bi * (ResT - 60) * (APIGravity / GasGravity) + Ci * GOR * (ResT - 60) * (APIGravity / GasGravity)
        ElseIf Correlation = "Kartoatmodjo-Schmidt" Then
            Bo = 0.98496 + 0.0001 * (((GOR ^ 0.755) * GasGravity ^ 0.25 * OilGravity ^ (-1.5) + 0.45 * (ResT)) ^ 1.5)
        ElseIf Correlation = "Almehaideb" Then
            Bo = 1.122018 + 0.00000141 * (GOR * ResT / (OilGravity ^ 2))
        ElseIf Correlation = "Hanafy-Macary" Then
            Rs = Math.Exp(0.0004 * GOR + 0.0006 * (OilGravity / GasGravity))
            Bo = Rs * (1.0031 + 0.0008 * (ResT))
        ElseIf Correlation = "Petrosky" Then
            Bo = 1.0113 + 0.000072046 * ((GOR ^ 0.3738 * ((GasGravity ^ 0.2914) / (OilGravity ^ 0.6265)) + 0.24626 * (ResT ^ 0.5371)) ^ 3.0936)
        ElseIf Correlation = "Al-Shammasi" Then
            Bo = 1 + 0.000000553 * (GOR * (ResT - 60)) + 0.000181 * (GOR / OilGravity) + 0.000449 * ((ResT - 60) / OilGravity) + 0.000206 * (GOR * GasGravity / OilGravity)
        ElseIf Correlation = "Dindoruk-Christman" Then
            ' These coefficients feed an intermediate bubble-point volume term, Bob, which is then
            ' fitted quadratically; temperatures below 60 raise a negative base to a fractional
            ' power and yield NaN.
            A(1) = 2.510755
            A(2) = -4.852538
            A(3) = 11.835
            A(4) = 136542.8
            A(5) = 2.25288
            A(6) = 10.0719
            A(7) = 0.4450849
            A(8) = 5.352624
            A(9) = -0.6309052
            A(10) = 0.9000749
            A(11) = 0.9871766
            A(12) = 0.0007865146
            A(13) = 0.000002689173
            A(14) = 0.00001100001
            Rc = ((GOR ^ A(1) * (GasGravity ^ A(2)) / OilGravity ^ A(3)) + A(4) * (ResT - 60) ^ A(5) + A(6) * GOR) ^ A(7)
            Bod = (A(8) + 2 * GOR ^ A(9) / GasGravity ^ A(10) * (ResT - 60)) ^ 2
            Bob = Rc / Bod
            Bo = A(11) + A(12) * Bob + A(13) * Bob ^ 2 + A(14) * (ResT - 60) * APIGravity / GasGravity
        End If
        ' Above the bubble point, Bo = Bob * exp(Co * (Pbub - ResP)); with Pbub 2500, ResP 3000
        ' and Co 1e-5 the factor is exp(-0.005), about 0.995.
        If Bubble Then
            Dim BoBubble As Double = Bo
            Dim Co As Decimal
            ' Only these named correlations request their own compressibility; every other name,
            ' including Standing and Glaso, uses Vasquez-Beggs.
            If Correlation = "Kartoatmodjo-Schmidt" Then
                Co = CoCalc(APIGravity, GasGravity, ResP, ResT, GOR, "Kartoatmodjo-Schmidt")
            ElseIf Correlation = "Petrosky" Then
                Co = CoCalc(APIGravity, GasGravity, ResP, ResT, GOR, "Petrosky")
            ElseIf Correlation = "Elsharkawy" Then
                Co = CoCalc(APIGravity, GasGravity, ResP, ResT, GOR, "Elsharkawy")
            ElseIf Correlation = "Farshad" Then
                Co = CoCalc(APIGravity, GasGravity, ResP, ResT, GOR, "Farshad")
            ElseIf Correlation = "DeGhetto" Then
                Co = CoCalc(APIGravity, GasGravity, ResP, ResT, GOR, "DeGhetto")
            ElseIf Correlation = "McCain" Then
                Co = CoCalc(APIGravity, GasGravity, ResP, ResT, GOR, "McCain")
            ElseIf Correlation = "Dindoruk-Christman" Then
                Co = CoCalc(APIGravity, GasGravity, ResP, ResT, GOR, "Dindoruk-Christman")
            Else
                Co = CoCalc(APIGravity, GasGravity, ResP, ResT, GOR, "Vasquez-Beggs")
            End If
            Bo = BoBubble * Math.Exp(Co * (Pbub - ResP))
        End If
        Return Bo
    End Function
    ''' <summary>
    ''' Returns the compressibility as Decimal, so Double results are converted on assignment, and a
    ''' name with no branch returns 0.
    ''' </summary>
    Public Function CoCalc(ByVal APIGravity As Double, ByVal GasGravity As Decimal, ByVal ResP As Double, ByVal ResT As Double, ByVal GOR As Double, ByVal Correlation As String) As Decimal
        Dim Co As Decimal
        Dim OilGravity As Decimal
        OilGravity = 141.5 / (APIGravity + 131.5)
        If Correlation = "Vasquez-Beggs" Then
            ' Example: GOR 500, temperature 200, gas gravity 0.75, API 35 and pressure 3000 give
            ' 4063.35 / 3e8, about 1.35e-5.
            Co = (5 * GOR + 17.2 * ResT - 1180 * GasGravity + 12.61 * APIGravity - 1433) / (ResP * 10 ^ 5)
        ElseIf Correlation = "McCain" Then
            ' Same terms as Vasquez-Beggs in a different order, so both give identical values.
            Co = (-1433 + 5 * GOR + 17.2 * ResT - 1180 * GasGravity + 12.61 * APIGravity) / (ResP * 10 ^ 5)
        ElseIf Correlation = "Farshad" Then
            Dim L As Double
            L = (GOR ^ 0.1982) * (ResT ^ 0.6685) * (GasGravity ^ (-0.21435)) * (APIGravity ^ 1.0116) * (ResP ^ (-0.1616))
            Co = 10 ^ (-5.4531 + 0.000503 * L - (0.000000035 * L ^ 2))
        ElseIf Correlation = "DeGhetto" Then
            ' API ranges are 10 and below, above 10 to 22.3, above 22.3 to 31.1, and above 31.1;
            ' the last one equals Vasquez-Beggs.
            If APIGravity <= 10 Then
                Co = (-889.6 + 3.1374 * GOR + 20.0 * ResT - 627.3 * GasGravity - 81.4476 * APIGravity) / (ResP * 100000)
            ElseIf APIGravity <= 22.3 Then
                Co = (-2841.8 + 2.9646 * GOR + 25.5439 * ResT - 1230.5 * GasGravity + 41.91 * APIGravity) / (ResP * 100000)
            ElseIf APIGravity <= 31.1 Then
                Co = (-705.288 + 2.2246 * GOR + 26.0644 * ResT - 2080.823 * GasGravity - 9.6807 * APIGravity) / (ResP * 100000)
            Else
                Co = (5 * GOR + 17.2 * ResT - 1180 * GasGravity + 12.61 * APIGravity - 1433) / (ResP * 100000)
            End If
        ElseIf Correlation = "Kartoatmodjo-Schmidt" Then
            ' This form divides by ResP, as Vasquez-Beggs and DeGhetto do.
            Co = 0.0000068257 * (GOR ^ 0.5002) / ResP * (ResT ^ 0.76606) * (GasGravity ^ 0.35505) * (APIGravity ^ 0.3613)
        ElseIf Correlation = "Almehaideb" Then
            ' Unlike the other pressure-divided forms, this one offsets pressure by a constant and
            ' has no 10^5 scaling.
            Co = (-70603.2 + 98.404 * GOR + 378.266 * ResT - 6102.03 * GasGravity + 755.345 * APIGravity) / (ResP + 3755.53)
        ElseIf Correlation = "Petrosky" Then
            Co = (0.000000170581 * (GOR ^ 0.69357) * (GasGravity ^ 0.1885) * (APIGravity ^ 0.3272) * (ResT ^ 0.6729) * (ResP ^ (-0.5906)))
        ElseIf Correlation = "Dindoruk-Christman" Then
            ' This set has its own coefficients, but Rc, Bod and Bob are built the same way as in
            ' BoCalc. Index 0 is unused.
            Dim A(13) As Decimal
            Dim Rc, Bod, Bob As Double
            A(1) = 0.980922372
            A(2) = 0.021003077
            A(3) = 0.338486128
            A(4) = 20.00006358
            A(5) = 0.300001059
            A(6) = -0.876813622
            A(7) = 1.759732076
            A(8) = 2.749114986
            A(9) = -1.713572145
            A(10) = 9.999932841
            A(11) = 4.487462368
            A(12) = 0.00519704
            A(13) = 0.00001258
            Rc = ((GOR ^ A(1) * (GasGravity ^ A(2)) / OilGravity ^ A(3)) + A(4) * (ResT - 60) ^ A(5) + A(6) * GOR) ^ A(7)
            Bod = (A(8) + 2 * GOR ^ A(9) / GasGravity ^ A(10) * (ResT - 60)) ^ 2
            Bob = Rc / Bod
            ' The quadratic in Bob is scaled by 1e-6 to give compressibility.
            Co = (A(11) + A(12) * Bob + A(13) * Bob ^ 2) * 0.000001
        End If

        Return Co
    End Function
    ''' <summary>
    ''' Returns an Object; a correlation name with no branch returns Nothing. ResP is not read, and
    ''' Pbub and GOR enter only the Dindoruk-Christman branch.
    ''' </summary>
    Public Function MuodCalc(ByVal APIGravity As Double, ByVal ResP As Double, ByVal ResT As Double, ByVal Pbub As Double, ByVal GOR As Double, ByVal Correlation As String)
        Dim U As Object
        Dim Uodt As Double
        If Correlation = "Beal" Then
            ' Beal and Chew-Connally share this exact expression, so both names give the same
            ' viscosity.
            U = (0.32 + 18000000 / APIGravity ^ 4.53) * ((360 / (ResT + 200)) ^ (10 ^ (0.43 + 8.33 / APIGravity)))
        ElseIf Correlation = "Beggs-Robinson" Then
            ' Example: API 35 and temperature 200 give 200^-1.163 ≈ 0.00211 times 10^2.3244 ≈
            ' 211.1, so x ≈ 0.445 and viscosity ≈ 10^0.445 - 1 ≈ 1.79.
            Uodt = (ResT ^ -1.163) * (10 ^ (3.0324 - 0.02023 * APIGravity))
            U = (10 ^ Uodt) - 1
        ElseIf Correlation = "Glaso" Then
            ' Log10(API) is raised to a temperature-dependent power, so API at or below 1 gives
            ' zero, a negative base or NaN rather than a usable viscosity.
            U = 31410000000 * (ResT ^ (-3.444)) * ((Math.Log10(APIGravity)) ^ (10.313 * Math.Log10(ResT) - 36.447))
        ElseIf Correlation = "Kartoatmodjo-Schmidt" Then
            U = 1600000000.0 * (ResT ^ (-2.8177)) * ((Math.Log10(APIGravity)) ^ (5.7526 * Math.Log10(ResT) - 26.9718))
        ElseIf Correlation = "DeGhetto" Then
            ' Uses the same API bands as the DeGhetto compressibility, but the 22.3 to 31.1 band
            ' switches to a power-law form instead of the double exponential.
            If APIGravity <= 10 Then
                U = 10 ^ (10 ^ (1.90296 - 0.012619 * APIGravity - 0.61748 * Math.Log10(ResT))) - 1
            ElseIf APIGravity <= 22.3 Then
                U = 10 ^ (10 ^ (2.06492 - 0.0179 * APIGravity - 0.70226 * Math.Log10(ResT))) - 1
            ElseIf APIGravity <= 31.1 Then
                U = 220150000000 * (ResT ^ (-3.556)) * ((Math.Log10(APIGravity)) ^ (12.5428 * Math.Log10(ResT) - 45.7874))
            Else
                U = 10 ^ (10 ^ (1.67083 - 0.017628 * APIGravity - 0.61304 * Math.Log10(ResT))) - 1
            End If
        ElseIf Correlation = "Chew-Connally" Then
            U = (0.32 + 18000000 / APIGravity ^ 4.53) * ((360 / (ResT + 200)) ^ (10 ^ (0.43 + 8.33 / APIGravity)))
        ElseIf Correlation = "McCain" Then
            U = (10 ^ (10 ^ (1.8653 - 0.025086 * APIGravity - 0.5644 * Math.Log10(ResT)))) - 1
        ElseIf Correlation = "Dindoruk-Christman" Then
            ' Only indices 1 to 8 are set. The denominator mixes bubble-point pressure and GOR, so
            ' a zero Pbub with a zero GOR makes it zero.
            Dim A(10), aa As Double
            A(1) = 14.505357625
            A(2) = -44.868655416
            A(3) = 9365790000
            A(4) = -4.194017808
            A(5) = -0.0000000031461171
            A(6) = 1.517652716
            A(7) = 0.010433654
            A(8) = -0.00077688
            ' The exponent on Log10(API) depends on temperature, as in the Glaso and
            ' Kartoatmodjo-Schmidt forms.
            aa = A(1) * Math.Log10(ResT) + A(2)
            U = A(3) * ResT ^ A(4) * (Math.Log10(APIGravity)) ^ aa / (A(5) * Pbub ^ A(6) + A(7) * GOR ^ A(8))
        End If
        Return U
    End Function
#End Region


End Class
