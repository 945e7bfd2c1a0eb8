' Computes natural gas properties from a composition of twelve components given in mole percent.
' PseudoPc and PseudoTc mix component critical constants by mole fraction, and both apply the same
' sour-gas correction when H2S or CO2 is present. PseudoMw mixes molecular weights, and GasGravity
' takes its result. ExpFactor, Bg and GasGradient take a Z-factor, reservoir pressure and
' temperature in °F.
Imports System.Math
Imports System.Drawing.Drawing2D
Imports C1.Win.C1FlexGrid
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient

Partial Public Class frmPVT
    Inherits System.Windows.Forms.Form

#Region "Calculate Values"
#Region "Declarations"


#End Region

#Region "Constants"

    'CORRELATIONS CONSTANTS
    '-----------------------------------------------------------------------------------

#End Region

#Region "PseudoPc Function"
    Function PseudoPc(ByVal C1, ByVal C2, ByVal C3, ByVal nC4, ByVal iC4, ByVal nC5, ByVal iC5, ByVal C6, ByVal C7, ByVal H2S, ByVal CO2, ByVal N2)
        Dim APc As Object
        Dim BPc As Double
        Dim xPc As Double
        Dim Eps As Double

        ' Each percentage is divided by 100, so the inputs are expected to sum to 100; for
        ' example, C1 = 100 with all others 0 returns C1PC.
        APc = C1 / 100 * C1PC + C2 / 100 * C2PC + C3 / 100 * C3PC + nC4 / 100 * NC4PC + iC4 / 100 * IC4PC + nC5 / 100 * NC5PC + iC5 / 100 * IC5PC + C6 / 100 * C6PC + C7 / 100 * C7PC + H2S / 100 * H2SPC + CO2 / 100 * C02PC + N2 / 100 * N2PC
        If H2S > 0 Or CO2 > 0 Then
            xPc = (1.0 - N2 / 100 - CO2 / 100 - H2S / 100)
            BPc = APc
            ' Eps depends on the combined acid-gas fraction and the H2S fraction; for 10% CO2
            ' only, 0.1^0.9 − 0.1^1.6 ≈ 0.1008, so Eps ≈ 12.1.
            Eps = 120 * ((CO2 / 100 + H2S / 100) ^ 0.9 - (CO2 / 100 + H2S / 100) ^ 1.6) + 15 * ((H2S / 100) ^ 0.5 - (H2S / 100) ^ 4)
            ' PseudoTc already returns the uncorrected value minus Eps, so adding Eps back makes
            ' the denominator the uncorrected temperature plus the H2S term, while the numerator
            ' uses the corrected temperature.
            APc = BPc * PseudoTc(C1, C2, C3, nC4, iC4, nC5, iC5, C6, C7, H2S, CO2, N2) / (PseudoTc(C1, C2, C3, nC4, iC4, nC5, iC5, C6, C7, H2S, CO2, N2) + Eps + H2S / 100 * (1 - H2S / 100) * Eps)
        End If
        Return APc
    End Function

#End Region

#Region "PseudoTc Function"
    Function PseudoTc(ByVal C1, ByVal C2, ByVal C3, ByVal nC4, ByVal iC4, ByVal nC5, ByVal iC5, ByVal C6, ByVal C7, ByVal H2S, ByVal CO2, ByVal N2)
        Dim APc As Object
        Dim BPc As Double
        Dim xPc As Double
        Dim Eps As Double

        APc = C1 / 100 * C1TC + C2 / 100 * C2TC + C3 / 100 * C3TC + nC4 / 100 * NC4TC + iC4 / 100 * IC4TC + nC5 / 100 * NC5TC + iC5 / 100 * IC5TC + C6 / 100 * C6TC + C7 / 100 * C7TC + H2S / 100 * H2STC + CO2 / 100 * C02TC + N2 / 100 * N2TC


        If H2S > 0 Or CO2 > 0 Then
            xPc = (1.0 - N2 / 100 - CO2 / 100 - H2S / 100)

            BPc = APc

            Eps = 120 * ((CO2 / 100 + H2S / 100) ^ 0.9 - (CO2 / 100 + H2S / 100) ^ 1.6) + 15 * ((H2S / 100) ^ 0.5 - (H2S / 100) ^ 4)

            ' Without H2S or CO2 the mixed value is returned unchanged.
            APc = BPc - Eps

        End If
        Return APc
    End Function
#End Region

#Region "PseudoMw Function"

    Function PseudoMw(ByVal C1, ByVal C2, ByVal C3, ByVal nC4, ByVal iC4, ByVal nC5, ByVal iC5, ByVal C6, ByVal C7, ByVal H2S, ByVal CO2, ByVal N2)
        ' Normal and iso isomers share one molecular weight, so their percentages are summed
        ' first.
        PseudoMw = C1 / 100 * C1MW + C2 / 100 * C2MW + C3 / 100 * C3MW + (nC4 + iC4) / 100 * C4MW + (nC5 + iC5) / 100 * C5MW + C6 / 100 * C6MW + C7 / 100 * C7MW + H2S / 100 * H2SMW + CO2 / 100 * C02MW + N2 / 100 * N2MW
    End Function

#End Region

#Region "Expansion Factor Function"

    Function ExpFactor(ByVal Zfactor, ByVal ResP, ByVal ResT)
        ' Adding 460 converts °F to Rankine.
        ExpFactor = 35.37415 * ResP / (Zfactor * (ResT + 460))
    End Function

#End Region

#Region "Volumetric Factor Function"

    Function Bg(ByVal Zfactor, ByVal ResP, ByVal ResT)
        ' With Z = 1, T = 140 and P = 1000, this gives 0.028173 × 600 / 1000 ≈ 0.0169.
        Bg = (.028173076923076922) * Zfactor * (ResT + 460) / ResP
    End Function

#End Region

#Region "Gas Gravity Function"

    Function GasGravity(ByVal PseudoMw)
        GasGravity = PseudoMw / 28.97
    End Function

#End Region

#Region "Gas Gradient Function"

    Function GasGradient(ByVal GasGravity, ByVal Zfactor, ByVal ResP, ByVal ResT)
        Dim A As Double = GasGravity * 28.97

        ' Dividing by 144 converts pounds per square foot to psi per foot.
        GasGradient = (35.37) * (A * 14.7 / (5580.639999999999)) * ResP / ((Zfactor) * (ResT + 460)) / (144) 'in psi/ft
    End Function

#End Region

#End Region

End Class
