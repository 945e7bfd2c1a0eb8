''' <summary>
''' Oil well productivity index for pseudo-steady radial inflow,
''' J = k h / (141.2 Bo µo (ln(re/rw) - 0.75 + S)), in stb/d/psi. The form needs nothing beyond
''' itself, so the programs that open it from their tool bars can build it as it is.
''' </summary>
Public Class frmWellPI

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        Calculate()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' OK closes the form only with a result.
        If Calculate() Then Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Reads the inputs in order and stops at the first empty one (the skin may be left empty for
    ''' 0), then writes J to txtPI. Returns False when an input is missing or out of range.
    ''' </summary>
    Friend Function Calculate() As Boolean
        Dim boxes() As TextBox = {txtk, txth, txtBo, txtUo, txtre, txtrw, txtSkin}
        Dim labels() As Label = {lblk, lblh, lblBo, lblUo, lblre, lblrw, lblSkin}
        Dim v(6) As Double
        For i As Integer = 0 To boxes.Length - 1
            If boxes(i).Text = "" And boxes(i) IsNot txtSkin Then
                MsgBox("Please input a value for " & labels(i).Text, MsgBoxStyle.Critical, "Please input a value")
                boxes(i).Focus()
                Return False
            End If
            Double.TryParse(boxes(i).Text, Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, v(i))
        Next
        Dim k As Double = v(0), h As Double = v(1), Bo As Double = v(2), Uo As Double = v(3)
        Dim re As Double = v(4), rw As Double = v(5), S As Double = v(6)

        If rw <= 0 Or re <= rw Then
            MsgBox("The drainage radius must be larger than the wellbore radius", MsgBoxStyle.Critical, "Please input a value")
            txtre.Focus()
            Return False
        End If
        Dim denominator As Double = 141.2 * Bo * Uo * (Math.Log(re / rw) - 0.75 + S)
        If denominator <= 0 Then
            MsgBox("Bo, oil viscosity and the inflow resistance must be above zero", MsgBoxStyle.Critical, "Please input a value")
            Return False
        End If
        txtPI.Text = Format(k * h / denominator, "0.0000")
        Return True
    End Function

End Class
