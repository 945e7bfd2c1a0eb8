Imports Profile

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The main window's jobs, through frmProfile's own handlers.
Public Class ProfileTests

    ''' <summary>A field case: 10 then 20 mstb/d build-up, 5 years plateau, 10 %/yr to Qa/Qi 0.05.</summary>
    Private Function FieldCase(ByVal fieldType As Integer) As frmProfile
        Dim f As frmProfile = ShowProfile()
        f.cboFieldtype.SelectedIndex = fieldType
        f.cboCalcFrequency.SelectedIndex = 2
        f.txtFieldName.Text = "Test"
        f.dtStart.Value = New Date(2020, 1, 1)
        f.txtArea.Text = "1000"
        f.txtRecovery.Text = "100"
        f.gridBuildUp(0, 1) = 10
        f.gridBuildUp(1, 1) = 20
        f.txtPlateauDuration.Text = "5"
        f.txtDecline.Text = "0.1"
        f.txtAband.Text = "0.05"
        f.chkAssocWells.Checked = True
        f.txtFWellQi.Text = "2"
        f.txtFWYears.Text = "2"
        f.txtFWQa.Text = "0.05"
        f.txtSRecovery.Text = "50"
        f.txtRsi.Text = "500"
        f.txtRsf.Text = "1500"
        f.txtRF.Text = "0.4"
        f.txtAbandfw.Text = "0.95"
        f.chkWInj.Checked = False
        f.chkGInj.Checked = False
        Return f
    End Function

    <Fact>
    Sub CalculateOilFieldProfile()
        Dim f As frmProfile = FieldCase(0)
        Dim said = Answer(Sub() Click(f, "btnCalculate_Click"))
        Assert.Empty(said)
        Dim months As Integer = Member(Shared_, "TotalMonths")
        ' Two build-up years, five plateau years and ln(20)/0.1 = 30 years of decline.
        Assert.Equal(24 + 60 + 360, months)
        Assert.Equal(10.0, CDbl(f.gridField(1, f.gridField.Cols("OilProduction").Index)), 3)
        Assert.Equal(20.0, CDbl(f.gridField(3, f.gridField.Cols("OilProduction").Index)), 3)
        ' 20 mstb/d from wells of 2 mstb/d needs at least ten producers.
        Assert.True(CInt(f.lblNoProdWells.Text) >= 10)
        f.Close()
    End Sub

End Class
