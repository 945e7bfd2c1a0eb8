' Converts the oil and water density text boxes between five unit indices when their unit combos
' change, and fills the form's per-layer arrays (Sw, kro, krw, fwe and the thickness-weighted sums
' and averages) by one of two layered waterflood methods. Calc_Dykstra passes the layer arrays to
' PIKSRT2 keyed on each layer's phi*(1-Swc-Sor)/k, then derives each layer's water cut from a
' quadratic front-position relation. Calc_Heterogeneous passes the same arrays to PIKSRT2 keyed on
' reversed layer numbers, then builds water cut from cumulative kh and a gravity term. Both read
' NoLayers, Muw, Muo and the s-prefixed layer arrays, which must be filled before either method is
' called.
Imports System.Math
Imports alglibnet2
Imports System.Drawing.Printing
Imports C1.Win.C1FlexGrid
Imports C1.C1Excel
Imports DevComponents.DotNetBar

Partial Friend Class frmLayeredFracFlow
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The two unit handlers below read and rewrite the Text of these two boxes.
    ''' </summary>
    Public WithEvents txtWatDens As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtOilDens As DevComponents.DotNetBar.Controls.TextBoxX

    Private Sub cboOilDensityRC_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboOilDensityRC.SelectedIndexChanged
        ' Converts the text from the unit at index OLDOilDensity to the unit now selected. Empty
        ' text, text that is not a number, or an unchanged index skips conversion. Example: 1000 at
        ' index 1, switched to index 0, becomes 62.428.
        Dim dens As Double
        If Double.TryParse(txtOilDens.Text, styles, curC, dens) And OLDOilDensity <> cboOilDensityRC.SelectedIndex Then
            ' Each pair of indices uses one factor, multiplied one way and divided the other, so
            ' switching away and back returns the start value up to rounding. For example, 1 at
            ' index 3 becomes 1/4.420756845755182 ≈ 0.2262 at index 4, and becomes 1 again at
            ' index 3.
            If cboOilDensityRC.SelectedIndex = 0 Then
                If OLDOilDensity = 1 Then
                    txtOilDens.Text = Double.Parse(txtOilDens.Text, styles, curC) * 0.062428
                ElseIf OLDOilDensity = 2 Then
                    txtOilDens.Text = Double.Parse(txtOilDens.Text, styles, curC) * 1000 * 0.062428
                ElseIf OLDOilDensity = 3 Then
                    txtOilDens.Text = Double.Parse(txtOilDens.Text, styles, curC) * 144
                ElseIf OLDOilDensity = 4 Then
                    ' Index 4 reaches index 0 through index 3: it is multiplied by
                    ' 4.420756845755182 and then by 144.
                    txtOilDens.Text = Double.Parse(txtOilDens.Text, styles, curC) * 4.420756845755182 * 144
                End If
            ElseIf cboOilDensityRC.SelectedIndex = 1 Then
                If OLDOilDensity = 0 Then
                    txtOilDens.Text = Double.Parse(txtOilDens.Text, styles, curC) / 0.062428
                ElseIf OLDOilDensity = 2 Then
                    txtOilDens.Text = Double.Parse(txtOilDens.Text, styles, curC) * 1000
                ElseIf OLDOilDensity = 3 Then
                    txtOilDens.Text = Double.Parse(txtOilDens.Text, styles, curC) / 0.00043352777777777774
                ElseIf OLDOilDensity = 4 Then
                    txtOilDens.Text = Double.Parse(txtOilDens.Text, styles, curC) / 0.0000980665
                End If
            ElseIf cboOilDensityRC.SelectedIndex = 2 Then
                If OLDOilDensity = 0 Then
                    txtOilDens.Text = Double.Parse(txtOilDens.Text, styles, curC) / 62.428
                ElseIf OLDOilDensity = 1 Then
                    ' Index 2 holds the index-1 value divided by 1000, so 1000 at index 1 becomes
                    ' 1 at index 2.
                    txtOilDens.Text = Double.Parse(txtOilDens.Text, styles, curC) / 1000
                ElseIf OLDOilDensity = 3 Then
                    txtOilDens.Text = Double.Parse(txtOilDens.Text, styles, curC) / 0.00043352777777777774 / 1000
                ElseIf OLDOilDensity = 4 Then
                    txtOilDens.Text = Double.Parse(txtOilDens.Text, styles, curC) / 0.0000980665 / 1000
                End If
            ElseIf cboOilDensityRC.SelectedIndex = 3 Then
                If OLDOilDensity = 0 Then
                    txtOilDens.Text = Double.Parse(txtOilDens.Text, styles, curC) / 144
                ElseIf OLDOilDensity = 1 Then
                    txtOilDens.Text = Double.Parse(txtOilDens.Text, styles, curC) * 0.00043352777777777774
                ElseIf OLDOilDensity = 2 Then
                    txtOilDens.Text = Double.Parse(txtOilDens.Text, styles, curC) * 0.00043352777777777774 * 1000
                ElseIf OLDOilDensity = 4 Then
                    txtOilDens.Text = Double.Parse(txtOilDens.Text, styles, curC) * 4.420756845755182
                End If
            ElseIf cboOilDensityRC.SelectedIndex = 4 Then
                If OLDOilDensity = 0 Then
                    txtOilDens.Text = Double.Parse(txtOilDens.Text, styles, curC) / 144 / 4.420756845755182
                ElseIf OLDOilDensity = 1 Then
                    ' 1000 at index 1 becomes 0.0980665 at index 4.
                    txtOilDens.Text = Double.Parse(txtOilDens.Text, styles, curC) * 0.0000980665
                ElseIf OLDOilDensity = 2 Then
                    txtOilDens.Text = Double.Parse(txtOilDens.Text, styles, curC) * 0.0000980665 * 1000
                ElseIf OLDOilDensity = 3 Then
                    txtOilDens.Text = Double.Parse(txtOilDens.Text, styles, curC) / 4.420756845755182
                End If
            End If
        End If
        ' Stored after conversion, and even when the box is empty or not a number, so the next
        ' change converts from this unit.
        OLDOilDensity = cboOilDensityRC.SelectedIndex
    End Sub
    ''' <summary>
    ''' Same conversion table as the oil handler, applied to txtWatDens with OLDWatDensity as the
    ''' source index.
    ''' </summary>
    Private Sub cboWatDensityRC_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboWatDensityRC.SelectedIndexChanged
        Dim dens As Double
        If Double.TryParse(txtWatDens.Text, styles, curC, dens) And OLDWatDensity <> cboWatDensityRC.SelectedIndex Then
            If cboWatDensityRC.SelectedIndex = 0 Then
                If OLDWatDensity = 1 Then
                    txtWatDens.Text = Double.Parse(txtWatDens.Text, styles, curC) * 0.062428
                ElseIf OLDWatDensity = 2 Then
                    txtWatDens.Text = Double.Parse(txtWatDens.Text, styles, curC) * 1000 * 0.062428
                ElseIf OLDWatDensity = 3 Then
                    txtWatDens.Text = Double.Parse(txtWatDens.Text, styles, curC) * 144
                ElseIf OLDWatDensity = 4 Then
                    txtWatDens.Text = Double.Parse(txtWatDens.Text, styles, curC) * 4.420756845755182 * 144
                End If
            ElseIf cboWatDensityRC.SelectedIndex = 1 Then
                If OLDWatDensity = 0 Then
                    txtWatDens.Text = Double.Parse(txtWatDens.Text, styles, curC) / 0.062428
                ElseIf OLDWatDensity = 2 Then
                    txtWatDens.Text = Double.Parse(txtWatDens.Text, styles, curC) * 1000
                ElseIf OLDWatDensity = 3 Then
                    txtWatDens.Text = Double.Parse(txtWatDens.Text, styles, curC) / 0.00043352777777777774
                ElseIf OLDWatDensity = 4 Then
                    txtWatDens.Text = Double.Parse(txtWatDens.Text, styles, curC) / 0.0000980665
                End If
            ElseIf cboWatDensityRC.SelectedIndex = 2 Then
                If OLDWatDensity = 0 Then
                    txtWatDens.Text = Double.Parse(txtWatDens.Text, styles, curC) / 62.428
                ElseIf OLDWatDensity = 1 Then
                    txtWatDens.Text = Double.Parse(txtWatDens.Text, styles, curC) / 1000
                ElseIf OLDWatDensity = 3 Then
                    txtWatDens.Text = Double.Parse(txtWatDens.Text, styles, curC) / 0.00043352777777777774 / 1000
                ElseIf OLDWatDensity = 4 Then
                    txtWatDens.Text = Double.Parse(txtWatDens.Text, styles, curC) / 0.0000980665 / 1000
                End If
            ElseIf cboWatDensityRC.SelectedIndex = 3 Then
                If OLDWatDensity = 0 Then
                    txtWatDens.Text = Double.Parse(txtWatDens.Text, styles, curC) / 144
                ElseIf OLDWatDensity = 1 Then
                    txtWatDens.Text = Double.Parse(txtWatDens.Text, styles, curC) * 0.00043352777777777774
                ElseIf OLDWatDensity = 2 Then
                    txtWatDens.Text = Double.Parse(txtWatDens.Text, styles, curC) * 0.00043352777777777774 * 1000
                ElseIf OLDWatDensity = 4 Then
                    txtWatDens.Text = Double.Parse(txtWatDens.Text, styles, curC) * 4.420756845755182
                End If
            ElseIf cboWatDensityRC.SelectedIndex = 4 Then
                If OLDWatDensity = 0 Then
                    txtWatDens.Text = Double.Parse(txtWatDens.Text, styles, curC) / 144 / 4.420756845755182
                ElseIf OLDWatDensity = 1 Then
                    txtWatDens.Text = Double.Parse(txtWatDens.Text, styles, curC) * 0.0000980665
                ElseIf OLDWatDensity = 2 Then
                    txtWatDens.Text = Double.Parse(txtWatDens.Text, styles, curC) * 0.0000980665 * 1000
                ElseIf OLDWatDensity = 3 Then
                    txtWatDens.Text = Double.Parse(txtWatDens.Text, styles, curC) / 4.420756845755182
                End If
            End If
        End If
        OLDWatDensity = cboWatDensityRC.SelectedIndex
    End Sub
    ''' <summary>
    ''' Fills FloodNo, Mobility, AFact, X1, X2, FracFlow, FracflowSum, fwe, kro, krw and Sw. A zero
    ''' permeability, or Swc+Sor = 1, makes a FloodNo term divide by zero.
    ''' </summary>
    Private Sub Calc_Dykstra()
        Dim i, j As Integer
        Dim A1(,), A2(,), DKHTH(,), FRACFLOW2(,) As Double
        For i = 1 To NoLayers
            FloodNo(i) = 1 / (sPermeability(i) / (sPorosity(i) * (1 - sSwc(i) - sSor(i))))
        Next i
        PIKSRT2(NoLayers, FloodNo, sLayerNo, sThickness, sPorosity, sPermeability, sSwc, sSor, skroep, skrwep)
        For i = 1 To NoLayers
            FloodNo(i) = sPermeability(i) / (sPorosity(i) * (1 - sSwc(i) - sSor(i)))
        Next i
        ReDim X1(NoLayers, NoLayers)
        ReDim X2(NoLayers, NoLayers)
        ReDim FracFlow(NoLayers, NoLayers)
        ReDim FracflowSum(NoLayers, NoLayers)
        For i = 1 To NoLayers
            ' Mobility is (krw/Muw)/(kro/Muo) at each layer's end points, and AFact = 1/M - 1.
            ' When Mobility is exactly 1, AFact is 0, and X1 and X2 become 0/0, which is NaN for
            ' Double.
            Mobility(i) = skrwep(i) / Muw / (skroep(i) / Muo)
            AFact(i) = (1 / Mobility(i)) - 1
        Next i
        ' Only entries with j >= i are recomputed below, so entries with j < i keep the value 1.
        For i = 1 To NoLayers
            For j = 1 To NoLayers
                X1(i, j) = 1
                X2(i, j) = 1
            Next j
        Next i

        'Layer Summations
        ReDim A1(NoLayers, NoLayers)
        ReDim A2(NoLayers, NoLayers)
        ReDim DKHTH(NoLayers, NoLayers)
        ReDim FRACFLOW2(NoLayers, NoLayers)

        For i = 1 To NoLayers
            For j = i To NoLayers
                ' X1 and X2 are the two roots of (A/2)X² + X = r(A/2+1), where A = AFact(i) and r
                ' = FloodNo(j)/FloodNo(i). On the diagonal r = 1, so the root is sqrt((A+1)²) and
                ' X1(i,i) = 1 whenever A+1 > 0, while X2(i,i) = -(A+2)/A.
                X1(i, j) = ((-1) + Sqrt(1 + (2 * AFact(i) * (FloodNo(j) / FloodNo(i)) * ((0.5 * AFact(i)) + 1)))) / AFact(i)
                X2(i, j) = ((-1) - Sqrt(1 + (2 * AFact(i) * (FloodNo(j) / FloodNo(i)) * ((0.5 * AFact(i)) + 1)))) / AFact(i)
            Next j
            For j = 1 To NoLayers
                A1(i, j) = AFact(i) * X1(i, j) + 1
                A2(i, j) = AFact(i) * X2(i, j) + 1
                ' k*h/(AFact+1) equals k*h*Mobility(i). For j <= i, X1 is 1, so FracFlow(i,j)
                ' below equals this same value.
                DKHTH(i, j) = sPermeability(j) * sThickness(j) / (AFact(i) + 1)
                ' The root is chosen once, from layer 1's diagonal. AFact(1)*X1(1,1)+1 reduces to
                ' AFact(1)+1 = 1/Mobility(1), so the X1 branch is taken whenever that mobility is
                ' positive. If neither test holds, FracFlow keeps the zero left by its ReDim.
                If (AFact(1) * X1(1, 1)) + 1 > 0 Then
                    FracFlow(i, j) = sPermeability(j) * sThickness(j) / ((AFact(i) * X1(i, j)) + 1)
                ElseIf (AFact(1) * X2(1, 1)) + 1 > 0 Then
                    FracFlow(i, j) = sPermeability(j) * sThickness(j) / ((AFact(i) * X2(i, j)) + 1)
                End If
                ' At j = 1 these running sums read column 0, which the ReDim has just set to zero.
                FRACFLOW2(i, j) = FRACFLOW2(i, j - 1) + DKHTH(i, j)
                FracflowSum(i, j) = FracflowSum(i, j - 1) + FracFlow(i, j)
            Next j
        Next i
        For i = 1 To NoLayers
            ' The numerator covers layers 1..i, and so does the equal part of the denominator.
            ' fwe(NoLayers) is therefore exactly 1.
            fwe(i) = FRACFLOW2(i, i) / FracflowSum(i, NoLayers)
        Next i

        'Avg Properties
        For i = 1 To NoLayers
            ' The same thickness-weighted products and running sums are built in
            ' Calc_Heterogeneous, except that the averages of Swc and Sor are weighted
            ' differently.
            hPhi(i) = sThickness(i) * sPorosity(i)
            hPerm(i) = sThickness(i) * sPermeability(i)
            hSwc(i) = sThickness(i) * sSwc(i)
            hSor(i) = sThickness(i) * sSor(i)
            hkro(i) = hPerm(i) * skroep(i)
            hkrw(i) = hPerm(i) * skrwep(i)
            hPhiSwc(i) = sThickness(i) * sPorosity(i) * sSwc(i)
            hPhiSor(i) = sThickness(i) * sPorosity(i) * (1 - sSor(i))
            'Summations
            SumhPhi(i) = hPhi(i) + SumhPhi(i - 1)
            ' Each running sum adds to its i-1 entry, so at i = 1 it builds on index 0 of each
            ' array.
            SumhPerm(i) = hPerm(i) + SumhPerm(i - 1)
            SumhSwc(i) = hSwc(i) + SumhSwc(i - 1)
            SumhSor(i) = hSor(i) + SumhSor(i - 1)
            Sumhkro(i) = hkro(i) + Sumhkro(i - 1)
            Sumhkrw(i) = hkrw(i) + Sumhkrw(i - 1)
            SumPhiSwc(i) = hPhiSwc(i) + SumPhiSwc(i - 1)
            SumPhiSor(i) = hPhiSor(i) + SumPhiSor(i - 1)
            Sumh(i) = sThickness(i) + Sumh(i - 1)
        Next i
        'Average Sums
        For i = 1 To NoLayers
            ' The total minus the running sum gives the sum over layers i+1..NoLayers, which is
            ' zero at i = NoLayers.
            SumhPhi2(i) = SumhPhi(NoLayers) - SumhPhi(i)
            SumPhiSwc2(i) = SumPhiSwc(NoLayers) - SumPhiSwc(i)
            SumhPerm2(i) = SumhPerm(NoLayers) - SumhPerm(i)
        Next i
        'Average Properties
        AvgPoro = SumhPhi(NoLayers) / Sumh(NoLayers)
        AvgPerm = SumhPerm(NoLayers) / Sumh(NoLayers)
        ' Swc and Sor are weighted by h*phi (pore volume) here. AvgSor = 1 - Σhφ(1-Sor)/Σhφ, which
        ' is the pore-volume-weighted Sor.
        AvgSwc = SumPhiSwc(NoLayers) / SumhPhi(NoLayers)
        AvgSor = 1 - SumPhiSor(NoLayers) / SumhPhi(NoLayers)
        Avgkro = Sumhkro(NoLayers) / SumhPerm(NoLayers)
        Avgkrw = Sumhkrw(NoLayers) / SumhPerm(NoLayers)
        AvgMobility = Avgkrw / Muw / (Avgkro / Muo)

        'Rel Perm & Water Cut for Each 
        Sw(0) = AvgSwc
        fwe(0) = 0
        kro(0) = Avgkro
        For i = 1 To NoLayers
            ' kro counts only the kh of layers after i. With three layers of equal kh, kro(1) =
            ' 2/3*skroep(1) and kro(3) = 0.
            kro(i) = SumhPerm2(i) * skroep(i) / SumhPerm(NoLayers)
            If i < NoLayers Then
                ' This inverts fw = 1/(1 + (Muw/Muo)(kro/krw)). The last layer is excluded because
                ' fwe(NoLayers) = 1 makes 1/fwe - 1 zero.
                krw(i) = (Muw / Muo) / (1 / fwe(i) - 1) * kro(i)
            Else
                krw(i) = Avgkrw
            End If
            ' Layers 1..i count at 1-Sor and the layers after i count at Swc. With two layers of
            ' equal h*phi, Swc 0.2 and Sor 0.3, Sw(1) = (0.7+0.2)/2 = 0.45.
            Sw(i) = (SumPhiSor(i) + SumPhiSwc2(i)) / SumhPhi(NoLayers)
        Next i
    End Sub
    ''' <summary>
    ''' Fills the sums and averages, GravityNumber and GravNo, and the per-layer Sw, kro, krw and
    ''' fwe, with water cut reduced by a gravity number per layer. It uses ResWidth, WaterDensity,
    ''' OilDensity, Dip and Qwi in addition to the layer arrays.
    ''' </summary>
    Private Sub Calc_Heterogeneous()
        Dim LayerNumber(NoLayers) As Double
        Dim i As Integer
        ' Sort on the basis of layer number
        For i = 1 To NoLayers
            ' Numbers are reversed: with 3 layers, layer 1 becomes 3 and layer 3 becomes 1.
            ' LayerNoSRT is filled before PIKSRT2 runs, so it stays in the pre-sort order.
            LayerNumber(i) = NoLayers - sLayerNo(i) + 1
            LayerNoSRT(i) = NoLayers - sLayerNo(i) + 1
        Next i
        PIKSRT2(NoLayers, LayerNumber, sLayerNo, sThickness, sPorosity, sPermeability, sSwc, sSor, skroep, skrwep)

        'Avg Properties
        For i = 1 To NoLayers
            'Heteogeneous = Gravity Segregation
            hPhi(i) = sThickness(i) * sPorosity(i)
            hPerm(i) = sThickness(i) * sPermeability(i)
            hSwc(i) = sThickness(i) * sSwc(i)
            hSor(i) = sThickness(i) * sSor(i)
            hkro(i) = hPerm(i) * skroep(i)
            hkrw(i) = hPerm(i) * skrwep(i)
            hPhiSwc(i) = sThickness(i) * sPorosity(i) * sSwc(i)
            hPhiSor(i) = sThickness(i) * sPorosity(i) * (1 - sSor(i))
            'Summations
            SumhPhi(i) = hPhi(i) + SumhPhi(i - 1)
            SumhPerm(i) = hPerm(i) + SumhPerm(i - 1)
            SumhSwc(i) = hSwc(i) + SumhSwc(i - 1)
            SumhSor(i) = hSor(i) + SumhSor(i - 1)
            Sumhkro(i) = hkro(i) + Sumhkro(i - 1)
            Sumhkrw(i) = hkrw(i) + Sumhkrw(i - 1)
            SumPhiSwc(i) = hPhiSwc(i) + SumPhiSwc(i - 1)
            SumPhiSor(i) = hPhiSor(i) + SumPhiSor(i - 1)
            Sumh(i) = sThickness(i) + Sumh(i - 1)
        Next i
        'Average Sums
        For i = 1 To NoLayers
            SumhPhi2(i) = SumhPhi(NoLayers) - SumhPhi(i)
            SumPhiSwc2(i) = SumPhiSwc(NoLayers) - SumPhiSwc(i)
            SumhPerm2(i) = SumhPerm(NoLayers) - SumhPerm(i)
        Next i
        'Average Properties
        AvgPoro = SumhPhi(NoLayers) / Sumh(NoLayers)
        AvgPerm = SumhPerm(NoLayers) / Sumh(NoLayers)
        ' Unlike Calc_Dykstra, Swc and Sor are averaged by thickness alone.
        AvgSwc = SumhSwc(NoLayers) / Sumh(NoLayers)
        AvgSor = SumhSor(NoLayers) / Sumh(NoLayers)
        Avgkro = Sumhkro(NoLayers) / SumhPerm(NoLayers)
        Avgkrw = Sumhkrw(NoLayers) / SumhPerm(NoLayers)
        AvgMobility = Avgkrw / Muw / (Avgkro / Muo)

        'Gravity Component
        GravityNumber = 0.0004886 * (AvgPerm * Avgkro * Sumh(NoLayers) * ResWidth * (WaterDensity - OilDensity) * Sin(Dip * (PI / 180))) / (Qwi * Muo)

        'Rel Perm & Water Cut for Each 
        Sw(0) = AvgSwc
        ' The gravity expression before this line uses the average kro, and Dip is in degrees,
        ' converted to radians for Sin. Equal densities or zero dip make it zero.
        krw(0) = 0
        kro(0) = Avgkro
        fwe(0) = 0
        For i = 1 To NoLayers
            Sw(i) = (SumPhiSor(i) + SumPhiSwc2(i)) / SumhPhi(NoLayers)
            ' krw accumulates kh from layer 1 through i, while kro takes kh from the layers after
            ' i. At i = NoLayers, kro is 0.
            krw(i) = SumhPerm(i) * skrwep(i) / SumhPerm(NoLayers)
            kro(i) = SumhPerm2(i) * skroep(i) / SumhPerm(NoLayers)
            ' This is the same gravity expression as GravityNumber, with this layer's kro in place
            ' of Avgkro. At i = NoLayers, kro(i) = 0 makes GravNo 0, so fwe(NoLayers) = 1.
            GravNo(i) = 0.0004886 * (AvgPerm * kro(i) * Sumh(NoLayers) * ResWidth * (WaterDensity - OilDensity) * Sin(Dip * (PI / 180))) / (Qwi * Muo)
            If krw(i) > 0 Then
                ' This is the viscous fractional flow scaled by (1 - GravNo). If krw(i) is
                ' negative, neither branch runs and fwe(i) keeps its earlier value.
                fwe(i) = (1 - GravNo(i)) / (1 + (Muw / Muo) * (kro(i) / krw(i)))
            ElseIf krw(i) = 0 Then
                ' When krw is zero, the divisor 1 replaces it, so this layer's water cut is
                ' (1-GravNo)/(1 + (Muw/Muo)*kro).
                fwe(i) = (1 - GravNo(i)) / (1 + (Muw / Muo) * (kro(i) / 1))
            End If
        Next i
    End Sub
End Class
