Imports Profile

' The tool forms that the main window opens, through their own handlers.
Public Class ToolTests

    ''' <summary>Issue 7: the fit returns the decline of points made from a known exponential decline.</summary>
    <Fact>
    Sub ActualProfileDeclineFitFindsTheDeclineRate()
        Dim f As New frmActual
        Answer(Sub()
                   f.Show()
                   Application.DoEvents()
               End Sub)
        Dim t0 As Double = New Date(2015, 1, 1).ToOADate()
        Dim n As Integer = 12
        Dim times(1000) As Double, rates(1000) As Double
        For i As Integer = 1 To n
            times(i) = t0 + (i - 1) * 30
            rates(i) = 1000 * Math.Exp(-0.002 * (i - 1) * 30)
        Next
        SetMember(f, "SelectTime", times)
        SetMember(f, "SelectRate", rates)
        SetMember(f, "SelectNumberPoints", n)
        f.chkAnchor.Checked = False
        f.rdoDecline1.Checked = True
        Assert.Empty(Answer(Sub() CallPrivate(f, "Best_Fit")))
        Assert.Equal(0.002, CDbl(f.txtDeclA.Text), 5)
        Assert.Equal(1000.0, CDbl(f.txtDeclQi.Text), 1)
        f.Close()
    End Sub

    Private Function Shown(Of T As {Form, New})() As T
        Dim f As New T
        Answer(Sub()
                   f.Show()
                   Application.DoEvents()
               End Sub)
        Return f
    End Function

    <Fact>
    Sub BackCalculatedHyperbolicDeclineFindsN()
        Dim f = Shown(Of frmBackCalcDecline)()
        ' Qi/Qf = 4 over 100 with n = 0.5 gives Np = Qi T n (1 - 4^-0.5) / ((4^0.5 - 1)(1 - n)) = 500.
        f.txtQi.Text = "10"
        f.txtQf.Text = "2.5"
        f.txtTime.Text = "100"
        f.txtNp.Text = "0.5"
        f.rdoDecline3.Checked = True
        Assert.Empty(Answer(Sub() Click(f, "btnCalculatePI_Click")))
        Dim n() As Decimal = Member(f, "nValue")
        Dim d() As Decimal = Member(f, "DValue")
        Dim k As Integer = Array.FindIndex(n, Function(v) Math.Abs(v - 0.5D) < 0.001D)
        Assert.True(k > 0)
        Assert.Equal(0.02, CDbl(d(k)), 4)
        f.Close()
    End Sub

    <Fact>
    Sub BackCalculateStopsAtAnEmptyInput()
        Dim f = Shown(Of frmBackCalcDecline)()
        f.txtQi.Text = "10"
        f.txtQf.Text = ""
        Assert.Equal({"Please input a value for Final Production Rate"}, Answer(Sub() Click(f, "btnCalculatePI_Click")))
        f.Close()
    End Sub

    <Fact>
    Sub RecoveryFactorFromTheCorrelation()
        Dim f = Shown(Of frmRF)()
        f.txtk.Text = "100" : f.txtPoro.Text = "0.25" : f.txtSw.Text = "0.25" : f.txtBo.Text = "1.2"
        f.txtUo.Text = "2" : f.txtUw.Text = "0.5" : f.txtPi.Text = "3000" : f.txtPa.Text = "1000"
        Assert.Empty(Answer(Sub() Click(f, "btnCalculatePI_Click")))
        Assert.Equal(0.39241, Double.Parse(f.lblRF.Text.TrimEnd("%"c)) / 100, 4)
        f.Close()
    End Sub

    <Fact>
    Sub WellProductivityIndex()
        Dim f = Shown(Of frmWellPI)()
        f.txtk.Text = "100" : f.txth.Text = "50" : f.txtBo.Text = "1.2" : f.txtUo.Text = "2"
        f.txtre.Text = "1000" : f.txtrw.Text = "0.3" : f.txtSkin.Text = "2"
        Assert.Empty(Answer(Sub() Click(f, "btnCalculate_Click")))
        Assert.Equal(1.576, CDbl(f.txtPI.Text), 3)
        f.txtre.Text = "0.2"
        Assert.Single(Answer(Sub() Click(f, "btnCalculate_Click")))
        f.Close()
    End Sub

End Class
