''' <summary>
''' Lets the user edit one of two sets of chart axis limits (X and Y minimum, maximum and interval)
''' held in shared variables, with SetAxisValue choosing set 1 or set 2. SetAxisValue must be set
''' before the form loads and left unchanged until OK is pressed, because both handlers branch on
''' it. For any other value no boxes are filled and OK stores nothing.
''' </summary>
Public Class frmAxisValues

    Private Sub frmAxisValues_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        If SetAxisValue = 1 Then

            ' Two-decimal formatting means pressing OK without edits rounds stored values, e.g.
            ' 1.234 is saved back as 1.23.
            txtMinimumX.Text = Format(MinXAxis, "0.00")
            txtMaximumX.Text = Format(MaxXAxis, "0.00")
            txtIntervalX.Text = Format(XAxisInterval, "0.00")
            txtMinimumY.Text = Format(MinYAxis, "0.00")
            txtMaximumY.Text = Format(MaxYAxis, "0.00")
            txtIntervalY.Text = Format(YAxisInterval, "0.00")

        ElseIf SetAxisValue = 2 Then

            txtMinimumX.Text = Format(MinXAxis2, "0.00")
            txtMaximumX.Text = Format(MaxXAxis2, "0.00")
            txtIntervalX.Text = Format(XAxisInterval2, "0.00")
            txtMinimumY.Text = Format(MinYAxis2, "0.00")
            txtMaximumY.Text = Format(MaxYAxis2, "0.00")
            txtIntervalY.Text = Format(YAxisInterval2, "0.00")

        End If

    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click


        If SetAxisValue = 1 Then

            ' Val reads only leading numeric text, so "12abc" stores 12 and an empty or
            ' non-numeric box stores 0.
            MinXAxis = Val(txtMinimumX.Text)
            MaxXAxis = Val(txtMaximumX.Text)
            XAxisInterval = Val(txtIntervalX.Text)
            MinYAxis = Val(txtMinimumY.Text)
            MaxYAxis = Val(txtMaximumY.Text)
            YAxisInterval = Val(txtIntervalY.Text)

        ElseIf SetAxisValue = 2 Then

            MinXAxis2 = Val(txtMinimumX.Text)
            MaxXAxis2 = Val(txtMaximumX.Text)
            XAxisInterval2 = Val(txtIntervalX.Text)
            MinYAxis2 = Val(txtMinimumY.Text)
            MaxYAxis2 = Val(txtMaximumY.Text)
            YAxisInterval2 = Val(txtIntervalY.Text)


        End If

    End Sub

End Class
