Imports Profile

' A case opened in the other units, Save after New and after Open, the metric condensate ratio and
' the results after a units switch, and a gas case's shrinkage through Save and Open, through frmProfile's
' own buttons and combos.
Public Class CaseFileAndUnitsTests

    ''' <summary>
    ''' Each test gets its own file in a ProfileTests folder under the temp directory, and any file
    ''' left from an earlier run is deleted first, so the File.Exists checks in these tests see only
    ''' what the current test wrote.
    ''' </summary>
    Private Shared Function CaseFile(ByVal name As String) As String
        Dim file As String = Path.Combine(Path.GetTempPath(), "ProfileTests", name)
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        If IO.File.Exists(file) Then IO.File.Delete(file)
        Return file
    End Function

    <Fact>
    Sub MetricCaseOpensUnconvertedInAnOilfieldForm()
        Dim file As String = CaseFile("metric.ppd")
        Dim f As frmProfile = ProfileTests.FieldCase(0)
        f.cboUnits.SelectedIndex = 1
        Answer(Sub() Click(f, "SaveDocumentAsButton_Click"), file)
        f.cboUnits.SelectedIndex = 0
        f.Close()

        Dim g As frmProfile = ShowProfile()
        Try
            Answer(Sub() Click(g, "OpenDocumentButton_Click"), file)
            ' Although the new form starts at index 0, opening the file switches the combo to the
            ' file's units instead of converting the stored values.
            Assert.Equal(1, g.cboUnits.SelectedIndex)
            ' 100 mmstb was saved as 15.89873 million m3.
            Assert.Equal(15.89873, CDbl(g.txtRecovery.Text), 5)
            ' A new case goes on in the units the combo shows.
            Answer(Sub() Click(g, "NewDocumentButton_Click"))
            Assert.Equal("Metric", CStr(Member(Shared_, "ProfileUnits")))
        Finally
            ' Every test resets the units combo to 0 before closing, because the units setting
            ' outlives a single form.
            g.cboUnits.SelectedIndex = 0
            g.Close()
        End Try
    End Sub

    <Fact>
    Sub SaveAfterNewAsksAndSaveAfterOpenWritesTheOpenedFile()
        ' CaseFile has just deleted all three paths, so a later File.Exists result can only come
        ' from a write made in this test.
        Dim a As String = CaseFile("a.ppd"), b As String = CaseFile("b.ppd"), c As String = CaseFile("c.ppd")
        Dim f As frmProfile = ProfileTests.FieldCase(0)
        Answer(Sub() Click(f, "SaveDocumentAsButton_Click"), a)
        ' New drops the current file name, so the Save that follows must ask for a path and
        ' receives b.
        Answer(Sub() Click(f, "NewDocumentButton_Click"))
        Answer(Sub() Click(f, "SaveDocumentButton_Click"), b)
        Assert.True(IO.File.Exists(b))
        ' Opening a makes a the current file again, and its saved recovery of 100 comes back.
        Answer(Sub() Click(f, "OpenDocumentButton_Click"), a)
        Assert.Equal("100", f.txtRecovery.Text)
        f.txtRecovery.Text = "120"
        ' Saved over the file opened, with no dialog (c would be named only by one).
        Answer(Sub() Click(f, "SaveDocumentButton_Click"), c)
        Assert.False(IO.File.Exists(c))
        ' The recovery box is written to the file as the Reserve element, so 120 there shows that
        ' the save went to a.
        Assert.Contains("<Reserve>120</Reserve>", IO.File.ReadAllText(a))
        f.Close()
    End Sub

    <Fact>
    Sub MetricCondensateRatioIsSavedCaptionedAndConvertedForGas()
        Dim file As String = CaseFile("condensate.ppd")
        Dim f As frmProfile = ProfileTests.FieldCase(0)
        f.chkGasShrinkage.Checked = True
        f.txtCondAPI.Text = "50"
        f.txtCondCGR.Text = "20"
        ' The form's private gridBuildUp_Leave handler is called directly, with no sender, before
        ' any units switch.
        CallPrivate(f, "gridBuildUp_Leave", Nothing, EventArgs.Empty)
        Try
            f.cboUnits.SelectedIndex = 1
            ' The caption follows the switch to metric as well as the value.
            Assert.Equal("Condensate / Gas Ratio [ sm³ / sm³ ]", f.lblCondCGR.Text)
            Assert.Empty(Answer(Sub() Click(f, "btnCalculate_Click")))
            ' The API is changed after Calculate, so the 45 read back after Open shows that Save
            ' takes the box's value at save time.
            f.txtCondAPI.Text = "45"
            Answer(Sub() Click(f, "SaveDocumentAsButton_Click"), file)
            Answer(Sub() Click(f, "OpenDocumentButton_Click"), file)
            Assert.Equal("45", f.txtCondAPI.Text)
            ' 20 bbl/MMscf is 0.00011229 sm3/sm3.
            Assert.Equal(0.00011229, CDbl(f.txtCondCGR.Text), 8)
            ' A gas case reads the box too.
            f.cboFieldtype.SelectedIndex = 1
            ' Switching a gas case back to index 0 gives 20 again, so the conversion goes both
            ' ways without drift at two decimals.
            f.cboUnits.SelectedIndex = 0
            Assert.Equal(20.0, CDbl(f.txtCondCGR.Text), 2)
            f.cboUnits.SelectedIndex = 1
            Assert.Equal(0.00011229, CDbl(f.txtCondCGR.Text), 8)
        Finally
            f.cboUnits.SelectedIndex = 0
            f.chkGasShrinkage.Checked = False
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub ResultsFollowAUnitsSwitch()
        Dim f As frmProfile = ProfileTests.FieldCase(0)
        Try
            Assert.Empty(Answer(Sub() Click(f, "btnCalculate_Click")))
            ' The oilfield total is read before the switch because the label is rewritten in
            ' place.
            Dim oilfield As Double = CDbl(f.lblTotalProduction.Text)
            f.cboUnits.SelectedIndex = 1
            Assert.Equal("Total Production [Msm³]", f.lblTotalProduction1.Text)
            ' 0.158987304 is the number of cubic metres in one barrel, so for example 100 becomes
            ' 15.8987.
            Assert.Equal(oilfield * 0.158987304, CDbl(f.lblTotalProduction.Text), 2)
        Finally
            f.cboUnits.SelectedIndex = 0
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub GasCaseKeepsItsShrinkageThroughSaveAndOpen()
        Dim file As String = CaseFile("shrinkage.ppd")
        Dim f As frmProfile = ProfileTests.FieldCase(1)
        f.chkGasShrinkage.Checked = True
        f.txtCondAPI.Text = "55"
        f.txtCondCGR.Text = "30"
        Assert.Empty(Answer(Sub() Click(f, "btnCalculate_Click")))
        ' The dry gas value in row 3 is kept from before the save so it can be compared after a
        ' fresh Open and Calculate in another form.
        Dim dry As Double = CDbl(f.gridField(3, f.gridField.Cols("DryGasProduction").Index))
        Answer(Sub() Click(f, "SaveDocumentAsButton_Click"), file)
        f.Close()

        Dim g As frmProfile = ShowProfile()
        Try
            Answer(Sub() Click(g, "OpenDocumentButton_Click"), file)
            Assert.Empty(Answer(Sub() Click(g, "btnCalculate_Click")))
            ' 20 mmscf/d x 1 / (1 + 30 x 49.1 / 186.5 x 0.0030876), as before the save.
            Assert.Equal(19.5239, dry, 4)
            Assert.Equal(dry, CDbl(g.gridField(3, g.gridField.Cols("DryGasProduction").Index)), 4)
        Finally
            g.chkGasShrinkage.Checked = False
            g.Close()
        End Try
    End Sub

    <Fact>
    Sub WellRatesAndTotalFollowAUnitsSwitch()
        Dim f As frmProfile = ProfileTests.FieldCase(0)
        f.cboProfileType.SelectedIndex = 1
        Try
            ' One well, W1, is defined with a value of 1 in columns 1 and 2 and scheduled once, so
            ' the well grids have a row for the units switch to convert.
            f.gridDefineWells(1, 0) = "W1" : f.gridDefineWells(1, 1) = 1 : f.gridDefineWells(1, 2) = 1
            f.gridDefineWells(1, 3) = "Exponential" : f.gridDefineWells(1, 4) = 0.2 : f.gridDefineWells(1, 5) = 0 : f.gridDefineWells(1, 6) = 0.1
            f.gridSchedWells(1, 0) = True : f.gridSchedWells(1, 1) = "Jan-2021" : f.gridSchedWells(1, 2) = "W1" : f.gridSchedWells(1, 3) = 4
            Assert.Empty(Answer(Sub() Click(f, "btnCalculate_Click")))
            Dim oilfield As Double = CDbl(f.lblTotalProduction.Text)
            ' The units switch itself goes through Answer, and its result must be empty.
            Assert.Empty(Answer(Sub() f.cboUnits.SelectedIndex = 1))
            ' 1 × 0.158987304 rounds to 0.158987 at six places.
            Assert.Equal(0.158987, CDbl(f.gridDefineWells(1, 1)), 6)
            Assert.Equal(oilfield * 0.158987304, CDbl(f.lblTotalProduction.Text), 2)
            Assert.Empty(Answer(Sub() f.cboUnits.SelectedIndex = 0))
            ' Going back to oilfield turns 0.158987 into 1.0, checked to three places.
            Assert.Equal(1.0, CDbl(f.gridDefineWells(1, 1)), 3)
        Finally
            Answer(Sub() f.cboUnits.SelectedIndex = 0)
            f.cboProfileType.SelectedIndex = 0
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub BuildUpAndWellsConvertAfterAStoppedCalculate()
        Dim f As frmProfile = ProfileTests.FieldCase(0)
        Try
            f.gridDefineWells(1, 0) = "W1" : f.gridDefineWells(1, 1) = 1 : f.gridDefineWells(1, 2) = 1
            f.txtArea.Text = ""
            ' With the area box empty, Calculate gives back exactly one message, and that message
            ' names the area label's caption.
            Assert.Equal({"Please input a value for " & f.lblFieldArea.Text}, Answer(Sub() Click(f, "btnCalculate_Click")))
            ' The switch still converts the build-up and well grids even though Calculate stopped
            ' early.
            Assert.Empty(Answer(Sub() f.cboUnits.SelectedIndex = 1))
            ' 10 and 20 mstb/d are 1.589873 and 3.179746 ksm3/d; the well's 1 mstb/d 0.158987.
            Assert.Equal(1.589873, CDbl(f.gridBuildUp(0, 1)), 6)
            Assert.Equal(3.179746, CDbl(f.gridBuildUp(1, 1)), 6)
            Assert.Equal(0.158987, CDbl(f.gridDefineWells(1, 1)), 6)
        Finally
            Answer(Sub() f.cboUnits.SelectedIndex = 0)
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub NewGasCaseShowsNoOldShrinkageAndConvertsAsGas()
        Dim f As frmProfile = ProfileTests.FieldCase(1)
        f.chkGasShrinkage.Checked = True
        f.txtCondAPI.Text = "55"
        f.txtCondCGR.Text = "30"
        Try
            Assert.Empty(Answer(Sub() Click(f, "btnCalculate_Click")))
            Assert.NotEqual("", f.lblGasSF2.Text)
            Assert.Empty(Answer(Sub() Click(f, "NewDocumentButton_Click")))
            ' New clears the shrinkage label that the gas calculation had filled.
            Assert.Equal("", f.lblGasSF2.Text)
            f.txtFSTOOIP.Text = "300"
            f.txtRecovery.Text = "200"
            ' The cubic metres in a cubic foot is about 0.0283168, so 300 gives 8.495054 and 200
            ' gives 5.663369.
            Assert.Empty(Answer(Sub() f.cboUnits.SelectedIndex = 1))
            ' 300 and 200 bcf are 8.495054 and 5.663369 Gsm3, under gas captions.
            Assert.Equal(8.495054, CDbl(f.txtFSTOOIP.Text), 6)
            Assert.Equal(5.663369, CDbl(f.txtRecovery.Text), 6)
            Assert.Equal("Recoverable Gas [Gsm³]", f.lblRecovery.Text)
        Finally
            Answer(Sub() f.cboUnits.SelectedIndex = 0)
            f.chkGasShrinkage.Checked = False
            f.Close()
        End Try
    End Sub

End Class
