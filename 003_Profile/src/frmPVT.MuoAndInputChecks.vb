' Computes an oil viscosity from one of several named empirical correlations and keeps repeated
' input boxes on the form in step. MuoCalc first evaluates the formula chosen by the Correlation
' string at saturation. When reservoir pressure is above bubble-point pressure, it raises that
' value with a pressure-dependent formula, in some branches by calling MuodCalc. The Leave
' handlers parse a box's text into a shared form field (APIGravity, GasGravityO, ResT, GOR, Pb,
' ResP, CO2(1), H2S(1)) using the culture curC, then copy the text to its sibling boxes so that
' every box in a group shows the same value. The checkbox handlers enable the bubble-point inputs
' only while their undersaturated option is checked.
Imports System.Math
Partial Public Class frmPVT
    Inherits System.Windows.Forms.Form

#Region "Compositional Correlation"

    ''' <summary>
    ''' Returns an Object that holds a Double in every matched branch. GasGravity is read only by
    ''' the "Almehaideb" branch, and Pbub only by "Dindoruk-Christman" and the undersaturated step.
    ''' A Correlation string that matches no branch leaves Muob as Nothing, and that is what is
    ''' returned when the oil is not undersaturated.
    ''' </summary>
    Public Function MuoCalc(ByVal APIGravity As Double, ByVal GasGravity As Decimal, ByVal ResP As Double, ByVal ResT As Double, ByVal Pbub As Double, ByVal GOR As Double, ByVal Correlation As String)

        Dim A, B As Double

        ' These are late-bound holders, so each branch can assign a Double expression and the
        ' caller receives it boxed.
        Dim Muod, Muob As Object

        ' This is the saturated result converted to Decimal for the undersaturated formulas.
        ' Mixing it with Double terms widens the arithmetic back to Double.
        Dim Muoud As Decimal

        ' Each assignment converts a Double to Decimal. A result beyond the Decimal range, or a
        ' NaN, throws OverflowException instead of being stored.
        Dim X As Decimal

        Dim Y, Z As Double

        Dim U, U1, U2, Uod As Double

        ' True only when both pressures are nonzero and ResP exceeds Pbub. For example, ResP 3000
        ' with Pbub 2000 gives True, while ResP 0 or Pbub 0 gives False, so missing pressures fall
        ' back to the saturated value.
        Dim Isundersaturated As Boolean = If(ResP <> 0 And Pbub <> 0 And ResP > Pbub, True, False)

        If Correlation = "Chew-Connally" Then
            ' X depends only on API gravity and temperature, and GOR enters only through A and B.
            ' At GOR 0, A = 0.2 + 0.8 = 1 and B = 0.43 + 0.57 = 1, so Muob equals X. Both factors
            ' shrink as GOR grows.
            X = (0.32 + 1.8 * 10 ^ 7 / APIGravity ^ 4.53) * (360 / (ResT + 200)) ^ (10 ^ (0.43 + (8.33 / APIGravity)))
            A = 0.2 + 0.8 * (10 ^ (-0.00081 * GOR))
            B = 0.43 + 0.57 * (10 ^ (-0.00072 * GOR))
            Muob = A * X ^ B
        ElseIf Correlation = "Beggs-Robinson" Then
            ' This is a double exponential: Y falls as temperature or API rises, and X = 10^Y - 1
            ' stays positive while Y is positive.
            Y = (ResT ^ -1.163) * (10 ^ (3.0324 - (0.02023 * APIGravity)))
            X = 10 ^ Y - 1
            ' This A/B pair is also used by "Glaso" and "McCain". At GOR 0, A = 10.715 *
            ' 100^-0.515 ≈ 1.0 and B = 5.44 * 150^-0.338 ≈ 1.0, so Muob ≈ X.
            A = 10.715 * (GOR + 100) ^ -0.515
            B = 5.44 * (GOR + 150) ^ -0.338
            Muob = A * X ^ B
        ElseIf Correlation = "Glaso" Then
            ' Log10(APIGravity) is raised to a temperature-dependent power, so it needs API
            ' gravity above 1 for a positive base.
            X = 3.141 * 10 ^ 10 * ResT ^ -3.444 * (Log10(APIGravity)) ^ (10.313 * (Log10(ResT)) - 36.447)
            A = 10.715 * (GOR + 100) ^ -0.515
            B = 5.44 * (GOR + 150) ^ -0.338
            Muob = A * X ^ B
        ElseIf Correlation = "McCain" Then
            X = 10 ^ (10 ^ (1.8653 - 0.025086 * APIGravity - 0.5644 * Log10(ResT))) - 1
            A = 10.715 * (GOR + 100) ^ -0.515
            B = 5.44 * (GOR + 150) ^ -0.338
            Muob = A * X ^ B
        ElseIf Correlation = "DeGhetto" Then
            ' One of four formula sets is chosen by API band: up to 10, up to 22.3, up to 31.1,
            ' and above. For example, API 25 takes the third set. In the first three bands, U is
            ' the raw value and U1 is a quadratic correction of it.
            If APIGravity <= 10 Then
                X = 10 ^ (10 ^ (1.90296 - 0.012619 * APIGravity - 0.61748 * Log10(ResT))) - 1
                Y = 10 ^ (-0.00081 * GOR)
                U = (-0.0335 + 1.0785 * (10 ^ (-0.000845 * GOR))) * X ^ (0.5798 + 0.3432 * Y)
                U1 = 2.3945 + 0.8927 * U + 0.001567 * U ^ 2
            ElseIf APIGravity <= 22.3 Then
                X = 10 ^ (10 ^ (2.06492 - 0.0179 * APIGravity - 0.70226 * Log10(ResT))) - 1
                Y = 10 ^ (-0.00081 * GOR)
                U = (0.2478 + 0.6114 * (10 ^ (-0.000845 * GOR))) * X ^ (0.4731 + 0.5158 * Y)
                U1 = -0.6311 + 1.078 * U - 0.003653 * U ^ 2
            ElseIf APIGravity <= 31.1 Then
                X = 2.2015 * 10 ^ 11 * ResT ^ -3.556 * (Log10(APIGravity)) ^ (12.5428 * Log10(ResT) - 45.7874)
                Y = 10 ^ (-0.00081 * GOR)
                U = (0.2038 + 0.8591 * (10 ^ (-0.000845 * GOR))) * X ^ (0.3855 + 0.5664 * Y)
                U1 = 0.0132 + 0.9821 * U - 0.005215 * U ^ 2
            Else
                ' The top band skips the U/U1 correction and puts GOR directly into both the
                ' factor and the exponent.
                Z = (ResT ^ -1.163) * (10 ^ (3.0324 - (0.02023 * APIGravity)))
                X = 10 ^ Z - 1
                U1 = 25.1921 * (GOR + 100) ^ (-0.6487) * X ^ (2.7516 * (GOR + 150) ^ (-0.2135))
            End If
            Muob = U1
        ElseIf Correlation = "Kartoatmodjo-Schmidt" Then
            X = 1.6 * 10 ^ 9 * ResT ^ -2.8177 * (Log10(APIGravity)) ^ (5.7526 * (Log10(ResT)) - 26.9718)
            Y = 10 ^ (-0.00081 * GOR)
            U = (0.2001 + 0.8428 * (10 ^ (-0.000845 * GOR))) * X ^ (0.43 + 0.5165 * Y)
            U1 = -0.06821 + 0.9824 * U + 0.0004034 * U ^ 2
            Muob = U1
        ElseIf Correlation = "Almehaideb" Then
            ' A power law in all four inputs. A zero GOR, temperature, gas gravity or API gravity
            ' sends a negative power of zero to infinity.
            Muob = 659927 * GOR ^ (-0.597627) * ResT ^ (-0.941624) * GasGravity ^ (-0.555208) * APIGravity ^ (-1.487449)
        ElseIf Correlation = "Dindoruk-Christman" Then
            ' Index 0 holds Nothing, which is 0 for Double, so the coefficients can be addressed
            ' from 1: a1 uses 1 to 8 and a2 uses 1 to 10.
            Dim a1() As Double = {Nothing, 14.505357625, -44.868655416, 9.36579E+9,
        -4.194017808, -3.1461171E-9, 1.517652716, 0.010433654, -0.00077688}
            Dim a2() As Double = {Nothing, 1, 0.0004740729, -0.01023451, 0.6600358,
        0.00107508, 1, -0.00002191172, -0.01660981, 0.4233179, -0.0002273945}
            U = (a1(1) * Log10(ResT)) + a1(2)
            ' This is the only saturated formula that depends on Pbub, which appears in the
            ' denominator alongside a GOR term.
            X = a1(3) * (ResT ^ a1(4)) * Log10(APIGravity) ^ U / (a1(5) * (Pbub ^ a1(6)) + (a1(7) * GOR ^ a1(8)))
            ' U is a prefactor and U1 an exponent, each built from GOR-decaying terms. At GOR 0,
            ' both reduce to 1 (a2(1) and a2(6)), so Muob equals X.
            U = (a2(1) / Exp(a2(2) * GOR)) + (a2(3) * GOR ^ a2(4) / Exp(a2(5) * GOR))
            U1 = (a2(6) / Exp(a2(7) * GOR)) + (a2(8) * GOR ^ a2(9) / Exp(a2(10) * GOR))
            Muob = U * X ^ U1
        End If

        If Isundersaturated = True Then

            ' CDec turns a Muob of Nothing into 0. An infinite or NaN Double throws
            ' OverflowException here.
            Muoud = CDec(Muob)

            If Correlation = "McCain" Then
                ' B is positive, and ResP/Pbub is above 1 in this path, so the result is always
                ' larger than Muoud.
                B = 2.6 * (ResP ^ 1.187) * Exp(-11.513 - (0.0000898 * ResP))
                Muod = Muoud * ((ResP / Pbub) ^ B)
            ElseIf Correlation = "Kartoatmodjo-Schmidt" Then
                ' The saturated value is recomputed in Double, exactly as in the
                ' "Kartoatmodjo-Schmidt" branch above, instead of reusing Muoud. Any change to
                ' that formula must be made in both places to keep them equal.
                X = 1.6 * 10 ^ 9 * ResT ^ -2.8177 * (Log10(APIGravity)) ^ (5.7526 * (Log10(ResT)) - 26.9718)
                Y = 10 ^ (-0.00081 * GOR)
                U = (0.2001 + 0.8428 * (10 ^ (-0.000845 * GOR))) * X ^ (0.43 + 0.5165 * Y)
                U1 = -0.06821 + 0.9824 * U + 0.0004034 * U ^ 2
                ' The increase is linear in the pressure excess ResP - Pbub. Its slope depends on
                ' the saturated value U1.
                Muod = 1.00081 * U1 + 0.001127 * (ResP - Pbub) * (-0.006517 * U1 ^ 1.8148 + 0.038 * U1 ^ 1.59)
            ElseIf Correlation = "Dindoruk-Christman" Then
                ' The saturated value is rebuilt as Uod, duplicating the "Dindoruk-Christman"
                ' branch above, so both copies must change together.
                Dim a1() As Double = {Nothing, 14.505357625, -44.868655416, 9.36579E+9,
                -4.194017808, -3.1461171E-9, 1.517652716, 0.010433654, -0.00077688}
                Dim a2() As Double = {Nothing, 1, 0.0004740729, -0.01023451, 0.6600358,
                0.00107508, 1, -0.00002191172, -0.01660981, 0.4233179, -0.0002273945}
                U = a1(1) * Log10(ResT) + a1(2)
                X = a1(3) * (ResT ^ a1(4)) * Log10(APIGravity) ^ U / (a1(5) * (Pbub ^ a1(6)) + (a1(7) * GOR ^ a1(8)))
                U = (a2(1) / Exp(a2(2) * GOR)) + (a2(3) * GOR ^ a2(4) / Exp(a2(5) * GOR))
                U1 = (a2(6) / Exp(a2(7) * GOR)) + (a2(8) * GOR ^ a2(9) / Exp(a2(10) * GOR))
                Uod = U * X ^ U1
                ' B1 also starts with a placeholder at index 0. B1(5) scales the pressure excess
                ' inside the exponent, and B1(6) scales it outside.
                Dim B1() As Double = {Nothing, 0.776644115, 0.987658646, -0.190564677,
                0.009147711, -0.000019111, 0.00006334}
                U = B1(1) + B1(2) * Log10(Uod) + B1(3) * Log10(GOR) + B1(4) * Uod *
                    Log10(GOR) + B1(5) * (ResP - Pbub)
                ' The added term is zero when ResP equals Pbub and grows with both the pressure
                ' excess and 10^U.
                Muod = Uod + B1(6) * (ResP - Pbub) * 10 ^ U
            Else
                ' This path handles "Chew-Connally", "Beggs-Robinson", "Glaso", "DeGhetto",
                ' "Almehaideb" and unmatched names. "DeGhetto" is passed to MuodCalc spelled
                ' "De-Ghetto", and MuodCalc's result is stored in the Decimal X. The formula is
                ' then chosen by API band, using the same 10 and 22.3 limits as the "DeGhetto"
                ' branch.
                X = MuodCalc(APIGravity, ResP, ResT, Pbub, GOR, If(Correlation = "DeGhetto", "De-Ghetto", Correlation))
                If APIGravity <= 10 Then
                    ' Because ResP > Pbub, (1 - ResP/Pbub) is negative. For example, 3000/2000
                    ' gives -0.5, so subtracting it raises Muod above Muoud.
                    Muod = Muoud - (1 - (ResP / Pbub)) * (((10 ^ -2.19) * (X ^ 1.055) * (Pbub ^ 0.3132)) / (10 ^ (0.0099 * APIGravity)))
                ElseIf APIGravity <= 22.3 Then
                    ' This middle band ignores X and uses only Muoud and the pressure excess.
                    Muod = 0.9886 * Muoud + 0.002763 * (ResP - Pbub) * (-0.01153 * Muoud ^ 1.7933 + 0.0316 * Muoud ^ 1.5939)
                Else
                    Muod = Muoud - (1 - (ResP / Pbub)) * (((10 ^ -3.8055) * (X ^ 1.4131) * (Pbub ^ 0.6957)) / (10 ^ (-0.00288 * APIGravity)))
                End If
            End If

            ' The undersaturated result replaces the saturated one. Muob is not returned on this
            ' path.
            Return Muod
        End If

        ' Reached when ResP is not above Pbub, or when either pressure is zero.
        Return Muob

    End Function

    ''' <summary>
    ''' Empty text leaves CO2(1) unchanged. Unparsable text makes TryParse store 0 but is still
    ''' copied to the twin box. Setting Text does not raise Leave, so the two handlers do not call
    ''' each other.
    ''' </summary>
    Private Sub txtCO2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCO2.Leave
        If txtCO2.Text <> "" Then
            Double.TryParse(txtCO2.Text, AllNumberStyles, curC, CO2(1))
            txtCO2b.Text = txtCO2.Text
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the handler above, sending the value the other way between the two CO2 boxes.
    ''' </summary>
    Private Sub txtCO2b_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCO2b.Leave
        If txtCO2b.Text <> "" Then
            Double.TryParse(txtCO2b.Text, AllNumberStyles, curC, CO2(1))
            txtCO2.Text = txtCO2b.Text
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as CO2, writing to H2S(1) and copying to the twin box.
    ''' </summary>
    Private Sub txtH2S_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtH2S.Leave
        If txtH2S.Text <> "" Then
            Double.TryParse(txtH2S.Text, AllNumberStyles, curC, H2S(1))
            txtH2Sb.Text = txtH2S.Text
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the handler above for the second H2S box.
    ''' </summary>
    Private Sub txtH2Sb_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtH2Sb.Leave
        If txtH2Sb.Text <> "" Then
            Double.TryParse(txtH2Sb.Text, AllNumberStyles, curC, H2S(1))
            txtH2S.Text = txtH2Sb.Text
        End If
    End Sub

    ''' <summary>
    ''' Any of the five API gravity boxes sets the single APIGravity field. Each handler copies its
    ''' own text to the other four, so the last box left decides the value.
    ''' </summary>
    Private Sub txtAPIGravity1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAPIGravity1.Leave
        If txtAPIGravity1.Text <> "" Then
            Double.TryParse(txtAPIGravity1.Text, AllNumberStyles, curC, APIGravity)
            txtAPIGravity2.Text = txtAPIGravity1.Text
            txtAPIGravity3.Text = txtAPIGravity1.Text
            txtAPIGravity4.Text = txtAPIGravity1.Text
            txtAPIGravity5.Text = txtAPIGravity1.Text
        End If
    End Sub

    ''' <summary>
    ''' Same as box 1, but this box is the source of the copy.
    ''' </summary>
    Private Sub txtAPIGravity2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAPIGravity2.Leave
        If txtAPIGravity2.Text <> "" Then
            Double.TryParse(txtAPIGravity2.Text, AllNumberStyles, curC, APIGravity)
            txtAPIGravity1.Text = txtAPIGravity2.Text
            txtAPIGravity3.Text = txtAPIGravity2.Text
            txtAPIGravity4.Text = txtAPIGravity2.Text
            txtAPIGravity5.Text = txtAPIGravity2.Text
        End If
    End Sub

    Private Sub txtAPIGravity3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAPIGravity3.Leave
        If txtAPIGravity3.Text <> "" Then
            Double.TryParse(txtAPIGravity3.Text, AllNumberStyles, curC, APIGravity)
            txtAPIGravity1.Text = txtAPIGravity3.Text
            txtAPIGravity2.Text = txtAPIGravity3.Text
            txtAPIGravity4.Text = txtAPIGravity3.Text
            txtAPIGravity5.Text = txtAPIGravity3.Text
        End If
    End Sub

    Private Sub txtAPIGravity4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAPIGravity4.Leave
        If txtAPIGravity4.Text <> "" Then
            Double.TryParse(txtAPIGravity4.Text, AllNumberStyles, curC, APIGravity)
            txtAPIGravity1.Text = txtAPIGravity4.Text
            txtAPIGravity2.Text = txtAPIGravity4.Text
            txtAPIGravity3.Text = txtAPIGravity4.Text
            txtAPIGravity5.Text = txtAPIGravity4.Text
        End If
    End Sub

    Private Sub txtAPIGravity5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAPIGravity5.Leave
        If txtAPIGravity5.Text <> "" Then
            Double.TryParse(txtAPIGravity5.Text, AllNumberStyles, curC, APIGravity)
            txtAPIGravity1.Text = txtAPIGravity5.Text
            txtAPIGravity2.Text = txtAPIGravity5.Text
            txtAPIGravity3.Text = txtAPIGravity5.Text
            txtAPIGravity4.Text = txtAPIGravity5.Text
        End If
    End Sub

    ''' <summary>
    ''' The five gas gravity boxes feed GasGravityO. A failed parse stores 0 there while the text
    ''' still spreads to every box.
    ''' </summary>
    Private Sub txtGasGravity1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGasGravity1.Leave
        If txtGasGravity1.Text <> "" Then
            Double.TryParse(txtGasGravity1.Text, AllNumberStyles, curC, GasGravityO)
            txtGasGravity2.Text = txtGasGravity1.Text
            txtGasGravity3.Text = txtGasGravity1.Text
            txtGasGravity4.Text = txtGasGravity1.Text
            txtGasGravity5.Text = txtGasGravity1.Text
        End If
    End Sub

    Private Sub txtGasGravity2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGasGravity2.Leave
        If txtGasGravity2.Text <> "" Then
            Double.TryParse(txtGasGravity2.Text, AllNumberStyles, curC, GasGravityO)
            txtGasGravity1.Text = txtGasGravity2.Text
            txtGasGravity3.Text = txtGasGravity2.Text
            txtGasGravity4.Text = txtGasGravity2.Text
            txtGasGravity5.Text = txtGasGravity2.Text
        End If
    End Sub

    Private Sub txtGasGravity3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGasGravity3.Leave
        If txtGasGravity3.Text <> "" Then
            Double.TryParse(txtGasGravity3.Text, AllNumberStyles, curC, GasGravityO)
            txtGasGravity1.Text = txtGasGravity3.Text
            txtGasGravity2.Text = txtGasGravity3.Text
            txtGasGravity4.Text = txtGasGravity3.Text
            txtGasGravity5.Text = txtGasGravity3.Text
        End If
    End Sub

    Private Sub txtGasGravity4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGasGravity4.Leave
        If txtGasGravity4.Text <> "" Then
            Double.TryParse(txtGasGravity4.Text, AllNumberStyles, curC, GasGravityO)
            txtGasGravity1.Text = txtGasGravity4.Text
            txtGasGravity2.Text = txtGasGravity4.Text
            txtGasGravity3.Text = txtGasGravity4.Text
            txtGasGravity5.Text = txtGasGravity4.Text
        End If
    End Sub

    Private Sub txtGasGravity5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGasGravity5.Leave
        If txtGasGravity5.Text <> "" Then
            Double.TryParse(txtGasGravity5.Text, AllNumberStyles, curC, GasGravityO)
            txtGasGravity1.Text = txtGasGravity5.Text
            txtGasGravity2.Text = txtGasGravity5.Text
            txtGasGravity3.Text = txtGasGravity5.Text
            txtGasGravity4.Text = txtGasGravity5.Text
        End If
    End Sub

    ''' <summary>
    ''' The five temperature boxes share ResT, which MuoCalc's formulas feed into Log10 and negative
    ''' powers.
    ''' </summary>
    Private Sub txtResT1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtResT1.Leave
        If txtResT1.Text <> "" Then
            Double.TryParse(txtResT1.Text, AllNumberStyles, curC, ResT)
            txtResT2.Text = txtResT1.Text
            txtResT3.Text = txtResT1.Text
            txtResT4.Text = txtResT1.Text
            txtResT5.Text = txtResT1.Text
        End If
    End Sub

    Private Sub txtResT2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtResT2.Leave
        If txtResT2.Text <> "" Then
            Double.TryParse(txtResT2.Text, AllNumberStyles, curC, ResT)
            txtResT1.Text = txtResT2.Text
            txtResT3.Text = txtResT2.Text
            txtResT4.Text = txtResT2.Text
            txtResT5.Text = txtResT2.Text
        End If
    End Sub

    Private Sub txtResT3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtResT3.Leave
        If txtResT3.Text <> "" Then
            Double.TryParse(txtResT3.Text, AllNumberStyles, curC, ResT)
            txtResT1.Text = txtResT3.Text
            txtResT2.Text = txtResT3.Text
            txtResT4.Text = txtResT3.Text
            txtResT5.Text = txtResT3.Text
        End If
    End Sub

    Private Sub txtResT4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtResT4.Leave
        If txtResT4.Text <> "" Then
            Double.TryParse(txtResT4.Text, AllNumberStyles, curC, ResT)
            txtResT1.Text = txtResT4.Text
            txtResT2.Text = txtResT4.Text
            txtResT3.Text = txtResT4.Text
            txtResT5.Text = txtResT4.Text
        End If
    End Sub

    Private Sub txtResT5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtResT5.Leave
        If txtResT5.Text <> "" Then
            Double.TryParse(txtResT5.Text, AllNumberStyles, curC, ResT)
            txtResT1.Text = txtResT5.Text
            txtResT2.Text = txtResT5.Text
            txtResT3.Text = txtResT5.Text
            txtResT4.Text = txtResT5.Text
        End If
    End Sub

    ''' <summary>
    ''' The GOR group consists of boxes 1, 3, 4 and 5. Each box copies its text to the other three
    ''' and sets GOR.
    ''' </summary>
    Private Sub txtGOR1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGOR1.Leave
        If txtGOR1.Text <> "" Then
            Double.TryParse(txtGOR1.Text, AllNumberStyles, curC, GOR)
            txtGOR3.Text = txtGOR1.Text
            txtGOR4.Text = txtGOR1.Text
            txtGOR5.Text = txtGOR1.Text
        End If
    End Sub

    Private Sub txtGOR3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGOR3.Leave
        If txtGOR3.Text <> "" Then
            Double.TryParse(txtGOR3.Text, AllNumberStyles, curC, GOR)
            txtGOR1.Text = txtGOR3.Text
            txtGOR4.Text = txtGOR3.Text
            txtGOR5.Text = txtGOR3.Text
        End If
    End Sub

    Private Sub txtGOR4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGOR4.Leave
        If txtGOR4.Text <> "" Then
            Double.TryParse(txtGOR4.Text, AllNumberStyles, curC, GOR)
            txtGOR1.Text = txtGOR4.Text
            txtGOR3.Text = txtGOR4.Text
            txtGOR5.Text = txtGOR4.Text
        End If
    End Sub

    Private Sub txtGOR5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGOR5.Leave
        If txtGOR5.Text <> "" Then
            Double.TryParse(txtGOR5.Text, AllNumberStyles, curC, GOR)
            txtGOR1.Text = txtGOR5.Text
            txtGOR3.Text = txtGOR5.Text
            txtGOR4.Text = txtGOR5.Text
        End If
    End Sub

    ''' <summary>
    ''' The bubble-point group covers boxes 2, 3 and 4, all of which write to Pb.
    ''' </summary>
    Private Sub txtPb2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPb2.Leave
        If txtPb2.Text <> "" Then
            Double.TryParse(txtPb2.Text, AllNumberStyles, curC, Pb)
            txtPb3.Text = txtPb2.Text
            txtPb4.Text = txtPb2.Text
        End If
    End Sub

    Private Sub txtPb3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPb3.Leave
        If txtPb3.Text <> "" Then
            Double.TryParse(txtPb3.Text, AllNumberStyles, curC, Pb)
            txtPb2.Text = txtPb3.Text
            txtPb4.Text = txtPb3.Text
        End If
    End Sub

    Private Sub txtPb4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPb4.Leave
        If txtPb4.Text <> "" Then
            Double.TryParse(txtPb4.Text, AllNumberStyles, curC, Pb)
            txtPb2.Text = txtPb4.Text
            txtPb3.Text = txtPb4.Text
        End If
    End Sub
    ''' <summary>
    ''' The reservoir pressure group covers boxes 3, 4 and 5, all of which write to ResP.
    ''' </summary>
    Private Sub txtResP3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtResP3.Leave
        If txtResP3.Text <> "" Then
            Double.TryParse(txtResP3.Text, AllNumberStyles, curC, ResP)
            txtResP4.Text = txtResP3.Text
            txtResP5.Text = txtResP3.Text
        End If
    End Sub

    Private Sub txtResP4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtResP4.Leave
        If txtResP4.Text <> "" Then
            Double.TryParse(txtResP4.Text, AllNumberStyles, curC, ResP)
            txtResP3.Text = txtResP4.Text
            txtResP5.Text = txtResP4.Text
        End If
    End Sub

    Private Sub txtResP5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtResP5.Leave
        If txtResP5.Text <> "" Then
            Double.TryParse(txtResP5.Text, AllNumberStyles, curC, ResP)
            txtResP3.Text = txtResP5.Text
            txtResP4.Text = txtResP5.Text
        End If
    End Sub

    ''' <summary>
    ''' Click fires after Checked has toggled, so the new state decides whether the bubble-point
    ''' label and box 3 can be used.
    ''' </summary>
    Private Sub chkUndersaturated_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUndersaturated.Click
        If chkUndersaturated.Checked Then
            lblPb3.Enabled = True
            txtPb3.Enabled = True
        Else
            lblPb3.Enabled = False
            txtPb3.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the second undersaturated option, which controls bubble-point box 4 and its
    ''' label.
    ''' </summary>
    Private Sub chkUndersaturated2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUndersaturated2.Click
        If chkUndersaturated2.Checked Then
            lblPb4.Enabled = True
            txtPb4.Enabled = True
        Else
            lblPb4.Enabled = False
            txtPb4.Enabled = False
        End If
    End Sub

#End Region


End Class
