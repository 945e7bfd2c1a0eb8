Imports Profile

' Units switches, a case opened in its own frequency and the back-calculated decline summary,
' through the forms' own handlers.
Public Class UnitsFrequencyAndSummaryTests

    <Fact>
    Sub OilCaseUnitsRoundTripConvertsGasAndCaptions()
        ' The Finally block puts the units back to index 0 and closes the form even when an
        ' assertion fails.
        Dim f As frmProfile = ShowProfile()
        Try
            f.cboFieldtype.SelectedIndex = 0
            f.cboUnits.SelectedIndex = 0
            f.txtRsi.Text = "600"
            f.txtSRecovery.Text = "159.55"
            ' Switching to index 1 converts the values already typed and renames the captions;
            ' switching back to index 0 must restore the typed values.
            f.cboUnits.SelectedIndex = 1
            ' 600 scf/stb is 106.86 sm3/sm3; 159.55 bcf is 4.518 Gsm3.
            Assert.Equal(600 / 5.614583653707997, CDbl(f.txtRsi.Text), 3)
            Assert.Equal(4.518, CDbl(f.txtSRecovery.Text), 3)
            Assert.Equal("STOOIP [Msm³]", f.lblFSTOOIP.Text)
            f.cboUnits.SelectedIndex = 0
            ' The round trip is checked to 2 decimals only.
            Assert.Equal(600.0, CDbl(f.txtRsi.Text), 2)
            Assert.Equal(159.55, CDbl(f.txtSRecovery.Text), 2)
            Assert.Equal("STOOIP [MMstb]", f.lblFSTOOIP.Text)
        Finally
            f.cboUnits.SelectedIndex = 0
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub MonthlyCaseOpensMonthlyInAnAnnualWellForm()
        ' The old file is deleted first, so the later load can only read the file this run saves.
        Dim dir As String = Path.Combine(Path.GetTempPath(), "ProfileTests")
        Directory.CreateDirectory(dir)
        Dim file As String = Path.Combine(dir, "monthly.ppd")
        If IO.File.Exists(file) Then IO.File.Delete(file)
        Dim f As frmProfile = ShowProfile()
        f.cboProfileType.SelectedIndex = 0
        f.cboCalcFrequency.SelectedIndex = 0
        f.dtStart.Value = New Date(2020, 1, 1)
        f.txtPlateauDuration.Text = "36"
        f.gridBuildUp(0, 1) = 10
        f.txtRF.Text = "0.4"
        f.txtAbandfw.Text = "0.95"
        ' Setting the private path and name fields lets SaveDocumentAs write without a file
        ' dialog; the empty list means it showed no message box.
        SetMember(f, "documentPath", dir)
        SetMember(f, "documentName", "monthly.ppd")
        Assert.Empty(Answer(Sub() CallPrivate(f, "SaveDocumentAs")))
        f.Close()

        Dim g As frmProfile = ShowProfile()
        Try
            ' The second form starts with a different profile type, frequency and start date, so
            ' each assertion shows a value taken from the file.
            g.cboProfileType.SelectedIndex = 1
            g.cboCalcFrequency.SelectedIndex = 2
            g.dtStart.Value = New Date(2026, 1, 1)
            Answer(Sub() CallPrivate(g, "LoadRecentDocument", file))
            Assert.Equal(0, g.cboCalcFrequency.SelectedIndex)
            ' The frequency is read from the shared module rather than from the form.
            Assert.Equal("Monthly", CStr(Member(Shared_, "ProfileFrequency")))
            Assert.Equal("Plateau duration [months]", g.lblPlateauDuration.Text)
            Assert.Equal("Jan-2020", CStr(g.gridBuildUp(0, 0)))
        Finally
            ' Profile type and frequency are reset before closing, because the frequency is held
            ' in the shared module, which outlives the form.
            g.cboProfileType.SelectedIndex = 0
            g.cboCalcFrequency.SelectedIndex = 2
            g.Close()
        End Try
    End Sub

    <Fact>
    Sub QuicklookGeothermalGradientUnits()
        Dim main As frmProfile = ShowProfile()
        Dim f As New frmQuickVLPIPR
        Answer(Sub()
                   f.Show()
                   Application.DoEvents()
               End Sub)
        f.txtGeoGrad.Text = "1.5"
        f.cboUnits.SelectedIndex = 1
        ' 1.5 degF/100 ft x 3.2808 / 1.8 = 2.734 degC/100 m.
        Assert.Equal(2.734, CDbl(f.txtGeoGrad.Text), 3)
        f.cboUnits.SelectedIndex = 0
        ' Converting back must give 1.5 to 6 decimals.
        Assert.Equal(1.5, CDbl(f.txtGeoGrad.Text), 6)
        f.Close()
        main.Close()
    End Sub

    <Fact>
    Sub BackCalculatedDeclineSummaryStandsOnItsOwnLines()
        Dim main As frmProfile = ShowProfile()
        Dim f As New frmBackCalcDecline
        Answer(Sub()
                   f.Show()
                   Application.DoEvents()
               End Sub)
        f.txtQi.Text = "10"
        f.txtQf.Text = "5"
        f.txtTime.Text = "365"
        f.rdoDecline1.Checked = True
        ' No message box may appear during the calculation.
        Assert.Empty(Answer(Sub() Click(f, "btnCalculatePI_Click")))
        Dim lines() As String = f.txtSummary.Lines
        Assert.Equal("Decline Type = Exponential", lines(0))
        ' An exponential decline from 10 to 5 over 365 days gives a = ln(2)/365 = 0.693147/365,
        ' about 0.001899 per day.
        Assert.Equal("Decline Constant [a] : 0.001899/day", lines(2))
        Assert.Equal("Decline Constant [n] : 0.000000", lines(4))
        f.Close()
        main.Close()
    End Sub

    <Fact>
    Sub NoResultStandsUnderTheOtherUnitsWhenTheRecalculationStops()
        Dim f As frmProfile = ProfileTests.FieldCase(1)
        Try
            ' The first calculation must succeed, so that a result exists before the recovery is
            ' blanked.
            Assert.Empty(Answer(Sub() Click(f, "btnCalculate_Click")))
            f.txtRecovery.Text = ""
            ' With recovery blank, the units switch stops the recalculation with a message given
            ' in the new units.
            Assert.Equal({"Please input a value for Recoverable Gas [Gsm³]"}, Answer(Sub() f.cboUnits.SelectedIndex = 1))
            ' The caption still changes, but the old total is cleared rather than left standing
            ' under the new units.
            Assert.Equal("Total Production [Gsm³]", f.lblTotalProduction1.Text)
            Assert.Equal("", f.lblTotalProduction.Text)
        Finally
            ' Switching back may show the same message, so it is also run inside Answer.
            Answer(Sub() f.cboUnits.SelectedIndex = 0)
            f.Close()
        End Try
    End Sub

End Class
