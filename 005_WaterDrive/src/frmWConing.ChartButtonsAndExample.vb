' Handles the chart toolbar and the example button of the water coning form. The marker-size and
' series-display handlers update form fields, save them to My.Settings so they carry into later
' sessions, and apply the change directly to the named series of chartMain. Copy and save pass
' chartMain to shared helpers. The example button fills the unit selectors, the form fields and
' their text boxes with one fixed set of inputs.
Imports DevComponents.DotNetBar

Imports System.Math
Imports System.Drawing.Drawing2D

Partial Friend Class frmWConing
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    Private Sub btnMarkerSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMarkerSize.Click
        ' Starts from the saved size so the prompt shows the current value. For example, input
        ' "7.5" becomes 7.5 and is saved, while "abc" or "-2" keeps the saved size.
        MarkerSize = My.Settings.MarkerSize

        Dim LS As String = InputBox("Please input Marker Size", "Change Series Marker Size", MarkerSize)
        ' An empty reply, such as pressing Cancel, leaves everything unchanged.
        If LS = "" Then Exit Sub

        Dim parsedSize As Double
        If Double.TryParse(LS, parsedSize) AndAlso parsedSize > 0 Then
            MarkerSize = CSng(parsedSize)
            My.Settings.MarkerSize = MarkerSize
        End If

        ' Each series is resized only if it exists in the chart, and the size is reapplied even
        ' when the input was rejected.
        If chartMain.Series.IndexOf("Sobocinski & Cornelius") > -1 Then chartMain.Series("Sobocinski & Cornelius").MarkerSize = MarkerSize
        If chartMain.Series.IndexOf("Bournazel & Jeanson") > -1 Then chartMain.Series("Bournazel & Jeanson").MarkerSize = MarkerSize
        If chartMain.Series.IndexOf("Actual") > -1 Then chartMain.Series("Actual").MarkerSize = MarkerSize
    End Sub

    Private Sub btnCopyChart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyChart.Click
        CopyChart(chartMain)
    End Sub

    Private Sub btnSaveChart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveChart.Click
        SaveChart(chartMain)
    End Sub

    Private Sub btnDispBJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDispBJ.Click
        ' Flips the button state and stores the new flag in the field and in settings.
        If btnDispBJ.Checked = False Then
            btnDispBJ.Checked = True
            DispBJ = True
            My.Settings.DispBJ = DispBJ
        ElseIf btnDispBJ.Checked = True Then
            btnDispBJ.Checked = False
            DispBJ = False
            My.Settings.DispBJ = DispBJ
        End If

        chartMain.Series("Bournazel & Jeanson").Enabled = DispBJ
        ' Recomputes the automatic axis values so scaling fits the series that are still visible.
        chartMain.ResetAutoValues()
    End Sub

    ''' <summary>
    ''' Uses the same toggle pattern as the Bournazel &amp; Jeanson button, but for the Sobocinski
    ''' &amp; Cornelius series.
    ''' </summary>
    Private Sub btnDispSC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDispSC.Click
        If btnDispSC.Checked = False Then
            btnDispSC.Checked = True
            DispSC = True
            My.Settings.DispSC = DispSC
        ElseIf btnDispSC.Checked = True Then
            btnDispSC.Checked = False
            DispSC = False
            My.Settings.DispSC = DispSC
        End If
        chartMain.Series("Sobocinski & Cornelius").Enabled = DispSC
        chartMain.ResetAutoValues()
    End Sub

    Private Sub btnExample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExample.Click
        AppUnits = "Oilfield"
        ' Index 0 of the unit combo is set together with the Oilfield unit string.
        cboAppUnits.SelectedIndex = 0

        PerfThick = 19.685
        ' In VB, comparing a number with Nothing compares it with zero, so each text box is filled
        ' only when its value is nonzero.
        If PerfThick <> Nothing Then txtPerf.Text = PerfThick
        OilZoneThick = 98.4252
        If OilZoneThick <> Nothing Then txtOilZone.Text = OilZoneThick
        WellRadius = 0.345
        If WellRadius <> Nothing Then txtWellRadius.Text = WellRadius
        DrainRadius = 1053.1496
        If DrainRadius <> Nothing Then txtDrainageRadius.Text = DrainRadius
        RadialPerm = 500.0
        If RadialPerm <> Nothing Then txtRadPerm.Text = RadialPerm
        VerticalPerm = 500.0
        If VerticalPerm <> Nothing Then txtVertPerm.Text = VerticalPerm
        EPkro = 0.9
        If EPkro <> Nothing Then txtEPkro.Text = EPkro

        OilDensUnits = 2
        ' The previous-unit field is set to the same index before the combo changes, so the stored
        ' old unit matches the new selection.
        OLDOilDensity = OilDensUnits
        cboOilDensityRC.SelectedIndex = OilDensUnits

        WatDensUnits = 2
        OLDWatDensity = WatDensUnits
        cboWatDensityRC.SelectedIndex = WatDensUnits

        OilDens = 0.78
        If OilDens <> Nothing Then txtOilDens.Text = OilDens
        WatDens = 1.03
        If WatDens <> Nothing Then txtWatDens.Text = WatDens
        OilFVF = 1.25
        If OilFVF <> Nothing Then txtOilBo.Text = OilFVF
        OilVisc = 2.0
        If OilVisc <> Nothing Then txtOilUo.Text = OilVisc

        TotThick = 164.042
        If TotThick <> Nothing Then txtThickness.Text = TotThick
        Poro = 0.25
        If Poro <> Nothing Then txtPoro.Text = Poro
        EPkrw = 0.4
        If EPkrw <> Nothing Then txtEPkrw.Text = EPkrw
        WatFVF = 1.0
        If WatFVF <> Nothing Then txtWatBw.Text = WatFVF
        WatVisc = 0.6
        If WatVisc <> Nothing Then txtWatUw.Text = WatVisc

        OilRate = 628.98
        If OilRate <> Nothing Then txtOilFlowRate.Text = OilRate

    End Sub

End Class
