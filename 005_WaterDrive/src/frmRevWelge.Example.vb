Partial Friend Class frmRevWelge
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' Loads a worked case: an 8 MMstb pattern, three years of monthly oil, water and water
    ''' injection volumes (bbls) at a steady liquid rate with the watercut rising from 5 to 82 %,
    ''' entered as the history import enters them, and a five-year monthly forecast from January
    ''' 2008 under one facility constraint (6,000 bbls/d of liquid), set as a case file sets them.
    ''' Calculate then draws the Welge chart, on which the points of the fit are picked.
    ''' </summary>
    Private Sub btnExample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExample.Click
        Dim oil() As Double = {172900, 162890, 153610, 144870, 136680, 129040, 121940, 115210, 109020, 103010, 97550, 92460,
                               87720, 83170, 78990, 75170, 71530, 68070, 64790, 61880, 58970, 56420, 53870, 51510,
                               49500, 47500, 45500, 43860, 42040, 40590, 39130, 37860, 36580, 35310, 34220, 33120}
        Dim water() As Double = {9100, 19110, 28390, 37130, 45320, 52960, 60060, 66790, 72980, 78990, 84450, 89540,
                                 94280, 98830, 103010, 106830, 110470, 113930, 117210, 120120, 123030, 125580, 128130, 130490,
                                 132500, 134500, 136500, 138140, 139960, 141410, 142870, 144140, 145420, 146690, 147780, 148880}
        Dim injected() As Double = {217000, 215000, 213000, 211000, 209000, 208000, 206000, 205000, 204000, 203000, 202000, 200000,
                                    200000, 199000, 198000, 197000, 196000, 196000, 195000, 194000, 194000, 193000, 193000, 192000,
                                    192000, 192000, 191000, 191000, 190000, 190000, 190000, 190000, 189000, 189000, 189000, 189000}

        NewFile()
        ' On a change of units the form relabels itself; the data below are in oilfield units.
        cboAppUnits.SelectedIndex = 0
        STOOIP = 8
        txtSTOOIP.Text = STOOIP
        Boi = 1.2
        txtBoi.Text = Boi
        Bo = 1.2
        txtBo.Text = Bo
        Bw = 1
        txtBw.Text = Bw
        Swc = 0.2
        txtSwc.Text = Swc
        Sor = 0.25
        txtSor.Text = Sor

        'History, as btnImportCSVH_Click reads it
        For i As Integer = 1 To oil.Length
            HistMonth(i) = FindSOCM(New Date(2005, 1, 1).AddMonths(i - 1))
            HistOilVolume(i) = oil(i - 1)
            HistWaterVolume(i) = water(i - 1)
            HistWIVolume(i) = injected(i - 1)
            NoHistoryPoints = i
        Next
        Grid_History(NoHistoryPoints)
        TabChange_GridHistory()

        'Forecast, as LoadData reads it: the dates come before the constraints, whose grid they set up
        StartDate = New Date(2008, 1, 1)
        dtSStartDate.Value = StartDate
        EndDate = New Date(2012, 12, 31)
        dtSEndDate.Value = EndDate
        CalcFrequency = 1
        lstFrequency.SelectedIndex = CalcFrequency - 1
        FacConPoints = 1
        FacDate(1) = StartDate
        FacOil(1) = 6000
        FacWater(1) = 6000
        FacLiquid(1) = 6000
        FacWaterInj(1) = 7000
        MoveGrid_FacCon(FacConPoints)
    End Sub
End Class
