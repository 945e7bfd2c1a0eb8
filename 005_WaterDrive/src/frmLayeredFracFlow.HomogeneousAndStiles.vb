' Computes, for a stack of reservoir layers, the average water saturation, relative permeabilities
' and water cut reached as each layer in turn floods out, by a homogeneous method or the Stiles
' method. Each method reorders all per-layer arrays together through PIKSRT2, then builds
' thickness-weighted running sums, with index 0 as each sum's base. Step i models layers 1 to i at
' residual oil and the rest at connate water; results fill shared arrays whose index 0 is the
' unflooded start.
Imports System.Math
Imports C1.Win.C1FlexGrid
Imports C1.C1Excel
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Partial Friend Class frmLayeredFracFlow
    Inherits System.Windows.Forms.Form


    Private Sub Calc_Homogeneous()
        Dim i As Integer
        ' This local shadows the field of the same name; only the local is sorted by PIKSRT2, so
        ' the field keeps input order.
        Dim LayerNoSRT(NoLayers) As Double

        For i = 1 To NoLayers
            ' Reversing the number makes the ascending sort order layers by descending sLayerNo:
            ' with NoLayers = 3, layers 1, 2, 3 get keys 3, 2, 1.
            LayerNoSRT(i) = NoLayers - sLayerNo(i) + 1
            Me.LayerNoSRT(i) = NoLayers - sLayerNo(i) + 1
        Next

        PIKSRT2(NoLayers, LayerNoSRT, sLayerNo, sThickness, sPorosity, sPermeability, sSwc, sSor, skroep, skrwep)

        For i = 1 To NoLayers
            hPhi(i) = sThickness(i) * sPorosity(i)
            hPerm(i) = sThickness(i) * sPermeability(i)
            hSwc(i) = sThickness(i) * sSwc(i)
            hSor(i) = sThickness(i) * sSor(i)
            hkro(i) = hPerm(i) * skroep(i)
            hkrw(i) = hPerm(i) * skrwep(i)

            hPhiSwc(i) = sThickness(i) * sPorosity(i) * sSwc(i)
            hPhiSor(i) = sThickness(i) * sPorosity(i) * (1 - sSor(i))

            SumhPhi(i) = hPhi(i) + SumhPhi(i - 1)
            SumhPerm(i) = hPerm(i) + SumhPerm(i - 1)
            SumhSwc(i) = hSwc(i) + SumhSwc(i - 1)
            SumhSor(i) = hSor(i) + SumhSor(i - 1)
            Sumhkro(i) = hkro(i) + Sumhkro(i - 1)
            Sumhkrw(i) = hkrw(i) + Sumhkrw(i - 1)

            SumPhiSwc(i) = hPhiSwc(i) + SumPhiSwc(i - 1)
            SumPhiSor(i) = hPhiSor(i) + SumPhiSor(i - 1)
            Sumh(i) = sThickness(i) + Sumh(i - 1)
        Next

        For i = 1 To NoLayers
            ' Totals for layers i+1 to NoLayers, still unflooded at step i; zero at i = NoLayers.
            SumhPhi2(i) = SumhPhi(NoLayers) - SumhPhi(i)
            SumPhiSwc2(i) = SumPhiSwc(NoLayers) - SumPhiSwc(i)
            SumhPerm2(i) = SumhPerm(NoLayers) - SumhPerm(i)
        Next

        AvgPoro = SumhPhi(NoLayers) / Sumh(NoLayers)
        AvgPerm = SumhPerm(NoLayers) / Sumh(NoLayers)
        AvgSwc = SumhSwc(NoLayers) / Sumh(NoLayers)
        AvgSor = SumhSor(NoLayers) / Sumh(NoLayers)
        ' Endpoint averages are weighted by permeability-thickness, the others above by thickness
        ' alone.
        Avgkro = Sumhkro(NoLayers) / SumhPerm(NoLayers)
        Avgkrw = Sumhkrw(NoLayers) / SumhPerm(NoLayers)
        AvgMobility = (Avgkrw / Muw) / (Avgkro / Muo)
        ' Dip is converted from degrees; zero dip or equal densities makes the gravity term zero.
        GravityNumber = 0.0004886 * (AvgPerm * Avgkro * Sumh(NoLayers) * ResWidth * (WaterDensity - OilDensity) * Sin(Dip * (PI / 180))) / (Qwi * Muo)

        Sw(0) = AvgSwc
        krw(0) = 0
        kro(0) = Avgkro
        fwe(0) = 0

        For i = 1 To NoLayers
            ' Flooded layers count at 1 - Sor, the rest at Swc, weighted by pore volume: two
            ' layers with h = 1, phi = 0.2, Swc = 0.2, Sor = 0.3 give 0.18 / 0.4 = 0.45 at i = 1
            ' and 0.28 / 0.4 = 0.7 at i = 2.
            Sw(i) = (SumPhiSor(i) + SumPhiSwc2(i)) / SumhPhi(NoLayers)
            krw(i) = ((Sw(i) - AvgSwc) / (1 - sSor(i) - AvgSwc)) * skrwep(i)
            kro(i) = ((1 - sSor(i) - Sw(i)) / (1 - sSor(i) - AvgSwc)) * skroep(i)
            GravNo(i) = 0.0004886 * (AvgPerm * kro(i) * Sumh(NoLayers) * ResWidth * (WaterDensity - OilDensity) * Sin(Dip * (PI / 180))) / (Qwi * Muo)

            ' A zero krw is replaced by 1 in the ratio; a negative krw matches neither branch,
            ' leaving fwe(i) unchanged.
            If krw(i) > 0 Then
                fwe(i) = (1 - GravNo(i)) / (1 + (Muw / Muo) * (kro(i) / krw(i)))
            ElseIf krw(i) = 0 Then
                fwe(i) = (1 - GravNo(i)) / (1 + (Muw / Muo) * (kro(i) / 1))
            End If
        Next

    End Sub

    Private Sub Calc_Stiles()

        Dim i As Integer


        ' Reciprocal key, so the ascending sort puts the fastest-flooding layers first: k = 100,
        ' phi = 0.2, movable 0.5 gives 0.001, ahead of k = 50, phi = 0.25, movable 0.4 at 0.002.
        For i = 1 To NoLayers
            FloodNo(i) = 1 / (sPermeability(i) / (sPorosity(i) * (1 - sSwc(i) - sSor(i))))
        Next

        PIKSRT2(NoLayers, FloodNo, sLayerNo, sThickness, sPorosity, sPermeability, sSwc, sSor, skroep, skrwep)

        For i = 1 To NoLayers
            FloodNo(i) = sPermeability(i) / (sPorosity(i) * (1 - sSwc(i) - sSor(i)))
        Next

        For i = 1 To NoLayers
            hPhi(i) = sThickness(i) * sPorosity(i)
            hPerm(i) = sThickness(i) * sPermeability(i)
            hSwc(i) = sThickness(i) * sSwc(i)
            hSor(i) = sThickness(i) * sSor(i)
            hkro(i) = hPerm(i) * skroep(i)
            hkrw(i) = hPerm(i) * skrwep(i)

            hPhiSwc(i) = sThickness(i) * sPorosity(i) * sSwc(i)
            hPhiSor(i) = sThickness(i) * sPorosity(i) * (1 - sSor(i))

            SumhPhi(i) = hPhi(i) + SumhPhi(i - 1)
            SumhPerm(i) = hPerm(i) + SumhPerm(i - 1)
            SumhSwc(i) = hSwc(i) + SumhSwc(i - 1)
            SumhSor(i) = hSor(i) + SumhSor(i - 1)
            Sumhkro(i) = hkro(i) + Sumhkro(i - 1)
            Sumhkrw(i) = hkrw(i) + Sumhkrw(i - 1)

            SumPhiSwc(i) = hPhiSwc(i) + SumPhiSwc(i - 1)
            SumPhiSor(i) = hPhiSor(i) + SumPhiSor(i - 1)
            Sumh(i) = sThickness(i) + Sumh(i - 1)
        Next


        For i = 1 To NoLayers
            SumhPhi2(i) = SumhPhi(NoLayers) - SumhPhi(i)
            SumPhiSwc2(i) = SumPhiSwc(NoLayers) - SumPhiSwc(i)
            SumhPerm2(i) = SumhPerm(NoLayers) - SumhPerm(i)
        Next

        AvgPoro = SumhPhi(NoLayers) / Sumh(NoLayers)
        AvgPerm = SumhPerm(NoLayers) / Sumh(NoLayers)
        ' Here connate and residual averages are weighted by porosity-thickness.
        AvgSwc = SumPhiSwc(NoLayers) / SumhPhi(NoLayers)
        AvgSor = 1 - SumPhiSor(NoLayers) / SumhPhi(NoLayers)
        Avgkro = Sumhkro(NoLayers) / SumhPerm(NoLayers)
        Avgkrw = Sumhkrw(NoLayers) / SumhPerm(NoLayers)
        AvgMobility = (Avgkrw / Muw) / (Avgkro / Muo)

        Sw(0) = AvgSwc
        krw(0) = 0
        kro(0) = Avgkro
        fwe(0) = 0
        For i = 1 To NoLayers
            Sw(i) = (SumPhiSor(i) + SumPhiSwc2(i)) / SumhPhi(NoLayers)
            ' Water uses the permeability-thickness of flooded layers and oil that of unflooded
            ' ones, each scaled by layer i's endpoint; no gravity term applies.
            krw(i) = (SumhPerm(i) * skrwep(i)) / SumhPerm(NoLayers)
            kro(i) = (SumhPerm2(i) * skroep(i)) / SumhPerm(NoLayers)
            If krw(i) > 0 Then
                fwe(i) = 1 / (1 + (Muw / Muo) * (kro(i) / krw(i)))
            Else
                fwe(i) = 1 / (1 + (Muw / Muo) * (kro(i) / 1))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Stable insertion sort of AR(1..n) ascending, moving the same positions of the eight
    ''' companion arrays so each record stays whole; keys 3, 2, 1 become 2, 3, 1 after J = 2, then
    ''' 1, 2, 3.
    ''' </summary>
    Private Sub PIKSRT2(ByVal n As Integer, ByRef AR As Double(), ByRef BR As Double(), ByRef CR As Double(), ByRef DR As Double(), _
                        ByRef ER As Double(), ByRef FR As Double(), ByRef GR As Double(), ByRef HR As Double(), ByRef IR As Double())

        Dim J As Integer
        Dim i As Integer
        Dim a, B, C, d, E, f, G, H, Ival As Double

        For J = 2 To n
            a = AR(J)
            B = BR(J)
            C = CR(J)
            d = DR(J)
            E = ER(J)
            f = FR(J)
            G = GR(J)
            H = HR(J)
            Ival = IR(J)
            i = J - 1

            Do While (i >= 1)
                If (AR(i) <= a) Then GoTo 10
                AR(i + 1) = AR(i)
                BR(i + 1) = BR(i)
                CR(i + 1) = CR(i)
                DR(i + 1) = DR(i)
                ER(i + 1) = ER(i)
                FR(i + 1) = FR(i)
                GR(i + 1) = GR(i)
                HR(i + 1) = HR(i)
                IR(i + 1) = IR(i)
                i = i - 1
            Loop
10:         If (AR(i) > a) Then i = 0
            AR(i + 1) = a
            BR(i + 1) = B
            CR(i + 1) = C
            DR(i + 1) = d
            ER(i + 1) = E
            FR(i + 1) = f
            GR(i + 1) = G
            HR(i + 1) = H
            IR(i + 1) = Ival
        Next
    End Sub

End Class
