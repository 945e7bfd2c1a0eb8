' Handles the layer assistant's toolbar actions. Layer and log colours and the marker size are
' saved to My.Settings and then applied to the two charts. The charts can be copied or saved, and
' the layer grid can be copied as tab-separated text. Toolbar buttons behave as radio groups that
' set the PermAvg and SwAvg codes. The example button fills the 1-based imp arrays with a
' gamma-ray log and passes them to MoveGrid_Input, which loads the input grid.
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid
Imports DevComponents.DotNetBar
Imports System.Windows
Imports ELog = WaterDrive.Utility_ErrorLog
Imports System.Data.OleDb

Imports System.Math

Imports alglib
Imports System.Windows.Forms.DataVisualization.Charting
Imports C1.C1Pdf

Partial Friend Class frmLayerAssist
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' Used as the title of every message box this form shows.
    ''' </summary>
    Private Const APP_NAME As String = "Layer Assistant"

    ''' <summary>
    ''' Both colour buttons share this one dialog, so each click sets AllowFullOpen, ShowHelp and
    ''' Color again before showing it.
    ''' </summary>
    Private WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog

#Region "Menu Bars"
    Private Sub btnLayerColour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLayerColour.Click
        ' The dialog opens on the saved colour rather than the current field value, so the last
        ' persisted choice is what the user edits.
        LayerColour = My.Settings.ColorLayer

        With ColorDialog1
            .AllowFullOpen = True
            .ShowHelp = False
            .Color = LayerColour
            ' On Cancel, LayerColour keeps the value just read from settings, and both charts are
            ' still redrawn below.
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                LayerColour = .Color

                My.Settings.ColorLayer = LayerColour
            End If
        End With

        ' Redraws only once points are imported and layers calculated. For example, with ImpPoints
        ' = 151 and CalcLayers = 0 nothing is redrawn and the colour takes effect on the next
        ' chart build.
        If ImpPoints > 0 And CalcLayers > 0 Then
            Me.chartSummaryLayers_AddXY(ImpPoints, CalcLayers)
            Me.chartLayers_AddXY(ImpPoints, CalcLayers)
        End If
    End Sub

    Private Sub btnLogColour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogColour.Click
        ' Works the same way as the layer colour handler, but uses the log colour setting.
        LogColour = My.Settings.ColorLog

        With ColorDialog1
            .AllowFullOpen = True
            .ShowHelp = False
            .Color = LogColour
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                LogColour = .Color

                My.Settings.ColorLog = LogColour
            End If
        End With

        ' The same guard as the layer colour handler: both counts must be positive before the
        ' charts are rebuilt with the current values.
        If ImpPoints > 0 And CalcLayers > 0 Then
            Me.chartSummaryLayers_AddXY(ImpPoints, CalcLayers)
            Me.chartLayers_AddXY(ImpPoints, CalcLayers)
        End If
    End Sub


    Private Sub btnCopyChart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyChart.Click
        CopyChart(chartLayers)
    End Sub

    Private Sub btnSaveChart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveChart.Click
        SaveChart(chartLayers)
    End Sub

    Private Sub btnCopyChartL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyChartL.Click
        CopyChart(chartSummaryLayers)
    End Sub

    Private Sub btnSaveChartL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveChartL.Click
        SaveChart(chartSummaryLayers)
    End Sub

    Private Sub btnMarkerSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMarkerSize.Click, btnMarkerSizeL.Click
        MarkerSize = My.Settings.MarkerSize

        ' The current size is the default text. Cancel returns an empty string, which exits before
        ' any chart is touched.
        Dim v As String = InputBox("Please input Marker Size", "Change Series Marker Size", MarkerSize)

        If v = "" Then
            Exit Sub
        End If

        Dim d As Double
        ' Rejects non-numeric and non-positive input. For "abc" or "0", MarkerSize stays at the
        ' saved value, but the series below are still set to it.
        If Double.TryParse(v, d) AndAlso d > 0 Then
            MarkerSize = CType(d, Single)
            My.Settings.MarkerSize = MarkerSize
        End If

        ' IndexOf returns -1 for a series not yet created, so a chart without data is skipped
        ' without an exception.
        With chartLayers
            If .Series.IndexOf("LogValues") > -1 Then .Series("LogValues").MarkerSize = MarkerSize
            If .Series.IndexOf("LayerValues") > -1 Then .Series("LayerValues").MarkerSize = MarkerSize
        End With

        With chartSummaryLayers
            If .Series.IndexOf("LogValues") > -1 Then .Series("LogValues").MarkerSize = MarkerSize
            If .Series.IndexOf("LayerValues") > -1 Then .Series("LayerValues").MarkerSize = MarkerSize
        End With
    End Sub

    ''' <summary>
    ''' Builds one tab-separated string with a line per grid row, so the table can be pasted into a
    ''' spreadsheet.
    ''' </summary>
    Private Sub btnCopyLayeringTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyLayeringTable.Click
        Dim I As Integer
        Dim J As Integer
        Dim s As String = ""

        Try
            ' Row 0 holds the column headers. Line breaks inside header cells become spaces so
            ' each header stays on one pasted line.
            For J = 0 To gridLayers.Cols.Count - 1
                If J < gridLayers.Cols.Count - 1 Then
                    s &= gridLayers(0, J).Replace(vbCrLf, " ") & ControlChars.Tab
                ElseIf J = gridLayers.Cols.Count - 1 Then
                    s &= gridLayers(0, J).Replace(vbCrLf, " ") & vbCrLf
                End If
            Next J
            ' Turns the header's closing line break into a space and appends a fresh one, so the
            ' header line ends in a trailing space.
            s = s.Replace(vbCrLf, " ") & vbCrLf

            ' Data rows start at 1. Cell values are copied as they are, with no line-break
            ' replacement.
            For I = 1 To gridLayers.Rows.Count - 1
                For J = 0 To gridLayers.Cols.Count - 1
                    If J < gridLayers.Cols.Count - 1 Then
                        s &= gridLayers(I, J) & ControlChars.Tab
                    ElseIf J = gridLayers.Cols.Count - 1 Then
                        s &= gridLayers(I, J) & vbCrLf
                    End If
                Next J
            Next I

            ' Passing True asks Windows to keep the text on the clipboard after the application
            ' exits.
            Clipboard.SetDataObject(s, True)    'copy to the windows clipboard

            MsgBox("Table data copied to clipboard successfully", MsgBoxStyle.Information, APP_NAME)

        Catch ex As Exception
            ' Any failure, such as a clipboard in use, is shown to the user and not raised
            ' further.
            MsgBox(ex.Message, MsgBoxStyle.Critical, APP_NAME)
        Finally

        End Try
    End Sub
#End Region

#Region "Average Selection"
    ''' <summary>
    ''' Acts only when this button is not already checked, so clicking the active choice leaves it
    ''' selected instead of toggling it off.
    ''' </summary>
    Private Sub btnPermArithmetic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPermArithmetic.Click   'DevComponents.DotNetBar.ButtonItem

        If Not (btnPermArithmetic.Checked) Then
            ' PermAvg codes are 1 with the Arithmetic button, 2 with Geometric and 3 with
            ' Harmonic. The two other buttons are cleared to keep exactly one checked.
            PermAvg = 1
            btnPermArithmetic.Checked = True
            btnPermGeometric.Checked = False
            btnPermHarmonic.Checked = False
        End If
    End Sub

    Private Sub btnPermGeometric_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPermGeometric.Click   'DevComponents.DotNetBar.ButtonItem
        If Not (btnPermGeometric.Checked) Then
            PermAvg = 2
            btnPermGeometric.Checked = True
            btnPermArithmetic.Checked = False
            btnPermHarmonic.Checked = False
        End If
    End Sub

    Private Sub btnPermHarmonic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPermHarmonic.Click   'DevComponents.DotNetBar.ButtonItem
        If Not (btnPermHarmonic.Checked) Then
            PermAvg = 3
            btnPermHarmonic.Checked = True
            btnPermGeometric.Checked = False
            btnPermArithmetic.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' SwAvg codes are 1 with the Arithmetic button and 2 with the Poroh button, and the buttons
    ''' are kept mutually exclusive.
    ''' </summary>
    Private Sub btnSwArithmetic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSwArithmetic.Click    'DevComponents.DotNetBar.ButtonItem
        If Not (btnSwArithmetic.Checked) Then
            SwAvg = 1
            btnSwArithmetic.Checked = True
            btnSwPoroh.Checked = False
        End If
    End Sub

    Private Sub btnSwPoroh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSwPoroh.Click   'DevComponents.DotNetBar.ButtonItem
        If Not (btnSwPoroh.Checked) Then
            SwAvg = 2
            btnSwArithmetic.Checked = False
            btnSwPoroh.Checked = True
        End If
    End Sub
#End Region

#Region "Example"
    ''' <summary>
    ''' Loads a built-in sample: a gamma-ray curve over 30 depth units in Oilfield units, with the
    ''' other logs zeroed.
    ''' </summary>
    Private Sub btnExample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExample.Click
        Me.Cursor = Cursors.WaitCursor

        ' Both the field and its combo box are set, so the UI agrees with the state used for
        ' calculation.
        AppUnits = "Oilfield"
        cboAppUnits.SelectedIndex = 0

        LayerProperty = 0
        cboLayerProperty.SelectedIndex = LayerProperty

        VarianceLag = 10

        Dim depth() As Double
        Dim gr() As Double
        Dim I As Integer

        ' With VarianceLag fixed at 10, the guard always passes here. It only matters if the value
        ' is changed to zero.
        If Not VarianceLag = 0 Then udVarLag.Value = VarianceLag

        LayerTolerance = 1
        If Not LayerTolerance = 0 Then txtLayerTolerance.Text = Format(LayerTolerance, "N2")

        ' Matches the arrays below: depths run from 1550 to 1580 in steps of 0.2, giving (1580 -
        ' 1550) / 0.2 + 1 = 151 samples.
        ImpPoints = 151

        ' Only GR is enabled, which fits the zeros written to the porosity, permeability and water
        ' saturation arrays below.
        GRCheck = True
        chkGR.Checked = GRCheck
        PoroCheck = False
        chkPoro.Checked = PoroCheck
        PermCheck = False
        chkPerm.Checked = PermCheck
        SwCheck = False
        chkSw.Checked = SwCheck

        ' Depth samples at a regular 0.2 spacing, one for each gamma-ray value in the next array.
        depth = New Double() {1550, 1550.2, 1550.4, 1550.6, 1550.8, 1551, 1551.2, 1551.4, 1551.6, 1551.8, _
                              1552, 1552.2, 1552.4, 1552.6, 1552.8, 1553, 1553.2, 1553.4, 1553.6, 1553.8, _
                              1554, 1554.2, 1554.4, 1554.6, 1554.8, 1555, 1555.2, 1555.4, 1555.6, 1555.8, _
                              1556, 1556.2, 1556.4, 1556.6, 1556.8, 1557, 1557.2, 1557.4, 1557.6, 1557.8, _
                              1558, 1558.2, 1558.4, 1558.6, 1558.8, 1559, 1559.2, 1559.4, 1559.6, 1559.8, _
                              1560, 1560.2, 1560.4, 1560.6, 1560.8, 1561, 1561.2, 1561.4, 1561.6, 1561.8, _
                              1562, 1562.2, 1562.4, 1562.6, 1562.8, 1563, 1563.2, 1563.4, 1563.6, 1563.8, _
                              1564, 1564.2, 1564.4, 1564.6, 1564.8, 1565, 1565.2, 1565.4, 1565.6, 1565.8, _
                              1566, 1566.2, 1566.4, 1566.6, 1566.8, 1567, 1567.2, 1567.4, 1567.6, 1567.8, _
                              1568, 1568.2, 1568.4, 1568.6, 1568.8, 1569, 1569.2, 1569.4, 1569.6, 1569.8, _
                              1570, 1570.2, 1570.4, 1570.6, 1570.8, 1571, 1571.2, 1571.4, 1571.6, 1571.8, _
                              1572, 1572.2, 1572.4, 1572.6, 1572.8, 1573, 1573.2, 1573.4, 1573.6, 1573.8, _
                              1574, 1574.2, 1574.4, 1574.6, 1574.8, 1575, 1575.2, 1575.4, 1575.6, 1575.8, _
                              1576, 1576.2, 1576.4, 1576.6, 1576.8, 1577, 1577.2, 1577.4, 1577.6, 1577.8, _
                              1578, 1578.2, 1578.4, 1578.6, 1578.8, 1579, 1579.2, 1579.4, 1579.6, 1579.8, _
                              1580}

        gr = New Double() {59.03, 56.738, 56.987, 54.761, 54.345, 55.127, 55.087, 55.367, 55.426, 55.825, _
                           56.147, 53.311, 52.811, 53.056, 54.262, 55.967, 58.476, 59.868, 60.123, 60.961, _
                           61.286, 60.132, 60.351, 59.491, 58.867, 58.687, 58.88, 60.322, 60.164, 60.99, _
                           59.823, 59.762, 59.3, 59.692, 58.579, 58.122, 56.947, 56.126, 55.134, 55.074, _
                           54.837, 55.478, 56.172, 56.616, 56.643, 55.474, 55.539, 56.521, 56.252, 56.871, _
                           57.898, 58.99, 59.921, 58.774, 57.661, 55.831, 55.979, 57.649, 59.467, 61.265, _
                           62.06, 63.348, 63.63, 60.95, 58.351, 55.136, 52.152, 49.538, 46.404, 43.21, _
                           40.046, 38.625, 39.573, 40.496, 41.18, 42.869, 44.501, 46.147, 48.008, 49.894, _
                           51.008, 51.774, 51.538, 51.055, 51.426, 52.875, 54.518, 57.152, 59.181, 61.394, _
                           64.528, 66.574, 68.479, 69.246, 69.21, 68.315, 68.006, 68.377, 66.709, 64.76, _
                           63.982, 62.695, 60.3, 59.56, 59.395, 58.923, 58.926, 59.355, 58.84, 58.478, _
                           58.236, 58.385, 58.218, 57.362, 58.37, 58.528, 60.174, 61.71, 62.293, 63.894, _
                           65.705, 67.744, 68.902, 68.829, 68.731, 68.446, 68.441, 68.442, 68.442, 68.439, _
                           68.425, 68.835, 68.826, 68.101, 67.604, 67.411, 68.104, 70.022, 69.966, 70.778, _
                           70.091, 69.756, 69.238, 67.785, 67.724, 67.241, 66.465, 65.591, 66.658, 66.927, _
                           67.627}

        For I = 1 To ImpPoints
            impDepth(I) = depth(I - 1)
            impGR(I) = gr(I - 1)
            impPoro(I) = 0
            impPerm(I) = 0
            impSwat(I) = 0
        Next I

        ' Runs only after all 151 entries are filled, so the input grid is loaded from complete
        ' arrays.
        MoveGrid_Input()

        ' Restores the normal cursor set at the start of the handler once the grid has been
        ' loaded.
        Me.Cursor = Cursors.Default
    End Sub
#End Region

End Class
