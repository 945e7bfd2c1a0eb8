' Back-calculates gas properties for the selected PVT slot. When exactly one of gravity, expansion
' factor and gradient is blank, it derives that one from the other two, stores all three in the
' GasGrav, GasExp and GasGradient arrays, and writes the result back to its text box.
Imports C1.C1Pdf
Imports System.Data.SqlClient
Imports System.Windows.Forms

Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    ''' <summary>
    ''' Returns the product (1 + xp)(1 + xt) of two polynomial factors; for example, ResP = 0 and
    ''' ResT = 0 give xp = 0 and xt = -0.010001, so the result is 0.989999.
    ''' </summary>
    Function Bw(ByVal ResP As Double, ResT As Double, Salinity As Double) As Double
        Dim rsm, xt, xp
        xt = (-0.010001 + 0.000133391 * ResT + 0.000000550654 * ResT ^ 2)
        xp = (-0.00000000195301 * ResP * ResT - 0.000000000000172834 * ResP ^ 2 * ResT - 0.000000358922 * ResP - 0.000000000225341 * ResP ^ 2)
        rsm = (1 + xp) * (1 + xt)
        Return rsm
    End Function

    ''' <summary>
    ''' If no box or more than one box is blank, no branch matches and nothing changes; Val reads
    ''' non-numeric text as 0.
    ''' </summary>
    Private Sub BackCalc_Gas(ByVal PVTSelect)
        If txtGasGravity.Text = "" And txtGasExp.Text <> "" And txtGasGradient.Text <> "" Then
            GasGradient(PVTSelect) = Val(txtGasGradient.Text)
            If txtGasExp.Text <> "" Then
                GasExp(PVTSelect) = Val(txtGasExp.Text)
            Else
                If txtGasBg1.Text <> "" Then
                    GasExp(PVTSelect) = 1 / (Val(txtGasBg1.Text) * 5.614584)
                Else
                    GasExp(PVTSelect) = 1 / (Val(txtGasBg2.Text))
                End If

            End If

            ' Same relation as the gradient branch, rearranged: gradient = 0.0763 × gravity ×
            ' expansion / 144.
            GasGrav(PVTSelect) = (GasGradient(PVTSelect) * 144) / (0.0763 * GasExp(PVTSelect))
            ' A zero or negative gravity is stored but not shown.
            If GasGrav(PVTSelect) > 0 Then txtGasGravity.Text = Format(GasGrav(PVTSelect), "0.0000")

        ElseIf txtGasGravity.Text <> "" And txtGasExp.Text = "" And txtGasGradient.Text <> "" Then
            GasGradient(PVTSelect) = Val(txtGasGradient.Text)
            GasGrav(PVTSelect) = Val(txtGasGravity.Text)
            GasExp(PVTSelect) = (GasGradient(PVTSelect) * 144) / (0.0763 * GasGrav(PVTSelect))
            txtGasExp.Text = Format(GasExp(PVTSelect), "0.00")
            ' Both Bg boxes are reciprocals of the expansion factor, and the first is also divided
            ' by 5.614584.
            txtGasBg1.Text = Format(1 / (GasExp(PVTSelect) * 5.614584), "0.00000000")
            txtGasBg2.Text = Format(1 / (GasExp(PVTSelect)), "0.00000000")
        ElseIf txtGasGravity.Text <> "" And txtGasExp.Text <> "" And txtGasGradient.Text = "" Then
            GasGrav(PVTSelect) = Val(txtGasGravity.Text)

            If txtGasExp.Text <> "" Then
                GasExp(PVTSelect) = Val(txtGasExp.Text)
            Else
                If txtGasBg1.Text <> "" Then
                    GasExp(PVTSelect) = 1 / (Val(txtGasBg1.Text) * 5.614584)
                Else
                    GasExp(PVTSelect) = 1 / (Val(txtGasBg2.Text))
                End If
            End If

            ' For example, gravity 0.65 and expansion 200 give 0.0763 × 0.65 × 200 / 144 ≈
            ' 0.068882.
            GasGradient(PVTSelect) = 0.0763 * GasGrav(PVTSelect) * GasExp(PVTSelect) / 144
            txtGasGradient.Text = Format(GasGradient(PVTSelect), "0.000000")

        End If
    End Sub

End Class
