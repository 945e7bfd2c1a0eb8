Partial Friend Class frmHomoFracFlow

    ''' <summary>
    ''' Loads a worked single-layer case into a new, empty form, in oilfield units with densities in
    ''' g/cm³ and Corey relative permeabilities, as LoadData loads a case file. Calculate then runs
    ''' it.
    ''' </summary>
    Private Sub btnExample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExample.Click
        FileNew()

        AppUnits = "Oilfield"
        cboAppUnits.SelectedIndex = 0
        HomoFracUnits(AppUnits)
        ' The previous index is set first, so the combos convert nothing.
        OilDensUnits = 2
        OLDOilDensity = OilDensUnits
        cboOilDensityRC.SelectedIndex = OilDensUnits
        WatDensUnits = 2
        OLDWatDensity = WatDensUnits
        cboWatDensityRC.SelectedIndex = WatDensUnits

        ' Fluids, end points, Corey exponents, reservoir [ft, mD] and injection rate [stb/d].
        Dim boxes() As TextBox = {txtOilDens, txtWatDens, txtUo, txtUw, txtBoi, txtBo, txtBw, txtkro, txtkrw, txtSwc, txtSor,
                                  txtCoreyNo, txtCoreyNw, txtThickness, txtLength, txtWidth, txtDip, txtQi, txtPorosity, txtPermeability}
        Dim values() As Double = {0.8, 1.0, 2, 0.5, 1.2, 1.2, 1, 0.8, 0.3, 0.2, 0.25,
                                  2, 2, 50, 2000, 1000, 0, 1, 0.2, 200}
        For i As Integer = 0 To boxes.Length - 1
            boxes(i).Text = values(i)
        Next

        RelPermInput = 1
        rdoRelPerm1.Checked = True

        StartDate = New Date(2020, 1, 1)
        EndDate = New Date(2030, 1, 1)
        dtSStartDate.Value = StartDate
        dtSEndDate.Value = EndDate
        ReportFrequency = 0
        cboReport.SelectedIndex = ReportFrequency
    End Sub

End Class
