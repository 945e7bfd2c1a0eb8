' Back-calculates oil and gas PVT properties for the entry selected in lstPVTName. Each result is
' stored in per-entry arrays indexed by that selection and written back to the form's text boxes.
' The oil routine links five inputs (API gravity, gas gravity, Rs, Bo and RC density) by one mass
' balance and solves for whichever single box is blank. The gas Leave handlers keep Bg1, Bg2 and
' gas expansion consistent by recomputing the other two from the box just edited.
Imports C1.Win.C1Ribbon
Imports C1.Win.C1FlexGrid
Imports C1.C1Pdf
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Color

Partial Public Class frmMain
    Inherits C1RibbonForm

    ''' <summary>
    ''' A case runs only when exactly one of the five boxes is blank; with none or several blank, no
    ''' condition matches and nothing is stored or shown. Each case rearranges OilDensRC × Bo ×
    ''' 5.614584 = OilDensSC × 5.614584 + Rs × GasDensSC, where 5.614584 is cubic feet per barrel.
    ''' The conditions exclude one another, so their order does not matter, and each case exits once
    ''' done.
    ''' </summary>
    Private Sub BackCalc_Oil(ByVal PVTSelect)

        If txtAPIGravity.Text = "" And txtGasGravityO.Text <> "" And txtOilRs.Text <> "" And txtOilBo.Text <> "" And txtODensRC.Text <> "" Then
            'Case 1: User enters Gas Gravity, Rs, Bo and RC density, calculate API Gravity, SC Oil density, > then input Gravity or RC
            If txtODensRC.Text <> "" Then
                OilDensRC(PVTSelect) = Val(txtODensRC.Text)
            Else
                ' Gradient times 144 turns a per-square-inch gradient into a per-cubic-foot
                ' density, so either box can supply the RC density.
                OilDensRC(PVTSelect) = Val(txtOilGradient.Text) * 144
            End If

            '-------------------------------------------------(gradient)
            If txtOilGradient.Text <> "" Then
                OilGradient(PVTSelect) = Val(txtOilGradient.Text)
            Else
                ' When no gradient is typed, it is derived from RC density. For example, 45 / 144
                ' = 0.3125.
                OilGradient(PVTSelect) = Val(txtODensRC.Text) / 144
            End If

            If txtGasGravityO.Text <> "" Then
                GasGravityO(PVTSelect) = Val(txtGasGravityO.Text)
            End If

            If txtGasGravityO.Text <> "" Then
                ' Standard gas density is gas gravity times 0.0763, the air density this code uses
                ' throughout. For example, 0.7 gives 0.05341.
                GasDensSC(PVTSelect) = 0.0763 * Val(txtGasGravityO.Text)

            Else : GasDensSC(PVTSelect) = Val(txtGasDensSC.Text)
            End If

            RsRFT(PVTSelect) = Val(txtOilRs.Text)
            BoRFT(PVTSelect) = Val(txtOilBo.Text)

            ' Mass balance solved for SC oil density. With RC density 45, Bo 1.2, Rs 300 and gas
            ' gravity 0.7, the calculation is (45 × 1.2 × 5.614584 − 300 × 0.05341) / 5.614584 =
            ' (303.19 − 16.02) / 5.614584 ≈ 51.15.
            OilDensSC(PVTSelect) = (OilDensRC(PVTSelect) * (BoRFT(PVTSelect) * 5.614584) - RsRFT(PVTSelect) * GasDensSC(PVTSelect)) / 5.614584
            ' Specific gravity is SC density over 62.43 (water). API = 141.5 / SG − 131.5, so
            ' 51.15 / 62.43 ≈ 0.8193, which gives about 41.2.
            APIGravity(PVTSelect) = (141.5) / ((OilDensSC(PVTSelect) / 62.43)) - 131.5
            OilSG(PVTSelect) = Format((141.5) / (APIGravity(PVTSelect) + 131.5), "0.0000")

            ' Each result is written back only if it is positive (API also below 1000). Otherwise
            ' the box keeps its old text while the array holds the new value.
            If OilDensSC(PVTSelect) > 0 Then txtODensSC.Text = Format(OilDensSC(PVTSelect), "0.0000")

            If APIGravity(PVTSelect) > 0 And APIGravity(PVTSelect) < 1000 Then txtAPIGravity.Text = Format(APIGravity(PVTSelect), "0.00")

            If OilSG(PVTSelect) > 0 Then txtOilSG.Text = Format(OilSG(PVTSelect), "0.000000")

            Exit Sub
        End If

        If txtAPIGravity.Text <> "" And txtGasGravityO.Text = "" And txtOilRs.Text <> "" And txtOilBo.Text <> "" And txtODensRC.Text <> "" Then
            'Case 2: User enters API Gravity, Rs, Bo, and RC density, calculate Gas Gravity
            '**************************************************

            If txtAPIGravity.Text <> "" Then
                ' Inverse of the API relation: SG = 141.5 / (API + 131.5), times 62.43 to get
                ' density.
                OilDensSC(PVTSelect) = (141.5 / (Val(txtAPIGravity.Text) + 131.5)) * 62.43
            Else : OilDensSC(PVTSelect) = Val(txtODensSC.Text)
            End If

            '---------------------------------------------------

            If txtODensRC.Text <> "" Then
                OilDensRC(PVTSelect) = Val(txtODensRC.Text)
            Else
                OilDensRC(PVTSelect) = Val(txtOilGradient.Text) * 144
            End If

            '---------------------------------------------------(gradient)

            If txtOilGradient.Text <> "" Then
                OilGradient(PVTSelect) = Val(txtOilGradient.Text)
            Else
                OilGradient(PVTSelect) = Val(txtODensRC.Text) / 144
            End If

            RsRFT(PVTSelect) = Val(txtOilRs.Text)
            BoRFT(PVTSelect) = Val(txtOilBo.Text)

            ' Mass balance solved for standard gas density, with Rs as the divisor. Gas gravity is
            ' then that density divided by 0.0763.
            GasDensSC(PVTSelect) = (OilDensRC(PVTSelect) * (BoRFT(PVTSelect) * 5.614584) - OilDensSC(PVTSelect) * 5.614584) / RsRFT(PVTSelect)

            ' Gas gravity is rounded to four decimals, so the stored value matches the
            ' four-decimal display.
            txtGasGravityO.Text = Format(GasDensSC(PVTSelect) / 0.0763, "0.0000")
            txtGasDensSC.Text = Format(GasDensSC(PVTSelect), "0.00000000")
            GasGravityO(PVTSelect) = Math.Round(GasDensSC(PVTSelect) / 0.0763, 4, MidpointRounding.AwayFromZero)

            Exit Sub
        End If

        If txtAPIGravity.Text <> "" And txtGasGravityO.Text <> "" And txtOilRs.Text = "" And txtOilBo.Text <> "" And txtODensRC.Text <> "" Then
            'Case 3: User enters API Gravity, Gas Gravity, Bo, and RC density, calculate Rs
            '**************************************************
            If txtAPIGravity.Text <> "" Then
                OilDensSC(PVTSelect) = (141.5 / (Val(txtAPIGravity.Text) + 131.5)) * 62.43
            Else : OilDensSC(PVTSelect) = Val(txtODensSC.Text)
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

            '-------------------------------------------------------(gradient)

            If txtOilGradient.Text <> "" Then
                OilGradient(PVTSelect) = Val(txtOilGradient.Text)
            Else
                OilGradient(PVTSelect) = Val(txtODensRC.Text) / 144
            End If

            BoRFT(PVTSelect) = Val(txtOilBo.Text)

            ' Mass balance solved for Rs, with standard gas density as the divisor. The result is
            ' shown to one decimal place.
            RsRFT(PVTSelect) = (OilDensRC(PVTSelect) * (BoRFT(PVTSelect) * 5.614584) - OilDensSC(PVTSelect) * 5.614584) / GasDensSC(PVTSelect)

            txtOilRs.Text = Format(RsRFT(PVTSelect), "0.0")

            Exit Sub

        End If

        If txtAPIGravity.Text <> "" And txtGasGravityO.Text <> "" And txtOilRs.Text <> "" And txtOilBo.Text = "" And txtODensRC.Text <> "" Then
            'Case 4: User enters API Gravity, Gas Gravity, Rs, and RC density, calculate Bo
            '**************************************************
            If txtAPIGravity.Text <> "" Then
                OilDensSC(PVTSelect) = (141.5 / (Val(txtAPIGravity.Text) + 131.5)) * 62.43
            Else : OilDensSC(PVTSelect) = Val(txtODensSC.Text)
            End If
            '--------------------------------------------------

            If txtGasGravityO.Text <> "" Then
                GasGravityO(PVTSelect) = Val(txtGasGravityO.Text)
            End If

            If txtGasGravityO.Text <> "" Then
                GasDensSC(PVTSelect) = 0.0763 * Val(txtGasGravityO.Text)
            Else : GasDensSC(PVTSelect) = Val(txtGasDensSC.Text)
            End If

            If txtODensRC.Text <> "" Then
                OilDensRC(PVTSelect) = Val(txtODensRC.Text)
            Else
                OilDensRC(PVTSelect) = Val(txtOilGradient.Text) * 144
            End If

            '-------------------------------------------------------(gradient)

            If txtOilGradient.Text <> "" Then
                OilGradient(PVTSelect) = Val(txtOilGradient.Text)
            Else
                OilGradient(PVTSelect) = Val(txtODensRC.Text) / 144
            End If

            RsRFT(PVTSelect) = Val(txtOilRs.Text)

            ' Bo is the total stock-tank mass per barrel (oil plus dissolved gas) divided by the
            ' RC mass per barrel. With the example above and SC density 51.15, this returns Bo ≈
            ' 1.2.
            BoRFT(PVTSelect) = (OilDensSC(PVTSelect) * 5.614584 + RsRFT(PVTSelect) * GasDensSC(PVTSelect)) / (OilDensRC(PVTSelect) * 5.614584)
            txtOilBo.Text = Format(BoRFT(PVTSelect), "0.0000")

            Exit Sub
        End If

        If txtAPIGravity.Text <> "" And txtGasGravityO.Text <> "" And txtOilRs.Text <> "" And txtOilBo.Text <> "" And txtODensRC.Text = "" Then
            'Case 5: User enters API Gravity, Gas Gravity, Rs, and Bo, calculate RC density
            '*************************************************
            If txtAPIGravity.Text <> "" Then
                OilDensSC(PVTSelect) = (141.5 / (Val(txtAPIGravity.Text) + 131.5)) * 62.43
            Else : OilDensSC(PVTSelect) = Val(txtODensSC.Text)
            End If

            If txtGasGravityO.Text <> "" Then
                GasGravityO(PVTSelect) = Val(txtGasGravityO.Text)
            End If

            If txtGasGravityO.Text <> "" Then
                GasDensSC(PVTSelect) = 0.0763 * Val(txtGasGravityO.Text)
            Else
                GasDensSC(PVTSelect) = Val(txtGasDensSC.Text)
            End If

            RsRFT(PVTSelect) = Val(txtOilRs.Text)
            BoRFT(PVTSelect) = Val(txtOilBo.Text)

            ' The same balance is solved for RC density. Unlike the other cases, the gradient here
            ' is always derived from this result, never read from its box.
            OilDensRC(PVTSelect) = (OilDensSC(PVTSelect) * 5.614584 + RsRFT(PVTSelect) * GasDensSC(PVTSelect)) / (BoRFT(PVTSelect) * 5.614584)
            txtODensRC.Text = Format(OilDensRC(PVTSelect), "0.0000")

            OilGradient(PVTSelect) = OilDensRC(PVTSelect) / 144
            txtOilGradient.Text = Format(OilGradient(PVTSelect), "0.000000")

            Exit Sub

        End If
    End Sub

    Private Sub txtGasGravity_Leave(sender As Object, e As EventArgs) Handles txtGasGravity.Leave

        ' The list index is zero-based and the arrays are addressed from 1, so the first entry
        ' maps to 1. With nothing selected, SelectedIndex is -1 and the index becomes 0.
        PVTSelect = lstPVTName.SelectedIndex + 1

        ' An empty box leaves the stored value unchanged rather than clearing it.
        If txtGasGravity.Text <> "" Then GasGrav(PVTSelect) = Val(txtGasGravity.Text)

    End Sub

    Private Sub txtGasGradient_Leave(sender As Object, e As EventArgs) Handles txtGasGradient.Leave

        PVTSelect = lstPVTName.SelectedIndex + 1

        If txtGasGradient.Text <> "" Then GasGradient(PVTSelect) = Val(txtGasGradient.Text)

    End Sub

    Private Sub txtGasBg1_Leave(sender As Object, e As EventArgs) Handles txtGasBg1.Leave

        PVTSelect = lstPVTName.SelectedIndex + 1

        'Back-calculate Bg2 and Gas Expansion if Bg1 is entered
        If txtGasBg1.Text <> "" Then
            GasBg1(PVTSelect) = Val(txtGasBg1.Text)
            ' Bg2 is Bg1 scaled by the cubic-feet-per-barrel factor, and expansion is its
            ' reciprocal. For example, Bg1 = 0.001 gives Bg2 = 0.005614584 and expansion ≈ 178.11.
            ' Setting the other boxes' text does not fire their Leave handlers, so the three
            ' handlers do not call one another.
            GasBg2(PVTSelect) = GasBg1(PVTSelect) * 5.614584
            GasExp(PVTSelect) = 1 / (GasBg1(PVTSelect) * 5.614584)
            txtGasExp.Text = Format(GasExp(PVTSelect), "0.00")
            txtGasBg2.Text = Format(GasBg2(PVTSelect), "0.00000000")
            Exit Sub
        End If

        'Reset fields
        If txtGasBg1.Text = "" Then
            ' Clearing the box blanks only the two derived boxes. GasBg1, GasBg2 and GasExp keep
            ' their last values.
            txtGasExp.Text = ""
            txtGasBg2.Text = ""
            Exit Sub
        End If

    End Sub
    Private Sub txtGasBg2_Leave(sender As Object, e As EventArgs) Handles txtGasBg2.Leave

        PVTSelect = lstPVTName.SelectedIndex + 1

        'Back-calculate Bg1 and Gas Expansion if Bg2 is entered
        If txtGasBg2.Text <> "" Then
            GasBg2(PVTSelect) = Val(txtGasBg2.Text)
            ' Reverse of the Bg1 handler: dividing by 5.614584 recovers Bg1, and expansion is
            ' simply 1 / Bg2.
            GasBg1(PVTSelect) = GasBg2(PVTSelect) / 5.614584
            GasExp(PVTSelect) = 1 / GasBg2(PVTSelect)
            txtGasExp.Text = Format(GasExp(PVTSelect), "0.00")
            txtGasBg1.Text = Format(GasBg1(PVTSelect), "0.00000000")
            Exit Sub
        End If

        'Reset fields
        If txtGasBg2.Text = "" Then
            ' Only the displayed boxes are blanked; the stored array values are left as they were.
            txtGasExp.Text = ""
            txtGasBg1.Text = ""
            Exit Sub
        End If

    End Sub

    Private Sub txtGasExp_Leave(sender As Object, e As EventArgs) Handles txtGasExp.Leave

        PVTSelect = lstPVTName.SelectedIndex + 1

        'Back-calculate Bg1 and Bg2 if Expansion is entered
        If txtGasExp.Text <> "" Then
            GasExp(PVTSelect) = Val(txtGasExp.Text)
            ' Expansion is inverted to get Bg2, and Bg1 also divides by 5.614584. For example,
            ' 178.11 gives Bg2 ≈ 0.0056146 and Bg1 ≈ 0.001.
            GasBg1(PVTSelect) = 1 / (GasExp(PVTSelect) * 5.614584)
            GasBg2(PVTSelect) = 1 / GasExp(PVTSelect)
            txtGasBg1.Text = Format(GasBg1(PVTSelect), "0.00000000")
            txtGasBg2.Text = Format(GasBg2(PVTSelect), "0.00000000")
            Exit Sub
        End If

        'Reset fields
        If txtGasExp.Text = "" Then
            ' As in the other handlers, only the text is cleared and the arrays keep their
            ' previous values.
            txtGasBg1.Text = ""
            txtGasBg2.Text = ""
            Exit Sub
        End If

    End Sub

End Class
