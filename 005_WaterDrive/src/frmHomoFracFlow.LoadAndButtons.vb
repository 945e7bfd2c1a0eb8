Partial Friend Class frmHomoFracFlow

    ' Load: recent files, units, the lists of the combos, the charts and an empty case.
    Private Sub frmHomoFracFlow_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        m_MruList = New MruList("WaterDrive Single Layer Fractional Flow Model", btnRecentFile, 10)
        ' Both density combos get the same five units and start on index 2, g/cm³.
        For Each box As ComboBox In {cboOilDensityRC, cboWatDensityRC}
            box.Items.AddRange(New Object() {"lb/ft³", "kg/m³", "g/cm³", "lbm/in³", "psi/ft"})
            box.SelectedIndex = 2
        Next
        ' Kept equal to the index just selected in each density combo, so the stored previous
        ' choice starts in step with it.
        OLDOilDensity = 2
        OLDWatDensity = 2
        ' SaveData stores this index as ReportFrequency, and GridFill_Segregated shows month and
        ' year for Monthly (0) and Semi-Annually (1), but the year only for Annually (2).
        cboReport.Items.AddRange(New Object() {"Monthly", "Semi-Annually", "Annually"})
        cboReport.SelectedIndex = 0
        For Each s As String In {"Oil Rate", "Water Rate"}
            cboY1Axis.Items.Add(s)
        Next
        cboY1Axis.SelectedIndex = 0
        For Each s As String In {"None", "Cumulative Oil", "Water Rate", "Liquid Rate", "Water Injection Rate"}
            cboY2Axis.Items.Add(s)
        Next
        cboY2Axis.SelectedIndex = 1
        YAxisType = "Linear"
        btnYAxisLinear.Checked = True
        ' The shared settings go on all three charts before each chart's own setup runs.
        For Each ch As System.Windows.Forms.DataVisualization.Charting.Chart In {chartProductionProfile, chartRelPerm, chartDiffuseWelge}
            InitChartSettings(ch)
        Next
        Init_chartProductionProfile()
        Init_chartRelPerm()
        Init_chartDiffuseWelge()
        AppUnits = My.Settings.AppUnits
        ' "Metric" selects index 1; any other stored value falls back to index 0, Oilfield.
        cboAppUnits.SelectedIndex = If(AppUnits = "Metric", 1, 0)
        ' Runs after the combos are filled; FileNew clears only TextBoxes and the date pickers, so
        ' these selections survive.
        FileNew()
        RaiseEvent DocumentCountIncrease(Me, EventArgs.Empty)
    End Sub

    Private Sub frmHomoFracFlow_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Paired with DocumentCountIncrease at the end of Load.
        RaiseEvent DocumentCountDecrease(Me, EventArgs.Empty)
    End Sub

    ' Y1 axis of the profile chart, linear or logarithmic, redrawn from the last calculation.
    Private Sub btnYAxisLinear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnYAxisLinear.Click, btnYAxisLog.Click
        ' Any sender other than btnYAxisLog means Linear.
        YAxisType = If(sender Is btnYAxisLog, "Log", "Linear")
        btnYAxisLinear.Checked = (YAxisType = "Linear")
        btnYAxisLog.Checked = (YAxisType = "Log")
        ' With no calculated profile both counts are 0, so only the check marks change.
        If ReportPointsD > 0 OrElse ReportPointsS > 0 Then chartProfile_AddXY(ReportPointsD, ReportPointsS)
    End Sub

    ' Show or hide the diffuse and the segregated profiles on the chart.
    Private Sub btnDiffuse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDiffuse.Click, btnSegregated.Click
        Dim btn As DevComponents.DotNetBar.ButtonItem = CType(sender, DevComponents.DotNetBar.ButtonItem)
        ' The clicked button's new state decides whether series named with its prefix are shown;
        ' the other model's series are left as they are.
        btn.Checked = Not btn.Checked
        Dim prefix As String = If(sender Is btnDiffuse, "Diffuse", "Segregated")
        For Each sr As System.Windows.Forms.DataVisualization.Charting.Series In chartProductionProfile.Series
            If sr.Name.StartsWith(prefix) Then sr.Enabled = btn.Checked
        Next
        chartProductionProfile.Invalidate()
    End Sub

    Private Sub btnCopySegregatedTable_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopySegregatedTable.Click
        CopyGridText(gridSegregatedProfile, APP_NAME)
    End Sub

End Class
