Imports REToolkit

' The tools REToolkit builds from 003 with its own units and settings in their place.
Public Class LinkedToolTests

    <Fact>
    Sub DeclineExponentsComputeWithTheToolkitsUnits()
        Dim f As New frmBackCalcDecline
        f.Show()
        Application.DoEvents()
        ' Oilfield units label the rates in Mstb/d.
        Assert.Equal("Initial Production Rate [Mstb/d]", f.lblQi.Text)
        ' Qi/Qf = 4 over 100 with n = 0.5 gives D = 0.02.
        f.txtQi.Text = "10" : f.txtQf.Text = "2.5" : f.txtTime.Text = "100" : f.txtNp.Text = "0.5"
        f.rdoDecline3.Checked = True
        Assert.Empty(AnswerDialogs(Sub() Press(f, "btnCalculatePI")))
        Dim n() As Decimal = Member(f, "nValue")
        Dim d() As Decimal = Member(f, "DValue")
        ' nValue holds a range of exponents; the index of the one within 0.001 of 0.5 picks the D
        ' from DValue at the same place.
        Dim k As Integer = Array.FindIndex(n, Function(v) Math.Abs(v - 0.5D) < 0.001D)
        ' With n = 0.5, (1 + 0.5·D·100)² = 4 gives 1 + 50·D = 2, so D = 0.02 to four places.
        Assert.Equal(0.02, CDbl(d(k)), 4)
        Assert.NotEqual("", f.txtSummary.Text)
        f.Close()
    End Sub

    <Fact>
    Sub WaterdriveRecoveryFactorReadsItsEntries()
        Dim f As New frmRF
        f.Show()
        Application.DoEvents()
        f.txtk.Text = "100" : f.txtPoro.Text = "0.25" : f.txtSw.Text = "0.25" : f.txtBo.Text = "1.2"
        f.txtUo.Text = "2" : f.txtUw.Text = "0.5" : f.txtPi.Text = "3000" : f.txtPa.Text = "1000"
        Assert.Empty(AnswerDialogs(Sub() Press(f, "btnCalculatePI")))
        ' lblRF shows a percentage: the "%" is trimmed and the number divided by 100, so a label
        ' of 39.241% compares as 0.39241.
        Assert.Equal(0.39241, Double.Parse(f.lblRF.Text.TrimEnd("%"c)) / 100, 4)
        f.Close()
    End Sub

End Class
