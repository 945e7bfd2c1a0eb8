' Builds the layered waterflood performance tables for the form: a Welge-style recovery table per
' fractional-flow point, plus pseudo production-log rates that split surface oil and water between
' layers. WelgeLayers reads the shared Sw, fwe, layer and fluid arrays and fields, fills the Wid,
' Npd, fws and Npd_Ea arrays and the PLT rate matrices, then refills cboPseudoPLT and charts its
' first entry. The Corey functions give endpoint-scaled relative permeabilities, and the grid
' routines lay out and fill the rel-perm and Welge grids from the same shared arrays.
Imports C1.Win.C1Ribbon
Imports DevComponents.DotNetBar
Imports C1.Win.C1FlexGrid
Imports C1.C1Excel
Imports C1.Win.C1Command

Partial Friend Class frmLayeredFracFlow
    Inherits System.Windows.Forms.Form

#Region " DECLARATIONS "

#End Region

#Region "Welge Calculations Layer"

    ''' <summary>
    ''' Sw, fwe, sLayerNo, Thickness and Permeability must already hold NoLayers+1 entries (index 0
    ''' to NoLayers); every output array here is reallocated and refilled on each call. NoLayers is
    ''' untyped, so it is late-bound.
    ''' </summary>
    Private Sub WelgeLayers(ByVal NoLayers)

        ReDim Npd_Ea(NoLayers)
        ReDim DeltaSw(NoLayers)
        ReDim Deltafw(NoLayers)
        ReDim DeltafwSw(NoLayers)
        ReDim Wid(NoLayers)
        ' The Avg arrays get one extra slot beyond the point count.
        ReDim AvgSw(NoLayers + 1)
        ReDim Avgfw(NoLayers + 1)
        ReDim Npd(NoLayers)
        ReDim fws(NoLayers)

        ' The first two layer methods locate a breakthrough point and compute from it onward; any
        ' other method computes every point from 0.
        If cboLayerMethod.SelectedIndex = 0 Or cboLayerMethod.SelectedIndex = 1 Then
            Dim mSw() As Double
            ReDim mSw(NoLayers)
            ' Swbarmin starts at 1 so that only a tangent line reaching fw=1 below Sw=1 is
            ' accepted; if none does, btPoint stays 0.
            Swbarmin = 1.0#
            btPoint = 0.0#
            Dim i As Integer
            For i = 1 To NoLayers
                Dim slope As Double
                Dim intercept As Double
                ' The line through point 0 with this slope (and intercept, taken through (Sw(0),
                ' 0)) reaches fw = 1 at mSw. The lowest mSw marks the Welge tangent point.
                ' Example: Sw(0)=0.2, Sw(i)=0.5, fwe(i)-fwe(0)=0.6 gives slope=2, intercept=-0.4, mSw=0.7,
                ' Widbt=0.5 PV.
                slope = (fwe(i) - fwe(0)) / (Sw(i) - Sw(0))
                intercept = -slope * Sw(0)
                mSw(i) = (1 - intercept) / slope
                ' The strict less-than keeps the first point on a tie.
                If mSw(i) < Swbarmin Then
                    Swbarmin = mSw(i)
                    ' Widbt is the reciprocal of the slope, i.e. the pore volumes injected at
                    ' breakthrough.
                    Widbt = (Sw(i) - Sw(0)) / (fwe(i) - fwe(0))
                    Swbt = Sw(i)
                    ''Swbt is the breakthrough saturation
                    fwbt = fwe(i)
                    ''fwbt is the breakthrough efficient fractional flow
                    btPoint = i
                End If
            Next

            ''btPoint is the breakthrough point of the water

            Dim ik As Integer
            ' Entries below btPoint are left at zero from the ReDim above.
            For ik = btPoint To NoLayers
                If ik = 0 Then
                    DeltaSw(ik) = 0
                    Deltafw(ik) = 0
                    AvgSw(ik) = 0
                    Avgfw(ik) = 0
                Else
                    DeltaSw(ik) = Sw(ik) - Sw(ik - 1)
                    Deltafw(ik) = fwe(ik) - fwe(ik - 1)
                    AvgSw(ik) = (Sw(ik) + Sw(ik - 1)) / 2
                    Avgfw(ik) = (fwe(ik) + fwe(ik - 1)) / 2
                End If
            Next

            Dim ia As Integer
            For ia = btPoint To NoLayers
                If ia = 0 Then
                    Wid(ia) = 0
                    Npd(ia) = 0
                    fws(ia) = 0
                Else
                    If ia < NoLayers Then
                        DeltafwSw(ia) = (Avgfw(ia + 1) - Avgfw(ia)) / (AvgSw(ia + 1) - AvgSw(ia))
                    End If
                    ' Wid is the inverse of the chord slope dfw/dSw between adjacent points:
                    ' DeltaSw=0.1, Deltafw=0.2 gives 0.5 PV. A zero Deltafw makes this infinite.
                    Wid(ia) = 1 / (Deltafw(ia) / DeltaSw(ia))
                    ' Welge average saturation AvgSw+(1-Avgfw)*Wid, less connate water, normalised
                    ' by 1-AvgSwc to give recovery in HCPV: AvgSw=0.5, Avgfw=0.8, Wid=0.5,
                    ' AvgSwc=0.2 gives (0.3+0.1)/0.8=0.5.
                    Npd(ia) = (AvgSw(ia) - AvgSwc + (1 - Avgfw(ia)) * Wid(ia)) / (1 - AvgSwc)
                    ' Converts reservoir fractional flow to surface using the formation volume
                    ' factors: Avgfw=0.5, Bw=1.0, Bo=1.2 gives 1/(1+0.833)=0.545.
                    fws(ia) = 1 / (1 + Bw / Bo * (1 / Avgfw(ia) - 1))
                End If
            Next

            ' Positive dip applies a gravity correction: H/(2*L*tan(dip)) is subtracted from Wid
            ' (scaled by the movable-oil fraction) and scales Npd down. H=50, L=1000, dip=45
            ' degrees gives DeltaNpd=0.025, so Npd 0.4 becomes 0.39.
            If Dip > 0 Then
                WidCorr = Sumh(NoLayers) / (2 * ResLength * Math.Tan(Dip * Math.PI / 180)) * (1 - AvgSor - AvgSwc)
                DeltaNpd = Sumh(NoLayers) / (2 * ResLength * Math.Tan(Dip * Math.PI / 180))
                PoreVol = ResLength * Sumh(NoLayers) * ResWidth * AvgPoro / 5.614583653707997
                ''PoreVol converts from cuft to bbls.

                Erase WidDash
                Erase NpdDash
                Erase Np
                Erase Wi
                Erase TimeH
                ' The Dash arrays are scratch copies; only entries from btPoint on are set and
                ' then written back into Npd and Wid.
                ReDim WidDash(NoLayers)
                ReDim NpdDash(NoLayers)
                ReDim Np(NoLayers)
                ReDim Wi(NoLayers)
                ReDim TimeH(NoLayers)

                Dim imd As Integer
                For imd = btPoint To NoLayers
                    WidDash(imd) = Wid(imd) - WidCorr
                    NpdDash(imd) = Npd(imd) * (1 - DeltaNpd)
                Next

                Dim imj As Integer
                For imj = btPoint To NoLayers
                    Npd(imj) = NpdDash(imj)
                    Wid(imj) = WidDash(imj)
                Next
            End If

        Else

            ' Same chord calculations as above but for all points, without a breakthrough cut-off.
            Dim i As Integer
            For i = 0 To NoLayers
                If i = 0 Then
                    DeltaSw(i) = 0
                    Deltafw(i) = 0
                    AvgSw(i) = 0
                    Avgfw(i) = 0
                Else
                    DeltaSw(i) = Sw(i) - Sw(i - 1)
                    Deltafw(i) = fwe(i) - fwe(i - 1)
                    AvgSw(i) = (Sw(i) + Sw(i - 1)) / 2
                    Avgfw(i) = (fwe(i) + fwe(i - 1)) / 2
                End If
            Next

            Dim i2 As Integer
            For i2 = 0 To NoLayers
                If i2 = 0 Then
                    Wid(i2) = 0
                    Npd(i2) = 0
                    fws(i2) = 0
                Else
                    Wid(i2) = 1 / (Deltafw(i2) / DeltaSw(i2))
                    Npd(i2) = (AvgSw(i2) - AvgSwc + (1 - Avgfw(i2)) * Wid(i2)) / (1 - AvgSwc)
                    fws(i2) = 1 / (1 + Bw / Bo * (1 / Avgfw(i2) - 1))
                End If
            Next

        End If


        '''''''''IRRESPECTIVE OF CBMETHOD - SINGLE POINT

        Dim j As Integer
        For j = 1 To NoLayers
            ' Applies to every point 1 to NoLayers whichever branch ran; the EaCalc method number
            ' is the list index plus one.
            Npd_Ea(j) = Npd(j) * EaCalc(lstHEaMethod.SelectedIndex + 1, fws(j), AvgMobility)
        Next

        ''''' ADDITIONAL CODE FOR RC1.5 - PSEUDO LIQUID RATES VALUES

        '''''''' OIL RATE BY LAYER
        ReDim PLTOilRate(NoLayers + 1, NoLayers + 1)
        ' The extra row and column let the cumulative loop below read index NoLayers+1 as a zero
        ' starting value.
        ReDim PLTCumOilRate(NoLayers + 1, NoLayers + 1)
        ReDim PLTWaterRate(NoLayers + 1, NoLayers + 1)
        ReDim PLTCumWaterRate(NoLayers + 1, NoLayers + 1)
        ReDim PLTLiquidRate(NoLayers + 1, NoLayers + 1)
        ReDim PLTCumLiquidRate(NoLayers + 1, NoLayers + 1)
        Dim Pointer(NoLayers, NoLayers) As String

        Dim WOR(NoLayers) As Double
        Dim Qt(NoLayers) As Double
        Dim Qo(NoLayers) As Double
        Dim Qw(NoLayers) As Double

        ' Column NoLayers+1 of these matrices holds each row's kh total.
        Dim ArValB(NoLayers + 1, NoLayers + 1) As Double
        Dim ArValW(NoLayers + 1, NoLayers + 1) As Double

        Dim c1 As Integer
        For c1 = 0 To NoLayers
            ' Surface water-oil ratio from fws; fws=0 gives WOR=0, so that row is all oil.
            WOR(c1) = fws(c1) / (1 - fws(c1))
            If AppUnits = "Oilfield" Then
                ' Oil rate chosen so that oil plus water at reservoir conditions equals Qwi:
                ' Qwi=1000, Bo=1.2, Bw=1.0, WOR=1 gives Qo=454.5 and Qw=454.5.
                Qo(c1) = Qwi / (Bo + Bw * WOR(c1))
                ''Total Rate at Sandface
            Else
                Qo(c1) = Qwi / 6.2898104115282 / (Bo + Bw * WOR(c1))
                ''Qo = Total Qo at Sandface
            End If
            ''Water Rate at Sandface, Sweep every Layer
            Qw(c1) = Qo(c1) * WOR(c1)
            Qt(c1) = Qo(c1) + Qw(c1)
        Next

        Dim c2 As Integer
        For c2 = 0 To NoLayers
            Dim c3 As Integer
            For c3 = 0 To NoLayers
                ' Pointer(row, layer) records which phase each layer flows at each fractional-flow
                ' point; rows are points, columns are layers.
                Pointer(c2, c3) = "OIL"
            Next
        Next
        If cboLayerMethod.SelectedIndex = 0 Or cboLayerMethod.SelectedIndex = 1 Then
            Dim c4 As Integer
            ' For these methods, once a point has water, the layer named for that point and every
            ' higher-numbered layer flow water.
            For c4 = 1 To NoLayers
                If fws(c4) > 0 Then
                    Pointer(c4, sLayerNo(c4)) = "WATER"
                    Dim c5 As Integer
                    For c5 = sLayerNo(c4) To NoLayers
                        Pointer(c4, c5) = "WATER"
                    Next
                End If
            Next
        Else
            Dim c40 As Integer
            For c40 = 1 To NoLayers
                ' Other methods mark only the single layer named for each point.
                Pointer(c40, sLayerNo(c40)) = "WATER"
            Next

        End If

        Dim c9 As Integer
        For c9 = 1 To NoLayers
            Dim c10 As Integer
            For c10 = 1 To NoLayers
                ' Carries water forward: a layer that is water at one point stays water at every
                ' later point. Column 0 and row 0 are not carried.
                If Pointer(c9 - 1, c10) <> "OIL" Then
                    Pointer(c9, c10) = Pointer(c9 - 1, c10)
                End If
            Next
        Next

        Dim c6 As Integer
        For c6 = 0 To NoLayers
            Dim c7 As Integer
            For c7 = 0 To NoLayers
                If Pointer(c6, c7) = "OIL" Then
                    ' Each layer contributes its kh to the phase it flows at that point.
                    ArValB(c6, c7) = Thickness(c7) * Permeability(c7)
                ElseIf Pointer(c6, c7) = "WATER" Then
                    ArValW(c6, c7) = Thickness(c7) * Permeability(c7)
                End If
            Next
        Next
        Dim c13 As Integer
        For c13 = 0 To NoLayers
            Dim c14 As Integer
            For c14 = 0 To NoLayers
                ' Sums kh per row into the extra column.
                ArValB(c13, NoLayers + 1) += ArValB(c13, c14)
                ArValW(c13, NoLayers + 1) += ArValW(c13, c14)
            Next
        Next
        Dim c8 As Integer
        Dim c11 As Integer
        For c8 = 0 To NoLayers
            For c11 = 0 To NoLayers
                ' Splits the point's oil (or water) rate between layers by kh share: layers with
                ' kh 100, 50, 50 all oil and Qo=200 get 100, 50, 50. With no layer in a phase, its
                ' rates stay zero.
                If ArValB(c8, NoLayers + 1) > 0 Then
                    PLTOilRate(c8, c11) = ArValB(c8, c11) / ArValB(c8, NoLayers + 1) * Qo(c8)
                End If
                If ArValW(c8, NoLayers + 1) > 0 Then
                    PLTWaterRate(c8, c11) = ArValW(c8, c11) / ArValW(c8, NoLayers + 1) * Qw(c8)
                End If
                PLTLiquidRate(c8, c11) = PLTOilRate(c8, c11) + PLTWaterRate(c8, c11)
            Next
        Next
        ' Runs backwards so each cumulative entry is the sum of that layer and all higher-numbered
        ' layers at the same point.
        For c8 = NoLayers To 0 Step -1
            For c11 = NoLayers To 0 Step -1
                PLTCumOilRate(c8, c11) = PLTCumOilRate(c8, c11 + 1) + PLTOilRate(c8, c11)
                PLTCumWaterRate(c8, c11) = PLTCumWaterRate(c8, c11 + 1) + PLTWaterRate(c8, c11)
                PLTCumLiquidRate(c8, c11) = PLTCumLiquidRate(c8, c11 + 1) + PLTLiquidRate(c8, c11)
            Next
        Next
        Dim BoiBox As ComboBoxItem = cboPseudoPLT
        BoiBox.Items.Clear()
        Dim c12 As Integer
        For c12 = 0 To NoLayers
            ' One combo item per point, so the combo index matches the PLT matrix row.
            BoiBox.Items.Add("fwe=" + Format(fwe(c12), "0.00%") + ": fws=" + Format(fws(c12), "0.00%"))
        Next

        BoiBox.SelectedIndex = 0
        BoiBox = Nothing

        ' Charts the first point's layer rates.
        chartPLT_AddXY(cboPseudoPLT.SelectedIndex)
    End Sub

#End Region

#Region "Initialise & Relative Perm Calculations "

    ''' <summary>
    ''' Endpoint-scaled Corey water relperm: krwep=0.4, Sw=0.5, Swc=0.2, Sor=0.2, Nw=2 gives
    ''' 0.4*(0.3/0.6)^2=0.1. It is zero at Sw=Swc; no clamp is applied, so Sw below Swc with a
    ''' non-integer exponent gives NaN.
    ''' </summary>
    Public Function Corey_krw(ByVal Corey_krwep, ByVal Corey_Sw, ByVal Corey_Swc, ByVal Corey_Sor, ByVal Corey_Nw)
        Corey_krw = Corey_krwep * ((Corey_Sw - Corey_Swc) / (1 - Corey_Sor - Corey_Swc)) ^ Corey_Nw
    End Function
    ''' <summary>
    ''' Corey oil relperm on the same normalised saturation: kroep=0.8 with the same inputs and No=2
    ''' gives 0.2; zero at Sw=1-Sor.
    ''' </summary>
    Public Function Corey_kro(ByVal Corey_kroep, ByVal Corey_Sw, ByVal Corey_Swc, ByVal Corey_Sor, ByVal Corey_No)
        Corey_kro = Corey_kroep * ((1 - Corey_Sw - Corey_Sor) / (1 - Corey_Sor - Corey_Swc)) ^ Corey_No
    End Function

    ''' <summary>
    ''' Resets the rel-perm grid to five captioned columns; the header row is doubled so the
    ''' two-line captions fit.
    ''' </summary>
    Private Sub Init_RelPerms()
        With Me.gridRelPerm
            .Clear()
            .Rows(0).Height = 2 * .Rows.DefaultSize
            .Cols(0).Caption = "Layer"
            .Cols(1).Caption = "Swe" + vbCrLf + "[fraction]"
            .Cols(2).Caption = "kro" + vbCrLf + "[fraction]"
            .Cols(3).Caption = "krw" + vbCrLf + "[fraction]"
            .Cols(4).Caption = "fwe" + vbCrLf + "[fraction]"

            Dim c As Integer
            For c = 0 To .Cols.Count - 1
                .Cols(c).Width = -1
                .Cols(c).TextAlignFixed = TextAlignEnum.CenterCenter
            Next c
            .AutoSizeCols(10)
        End With
    End Sub

    ''' <summary>
    ''' Row 0 is the header, so point c goes in row c+1; the grid must already have at least
    ''' NoLayers+2 rows.
    ''' </summary>
    Private Sub Grid_RelPerm(ByVal NoLayers As Integer)
        Me.gridRelPerm.Clear(ClearFlags.Content)
        Call Init_RelPerms()
        If NoLayers > 0 Then
            Dim c As Integer
            For c = 0 To NoLayers
                gridRelPerm(c + 1, 0) = Format(sLayerNo(c), "#")
                gridRelPerm(c + 1, 1) = Format(Sw(c), "N6")
                ' kro and krw are left blank for DykstraParsons, which uses only fwe.
                If cboLayerMethod.SelectedItem <> "DykstraParsons" Then
                    gridRelPerm(c + 1, 2) = Format(kro(c), "N6")
                    gridRelPerm(c + 1, 3) = Format(krw(c), "N6")
                End If
                gridRelPerm(c + 1, 4) = Format(fwe(c), "N6")
            Next c
        End If
    End Sub

    ''' <summary>
    ''' Lays out the nine-column Welge table headers matching the arrays WelgeLayers fills; it
    ''' writes no data.
    ''' </summary>
    Private Sub Init_Welge()
        With Me.gridWelge
            .Clear()
            .Rows(0).Height = 2 * .Rows.DefaultSize
            .Cols(0).Caption = "Swe" + vbCrLf + "[fraction]"
            .Cols(1).Caption = "fwe" + vbCrLf + "[fraction]"
            .Cols(2).Caption = "Delta Sw" + vbCrLf + "[fraction]"
            .Cols(3).Caption = "Delta fw" + vbCrLf + "[fraction]"
            .Cols(4).Caption = "Wid" + vbCrLf + "[PV]"
            .Cols(5).Caption = "Avg Sw" + vbCrLf + "[fraction]"
            .Cols(6).Caption = "Avg fw" + vbCrLf + "[fraction]"
            .Cols(7).Caption = "Npd" + vbCrLf + "[HCPV]"
            .Cols(8).Caption = "fws" + vbCrLf + "[fraction]"

            Dim c As Integer
            For c = 0 To .Cols.Count - 1
                .Cols(c).Width = -1
                .Cols(c).TextAlignFixed = TextAlignEnum.CenterCenter
            Next c
            .AutoSizeCols(30)
        End With
    End Sub


#End Region
End Class
