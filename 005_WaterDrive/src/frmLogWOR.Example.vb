Partial Friend Class frmLogWOR
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' Loads a worked case: two years of monthly oil and water volumes (bbls) whose WOR grows about
    ''' tenfold for each million barrels of oil, entered as the history import enters them, and a
    ''' Mid trend prediction set as a case file sets it (from the last WOR to an abandonment WOR of
    ''' 20 at a constant liquid rate of 3,000 bbls/d, monthly from January 2012). Calculate then
    ''' draws the WOR chart, on which the Mid trend points are picked and fitted.
    ''' </summary>
    Private Sub btnExample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExample.Click
        Dim oil() As Double = {60000, 58900, 57900, 56800, 55800, 54800, 53900, 52900, 52000, 51000, 50100, 49200,
                               48300, 47500, 46600, 45800, 45000, 44200, 43400, 42600, 41900, 41100, 40400, 39700}
        Dim water() As Double = {6430, 7240, 8140, 9110, 10190, 11370, 12670, 14060, 15600, 17220, 19010, 20920,
                                 22980, 25240, 27590, 30160, 32900, 35810, 38890, 42150, 45690, 49320, 53250, 57380}

        NewFile()
        AppUnits = "Oilfield"
        cboAppUnits.SelectedIndex = 0
        WORUnits(AppUnits)
        STOOIP = 10
        txtSTOOIP.Text = STOOIP

        'History, as btnImportCSVH_Click reads it
        For i As Integer = 1 To oil.Length
            HistMonth(i) = _Shared.FindSOCM(New Date(2010, 1, 1).AddMonths(i - 1))
            HistOilVolume(i) = oil(i - 1)
            HistWaterVolume(i) = water(i - 1)
            NoHistoryPoints = i
        Next
        Grid_History(NoHistoryPoints)
        TabChange_GridHistory()

        'Prediction settings, as LoadData reads them: the Mid trend alone
        Calc_MID = True
        chkMidPrediction.Checked = Calc_MID
        Calc_LOW = False
        chkLowPrediction.Checked = Calc_LOW
        Calc_HIGH = False
        chkHighPrediction.Checked = Calc_HIGH
        Mid_InitValue = 1
        cboMidInitialValue.SelectedIndex = Mid_InitValue
        Mid_FinalWOR = 20
        txtMidFinalValue.Text = Mid_FinalWOR
        Mid_cTime = 0
        cboMidConvertTime.SelectedIndex = Mid_cTime
        Mid_Rate = 3000
        txtMidPredRate.Text = Mid_Rate
        StartDate = New Date(2012, 1, 1)
        dtSStartDate.Value = StartDate
        EndDate = New Date(2021, 12, 31)
        dtSEndDate.Value = EndDate
        ReportFrequency = 0
        lstFrequency.SelectedIndex = ReportFrequency
    End Sub
End Class
