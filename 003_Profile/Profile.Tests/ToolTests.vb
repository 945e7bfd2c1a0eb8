Imports Profile

' The tool forms that the main window opens, through their own handlers.
Public Class ToolTests
    Implements IDisposable

    ' The tools open from the main window, whose Load reads the chart and report settings that
    ' they share; it is closed after each test, so that nothing is left to the finalizers.
    Private ReadOnly main As frmProfile = ShowProfile()

    Public Sub Dispose() Implements IDisposable.Dispose
        main.Close()
    End Sub

    ''' <summary>The fit returns the decline of points made from a known exponential decline.</summary>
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

    ''' <summary>OK with an empty box leaves the dialog open with its inputs.</summary>
    <Fact>
    Sub WellPIOkWithAnEmptyBoxKeepsTheDialog()
        Dim f As New frmWellPI
        f.txtk.Text = "100"
        Dim said As List(Of String) = Nothing, open As Boolean
        ' OK on the first tick; on the next, the dialog is still shown and Cancel closes it.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               If said Is Nothing Then
                                   said = Answer(Sub() f.btnOK.PerformClick())
                               Else
                                   t.Stop()
                                   open = f.Visible
                                   f.btnCancel.PerformClick()
                               End If
                           End Sub
        t.Start()
        f.ShowDialog(main)
        t.Dispose()
        Assert.Equal({"Please input a value for Net Pay Thickness, h [ft]"}, said)
        Assert.True(open)
        f.Dispose()
    End Sub

    ''' <summary>The surface row (MD and TVD of 0) is converted with the others.</summary>
    <Fact>
    Sub QuicklookSurfaceRowConvertsToMetric()
        Dim f = Shown(Of frmQuickVLPIPR)()
        f.gridWellInput(1, 0) = 0 : f.gridWellInput(1, 1) = 0 : f.gridWellInput(1, 2) = 2.992
        f.gridWellInput(2, 0) = 5000 : f.gridWellInput(2, 1) = 5000 : f.gridWellInput(2, 2) = 2.992
        Click(f, "C1FlexGridWellInput_Leave")
        f.cboUnits.SelectedIndex = 1
        Assert.Equal(2.992 * 2.54, CDbl(f.gridWellInput(1, 2)), 6)
        f.Close()
    End Sub

    <Fact>
    Sub QuicklookVlpAndIprMeet()
        Dim f = Shown(Of frmQuickVLPIPR)()
        f.txtSepP.Text = "100" : f.txtSepT.Text = "60" : f.txtResP.Text = "4500" : f.txtResT.Text = "200"
        f.txtAPIGravity.Text = "35" : f.txtGOR.Text = "400" : f.txtGasGravity.Text = "0.75" : f.txtSalinity.Text = "50000"
        Assert.Empty(Answer(Sub() Click(f, "btnCalcPVT_Click")))
        Dim rows = {New Double() {100, 100, 2.992}, New Double() {5000, 5000, 2.992}, New Double() {8000, 8000, 2.992}}
        For r As Integer = 0 To 2
            For c As Integer = 0 To 2
                f.gridWellInput(r + 1, c) = rows(r)(c)
            Next
        Next
        f.txtWHP.Text = "200" : f.txtWatercut.Text = "0.2" : f.txtProdGOR.Text = "400" : f.txtGeoGrad.Text = "1.5"
        f.txtHeatTrans.Text = "2" : f.txtMinRate.Text = "200" : f.txtMaxRate.Text = "3000"
        f.lstPoints.SelectedIndex = 4
        Dim said = Answer(Sub() Click(f, "btnCalcVLP_Click"))
        Assert.Equal(1, said.Count)
        Dim pfl(,) As Double = Member(f, "Pfl")
        Dim last As Integer = Member(f, "NumCalcPoints")
        ' A flowing gradient between gas-cut (0.1 psi/ft) and water (0.45 psi/ft) over 7900 ft.
        For i As Integer = 1 To 10
            Assert.InRange(pfl(i, last), 200 + 0.1 * 7900, 200 + 0.45 * 7900)
        Next
        f.txtIPRPres.Text = "4500"
        f.lstPIMethod.SelectedIndex = 0
        f.txtConstPI.Text = "1"
        Answer(Sub() Click(f, "btnCalcIPR_Click"))
        ' The operating point lies on the straight-line inflow.
        Dim q As Double = CDbl(f.txtiRate.Text), bhp As Double = CDbl(f.txtiBHP.Text)
        Assert.Equal(4500 - q, bhp, 0)
        Dim xls As String = Path.Combine(Path.GetTempPath(), "ProfileTests", "vlpipr.xls")
        Directory.CreateDirectory(Path.GetDirectoryName(xls))
        If IO.File.Exists(xls) Then IO.File.Delete(xls)
        Assert.Empty(Answer(Sub() Click(f, "btnExcel_Click"), xls))
        Assert.True(New FileInfo(xls).Length > 0)
        f.Close()
    End Sub

    <Fact>
    Sub PvtGasFromComposition()
        Dim f = Shown(Of frmPVT)()
        f.TabControl1.SelectedTab = f.TabComposition
        For Each box As TextBox In {f.txtC2, f.txtC3, f.txtC4, f.txtiC4, f.txtC5, f.txtiC5, f.txtC6, f.txtC7, f.txtN2, f.txtH2S, f.txtCO2}
            box.Text = "0"
        Next
        f.txtC1.Text = "100"
        f.txtPressure.Text = "2000"
        f.txtTemperature.Text = "150"
        f.lstPressure.SelectedIndex = 0
        f.lstTemperature.SelectedIndex = 0
        Assert.Empty(Answer(Sub() Click(f, "btnCalculateGas_Click")))
        ' Methane: gravity 16.04 / 28.97, and Z near 0.89 at Ppr 3.0, Tpr 1.78.
        Assert.Equal(0.554, CDbl(f.lblGasGravity.Text), 2)
        Assert.InRange(CDbl(f.lblZfactor.Text), 0.85, 0.93)
        f.Close()
    End Sub

    ' The PVT form as the main window's units choice leaves it; the choice is put back after.
    Private Sub Pvt(ByVal units As String, ByVal test As Action(Of frmPVT))
        Dim was As Object = Member(Shared_, "ProfileUnits")
        SetMember(Shared_, "ProfileUnits", units)
        Try
            Dim f = Shown(Of frmPVT)()
            test(f)
            f.Close()
        Finally
            SetMember(Shared_, "ProfileUnits", was)
        End Try
    End Sub

    ''' <summary>The bubble-point statistics cover the checked rows, and a separator cleared between runs corrects nothing.</summary>
    <Fact>
    Sub PvtBubblePointStatisticsAndClearedSeparator()
        Pvt("Oilfield", Sub(f)
                            f.txtAPIGravity1.Text = "35" : f.txtGasGravity1.Text = "0.75" : f.txtResT1.Text = "200" : f.txtGOR1.Text = "600"
                            Assert.Empty(Answer(Sub() Click(f, "btnCalculatePb_Click")))
                            Dim plain As String = CStr(f.gridPbCorrelation(2, 4))
                            f.txtSepP1.Text = "200" : f.txtSepT1.Text = "100"
                            Answer(Sub() Click(f, "btnCalculatePb_Click"))
                            Assert.NotEqual(plain, CStr(f.gridPbCorrelation(2, 4)))
                            f.txtSepP1.Text = "" : f.txtSepT1.Text = ""
                            f.gridPbCorrelation(1, 0) = False
                            Answer(Sub() Click(f, "btnCalculatePb_Click"))
                            Assert.Equal(plain, CStr(f.gridPbCorrelation(2, 4)))
                            Dim shown As Double = Enumerable.Range(2, 13).Average(Function(i) CDbl(f.gridPbCorrelation(i, 4)))
                            Assert.Equal(shown, CDbl(f.txtAvgPb.Text.Split(" "c)(0)), 1)
                        End Sub)
    End Sub

    ''' <summary>McCain's compressibility is Vasquez and Beggs' form, and De Ghetto's oil thickens above the bubble point.</summary>
    <Fact>
    Sub PvtCompressibilityAndUndersaturatedViscosity()
        Pvt("Oilfield", Sub(f)
                            f.txtAPIGravity5.Text = "35" : f.txtGasGravity5.Text = "0.75" : f.txtResP5.Text = "4000" : f.txtResT5.Text = "200" : f.txtGOR5.Text = "600"
                            Assert.Empty(Answer(Sub() Click(f, "btnCalculateCo_Click")))
                            Assert.Equal(CStr(f.gridCoCorrelation(1, 4)), CStr(f.gridCoCorrelation(2, 4)))
                            f.txtAPIGravity4.Text = "35" : f.txtGasGravity4.Text = "0.75" : f.txtResP4.Text = "4000" : f.txtResT4.Text = "200" : f.txtGOR4.Text = "600"
                            Assert.Empty(Answer(Sub() Click(f, "btnCalculateUo_Click")))
                            Dim saturated As Double = CDbl(f.gridUoCorrelation(5, 4))
                            f.chkUndersaturated2.Checked = True : f.txtPb4.Text = "3000"
                            Assert.Empty(Answer(Sub() Click(f, "btnCalculateUo_Click")))
                            Assert.True(CDbl(f.gridUoCorrelation(5, 4)) > saturated)
                        End Sub)
    End Sub

    ''' <summary>In metric units the compressibility average is in 1/bar like its rows, and water properties read bar and °C.</summary>
    <Fact>
    Sub PvtMetricCompressibilityAverageAndWater()
        Pvt("Metric", Sub(f)
                          f.txtAPIGravity5.Text = "35" : f.txtGasGravity5.Text = "0.75" : f.txtResP5.Text = "275" : f.txtResT5.Text = "93" : f.txtGOR5.Text = "107"
                          Assert.Empty(Answer(Sub() Click(f, "btnCalculateCo_Click")))
                          Dim shown As Double = Enumerable.Range(1, 6).Average(Function(i) CDbl(f.gridCoCorrelation(i, 4)))
                          Assert.InRange(CDbl(f.txtAvgCo.Text.Split(" "c)(0)) / shown, 0.99, 1.01)
                          ' 200 bar and 90 °C are 2900.76 psi and 194 °F.
                          f.txtPressureW.Text = "200" : f.txtTemperatureW.Text = "90" : f.txtSalinity.Text = "30000"
                          Assert.Empty(Answer(Sub() Click(f, "btnCalculateWater_Click")))
                          Dim metric As Double = CDbl(f.lblBw.Text)
                          f.lstPressureW.SelectedIndex = 0 : f.lstTemperatureW.SelectedIndex = 0
                          f.txtPressureW.Text = "2900.76" : f.txtTemperatureW.Text = "194"
                          Answer(Sub() Click(f, "btnCalculateWater_Click"))
                          Assert.Equal(CDbl(f.lblBw.Text), metric, 5)
                      End Sub)
    End Sub

    <Fact>
    Sub WellSchedulerLearningCurve()
        Dim f = Shown(Of frmWellScheduler)()
        f.txtNoWells.Text = "3"
        f.txtDrillFirstWell.Text = "50" : f.txtDrillLastWell.Text = "30"
        f.txtCompFirstWell.Text = "10" : f.txtCompLastWell.Text = "10"
        f.cboDrillPerform.SelectedIndex = 0
        f.cboCompPerform.SelectedIndex = 0
        Assert.Empty(Answer(Sub() Click(f, "btnCalculate_Click")))
        ' With no learning each well takes 50 + 10 days; the third comes online 120 days after the first.
        Assert.Equal(120.0, CDbl(f.gridWellSched(3, 4)), 1)
        f.cboDrillPerform.SelectedIndex = 3
        Answer(Sub() Click(f, "btnCalculate_Click"))
        ' Drilling days fall from the first well's towards the last well's: (50 - 30) e^-0.32 + 30 for the second.
        Assert.Equal(44.5, CDbl(f.gridWellSched(2, 1)), 1)
        f.Close()
    End Sub

    ''' <summary>A well count that is not a number is reported as missing by both handlers.</summary>
    <Fact>
    Sub WellSchedulerUnreadableWellCount()
        Dim f = Shown(Of frmWellScheduler)()
        f.txtNoWells.Text = "three"
        f.txtDrillFirstWell.Text = "50" : f.txtDrillLastWell.Text = "30"
        f.txtCompFirstWell.Text = "10" : f.txtCompLastWell.Text = "10"
        Assert.Equal({"Please input Number of Wells", "Please input Number of Wells"}, Answer(Sub() Click(f, "btnCalculate_Click")))
        f.Close()
    End Sub

    ''' <summary>Empty completion days are reported, and no table of zero days is built.</summary>
    <Fact>
    Sub WellSchedulerMissingCompletionDays()
        Dim f = Shown(Of frmWellScheduler)()
        f.txtNoWells.Text = "3"
        f.txtDrillFirstWell.Text = "50" : f.txtDrillLastWell.Text = "30"
        f.txtCompFirstWell.Text = "" : f.txtCompLastWell.Text = "10"
        Assert.Equal({"Please input First Well Completion Days"}, Answer(Sub() Click(f, "btnCalculate_Click")))
        Assert.Null(f.gridWellSched(1, 2))
        f.Close()
    End Sub

    Private Function ImportedHistory() As frmActual
        Dim dir As String = Path.Combine(Path.GetTempPath(), "ProfileTests")
        Directory.CreateDirectory(dir)
        Dim csv As String = Path.Combine(dir, "history.csv")
        Dim lines As New List(Of String) From {"Month,ProdDays,Oil,Gas,Water"}
        For m As Integer = 1 To 12
            lines.Add(String.Format("01/{0:00}/2015,30,{1},{2},{3}", m, 3100, 1550, 310))
        Next
        IO.File.WriteAllLines(csv, lines)
        Dim f = Shown(Of frmActual)()
        Answer(Sub() Click(f, "btnImportProfile_Click"), csv)
        Return f
    End Function

    <Fact>
    Sub ActualProfileImportAndHistory()
        Dim f As frmActual = ImportedHistory()
        Assert.Equal(12, CInt(Member(f, "NoHistoryPoints")))
        Dim cum() As Double = Member(f, "HistCumOilVolume")
        Assert.Equal(12 * 3100.0, cum(12), 3)
        f.txtInPlace.Text = "1000"
        f.txtRecovery.Text = "300"
        f.cboCalcFrequency.SelectedIndex = 0
        Answer(Sub() Click(f, "btnCalculate_Click"))
        ' January, calendar months: 3100 over 31 calendar days, or over 30 producing days.
        Dim cd() As Double = Member(f, "CalcCDOilRate"), pd() As Double = Member(f, "CalcPDOilRate")
        Assert.Equal(100.0, cd(1), 1)
        Assert.Equal(103.33, pd(1), 1)
        f.Close()
    End Sub

    <Fact>
    Sub ActualProfileCaseSavedClearedAndOpened()
        Dim file As String = Path.Combine(Path.GetTempPath(), "ProfileTests", "actual.prd")
        If IO.File.Exists(file) Then IO.File.Delete(file)
        Dim f As frmActual = ImportedHistory()
        f.txtInPlace.Text = "1000"
        Assert.Empty(Answer(Sub() Click(f, "btnSave_Click"), file))
        Assert.Equal("Analyse Actual Profile [actual.prd]", f.Text)
        Answer(Sub() Click(f, "btnNew_Click"))
        Assert.Equal(0, CInt(Member(f, "NoHistoryPoints")))
        Assert.Empty(Answer(Sub() Click(f, "btnOpen_Click"), file))
        Assert.Equal(12, CInt(Member(f, "NoHistoryPoints")))
        Assert.Equal("1000", f.txtInPlace.Text)
        Dim cum() As Double = Member(f, "HistCumOilVolume")
        Assert.Equal(12 * 3100.0, cum(12), 3)
        f.Close()
    End Sub

    <Fact>
    Sub ActualProfilePdRateColourIsPickedAndKept()
        Dim f As frmActual = ImportedHistory()
        f.txtInPlace.Text = "1000"
        f.txtRecovery.Text = "300"
        Answer(Sub() Click(f, "btnCalculate_Click"))
        Dim old As Color = Profile.My.MySettings.Default.PDRateColor
        ' The colour form's OK opens the colour dialog, where red is chosen.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each x As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If TypeOf x Is frmColorPDRate AndAlso x.Tag Is Nothing Then
                                       x.Tag = "clicked"
                                       Dim ok As Button = DirectCast(x, frmColorPDRate).btnOK
                                       x.BeginInvoke(New Action(Sub() ok.PerformClick()))
                                   ElseIf x.Text = "Color" Then
                                       Dim dlg As ColorDialog = x.GetType().GetField("owner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(x)
                                       dlg.Color = Color.Red
                                       Dim buttons As New List(Of Button)
                                       Dim walk As Action(Of Control) = Sub(c)
                                                                            If TypeOf c Is Button Then buttons.Add(c)
                                                                            For Each k As Control In c.Controls
                                                                                walk(k)
                                                                            Next
                                                                        End Sub
                                       walk(x)
                                       buttons.First(Function(b) b.Text = "OK").PerformClick()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            Click(f, "mnuColorPDRate_Click")
            Assert.Equal(Color.Red.ToArgb(), f.chartMain.Series("PD Rate").Color.ToArgb())
            Assert.Equal(Color.Red.ToArgb(), Profile.My.MySettings.Default.PDRateColor.ToArgb())
        Finally
            t.Stop()
            Profile.My.MySettings.Default.PDRateColor = old
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub QuicklookHeatTransferCoefficientIsHandedBack()
        Dim f = Shown(Of frmQuickVLPIPR)()
        Dim said As List(Of String) = Nothing
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each x As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If TypeOf x Is frmHTCCalculations Then
                                       t.Stop()
                                       Dim h = DirectCast(x, frmHTCCalculations)
                                       ' Tubing flow, gas in the annulus: 8.5" hole, 7" x 5.969" casing, 5.5" x 4.545" tubing.
                                       h.txtrbw.Text = "8.5" : h.txtCasingOD.Text = "7" : h.txtCasingID.Text = "5.969"
                                       h.txtTubingOD.Text = "5.5" : h.txtTubingID.Text = "4.545"
                                       said = Answer(Sub() Click(h, "btnCalcHTC_Click"))
                                       h.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        Click(f, "btnCalcHTC_Click")
        t.Stop()
        Assert.Empty(said)
        ' 12 / 2.2725 / (ln(3.5 / 2.9845) / 0.504 + ln(4.25 / 3.5) / 96.5)
        Assert.Equal(32.1247, CDbl(f.txtHeatTrans.Text), 3)
        f.Close()
    End Sub

    <Fact>
    Sub QuicklookCaseSavedAndOpened()
        Dim file As String = Path.Combine(Path.GetTempPath(), "ProfileTests", "case.ipr")
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        If IO.File.Exists(file) Then IO.File.Delete(file)
        Dim f = Shown(Of frmQuickVLPIPR)()
        f.txtResP.Text = "4500" : f.txtWHP.Text = "200" : f.txtConstPI.Text = "1.5"
        f.gridWellInput(1, 0) = 100 : f.gridWellInput(1, 1) = 100 : f.gridWellInput(1, 2) = 2.992
        f.gridWellInput(2, 0) = 8000 : f.gridWellInput(2, 1) = 7500 : f.gridWellInput(2, 2) = 2.992
        CallPrivate(f, "C1FlexGridWellInput_Leave", Nothing, EventArgs.Empty)
        Assert.Empty(Answer(Sub() Click(f, "btnSave_Click"), file))
        Assert.Equal("Quicklook VLP/IPR [case.ipr]", f.Text)
        Answer(Sub() Click(f, "btnNew_Click"))
        Assert.Equal("", f.txtResP.Text)
        Assert.Empty(Answer(Sub() Click(f, "btnOpen_Click"), file))
        Assert.Equal(4500.0, CDbl(f.txtResP.Text))
        Assert.Equal(1.5, CDbl(f.txtConstPI.Text))
        Assert.Equal(7500.0, CDbl(f.gridWellInput(2, 1)))
        f.Close()
    End Sub

    ''' <summary>Stored zeroes are shown again, in place of what the form showed before.</summary>
    <Fact>
    Sub QuicklookCaseOpensItsZeroes()
        Dim file As String = Path.Combine(Path.GetTempPath(), "ProfileTests", "zeroes.ipr")
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        If IO.File.Exists(file) Then IO.File.Delete(file)
        Dim f = Shown(Of frmQuickVLPIPR)()
        f.txtN2.Text = "0" : f.txtWatercut.Text = "0" : f.txtMinRate.Text = "0"
        Assert.Empty(Answer(Sub() Click(f, "btnSave_Click"), file))
        f.txtN2.Text = "5" : f.txtWatercut.Text = "0.2" : f.txtMinRate.Text = "200"
        Assert.Empty(Answer(Sub() Click(f, "btnOpen_Click"), file))
        Assert.Equal({"0", "0", "0"}, {f.txtN2.Text, f.txtWatercut.Text, f.txtMinRate.Text})
        f.Close()
    End Sub

    <Fact>
    Sub IprBackCalculatedFromTestPoints()
        Dim f = Shown(Of frmQuickVLPIPR)()
        f.txtIPRPres.Text = "4500"
        f.gridRateBHP(1, 0) = 1000 : f.gridRateBHP(1, 1) = 3500
        f.gridRateBHP(2, 0) = 2000 : f.gridRateBHP(2, 1) = 2500
        f.lstPIMethod.SelectedIndex = 0
        Assert.Empty(Answer(Sub() Click(f, "btnIPRBackCalculate_Click")))
        Assert.Equal(1.0, CDbl(f.txtConstPI.Text), 4)
        ' Fetkovich: q = C (Pr^2 - Pwf^2)^n through both points.
        f.lstPIMethod.SelectedIndex = 2
        Answer(Sub() Click(f, "btnIPRBackCalculate_Click"))
        Dim c As Double = CDbl(f.txtFetC.Text), n As Double = CDbl(f.txtFetn.Text)
        Assert.Equal(1000.0, c * (4500.0 ^ 2 - 3500.0 ^ 2) ^ n, 0)
        Assert.Equal(2000.0, c * (4500.0 ^ 2 - 2500.0 ^ 2) ^ n, 0)
        f.txtIPRPres.Text = ""
        Assert.Single(Answer(Sub() Click(f, "btnIPRBackCalculate_Click")))
        f.Close()
    End Sub

    ''' <summary>A test point cleared from the middle of the grid leaves the fit.</summary>
    <Fact>
    Sub IprBackCalculationDropsAClearedRow()
        Dim f = Shown(Of frmQuickVLPIPR)()
        f.txtIPRPres.Text = "4500"
        f.gridRateBHP(1, 0) = 1000 : f.gridRateBHP(1, 1) = 3500
        f.gridRateBHP(2, 0) = 1000 : f.gridRateBHP(2, 1) = 1000
        f.gridRateBHP(3, 0) = 2000 : f.gridRateBHP(3, 1) = 2500
        Click(f, "gridRateBHP_Leave")
        f.gridRateBHP(2, 0) = Nothing : f.gridRateBHP(2, 1) = Nothing
        Click(f, "gridRateBHP_Leave")
        f.lstPIMethod.SelectedIndex = 0
        Assert.Empty(Answer(Sub() Click(f, "btnIPRBackCalculate_Click")))
        Assert.Equal(1.0, CDbl(f.txtConstPI.Text), 4)
        f.Close()
    End Sub

    ''' <summary>A fit made with the chart option off predicts too; a new file has no fit to predict from.</summary>
    <Fact>
    Sub ActualProfilePredictsUltimateAndAbandonment()
        Dim f As frmActual = ImportedHistory()
        Dim times(1000) As Double, rates(1000) As Double
        For i As Integer = 1 To 12
            times(i) = New Date(2015, 1, 1).ToOADate() + (i - 1) * 30
            rates(i) = 1000 * Math.Exp(-0.002 * (i - 1) * 30)
        Next
        SetMember(f, "SelectTime", times)
        SetMember(f, "SelectRate", rates)
        SetMember(f, "SelectNumberPoints", 12)
        f.chkAnchor.Checked = False
        f.chkChart.Checked = False
        f.rdoDecline1.Checked = True
        Answer(Sub() CallPrivate(f, "Best_Fit"))
        f.txtDeclQa.Text = "100"
        Assert.Empty(Answer(Sub() Click(f, "btnPredict_Click")))
        ' January's 3100 produced, then (1000 - 100) / 0.002 to abandonment, ln(10) / 0.002 days on.
        Assert.Equal(0.45, CDbl(f.txtNpa.Text), 2)
        Assert.Equal(New Date(2015, 1, 1).AddDays(1151.29).Date, Date.Parse(f.txtTa.Text).Date)
        Answer(Sub() Click(f, "btnNew_Click"))
        f.txtNpa.Text = ""
        Assert.Empty(Answer(Sub() Click(f, "btnPredict_Click")))
        Assert.Equal("", f.txtNpa.Text)
        f.Close()
    End Sub

    ''' <summary>Semi-annual periods reach the last month, a new case takes months typed into its grid.</summary>
    <Fact>
    Sub ActualProfileSemiAnnualAndTypedHistory()
        Dim csv As String = Path.Combine(Path.GetTempPath(), "ProfileTests", "junejuly.csv")
        Directory.CreateDirectory(Path.GetDirectoryName(csv))
        IO.File.WriteAllLines(csv, {"Month,ProdDays,Oil,Gas,Water", "01/06/2015,30,3100,1550,310", "01/07/2015,31,3100,1550,310"})
        Dim f = Shown(Of frmActual)()
        Answer(Sub() Click(f, "btnImportProfile_Click"), csv)
        f.txtInPlace.Text = "1000"
        f.txtRecovery.Text = "300"
        f.cboCalcFrequency.SelectedIndex = 1
        Answer(Sub() Click(f, "btnCalculate_Click"))
        Dim cum() As Double = Member(f, "CalcCumOilVolume")
        Assert.Equal(6200.0, cum(CInt(Member(f, "CalcPoints"))), 3)
        f.Close()
        f = Shown(Of frmActual)()
        Answer(Sub() Click(f, "btnNew_Click"))
        f.C1FlexInput(1, 0) = "Jan-2015" : f.C1FlexInput(1, 2) = "3100"
        CallPrivate(f, "C1FlexInput_Click", Nothing, EventArgs.Empty)
        Assert.Equal(1, CInt(Member(f, "NoHistoryPoints")))
        Assert.Equal(3100.0, CType(Member(f, "HistOilVolume"), Double())(1))
        f.Close()
    End Sub

    ''' <summary>A harmonic fit reaches the last selected time and dates its abandonment.</summary>
    <Fact>
    Sub ActualProfileHarmonicAbandonment()
        Dim f As frmActual = ImportedHistory()
        Dim times(1000) As Double, rates(1000) As Double
        For i As Integer = 1 To 12
            times(i) = New Date(2015, 1, 1).ToOADate() + (i - 1) * 30
            rates(i) = 1000 / (1 + 0.002 * (i - 1) * 30)
        Next
        SetMember(f, "SelectTime", times)
        SetMember(f, "SelectRate", rates)
        SetMember(f, "SelectNumberPoints", 12)
        f.chkAnchor.Checked = False
        f.chkChart.Checked = True
        f.rdoDecline2.Checked = True
        Answer(Sub() CallPrivate(f, "Best_Fit"))
        Dim fit() As Double = Member(f, "TimeFit")
        Assert.Equal(times(12), fit(100), 6)
        f.txtDeclQa.Text = "100"
        Assert.Empty(Answer(Sub() Click(f, "btnPredict_Click")))
        ' q = qi / (1 + a t) falls to 100 after (qi / 100 - 1) / a days, about 4500.
        Dim t As Double = (CDbl(f.txtDeclQi.Text) / 100 - 1) / CDbl(f.txtDeclA.Text)
        Assert.Equal(New Date(2015, 1, 1).AddDays(t).Date, Date.Parse(f.txtTa.Text).Date)
        f.Close()
    End Sub

    ''' <summary>Earth temperatures keep every survey node and the metric gradient.</summary>
    <Fact>
    Sub QuicklookEarthTemperatures()
        For Each metric As Boolean In {False, True}
            Dim f = Shown(Of frmQuickVLPIPR)()
            If metric Then f.cboUnits.SelectedIndex = 1
            ' Separator P, T, reservoir P, T, GOR; WHP, gradient, min and max rate; survey rows.
            Dim v() As String = If(metric, {"7", "15", "300", "90", "70", "15", "2.7", "30", "500"},
                                           {"100", "60", "4500", "200", "400", "200", "1.5", "200", "3000"})
            f.txtSepP.Text = v(0) : f.txtSepT.Text = v(1) : f.txtResP.Text = v(2) : f.txtResT.Text = v(3) : f.txtGOR.Text = v(4)
            f.txtAPIGravity.Text = "35" : f.txtGasGravity.Text = "0.75" : f.txtSalinity.Text = "50000"
            Assert.Empty(Answer(Sub() Click(f, "btnCalcPVT_Click")))
            Dim rows = If(metric, {New Double() {0, 0, 7.6}, New Double() {1500, 1500, 7.6}},
                                  {New Double() {100, 100, 2.992}, New Double() {5000, 5000, 2.992}, New Double() {5050, 5050, 2.992}})
            For r As Integer = 0 To rows.Length - 1
                For c As Integer = 0 To 2
                    f.gridWellInput(r + 1, c) = rows(r)(c)
                Next
            Next
            f.txtWHP.Text = v(5) : f.txtWatercut.Text = "0.2" : f.txtProdGOR.Text = v(4) : f.txtGeoGrad.Text = v(6)
            f.txtHeatTrans.Text = "2" : f.txtMinRate.Text = v(7) : f.txtMaxRate.Text = v(8)
            f.lstPoints.SelectedIndex = 4
            Answer(Sub() Click(f, "btnCalcVLP_Click"))
            Dim earthT() As Double = Member(f, "EarthT")
            If metric Then
                ' 90 °C less 2.7 °C per 100 m over 1500 m.
                Assert.Equal(90 - 2.7 * 15, (earthT(1) - 32) / 1.8, 2)
            Else
                ' 200 °F less 1.5 °F per 100 ft over 4950 ft, with the node at 5000 ft kept.
                Assert.Contains(5000.0, CType(Member(f, "CalcMD"), Double()))
                Assert.Equal(200 - 1.5 * 49.5, earthT(1), 3)
            End If
            f.Close()
        Next
    End Sub

    ''' <summary>A rate that does not read as a number stops the back-calculation.</summary>
    <Fact>
    Sub BackCalculateStopsAtAnUnreadableInput()
        Dim f = Shown(Of frmBackCalcDecline)()
        f.txtQi.Text = "10"
        f.txtQf.Text = "5 Mstb/d"
        f.txtTime.Text = "365"
        f.rdoDecline1.Checked = True
        Assert.Equal({"Please input a value for Final Production Rate"}, Answer(Sub() Click(f, "btnCalculatePI_Click")))
        f.Close()
    End Sub

    ''' <summary>The CD Rate tooltip's watercut line shows the watercut.</summary>
    <Fact>
    Sub ActualProfileTooltipShowsTheWatercut()
        Dim f As frmActual = ImportedHistory()
        f.txtInPlace.Text = "1000"
        f.txtRecovery.Text = "300"
        Answer(Sub() Click(f, "btnCalculate_Click"))
        Dim chart = f.chartMain
        For x As Integer = 0 To chart.Width - 1 Step 2
            For y As Integer = 0 To chart.Height - 1 Step 2
                Dim hit = chart.HitTest(x, y)
                If hit.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint AndAlso hit.Series.Name = "CD Rate" Then
                    Dim e As New DataVisualization.Charting.ToolTipEventArgs(x, y, "", hit)
                    CallPrivate(f, "chartMain_GetToolTipText", chart, e)
                    ' 310 of water to 3100 of oil each month: a watercut of 0.09, not the liquid rate of 113.7.
                    Assert.Contains("Watercut : 0.1" & vbCrLf, e.Text)
                    f.Close()
                    Return
                End If
            Next
        Next
        Throw New Exception("No CD Rate point on the chart")
    End Sub

    ''' <summary>A unit chosen over an empty box is the unit that a value typed after it is converted from.</summary>
    <Fact>
    Sub PvtUnitChosenOverAnEmptyBoxConvertsTheTypedValue()
        Pvt("Oilfield", Sub(f)
                            f.lstUoResT.SelectedIndex = 1
                            f.txtResT4.Text = "100"
                            f.lstUoResT.SelectedIndex = 0
                            Assert.Equal(212.0, CDbl(f.txtResT4.Text), 6)
                            f.lstRsPb.SelectedIndex = 1
                            f.txtPb2.Text = "200"
                            f.lstRsPb.SelectedIndex = 0
                            Assert.Equal(200 * 14.503795425705976, CDbl(f.txtPb2.Text), 6)
                        End Sub)
    End Sub

    ''' <summary>The bubble-point sheet gives the reservoir temperature its own unit, not the separator's.</summary>
    <Fact>
    Sub PvtExcelReportGivesReservoirTemperatureItsUnit()
        Dim xls As String = Path.Combine(Path.GetTempPath(), "ProfileTests", "pvt.xls")
        Directory.CreateDirectory(Path.GetDirectoryName(xls))
        If IO.File.Exists(xls) Then IO.File.Delete(xls)
        Pvt("Oilfield", Sub(f)
                            f.txtAPIGravity1.Text = "35" : f.txtGasGravity1.Text = "0.75" : f.txtResT1.Text = "200" : f.txtGOR1.Text = "600"
                            f.lstPbSepT.SelectedIndex = 1
                            Answer(Sub() Click(f, "btnCalculatePb_Click"))
                            Assert.Equal({"Microsoft Excel Report saved successfully"}, Answer(Sub() Click(f, "btnExcel_Click"), xls))
                        End Sub)
        Using s As New FileStream(xls, FileMode.Open, FileAccess.Read)
            Dim sheet = New NPOI.HSSF.UserModel.HSSFWorkbook(s).GetSheetAt(1)
            Assert.Equal(" deg. C", sheet.GetRow(7).GetCell(4).StringCellValue)
            Assert.Equal(" deg. F", sheet.GetRow(8).GetCell(4).StringCellValue)
        End Using
    End Sub

    ''' <summary>On a comma-decimal locale the case file keeps the fractions of the wellhead pressure and rates.</summary>
    <Fact>
    Sub QuicklookCaseKeepsCommaDecimals()
        Dim file As String = Path.Combine(Path.GetTempPath(), "ProfileTests", "comma.ipr")
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        Dim f = Shown(Of frmQuickVLPIPR)()
        Dim was As Object = Member(Shared_, "curC")
        SetMember(Shared_, "curC", New Globalization.CultureInfo("de-DE"))
        Try
            f.txtWHP.Text = "200,5" : f.txtMaxRate.Text = "3000,5"
            CallPrivate(f, "SaveData", file)
        Finally
            SetMember(Shared_, "curC", was)
        End Try
        Dim root = Xml.Linq.XDocument.Load(file).Root
        Assert.Equal("200.5", root.Element("WHP").Value)
        Assert.Equal("3000.5", root.Element("MaxRate").Value)
        f.Close()
    End Sub

End Class
