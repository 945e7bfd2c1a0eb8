' Handles the PVT calculate button. For the PVT entry chosen in lstPVTName, it reads the fluid
' inputs, fills in whichever property the user left blank, and stores the results in shared arrays
' indexed by PVTSelect. The chosen fluid type (gas, oil, water or hydrostatic) gives a pressure
' gradient in WellPVTGradient. That gradient defines a straight line, depth = CConstant + pressure
' / gradient, through the reference point at index 2 of DepthPVT and PressurePVT. Endpoints at
' indexes 1 and 3 come from the well's data span found by PD_MinMax or from user min/max depths,
' are worked in feet and psi, then converted back to display units for Display_PVT_Data.
Option Strict Off
Option Explicit On

Imports System.Math
Imports System.Drawing.Printing
Imports C1.Win.C1Ribbon
Imports C1.C1Pdf
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class frmMain
    Inherits C1RibbonForm
    ''' <summary>
    ''' PVTSelect is one-based: list index 0 maps to array slot 1, and with nothing selected it
    ''' becomes 0.
    ''' </summary>
    Private Sub btnCalcPVT_Click(sender As System.Object, e As EventArgs) Handles btnCalcPVT.Click
        Dim MaxDiffPressure As Double
        Dim MaxDiffDepth As Double
        Dim MsgQuestion As MsgBoxResult
        PVTSelect = lstPVTName.SelectedIndex + 1

        ' The gas sub-branch is picked by which box is blank. A blank gravity derives gravity; a
        ' blank expansion derives expansion and both Bg forms; a blank gradient derives the
        ' gradient. When all are filled, only the gradient is read.
        If rdoFluid1.Checked Then 'Reviewed
            PVTType(PVTSelect) = "Gas"
            If txtGasGravity.Text = "" Then 'Reviewed
                GasGradient(PVTSelect) = Val(txtGasGradient.Text)
                ' Expansion source priority: the expansion box, then Bg1 multiplied by 5.614584
                ' (cubic feet per barrel) before taking the reciprocal, then Bg2 as a plain
                ' reciprocal. Val returns 0 for blank or non-numeric text.
                If txtGasExp.Text <> "" Then
                    GasExp(PVTSelect) = Val(txtGasExp.Text)
                ElseIf txtGasBg1.Text <> "" Then
                    GasExp(PVTSelect) = 1 / (Val(txtGasBg1.Text) * 5.614584)
                Else
                    GasExp(PVTSelect) = 1 / Val(txtGasBg2.Text)
                End If

                ' Gradient times 144 gives density in lb/ft³. Dividing by 0.0763 times the
                ' expansion gives the gravity. Example: gradient 0.05 and expansion 200 give 7.2 /
                ' 15.26 = 0.4718.
                GasGrav(PVTSelect) = GasGradient(PVTSelect) * 144 / (0.0763 * GasExp(PVTSelect))

                ' Only a positive result is written back, so zero from blank inputs leaves the
                ' gravity box empty.
                If GasGrav(PVTSelect) > 0 Then txtGasGravity.Text = Format(GasGrav(PVTSelect), "0.000000")
            ElseIf txtGasExp.Text = "" Then    'Reviewed
                GasGradient(PVTSelect) = Val(txtGasGradient.Text)
                GasGrav(PVTSelect) = Val(txtGasGravity.Text)
                ' The same relation is solved for expansion: with gradient 0.05 and gravity
                ' 0.4718, 7.2 / (0.0763 × 0.4718) ≈ 200.
                GasExp(PVTSelect) = GasGradient(PVTSelect) * 144 / (0.0763 * GasGrav(PVTSelect))

                txtGasExp.Text = Format(GasExp(PVTSelect), "0.00")
                ' Both Bg boxes are refilled as reciprocals of the expansion, matching how they
                ' are read in the other gas sub-branches.
                txtGasBg1.Text = Format(1 / (GasExp(PVTSelect) * 5.614584), "0.00000000")
                txtGasBg2.Text = Format(1 / GasExp(PVTSelect), "0.00000000")
            ElseIf txtGasGradient.Text = "" Then   'Reviewed
                GasGrav(PVTSelect) = Val(txtGasGravity.Text)
                If txtGasExp.Text <> "" Then
                    GasExp(PVTSelect) = Val(txtGasExp.Text)
                ElseIf txtGasBg1.Text <> "" Then
                    GasExp(PVTSelect) = 1 / (Val(txtGasBg1.Text) * 5.614584)
                Else
                    GasExp(PVTSelect) = 1 / Val(txtGasBg2.Text)
                End If

                ' The relation is rearranged for the gradient, so the three gas sub-branches stay
                ' mutually consistent.
                GasGradient(PVTSelect) = 0.0763 * GasGrav(PVTSelect) * GasExp(PVTSelect) / 144
                txtGasGradient.Text = Format(GasGradient(PVTSelect), "0.000000")
            Else
                GasGradient(PVTSelect) = Val(txtGasGradient.Text) 'Reviewed
            End If

            ' Whichever sub-branch ran, the gas gradient is what drives the line and endpoints
            ' below.
            WellPVTGradient(PVTSelect) = GasGradient(PVTSelect)
        ElseIf rdoFluid2.Checked Then 'Reviewed
            PVTType(PVTSelect) = "Oil"
            ' Each oil sub-branch needs exactly one of API gravity, gas gravity, Rs, Bo and
            ' reservoir density blank, with the other four filled. The blank one is solved from
            ' one mass balance: stock-tank oil plus Rs times gas density equals reservoir density
            ' times Bo, all per barrel via 5.614584. Any other pattern falls to the final Else,
            ' which reads only the gradient box.
            If txtAPIGravity.Text = "" And txtGasGravityO.Text <> "" And txtOilRs.Text <> "" And txtOilBo.Text <> "" And txtODensRC.Text <> "" Then 'Reviewed
                If txtODensRC.Text <> "" Then
                    OilDensRC(PVTSelect) = Val(txtODensRC.Text)
                Else
                    OilDensRC(PVTSelect) = Val(txtOilGradient.Text) * 144
                End If

                If txtOilGradient.Text <> "" Then
                    OilGradient(PVTSelect) = Val(txtOilGradient.Text)
                Else
                    OilGradient(PVTSelect) = Val(txtODensRC.Text) / 144
                End If

                If txtGasGravityO.Text <> "" Then GasGravityO(PVTSelect) = Val(txtGasGravityO.Text)

                If txtGasGravityO.Text <> "" Then
                    GasDensSC(PVTSelect) = 0.0763 * Val(txtGasGravityO.Text)
                Else
                    GasDensSC(PVTSelect) = Val(txtGasDensSC.Text)
                End If
                RsRFT(PVTSelect) = Val(txtOilRs.Text)
                BoRFT(PVTSelect) = Val(txtOilBo.Text)
                OilDensSC(PVTSelect) = (OilDensRC(PVTSelect) * (BoRFT(PVTSelect) * 5.614584) - RsRFT(PVTSelect) * GasDensSC(PVTSelect)) / 5.614584
                ' The standard API relation is applied to density divided by 62.43. A stock-tank
                ' density of 53.06 gives SG 0.8499 and API about 35.
                APIGravity(PVTSelect) = (141.5 / (OilDensSC(PVTSelect) / 62.43)) - 131.5
                ' Format rounds to four decimals, and Option Strict Off converts the string back
                ' to a number.
                OilSG(PVTSelect) = Format(141.5 / (APIGravity(PVTSelect) + 131.5), "0.0000")
                If OilDensSC(PVTSelect) > 0 Then txtODensSC.Text = Format(OilDensSC(PVTSelect), "0.0000")
                ' Results outside 0–1000 API are not shown, so implausible values from bad inputs
                ' leave the box unchanged.
                If APIGravity(PVTSelect) > 0 And APIGravity(PVTSelect) < 1000 Then txtAPIGravity.Text = Format(APIGravity(PVTSelect), "0.00")
                If OilSG(PVTSelect) > 0 Then txtOilSG.Text = Format(OilSG(PVTSelect), "0.000000")
            ElseIf txtAPIGravity.Text <> "" And txtGasGravityO.Text = "" And txtOilRs.Text <> "" And txtOilBo.Text <> "" And txtODensRC.Text <> "" Then 'Reviewed
                If txtAPIGravity.Text <> "" Then
                    ' Example: API 35 gives 141.5 / 166.5 = 0.8498, times 62.43 ≈ 53.06.
                    OilDensSC(PVTSelect) = (141.5 / (Val(txtAPIGravity.Text) + 131.5)) * 62.43
                Else
                    OilDensSC(PVTSelect) = Val(txtODensSC.Text)
                End If

                If txtODensRC.Text <> "" Then
                    OilDensRC(PVTSelect) = Val(txtODensRC.Text)
                Else
                    OilDensRC(PVTSelect) = Val(txtOilGradient.Text) * 144
                End If

                If txtOilGradient.Text <> "" Then
                    OilGradient(PVTSelect) = Val(txtOilGradient.Text)
                Else
                    OilGradient(PVTSelect) = Val(txtODensRC.Text) / 144
                End If

                RsRFT(PVTSelect) = Val(txtOilRs.Text)
                BoRFT(PVTSelect) = Val(txtOilBo.Text)
                ' The mass balance is solved for the gas density at standard conditions, so Rs
                ' must be nonzero. Gravity is that density over 0.0763.
                GasDensSC(PVTSelect) = (OilDensRC(PVTSelect) * (BoRFT(PVTSelect) * 5.614584) - OilDensSC(PVTSelect) * 5.614584) / RsRFT(PVTSelect)
                txtGasGravityO.Text = Format(GasDensSC(PVTSelect) / 0.0763, "0.0000")
                txtGasDensSC.Text = Format(GasDensSC(PVTSelect), "0.00000000")
                'Added for Display
                GasGravityO(PVTSelect) = Math.Round(GasDensSC(PVTSelect) / 0.0763, 4, MidpointRounding.AwayFromZero)
            ElseIf txtAPIGravity.Text <> "" And txtGasGravityO.Text <> "" And txtOilRs.Text = "" And txtOilBo.Text <> "" And txtODensRC.Text <> "" Then 'Reviewed
                If txtAPIGravity.Text <> "" Then
                    OilDensSC(PVTSelect) = (141.5 / (Val(txtAPIGravity.Text) + 131.5)) * 62.43
                Else
                    OilDensSC(PVTSelect) = Val(txtODensSC.Text)
                End If

                If txtGasGravityO.Text <> "" Then GasGravityO(PVTSelect) = Val(txtGasGravityO.Text)

                If txtGasGravityO.Text <> "" Then
                    GasDensSC(PVTSelect) = 0.0763 * Val(txtGasGravityO.Text)
                Else
                    GasDensSC(PVTSelect) = Val(txtGasDensSC.Text)
                End If
                If txtODensRC.Text <> "" Then
                    OilDensRC(PVTSelect) = Val(txtODensRC.Text)
                Else
                    OilDensRC(PVTSelect) = Val(txtOilGradient.Text) * 144
                End If

                If txtOilGradient.Text <> "" Then
                    OilGradient(PVTSelect) = Val(txtOilGradient.Text)
                Else
                    OilGradient(PVTSelect) = Val(txtODensRC.Text) / 144
                End If

                BoRFT(PVTSelect) = Val(txtOilBo.Text)
                ' The mass balance is solved for Rs; the gas density, from gas gravity times
                ' 0.0763, must be nonzero.
                RsRFT(PVTSelect) = (OilDensRC(PVTSelect) * (BoRFT(PVTSelect) * 5.614584) - OilDensSC(PVTSelect) * 5.614584) / GasDensSC(PVTSelect)
                txtOilRs.Text = Format(RsRFT(PVTSelect), "0.0")
            ElseIf txtAPIGravity.Text <> "" And txtGasGravityO.Text <> "" And txtOilRs.Text <> "" And txtOilBo.Text = "" And txtODensRC.Text <> "" Then 'Reviewed
                If txtAPIGravity.Text <> "" Then
                    OilDensSC(PVTSelect) = (141.5 / (Val(txtAPIGravity.Text) + 131.5)) * 62.43
                Else
                    OilDensSC(PVTSelect) = Val(txtODensSC.Text)
                End If

                If txtGasGravityO.Text <> "" Then GasGravityO(PVTSelect) = Val(txtGasGravityO.Text)

                If txtGasGravityO.Text <> "" Then
                    GasDensSC(PVTSelect) = 0.0763 * Val(txtGasGravityO.Text)
                Else
                    GasDensSC(PVTSelect) = Val(txtGasDensSC.Text)
                End If
                If txtODensRC.Text <> "" Then
                    OilDensRC(PVTSelect) = Val(txtODensRC.Text)
                Else
                    OilDensRC(PVTSelect) = Val(txtOilGradient.Text) * 144
                End If

                If txtOilGradient.Text <> "" Then
                    OilGradient(PVTSelect) = Val(txtOilGradient.Text)
                Else
                    OilGradient(PVTSelect) = Val(txtODensRC.Text) / 144
                End If

                RsRFT(PVTSelect) = Val(txtOilRs.Text)
                ' The mass balance is solved for Bo; the reservoir density must be nonzero.
                BoRFT(PVTSelect) = (OilDensSC(PVTSelect) * 5.614584 + RsRFT(PVTSelect) * GasDensSC(PVTSelect)) / (OilDensRC(PVTSelect) * 5.614584)
                txtOilBo.Text = Format(BoRFT(PVTSelect), "0.0000")
            ElseIf txtAPIGravity.Text <> "" And txtGasGravityO.Text <> "" And txtOilRs.Text <> "" And txtOilBo.Text <> "" And txtODensRC.Text = "" Then 'Reviewed
                If txtAPIGravity.Text <> "" Then
                    OilDensSC(PVTSelect) = (141.5 / (Val(txtAPIGravity.Text) + 131.5)) * 62.43
                Else
                    OilDensSC(PVTSelect) = Val(txtODensSC.Text)
                End If

                If txtGasGravityO.Text <> "" Then GasGravityO(PVTSelect) = Val(txtGasGravityO.Text)

                If txtGasGravityO.Text <> "" Then
                    GasDensSC(PVTSelect) = 0.0763 * Val(txtGasGravityO.Text)
                Else
                    GasDensSC(PVTSelect) = Val(txtGasDensSC.Text)
                End If

                RsRFT(PVTSelect) = Val(txtOilRs.Text)
                BoRFT(PVTSelect) = Val(txtOilBo.Text)
                ' The mass balance is solved for reservoir density. The gradient then follows as
                ' that density over 144.
                OilDensRC(PVTSelect) = (OilDensSC(PVTSelect) * 5.614584 + RsRFT(PVTSelect) * GasDensSC(PVTSelect)) / (BoRFT(PVTSelect) * 5.614584)
                txtODensRC.Text = Format(OilDensRC(PVTSelect), "0.0000")
                OilGradient(PVTSelect) = OilDensRC(PVTSelect) / 144
                txtOilGradient.Text = Format(OilGradient(PVTSelect), "0.000000")
            Else
                ' Fallback: only a typed gradient is used, and reservoir density is derived from
                ' it. If the box is empty, the stored gradient for this entry is left as it was.
                If txtOilGradient.Text <> "" Then
                    OilGradient(PVTSelect) = Val(txtOilGradient.Text)
                    OilDensRC(PVTSelect) = Val(txtOilGradient.Text) * 144
                End If
            End If
            WellPVTGradient(PVTSelect) = OilGradient(PVTSelect)
        ElseIf rdoFluid3.Checked Then 'Reviewed
            PVTType(PVTSelect) = "Water"
            PressurePVT(PVTSelect, 2) = Val(txtPressurePVT.Text)
            TempPVT(PVTSelect) = Val(txtResTPVT.Text)
            ' Water: with both boxes blank, density and gradient are computed. With both filled,
            ' the user chooses. With exactly one filled, nothing is assigned, so the stored
            ' gradient from an earlier run is used.
            If txtWDensRC.Text = "" And txtWaterGradient.Text = "" Then
                ' The salinity text is scaled by 10^-4, so 35000 becomes 3.5. Reservoir density is
                ' Rhow's result divided by Bw at the reference pressure and temperature.
                Salinity(PVTSelect) = Val(txtSalinityPVT.Text) * 10 ^ (-4)
                WaterDensRC(PVTSelect) = Rhow(Salinity(PVTSelect)) / Bw(PressurePVT(PVTSelect, 2), TempPVT(PVTSelect), Salinity(PVTSelect))
                WaterGradient(PVTSelect) = WaterDensRC(PVTSelect) / 144
                txtWDensRC.Text = Format(WaterDensRC(PVTSelect), "0.0000")
                txtWaterGradient.Text = Format(WaterGradient(PVTSelect), "0.000000")
            ElseIf txtWDensRC.Text <> "" And txtWaterGradient.Text <> "" Then
                MsgQuestion = MsgBox("Do you wish to recalculate the Water density and Pressure gradient?", vbYesNo, "Recalculate ?") 'Reviewed
                If MsgQuestion = vbYes Then
                    Salinity(PVTSelect) = Val(txtSalinityPVT.Text) * 10 ^ (-4)
                    WaterDensRC(PVTSelect) = Rhow(Salinity(PVTSelect)) / Bw(PressurePVT(PVTSelect, 2), TempPVT(PVTSelect), Salinity(PVTSelect))
                    WaterGradient(PVTSelect) = WaterDensRC(PVTSelect) / 144
                    txtWDensRC.Text = Format(WaterDensRC(PVTSelect), "0.0000")
                    txtWaterGradient.Text = Format(WaterGradient(PVTSelect), "0.000000")
                ElseIf MsgQuestion = vbNo Then
                    WaterDensRC(PVTSelect) = Val(txtWDensRC.Text)
                    WaterGradient(PVTSelect) = Val(txtWaterGradient.Text)
                End If
            End If
            WellPVTGradient(PVTSelect) = WaterGradient(PVTSelect)
        ElseIf rdoFluid4.Checked Then 'Reviewed
            PVTType(PVTSelect) = "Hydrostatic"
            ' Hydrostatic takes the typed gradient directly, with no derived properties.
            PressurePVT(PVTSelect, 2) = Val(txtPressurePVT.Text)
            HydrostaticGradient(PVTSelect) = Val(txtHydrostaticGradient.Text)
            WellPVTGradient(PVTSelect) = HydrostaticGradient(PVTSelect)
        End If

        ' PD_MinMax runs first so the well's min/max depth and pressure are current before they
        ' are read below.
        PD_MinMax(PVTWell(PVTSelect))
        ' Depths are held in feet while computing. Metre input is multiplied by metretofeet here
        ' and turned back with feettometre at the end.
        If DepthUnits = 0 Then
            DepthPVT(PVTSelect, 2) = Val(txtDepthPVT.Text)
            MaxDiffDepth = Abs(MaxDepth(PVTWell(PVTSelect)) - MinDepth(PVTWell(PVTSelect)))
        Else
            DepthPVT(PVTSelect, 2) = Val(txtDepthPVT.Text) * metretofeet
            MaxDiffDepth = Abs(MaxDepth(PVTWell(PVTSelect)) - MinDepth(PVTWell(PVTSelect))) * metretofeet
        End If
        If PressureUnits = 0 Then
            ' The reference pressure is read here in either unit case, replacing the values set in
            ' the water and hydrostatic branches.
            PressurePVT(PVTSelect, 2) = Val(txtPressurePVT.Text)
            MaxDiffPressure = Abs(MaxPressure(PVTWell(PVTSelect)) - MinPressure(PVTWell(PVTSelect)))
        Else
            PressurePVT(PVTSelect, 2) = Val(txtPressurePVT.Text) * bartopsi
            MaxDiffPressure = Abs(MaxPressure(PVTWell(PVTSelect)) - MinPressure(PVTWell(PVTSelect))) * bartopsi
            ' Stored endpoint pressures are brought from bar to psi. Zero stays zero, which the
            ' checks below treat as unset.
            PressurePVT(PVTSelect, 1) = PressurePVT(PVTSelect, 1) * bartopsi
            PressurePVT(PVTSelect, 3) = PressurePVT(PVTSelect, 3) * bartopsi
        End If

        ' CConstant is the depth intercept of depth = C + pressure / gradient. Example: depth
        ' 10000 ft, pressure 4500 psi and gradient 0.45 psi/ft give C = 10000 − 10000 = 0.
        CConstant(PVTSelect) = DepthPVT(PVTSelect, 2) - (1 / WellPVTGradient(PVTSelect)) * PressurePVT(PVTSelect, 2)

        ' Unset endpoints extend past the well's pressure range by PVTGradXTolerance times the
        ' span. MinPressure and MaxPressure get bartopsi when the units are bar. Example: range
        ' 3000–5000 psi with tolerance 0.1 gives 2800 and 5200.
        If PressurePVT(PVTSelect, 1) = 0 Then PressurePVT(PVTSelect, 1) = (MinPressure(PVTWell(PVTSelect)) * If(PressureUnits = 1, bartopsi, 1) - PVTGradXTolerance * MaxDiffPressure)
        If PressurePVT(PVTSelect, 3) = 0 Then PressurePVT(PVTSelect, 3) = (MaxPressure(PVTWell(PVTSelect)) * If(PressureUnits = 1, bartopsi, 1) + PVTGradXTolerance * MaxDiffPressure)

        ' Endpoint depths are the pressure offsets over the gradient. Abs keeps index 1 shallower
        ' and index 3 deeper than the reference, whatever the order of the pressures. Continuing
        ' the example: 1700 / 0.45 ≈ 3778 ft above and 700 / 0.45 ≈ 1556 ft below.
        DepthPVT(PVTSelect, 1) = DepthPVT(PVTSelect, 2) - Abs(PressurePVT(PVTSelect, 2) - PressurePVT(PVTSelect, 1)) * (1 / WellPVTGradient(PVTSelect))
        DepthPVT(PVTSelect, 3) = DepthPVT(PVTSelect, 2) + Abs(PressurePVT(PVTSelect, 2) - PressurePVT(PVTSelect, 3)) * (1 / WellPVTGradient(PVTSelect))

        ' User min/max depths override the derived depths, and the matching pressures are
        ' recomputed on the same line; dividing by 1/gradient multiplies by the gradient. Only the
        ' filled box or boxes are applied.
        If txtGradMinDepth.Text = "" And txtGradMaxDepth.Text <> "" Then
            If DepthUnits = 0 Then

                ' Option Strict Off converts the text to Double implicitly. Non-numeric text
                ' raises a cast error here, unlike Val, which would return zero.
                DepthPVT(PVTSelect, 3) = txtGradMaxDepth.Text
            Else
                DepthPVT(PVTSelect, 3) = txtGradMaxDepth.Text * metretofeet
            End If
            PressurePVT(PVTSelect, 3) = PressurePVT(PVTSelect, 2) + (DepthPVT(PVTSelect, 3) - DepthPVT(PVTSelect, 2)) / (1 / WellPVTGradient(PVTSelect))
        ElseIf txtGradMinDepth.Text <> "" And txtGradMaxDepth.Text = "" Then
            If DepthUnits = 0 Then
                DepthPVT(PVTSelect, 1) = txtGradMinDepth.Text
            Else
                DepthPVT(PVTSelect, 1) = txtGradMinDepth.Text * metretofeet
            End If
            PressurePVT(PVTSelect, 1) = PressurePVT(PVTSelect, 2) + (DepthPVT(PVTSelect, 1) - DepthPVT(PVTSelect, 2)) / (1 / WellPVTGradient(PVTSelect))
        ElseIf txtGradMinDepth.Text <> "" And txtGradMaxDepth.Text <> "" Then
            If DepthUnits = 0 Then
                DepthPVT(PVTSelect, 3) = txtGradMaxDepth.Text
                DepthPVT(PVTSelect, 1) = txtGradMinDepth.Text
            Else
                DepthPVT(PVTSelect, 3) = txtGradMaxDepth.Text * metretofeet
                DepthPVT(PVTSelect, 1) = txtGradMinDepth.Text * metretofeet
            End If
            PressurePVT(PVTSelect, 3) = PressurePVT(PVTSelect, 2) + (DepthPVT(PVTSelect, 3) - DepthPVT(PVTSelect, 2)) / (1 / WellPVTGradient(PVTSelect))
            PressurePVT(PVTSelect, 1) = PressurePVT(PVTSelect, 2) + (DepthPVT(PVTSelect, 1) - DepthPVT(PVTSelect, 2)) / (1 / WellPVTGradient(PVTSelect))
        End If
        ' All line calculations are done, so stored depths go back to metres for display and later
        ' runs.
        If DepthUnits = 1 Then
            DepthPVT(PVTSelect, 1) = DepthPVT(PVTSelect, 1) * feettometre
            DepthPVT(PVTSelect, 2) = DepthPVT(PVTSelect, 2) * feettometre
            DepthPVT(PVTSelect, 3) = DepthPVT(PVTSelect, 3) * feettometre
        End If
        ' Pressures go back to bar. This includes the endpoints, which the next run converts to
        ' psi again before its zero checks.
        If PressureUnits = 1 Then
            PressurePVT(PVTSelect, 1) = PressurePVT(PVTSelect, 1) * psitobar
            PressurePVT(PVTSelect, 2) = PressurePVT(PVTSelect, 2) * psitobar
            PressurePVT(PVTSelect, 3) = PressurePVT(PVTSelect, 3) * psitobar
        End If
        ' Display_PVT_Data shows the updated arrays for this entry after everything is in display
        ' units.
        Display_PVT_Data(PVTSelect)


    End Sub

End Class
