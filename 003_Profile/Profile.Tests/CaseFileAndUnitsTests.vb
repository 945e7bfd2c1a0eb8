Imports Profile

' A case opened in the other units, Save after New and after Open, the metric condensate ratio and
' the results after a units switch, and a gas case's shrinkage through Save and Open, through frmProfile's
' own buttons and combos.
Public Class CaseFileAndUnitsTests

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
            Assert.Equal(1, g.cboUnits.SelectedIndex)
            ' 100 mmstb was saved as 15.89873 million m3.
            Assert.Equal(15.89873, CDbl(g.txtRecovery.Text), 5)
            ' A new case goes on in the units the combo shows.
            Answer(Sub() Click(g, "NewDocumentButton_Click"))
            Assert.Equal("Metric", CStr(Member(Shared_, "ProfileUnits")))
        Finally
            g.cboUnits.SelectedIndex = 0
            g.Close()
        End Try
    End Sub

    <Fact>
    Sub SaveAfterNewAsksAndSaveAfterOpenWritesTheOpenedFile()
        Dim a As String = CaseFile("a.ppd"), b As String = CaseFile("b.ppd"), c As String = CaseFile("c.ppd")
        Dim f As frmProfile = ProfileTests.FieldCase(0)
        Answer(Sub() Click(f, "SaveDocumentAsButton_Click"), a)
        Answer(Sub() Click(f, "NewDocumentButton_Click"))
        Answer(Sub() Click(f, "SaveDocumentButton_Click"), b)
        Assert.True(IO.File.Exists(b))
        Answer(Sub() Click(f, "OpenDocumentButton_Click"), a)
        Assert.Equal("100", f.txtRecovery.Text)
        f.txtRecovery.Text = "120"
        ' Saved over the file opened, with no dialog (c would be named only by one).
        Answer(Sub() Click(f, "SaveDocumentButton_Click"), c)
        Assert.False(IO.File.Exists(c))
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
        CallPrivate(f, "gridBuildUp_Leave", Nothing, EventArgs.Empty)
        Try
            f.cboUnits.SelectedIndex = 1
            Assert.Equal("Condensate / Gas Ratio [ sm³ / sm³ ]", f.lblCondCGR.Text)
            Assert.Empty(Answer(Sub() Click(f, "btnCalculate_Click")))
            f.txtCondAPI.Text = "45"
            Answer(Sub() Click(f, "SaveDocumentAsButton_Click"), file)
            Answer(Sub() Click(f, "OpenDocumentButton_Click"), file)
            Assert.Equal("45", f.txtCondAPI.Text)
            ' 20 bbl/MMscf is 0.00011229 sm3/sm3.
            Assert.Equal(0.00011229, CDbl(f.txtCondCGR.Text), 8)
            ' A gas case reads the box too.
            f.cboFieldtype.SelectedIndex = 1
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
            Dim oilfield As Double = CDbl(f.lblTotalProduction.Text)
            f.cboUnits.SelectedIndex = 1
            Assert.Equal("Total Production [Msm³]", f.lblTotalProduction1.Text)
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

End Class
