Imports Profile

' The Excel report of a monthly oil field profile with its wells, whose wells table runs past
' the columns an .xls sheet holds.
Public Class MonthlyWellsExcelReportTests

    <Fact>
    Sub ExcelReportOfAMonthlyProfileWithWellsIsWritten()
        Dim xls As String = Path.Combine(Path.GetTempPath(), "ProfileTests", "monthly-wells.xls")
        Directory.CreateDirectory(Path.GetDirectoryName(xls))
        If File.Exists(xls) Then File.Delete(xls)
        Dim f As frmProfile = ShowProfile()
        f.cboFieldtype.SelectedIndex = 0
        f.cboCalcFrequency.SelectedIndex = 0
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
        Assert.Empty(Answer(Sub() Click(f, "btnCalculate_Click")))
        ' The field's wells table (date, field rate, wells sum, one column a month) starts at sheet column 27.
        Assert.True(27 + f.gridWells.Cols.Count > 256)
        Assert.Equal({"Microsoft Excel Report saved successfully"}, Answer(Sub() Click(f, "btnExcel_Click"), xls))
        Assert.True(New FileInfo(xls).Length > 0)
        f.Close()
    End Sub

End Class
