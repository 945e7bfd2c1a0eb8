Imports Profile

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The main window's jobs, through frmProfile's own handlers.
Public Class ProfileTests

    ''' <summary>A field case: 10 then 20 mstb/d build-up, 5 years plateau, 10 %/yr to Qa/Qi 0.05.</summary>
    Friend Shared Function FieldCase(ByVal fieldType As Integer) As frmProfile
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
        ' One build-up year at 10, five plateau years at 20 and ln(20)/0.1 = 30 years of decline.
        Assert.Equal(12 + 60 + 360, months)
        Assert.Equal(10.0, CDbl(f.gridField(1, f.gridField.Cols("OilProduction").Index)), 3)
        Assert.Equal(20.0, CDbl(f.gridField(3, f.gridField.Cols("OilProduction").Index)), 3)
        ' 20 mstb/d from wells of 2 mstb/d needs at least ten producers.
        Assert.True(CInt(f.lblNoProdWells.Text) >= 10)
        f.Close()
    End Sub

    <Fact>
    Sub CalculateGasFieldProfile()
        Dim f As frmProfile = FieldCase(1)
        Dim said = Answer(Sub() Click(f, "btnCalculate_Click"))
        Assert.Empty(said)
        Dim gasCum() As Double = Member(f, "monthly_CumGasProd")
        Dim months As Integer = Member(Shared_, "TotalMonths")
        Assert.Equal(12 + 60 + 360, months)
        Assert.Equal(20.0, CDbl(f.gridField(3, f.gridField.Cols("GasProduction").Index)), 3)
        Assert.Equal(gasCum(months) / 1000, CDbl(f.lblTotalProduction.Text), 3)
        f.Close()
    End Sub

    <Fact>
    Sub BackSolveSetsPlateauToRecoverTheReserves()
        Dim f As frmProfile = FieldCase(0)
        f.txtRecovery.Text = "300"
        Dim said = Answer(Sub() Click(f, "btnFieldBackSolve_Click"))
        Assert.Empty(said)
        Dim cum() As Double = Member(Shared_, "monthly_CumOilProd")
        Dim months As Integer = Member(Shared_, "TotalMonths")
        ' Whole plateau years: within one plateau year (20 mstb/d x 365 d = 7.3 mmstb) of 300.
        Assert.InRange(cum(months) / 1000, 300 - 7.3, 300 + 7.3)
        f.Close()
    End Sub

    <Fact>
    Sub SaveAndOpenCase()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "ProfileTests")
        Directory.CreateDirectory(dir)
        Dim file As String = Path.Combine(dir, "case.ppd")
        If IO.File.Exists(file) Then IO.File.Delete(file)
        Dim f As frmProfile = FieldCase(0)
        ' What Save As does once its dialog has named the file.
        SetMember(f, "documentPath", dir)
        SetMember(f, "documentName", "case.ppd")
        ' Saved where the date separator is a dot, opened where it is a slash.
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            Assert.Empty(Answer(Sub() CallPrivate(f, "SaveDocumentAs")))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        Assert.True(IO.File.Exists(file))
        Assert.Contains(New FileInfo(file).FullName, Profile.My.MySettings.Default.RecentDocuments.Cast(Of String))
        f.Close()

        Dim g As frmProfile = ShowProfile()
        Answer(Sub()
                   CallPrivate(g, "FileNew")
                   CallPrivate(g, "LoadData", file)
               End Sub)
        Assert.Equal("100", g.txtRecovery.Text)
        Assert.Equal("5", g.txtPlateauDuration.Text)
        Assert.Equal(20.0, CDbl(g.gridBuildUp(1, 1)))
        Assert.Equal(0.4, CDbl(g.txtRF.Text))
        Assert.Equal(New Date(2020, 1, 1), g.dtStart.Value)
        ' The case opened is saved over its own file (the reader has let it go).
        g.txtRecovery.Text = "110"
        SetMember(g, "documentPath", dir)
        SetMember(g, "documentName", "case.ppd")
        Assert.Empty(Answer(Sub() CallPrivate(g, "SaveDocumentAs")))
        g.Close()

        ' The next start lists the case in the application menu, and a click on it opens it.
        Dim h As frmProfile = ShowProfile()
        Dim ribbon As C1.Win.C1Ribbon.C1Ribbon = Member(h, "c1Ribbon1")
        Dim item = ribbon.ApplicationMenu.RightPaneItems.OfType(Of RecentDocumentList.RecentDocumentItem)().First(Function(i) i.FullFileName = New FileInfo(file).FullName)
        Answer(Sub() item.PerformClick())
        Assert.Equal("110", h.txtRecovery.Text)
        h.Close()
    End Sub

    <Fact>
    Sub QuickFacilitySizingDividesPeaksByUptime()
        Dim f As frmProfile = FieldCase(0)
        f.txtQLFDowntime.Text = "80"
        Assert.Empty(Answer(Sub() Click(f, "btnQuickFacCalc_Click")))
        ' The 20 mstb/d plateau at 80 % uptime.
        Assert.Equal(25.0, CDbl(f.lblFOilSep2.Text), 1)
        f.txtQLFDowntime.Text = ""
        Assert.Equal({"Please input a value for System Uptime [%]"}, Answer(Sub() Click(f, "btnQuickFacCalc_Click")))
        f.Close()
    End Sub

    ''' <summary>A build-up that peaks, dips and rises again to a lower plateau is sized on its peak.</summary>
    <Fact>
    Sub QuickFacilitySizingTakesThePeakBeforeADip()
        Dim f As frmProfile = FieldCase(0)
        f.gridBuildUp(1, 1) = 30
        f.gridBuildUp(2, 1) = 15
        f.gridBuildUp(3, 1) = 20
        f.txtQLFDowntime.Text = "80"
        Assert.Empty(Answer(Sub() Click(f, "btnQuickFacCalc_Click")))
        ' The 30 mstb/d of the second year at 80 % uptime, not the 20 mstb/d plateau after the dip.
        Assert.Equal(37.5, CDbl(f.lblFOilSep2.Text), 1)
        f.Close()
    End Sub

    <Fact>
    Sub UnitsChangeConvertsTheInputs()
        Dim f As frmProfile = FieldCase(0)
        Try
            f.cboUnits.SelectedIndex = 1
            Assert.Equal("Metric", CStr(Member(Shared_, "ProfileUnits")))
            ' 100 mmstb is 15.9 million m3; 2 mstb/d is 0.318 thousand m3/d.
            Assert.Equal(15.898730, CDbl(f.txtRecovery.Text), 5)
            Assert.Equal(0.317975, CDbl(f.txtFWellQi.Text), 5)
            f.cboUnits.SelectedIndex = 0
            Assert.Equal(100.0, CDbl(f.txtRecovery.Text), 4)
        Finally
            f.cboUnits.SelectedIndex = 0
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub DepletionGorFillsTheAssociatedGas()
        Dim f As frmProfile = FieldCase(0)
        Answer(Sub() Click(f, "btnCalculate_Click"))
        Dim d As New frmDepletion
        Answer(Sub()
                   d.Show()
                   Application.DoEvents()
               End Sub)
        d.txtResPi.Text = "4000" : d.txtResPa.Text = "500" : d.txtResTi.Text = "200" : d.txtAPI.Text = "35"
        d.txtGasGravity.Text = "0.75" : d.txtGOR.Text = "600" : d.txtCw.Text = "0.000003" : d.txtCf.Text = "0.000004"
        d.txtSwc.Text = "0.2" : d.txtSor.Text = "0.25" : d.txtSgc.Text = "0.05" : d.txtkrgep.Text = "0.8"
        Dim ok As Boolean
        Assert.Empty(Answer(Sub() ok = d.Calculate()))
        Assert.True(ok)
        Dim months As Integer = Member(Shared_, "TotalMonths")
        Dim gor() As Double = Member(Shared_, "fGOR")
        Dim cum() As Double = Member(Shared_, "fCumGasProd")
        ' Solution GOR until the bubble point is passed, then the free gas lifts the producing GOR.
        Assert.Equal(600.0, gor(1), 3)
        Assert.True(gor(months) > 600)
        Assert.True(cum(months) > cum(months \ 2))
        Dim curve As Integer = Member(Shared_, "Curve")
        Assert.InRange(curve, 1, 10)
        d.Close()
        f.Close()
    End Sub

    <Fact>
    Sub DepletionOkHandsTheGorToAMetricProfile()
        Dim f As frmProfile = FieldCase(0)
        CallPrivate(f, "gridBuildUp_Leave", Nothing, EventArgs.Empty)
        f.cboUnits.SelectedIndex = 1
        Try
            Answer(Sub() Click(f, "btnCalculate_Click"))
            ' The depletion inputs are oilfield; OK hands the result back in the profile's units.
            Dim t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   For Each x As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If TypeOf x Is frmDepletion AndAlso x.Tag Is Nothing Then
                                           x.Tag = "filled"
                                           Dim d = DirectCast(x, frmDepletion)
                                           d.txtResPi.Text = "4000" : d.txtResPa.Text = "500" : d.txtResTi.Text = "200" : d.txtAPI.Text = "35"
                                           d.txtGasGravity.Text = "0.75" : d.txtGOR.Text = "600" : d.txtCw.Text = "0.000003" : d.txtCf.Text = "0.000004"
                                           d.txtSwc.Text = "0.2" : d.txtSor.Text = "0.25" : d.txtSgc.Text = "0.05" : d.txtkrgep.Text = "0.8"
                                           d.BeginInvoke(New Action(Sub() d.btnOK.PerformClick()))
                                       End If
                                   Next
                               End Sub
            t.Start()
            Dim said = Answer(Sub() Click(f, "btnDepletionGOR_Click"))
            t.Stop()
            Assert.Empty(said)
            ' 600 scf/stb is 106.86 sm3/sm3.
            Assert.Equal(600 / 5.614583653707997, CDbl(f.txtRsi.Text), 2)
            Assert.True(CDbl(f.txtRsf.Text) > CDbl(f.txtRsi.Text))
            f.rdoGasProd2.Checked = True
            Assert.Empty(Answer(Sub() Click(f, "btnCalculate_Click")))
            ' The material balance option produces the solution GOR until the bubble point.
            Dim gas() As Double = Member(f, "monthly_GasProd"), oil() As Double = Member(Shared_, "monthly_OilProd")
            Assert.Equal(600 / 5.614583653707997, gas(12) / oil(12) * 1000, 2)
        Finally
            f.rdoGasProd1.Checked = True
            f.cboUnits.SelectedIndex = 0
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub ExcelAndPdfReportsOfACalculatedProfile()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "ProfileTests")
        Directory.CreateDirectory(dir)
        Dim xls As String = Path.Combine(dir, "report.xls"), pdf As String = Path.Combine(dir, "report.pdf")
        For Each file As String In {xls, pdf}
            If IO.File.Exists(file) Then IO.File.Delete(file)
        Next
        Dim f As frmProfile = FieldCase(0)
        Answer(Sub() Click(f, "btnCalculate_Click"))
        Assert.Equal({"Microsoft Excel Report saved successfully"}, Answer(Sub() Click(f, "btnExcel_Click"), xls))
        Assert.True(New FileInfo(xls).Length > 0)
        Answer(Sub() Click(f, "btnPDF_Click"), pdf)
        Assert.True(New FileInfo(pdf).Length > 0)
        Assert.StartsWith("%PDF", IO.File.ReadAllText(pdf).Substring(0, 4))
        f.Close()
    End Sub

    <Fact>
    Sub ExcelReportOfAMonthlyProfileWithWellsIsWritten()
        Dim xls As String = Path.Combine(Path.GetTempPath(), "ProfileTests", "monthly-wells.xls")
        Directory.CreateDirectory(Path.GetDirectoryName(xls))
        If IO.File.Exists(xls) Then IO.File.Delete(xls)
        Dim f As frmProfile = FieldCase(0)
        f.cboCalcFrequency.SelectedIndex = 0
        f.gridBuildUp(0, 1) = 10
        f.gridBuildUp(1, 1) = 20
        f.txtPlateauDuration.Text = "5"
        Try
            Assert.Empty(Answer(Sub() Click(f, "btnCalculate_Click")))
            ' The field's wells table (date, field rate, wells sum, one column a month) starts at sheet
            ' column 27 and runs past the 256 columns of an .xls sheet.
            Assert.True(27 + f.gridWells.Cols.Count > 256)
            Assert.Equal({"Microsoft Excel Report saved successfully"}, Answer(Sub() Click(f, "btnExcel_Click"), xls))
            Assert.True(New FileInfo(xls).Length > 0)
        Finally
            f.cboCalcFrequency.SelectedIndex = 2
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub ChartPropertyGridSetsTheMainWindowsChartTitle()
        ' The property grid's settings object drives the main window, the program's default form.
        Dim f As frmProfile = Profile.My.MyProject.Forms.frmProfile
        Answer(Sub()
                   f.Show()
                   Application.DoEvents()
               End Sub)
        Dim settings As New AppSettings
        settings.pgDisplayTitle = True
        settings.pgChartTitleAlignment = "Left"
        Assert.Equal(ContentAlignment.BottomLeft, f.chartMain.Titles(0).Alignment)
        Assert.Equal(0, Profile.My.MySettings.Default.TitleAlignment)
        settings.pgDisplayTitle = False
        Assert.Equal("", f.chartMain.Titles(0).Text)
        settings.pgDisplayTitle = True
        settings.pgChartTitleAlignment = "Center"
        f.Close()
    End Sub

    <Fact>
    Sub DecimalsAndTableCopyOfACalculatedProfile()
        Dim f As frmProfile = FieldCase(0)
        Answer(Sub() Click(f, "btnCalculate_Click"))
        f.nbxDecimals.Value = 4
        Assert.Equal("N4", f.gridField.Cols("OilProduction").Format)
        Assert.Equal(4, Profile.My.MySettings.Default.DecimalPlaces)
        f.nbxDecimals.Value = 2
        Answer(Sub() Click(f, "btnCopyFieldGrid_Click"))
        Dim text As String = Clipboard.GetText()
        Assert.Contains(vbTab, text)
        Assert.Contains("2020", text)
        f.Close()
    End Sub

    <Fact>
    Sub CalculateOilWellProfile()
        Dim f As frmProfile = FieldCase(0)
        f.cboProfileType.SelectedIndex = 1
        Try
            ' One type well: 1 mstb/d for a year, then 20 %/yr to Qa/Qi 0.1; four of them in Jan-2021.
            f.gridDefineWells(1, 0) = "W1" : f.gridDefineWells(1, 1) = 1 : f.gridDefineWells(1, 2) = 1
            f.gridDefineWells(1, 3) = "Exponential" : f.gridDefineWells(1, 4) = 0.2 : f.gridDefineWells(1, 5) = 0 : f.gridDefineWells(1, 6) = 0.1
            f.gridSchedWells(1, 0) = True : f.gridSchedWells(1, 1) = "Jan-2021" : f.gridSchedWells(1, 2) = "W1" : f.gridSchedWells(1, 3) = 4
            Dim said = Answer(Sub() Click(f, "btnCalculate_Click"))
            Assert.Empty(said)
            Dim rate() As Double = Member(Shared_, "rpt_OilProd")
            ' Annual report: nothing in 2020, four wells at 1 mstb/d through 2021.
            Assert.Equal(0.0, rate(1), 3)
            Assert.Equal(4.0, rate(2), 2)
        Finally
            f.cboProfileType.SelectedIndex = 0
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub CalculateGasWellProfile()
        Dim f As frmProfile = FieldCase(1)
        f.cboProfileType.SelectedIndex = 1
        Try
            ' One type well: 5 MMscf/d for a year, then 20 %/yr; four of them in Jan-2021.
            f.gridDefineWells(1, 0) = "W1" : f.gridDefineWells(1, 1) = 5 : f.gridDefineWells(1, 2) = 1
            f.gridDefineWells(1, 3) = "Exponential" : f.gridDefineWells(1, 4) = 0.2 : f.gridDefineWells(1, 5) = 0 : f.gridDefineWells(1, 6) = 0.1
            f.gridSchedWells(1, 0) = True : f.gridSchedWells(1, 1) = "Jan-2021" : f.gridSchedWells(1, 2) = "W1" : f.gridSchedWells(1, 3) = 4
            Assert.Empty(Answer(Sub() Click(f, "btnCalculate_Click")))
            Dim rate() As Double = Member(f, "rpt_GasProd")
            ' Annual report: 20 MMscf/d through 2021, then the year's mean of 20 e^-0.2t.
            Assert.Equal(0.0, rate(1), 3)
            Assert.Equal(20.0, rate(2), 2)
            Assert.Equal(20 * (1 - Math.Exp(-0.2)) / 0.2, rate(3), 1)
        Finally
            f.cboProfileType.SelectedIndex = 0
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub SemiAnnualProfileTakesBuildUpInHalfYears()
        Dim f As frmProfile = FieldCase(0)
        f.cboCalcFrequency.SelectedIndex = 1
        f.gridBuildUp(0, 1) = 10
        f.gridBuildUp(1, 1) = 20
        f.txtPlateauDuration.Text = "5"
        Try
            Assert.Empty(Answer(Sub() Click(f, "btnCalculate_Click")))
            ' Half a year of build-up, five years of plateau, ln(20)/0.1 = 30 years of decline.
            Assert.Equal(6 + 60 + 360, CInt(Member(Shared_, "TotalMonths")))
            Dim rate() As Double = Member(Shared_, "rpt_OilProd")
            Assert.Equal(10.0, rate(1), 3)
            Assert.Equal(20.0, rate(11), 3)
            Assert.True(rate(12) < 20)
            Assert.Equal("Jul-2020", CStr(f.gridField(2, 0)))
        Finally
            f.cboCalcFrequency.SelectedIndex = 2
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub FourBuildUpRatesGiveThreeBuildUpYearsAndTheTypedPlateau()
        Dim f As frmProfile = FieldCase(0)
        f.gridBuildUp(0, 1) = 5
        f.gridBuildUp(1, 1) = 10
        f.gridBuildUp(2, 1) = 15
        f.gridBuildUp(3, 1) = 20
        Assert.Empty(Answer(Sub() Click(f, "btnCalculate_Click")))
        ' 2020 to 2022 build up, 2023 to 2027 hold 20 mstb/d, then ln(20)/0.1 = 30 years of decline.
        Assert.Equal(36 + 60 + 360, CInt(Member(Shared_, "TotalMonths")))
        Dim col As Integer = f.gridField.Cols("OilProduction").Index
        Assert.Equal(15.0, CDbl(f.gridField(3, col)), 3)
        Assert.Equal(20.0, CDbl(f.gridField(8, col)), 3)
        Assert.True(CDbl(f.gridField(9, col)) < 20)
        f.Close()
    End Sub

    <Fact>
    Sub MonthlyPlateauEndsInTheYearOfItsLastMonth()
        Dim f As frmProfile = FieldCase(0)
        f.cboCalcFrequency.SelectedIndex = 0
        f.dtStart.Value = New Date(2026, 12, 1)
        f.txtPlateauDuration.Text = "24"
        Try
            Assert.Empty(Answer(Sub() Click(f, "btnCalculate_Click")))
            ' Dec-2026 builds up, Jan-2027 to Dec-2028 hold 20 mstb/d.
            Dim col As Integer = f.gridField.Cols("OilProduction").Index
            Assert.Equal("Dec-2028", CStr(f.gridField(25, 0)))
            Assert.Equal(20.0, CDbl(f.gridField(25, col)), 3)
            Assert.True(CDbl(f.gridField(26, col)) < 20)
            Assert.Equal("2028", f.lblPlatEnd.Text)
        Finally
            f.cboCalcFrequency.SelectedIndex = 2
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub GasShrinkageDriesTheGasFromCondensateApiAndCgr()
        Dim f As frmProfile = FieldCase(1)
        f.chkGasShrinkage.Checked = True
        f.txtCondAPI.Text = "50"
        f.txtCondCGR.Text = "20"
        Try
            Assert.Empty(Answer(Sub() Click(f, "btnCalculate_Click")))
            ' 1 / (1 + 20 x 44.1 / 181.5 x 0.0030876)
            Assert.Equal(0.985218, CDbl(f.lblGasSF2.Text), 6)
            Dim gas() As Double = Member(f, "monthly_GasProd"), dry() As Double = Member(f, "monthly_DryGasProd")
            Assert.Equal(gas(30) * 0.985218, dry(30), 4)
            f.txtCondCGR.Text = ""
            Assert.Equal({"Please input a value for " & f.lblCondCGR.Text}, Answer(Sub() Click(f, "btnCalculate_Click")))
        Finally
            f.chkGasShrinkage.Checked = False
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub ColourSchemeFollowsThePressedButton()
        Dim f As frmProfile = ShowProfile()
        Dim ribbon As C1.Win.C1Ribbon.C1Ribbon = Member(f, "c1Ribbon1")
        Try
            f.silver2007Button.PerformClick()
            Assert.Equal(C1.Win.C1Ribbon.VisualStyle.Office2007Silver, ribbon.VisualStyle)
            f.blue2010Button.PerformClick()
            Assert.Equal(C1.Win.C1Ribbon.VisualStyle.Office2010Blue, ribbon.VisualStyle)
            Assert.Equal("Office2010Blue", Profile.My.MySettings.Default.UserVisualStyle)
        Finally
            f.windows7Button.PerformClick()
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub GlobalQaQiSetsBothAbandonmentRatios()
        Dim f As frmProfile = FieldCase(0)
        Dim old As Double = Profile.My.MySettings.Default.GlobalQaQi
        ' The value is typed in the input box and OK pressed.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each x As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If x.Text = "Set Global Qa/Qi" AndAlso x.Tag Is Nothing Then
                                       x.Tag = "typed"
                                       x.Controls.OfType(Of TextBox)().First().Text = "0.08"
                                       Dim ok As Button = x.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK")
                                       x.BeginInvoke(New Action(Sub() ok.PerformClick()))
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            Click(f, "btnGlobalQaQi_Click")
            Assert.Equal(0.08, CDbl(f.txtAband.Text))
            Assert.Equal(0.08, CDbl(f.txtFWQa.Text))
            Assert.Equal(0.08, Profile.My.MySettings.Default.GlobalQaQi)
        Finally
            t.Stop()
            Profile.My.MySettings.Default.GlobalQaQi = old
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub NewAboutHelpAndExit()
        Dim f As frmProfile = FieldCase(0)
        Assert.Empty(Answer(Sub() Click(f, "NewDocumentButton_Click")))
        Assert.Equal("", f.txtRecovery.Text)
        Assert.Equal("", f.txtFieldName.Text)
        Assert.Equal("Profile", f.Text)
        ' About names the program from its assembly; it is closed as the user would.
        Dim about As String = Nothing
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each x As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If x.GetType().Name = "frmAbout" Then
                                       about = x.Text
                                       x.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        Click(f, "mnuAbout_Click")
        t.Stop()
        Assert.Equal("About Profile", about)
        ' No help file ships with the program.
        Assert.Equal({"Error loading help file Profilehelp.exe"}, Answer(Sub() Click(f, "F1HelpButton_Click")))
        Answer(Sub() Click(f, "ExitButton_Click"))
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Sub CalculateStopsAtAMissingInput()
        Dim f As frmProfile = FieldCase(0)
        f.txtArea.Text = ""
        Assert.Equal({"Please input a value for " & f.lblFieldArea.Text}, Answer(Sub() Click(f, "btnCalculate_Click")))
        f.txtArea.Text = "1000"
        f.txtRecovery.Text = ""
        Assert.Equal({"Please input a value for " & f.lblRecovery.Text}, Answer(Sub() Click(f, "btnCalculate_Click")))
        f.txtRecovery.Text = "100"
        ' A rejected first build-up rate is said once and computes no panel.
        f.gridBuildUp(0, 1) = ""
        Assert.Equal({"Please input a number greater than 0 for the 1st Buildup to Plateau value"}, Answer(Sub() Click(f, "btnCalculate_Click")))
        Assert.Equal("", f.lblPlatEnd.Text)
        f.gridBuildUp(0, 1) = 10
        ' The profile stops at the field routine's message, for oil and for gas alike.
        f.txtDecline.Text = ""
        Assert.Equal({"Please input an initial value for Decline Rate"}, Answer(Sub() Click(f, "btnCalculate_Click")))
        f.cboFieldtype.SelectedIndex = 1
        f.txtDecline.Text = ""
        Assert.Equal({"Please input an initial value for Decline Rate"}, Answer(Sub() Click(f, "btnCalculate_Click")))
        f.Close()
    End Sub

    <Fact>
    Sub ChartCopySaveAndScreenCapture()
        Dim png As String = Path.Combine(Path.GetTempPath(), "ProfileTests", "well.png")
        Directory.CreateDirectory(Path.GetDirectoryName(png))
        If IO.File.Exists(png) Then IO.File.Delete(png)
        Dim f As frmProfile = FieldCase(0)
        Answer(Sub() Click(f, "btnCalculate_Click"))
        Clipboard.Clear()
        Assert.Equal({"Chart copied to clipboard successfully"}, Answer(Sub() Click(f, "btnCopyChartMain_Click")))
        Assert.True(Clipboard.ContainsImage())
        Clipboard.Clear()
        Answer(Sub() Click(f, "btnScreen_Click"))
        Assert.True(Clipboard.ContainsImage())
        Assert.Equal({"Saved Chart successfully"}, Answer(Sub() Click(f, "btnSaveChartWell_Click"), png))
        Using img As Image = Image.FromFile(png)
            Assert.True(img.Width > 0)
        End Using
        ' Mono's file dialog draws thumbnails of the pictures in the folder it opens, and closing it
        ' meanwhile hangs: no picture stays where a later dialog opens.
        IO.File.Delete(png)
        f.Close()
    End Sub

    <Fact>
    Sub GasCaseCondensateChartShowsTheCondensateRates()
        Dim f As frmProfile = FieldCase(1)
        Assert.Empty(Answer(Sub() Click(f, "btnCalculate_Click")))
        ' The "Condensate Production v's Time" chart shows the table's condensate column.
        Dim points = f.chartGpTime.Series("Series1").Points
        Dim col As Integer = f.gridField.Cols("OilProduction").Index
        Assert.Equal(CInt(Member(f, "ReportPoints")), points.Count)
        For i = 1 To points.Count
            Assert.Equal(CDbl(f.gridField(i, col)), points(i - 1).YValues(0), 6)
        Next
        f.Close()
    End Sub

    <Fact>
    Sub LongDeclineEndsAtTheTwoHundredYearHorizon()
        ' ln(20)/0.01 = 300 years of decline, more than the 2400 months the profile holds.
        For Each fieldType As Integer In {0, 1}
            Dim f As frmProfile = FieldCase(fieldType)
            f.txtDecline.Text = "0.01"
            Assert.Equal({"Field Life greater than 200 years, profile ends at 200 years"}, Answer(Sub() Click(f, "btnCalculate_Click")))
            Assert.Equal(2400, CInt(Member(Shared_, "TotalMonths")))
            Assert.Equal("200.00", f.lblTotalDuration.Text)
            f.Close()
        Next
    End Sub

    <Fact>
    Sub AnnualReportFromAMidYearStartHoldsTheLastMonths()
        ' A July start: the last calendar year of the report holds the profile's last months.
        For Each fieldType As Integer In {0, 1}
            Dim f As frmProfile = FieldCase(fieldType)
            f.dtStart.Value = New Date(2020, 7, 1)
            Assert.Empty(Answer(Sub() Click(f, "btnCalculate_Click")))
            Dim months As Integer = Member(Shared_, "TotalMonths")
            Dim points As Integer = Member(f, "ReportPoints")
            Dim name As String = If(fieldType = 0, "CumOilProd", "CumGasProd")
            Dim owner As Object = If(fieldType = 0, CObj(Shared_), f)
            Dim monthly() As Double = Member(owner, "monthly_" & name)
            Dim rpt() As Double = Member(owner, "rpt_" & name)
            Assert.Equal(37, points)
            Assert.Equal(monthly(months), rpt(points), 3)
            f.Close()
        Next
    End Sub

    <Fact>
    Sub TwoSchedulesInOneMonthAddTheirWells()
        Dim f As frmProfile = FieldCase(0)
        f.cboProfileType.SelectedIndex = 1
        Try
            f.gridDefineWells(1, 0) = "W1" : f.gridDefineWells(1, 1) = 1 : f.gridDefineWells(1, 2) = 1
            f.gridDefineWells(1, 3) = "Exponential" : f.gridDefineWells(1, 4) = 0.2 : f.gridDefineWells(1, 5) = 0 : f.gridDefineWells(1, 6) = 0.1
            f.gridSchedWells(1, 0) = True : f.gridSchedWells(1, 1) = "Jan-2021" : f.gridSchedWells(1, 2) = "W1" : f.gridSchedWells(1, 3) = 4
            f.gridSchedWells(2, 0) = True : f.gridSchedWells(2, 1) = "Jan-2021" : f.gridSchedWells(2, 2) = "W1" : f.gridSchedWells(2, 3) = 2
            Assert.Empty(Answer(Sub() Click(f, "btnCalculate_Click")))
            ' Six wells start in 2021, producing 6 mstb/d.
            Assert.Equal(6.0, CDbl(f.gridField(2, f.gridField.Cols("Producers").Index)))
            Assert.Equal(6.0, CDbl(f.gridField(2, f.gridField.Cols("OilProduction").Index)), 2)
        Finally
            f.cboProfileType.SelectedIndex = 0
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub FacilityLimitAppliesFromItsOwnYear()
        ' 5 mstb/d of oil separation from 2050, when the decline has brought the rate below 2.
        Dim f As frmProfile = FieldCase(0)
        f.gridFacilityCon(1, 0) = 2050 : f.gridFacilityCon(1, 2) = 5
        Assert.Empty(Answer(Sub() Click(f, "btnCalculate_Click")))
        Assert.Equal(Color.Lime, f.lblFacConChk1.BackColor)
        f.Close()
    End Sub

    ''' <summary>In an annual report the cumulative tooltip gives the year's cumulative gas sales, not a month's.</summary>
    <Fact>
    Sub CumulativeTooltipOfAnAnnualProfileGivesTheYearsGasSales()
        Dim f As frmProfile = FieldCase(0)
        Assert.Empty(Answer(Sub() Click(f, "btnCalculate_Click")))
        Dim chart = f.chartMain
        For x As Integer = 0 To chart.Width - 1 Step 2
            For y As Integer = 0 To chart.Height - 1 Step 2
                Dim hit = chart.HitTest(x, y)
                If hit.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint AndAlso hit.Series.Name = "Cumulative" AndAlso hit.PointIndex > 0 Then
                    Dim e As New DataVisualization.Charting.ToolTipEventArgs(x, y, "", hit)
                    CallPrivate(f, "chartMain_GetToolTipText", chart, e)
                    Dim sales() As Double = Member(f, "rpt_CumGasSales")
                    Assert.Contains(" Gas Sales : " & Format(sales(hit.PointIndex + 1), "0.0"), e.Text)
                    f.Close()
                    Return
                End If
            Next
        Next
        Throw New Exception("No cumulative point on the chart")
    End Sub

End Class
