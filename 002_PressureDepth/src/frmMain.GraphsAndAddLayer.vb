' Handles user actions on the main form for three jobs: showing one stored PVT entry in the
' gradient tab panels, exporting charts, and adding a layer. Selecting a PVT entry sets the shared
' 1-based index PVTSelect, clears the fluid input boxes and refills them from per-entry arrays.
' The copy and save buttons export chartMain, chartExcess or chartMobility to the clipboard or to
' an image file. Adding a layer increments NoLayers and creates one line series per well on four
' charts, and these series are found again only by their "WellName LayerName" string.
Imports System.Drawing.Printing
Imports System.Math
Imports System.IO
Imports System.Drawing
Imports System.Runtime.InteropServices
Imports System.Windows.Forms.DataVisualization.Charting
Imports C1.C1Pdf
Imports DevComponents.DotNetBar

Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm


    ''' <summary>
    ''' Shows the selected PVT entry by first blanking every input and then writing back only the
    ''' stored values that are non-zero, so a zero in any array reads as "not set" and leaves its
    ''' box empty.
    ''' </summary>
    Private Sub lstPVTName_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstPVTName.SelectedIndexChanged

        Dim obj As Object, txtBox As System.Windows.Forms.TextBox

        ' SelectedIndex is zero-based but the PVT arrays are read from index 1, hence the +1; with
        ' no selection (-1) the index becomes 0.
        Shared_Variables.PVTSelect = lstPVTName.SelectedIndex + 1

        ' Clearing is needed because the fill steps below skip zero values, so without it a box
        ' would keep the previous entry's number. Only direct children of each panel are scanned,
        ' so a text box nested inside another container there is not cleared.
        For Each obj In TabPanelGas.Controls
            If TypeOf (obj) Is System.Windows.Forms.TextBox Then
                txtBox = DirectCast(obj, System.Windows.Forms.TextBox)
                txtBox.Text = ""
            End If
        Next

        For Each obj In TabPanelOil.Controls

            If TypeOf (obj) Is System.Windows.Forms.TextBox Then
                txtBox = DirectCast(obj, System.Windows.Forms.TextBox)
                txtBox.Text = ""
            End If
        Next

        For Each obj In TabPanelWater.Controls
            If TypeOf (obj) Is System.Windows.Forms.TextBox Then
                txtBox = DirectCast(obj, System.Windows.Forms.TextBox)
                txtBox.Text = ""
            End If
        Next

        ' These four boxes are cleared on their own, so they follow the same blank-when-zero rule
        ' as the panel boxes.
        txtDepthPVT.Text = ""
        txtPressurePVT.Text = ""
        txtGradMinDepth.Text = ""
        txtGradMaxDepth.Text = ""


        ' The second index of DepthPVT selects the PVT depth (2), the gradient minimum depth (1)
        ' or the maximum depth (3). "F4" gives four decimals, e.g. 1234.5 shows as "1234.5000".
        If DepthPVT(PVTSelect, 2) <> 0 Then txtDepthPVT.Text = Format(DepthPVT(PVTSelect, 2), "F4")
        If PressurePVT(PVTSelect, 2) <> 0 Then txtPressurePVT.Text = Format(PressurePVT(PVTSelect, 2), "F4")
        If DepthPVT(PVTSelect, 1) <> 0 Then txtGradMinDepth.Text = Format(DepthPVT(PVTSelect, 1), "F4")
        If DepthPVT(PVTSelect, 3) <> 0 Then txtGradMaxDepth.Text = Format(DepthPVT(PVTSelect, 3), "F4")

        ' Unlike the fields above, these two are written even when zero. The slope box shows the
        ' reciprocal of the stored gradient, e.g. a gradient of 0.25 shows as 4.
        txtGradCoeffm1.Text = 1 / WellPVTGradient(PVTSelect)
        txtGradCoeffC1.Text = CConstant(PVTSelect)


        ' The exact, case-sensitive type string picks the fluid. Any other value leaves the radio
        ' buttons, panel states and tab unchanged, with the panels still blank.
        Select Case PVTType(PVTSelect)
            Case "Gas"

                ' Exactly one radio button is checked and only its matching panel is enabled.
                ' SelectedTabIndex 0, 1 and 2 assume the tab order Gas, Oil, Water.
                rdoFluid1.Checked = True
                rdoFluid2.Checked = False
                rdoFluid3.Checked = False

                TabPanelGas.Enabled = True
                TabPanelOil.Enabled = False
                TabPanelWater.Enabled = False
                TabPVTGradients.SelectedTabIndex = 0

                ' Each field has its own fixed decimal format, e.g. gas gravity 0.65 shows as
                ' "0.650000" and the exponent 1.5 as "1.50".
                If Shared_Variables.GasGrav(PVTSelect) <> 0 Then txtGasGravity.Text = Format(Shared_Variables.GasGrav(PVTSelect), "0.000000")
                If Shared_Variables.GasExp(PVTSelect) <> 0 Then txtGasExp.Text = Format(Shared_Variables.GasExp(PVTSelect), "0.00")
                If GasBg1(PVTSelect) <> 0 Then txtGasBg1.Text = Format(GasBg1(PVTSelect), "0.00000000")
                If GasBg2(PVTSelect) <> 0 Then txtGasBg2.Text = Format(GasBg2(PVTSelect), "0.00000000")
                If GasGradient(PVTSelect) <> 0 Then txtGasGradient.Text = Format(GasGradient(PVTSelect), "0.000000")

            Case "Oil"

                rdoFluid1.Checked = False
                rdoFluid2.Checked = True
                rdoFluid3.Checked = False

                TabPanelGas.Enabled = False
                TabPanelOil.Enabled = True
                TabPanelWater.Enabled = False
                TabPVTGradients.SelectedTabIndex = 1

                If APIGravity(PVTSelect) <> 0 Then txtAPIGravity.Text = Format(APIGravity(PVTSelect), "0.00")
                If OilDensSC(PVTSelect) <> 0 Then txtODensSC.Text = Format(OilDensSC(PVTSelect), "0.0000")
                If OilSG(PVTSelect) <> 0 Then txtOilSG.Text = Format(OilSG(PVTSelect), "0.000000")
                If GasGravityO(PVTSelect) <> 0 Then txtGasGravityO.Text = Format(GasGravityO(PVTSelect), "0.0000")
                If GasDensSC(PVTSelect) <> 0 Then txtGasDensSC.Text = Format(GasDensSC(PVTSelect), "0.000000")
                ' Rs and Bo are assigned without Format, so they appear in the default
                ' number-to-text conversion and may have any number of decimals.
                If RsRFT(PVTSelect) <> 0 Then txtOilRs.Text = RsRFT(PVTSelect)
                If BoRFT(PVTSelect) <> 0 Then txtOilBo.Text = BoRFT(PVTSelect)
                If OilDensRC(PVTSelect) <> 0 Then txtODensRC.Text = Format(OilDensRC(PVTSelect), "0.0000")
                If OilGradient(PVTSelect) <> 0 Then txtOilGradient.Text = Format(OilGradient(PVTSelect), "0.000000")

            Case "Water"

                rdoFluid1.Checked = False
                rdoFluid2.Checked = False
                rdoFluid3.Checked = True

                TabPanelGas.Enabled = False
                TabPanelOil.Enabled = False
                TabPanelWater.Enabled = True
                TabPVTGradients.SelectedTabIndex = 2

                ' Temperature is also shown unformatted.
                If Shared_Variables.TempPVT(PVTSelect) <> 0 Then txtResTPVT.Text = Shared_Variables.TempPVT(PVTSelect)
                ' Dividing by 0.0001 scales the stored salinity up by 10,000 for display, e.g. a
                ' stored 0.035 shows as 350.
                If Salinity(PVTSelect) <> 0 Then txtSalinityPVT.Text = Salinity(PVTSelect) / 0.0001
                If WaterDensRC(PVTSelect) <> 0 Then txtWDensRC.Text = Format(WaterDensRC(PVTSelect), "0.0000")
                If WaterGradient(PVTSelect) <> 0 Then txtWaterGradient.Text = Format(WaterGradient(PVTSelect), "0.000000")
        End Select



    End Sub


    ''' <summary>
    ''' Renders chartMain as a BMP into memory and loads that into a Bitmap, because the clipboard
    ''' takes an Image rather than a chart. The two handlers below do the same for the other charts.
    ''' </summary>
    Private Sub btnCopyGraph1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyGraph1.Click
        ' copy the chart to the clipboard
        Dim ms As New System.IO.MemoryStream
        Try
            ' The image is written to the memory stream first, and the Bitmap below is built from
            ' that stream.
            chartMain.SaveImage(ms, ChartImageFormat.Bmp)

            Dim DepChartImage As New Bitmap(ms)

            ' Put the  image into a clipboard and make it
            ' Available to Excel (or other applications).
            Clipboard.SetImage(DepChartImage)

            System.Windows.Forms.MessageBox.Show("Chart copied to clipboard successfully", APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch e1 As Exception
            ' Any failure in rendering or clipboard access is shown in a box captioned with the
            ' form title instead of being raised to the caller.
            MessageBox.Show(e1.Message, Me.Text)
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Same steps as the main-chart copy, applied to chartExcess.
    ''' </summary>
    Private Sub btnCopyGraph2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyGraph2.Click
        ' copy the chart to the clipboard
        Dim ms As New System.IO.MemoryStream
        Try
            chartExcess.SaveImage(ms, ChartImageFormat.Bmp)

            Dim DepChartImage As New Bitmap(ms)

            ' Put the  image into a clipboard and make it
            ' Available to Excel (or other applications).
            Clipboard.SetImage(DepChartImage)

            System.Windows.Forms.MessageBox.Show("Chart copied to clipboard successfully", APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch e1 As Exception
            MessageBox.Show(e1.Message, Me.Text)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Same steps as the main-chart copy, applied to chartMobility.
    ''' </summary>
    Private Sub btnCopyGraph3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyGraph3.Click
        ' copy the chart to the clipboard
        Dim ms As New System.IO.MemoryStream
        Try
            chartMobility.SaveImage(ms, ChartImageFormat.Bmp)

            Dim DepChartImage As New Bitmap(ms)

            ' Put the  image into a clipboard and make it
            ' Available to Excel (or other applications).
            Clipboard.SetImage(DepChartImage)

            System.Windows.Forms.MessageBox.Show("Chart copied to clipboard successfully", APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch e1 As Exception
            MessageBox.Show(e1.Message, Me.Text)
        Finally

        End Try

    End Sub


    ''' <summary>
    ''' Saves chartMain to a file chosen in the shared sdlgTextFile dialog. Every dialog option is
    ''' set again on each call, so settings left by other uses of the same dialog do not carry over.
    ''' </summary>
    Private Sub btnSaveGraph1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveGraph1.Click

        Try
            With sdlgTextFile
                .AddExtension = True
                .CheckPathExists = True
                .CreatePrompt = False
                .OverwritePrompt = True
                .ValidateNames = True
                .DefaultExt = "PNG"
                .Filter = "Portable Network Graphics (*.png)|*.png|Enhanced Metafile (*.emf)|*.emf|Bitmap (*.bmp)|*.bmp|JPEG (*.jpg)|*.jpg|Graphics " & _
                            "Interchange Format (*.gif)|*.gif|Tagged Image File Format  (*.tif)|*.tif"
                .FileName = ""

                'Display the Save File dialog box.
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' The chosen path is also stored in the form-level FileName field.
                    FileName = .FileName

                    ' PNG is the fallback when no listed suffix matches. EndsWith is
                    ' case-sensitive here, so a name ending in ".JPG" falls through and is written
                    ' as PNG data.
                    Dim chartImageFormat1 As ChartImageFormat = ChartImageFormat.Png

                    If .FileName.EndsWith("png") Then
                        chartImageFormat1 = ChartImageFormat.Png

                    ElseIf .FileName.EndsWith("jpg") Then
                        chartImageFormat1 = ChartImageFormat.Jpeg

                    ElseIf .FileName.EndsWith("emf") Then
                        chartImageFormat1 = ChartImageFormat.Emf

                    ElseIf .FileName.EndsWith("gif") Then
                        chartImageFormat1 = ChartImageFormat.Gif

                    ElseIf .FileName.EndsWith("bmp") Then
                        chartImageFormat1 = ChartImageFormat.Bmp

                    ElseIf .FileName.EndsWith("tif") Then
                        chartImageFormat1 = ChartImageFormat.Tiff
                    End If

                    ' The format picked from the suffix decides the encoding, while the path is
                    ' used exactly as the dialog returned it.
                    chartMain.SaveImage(.FileName, chartImageFormat1)

                    MessageBox.Show("Chart saved successfully", APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            End With
        Catch e1 As Exception
            ' Errors such as a locked or read-only target file end up here, and nothing is
            ' written.
            MessageBox.Show(e1.Message, Me.Text)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Same dialog setup and suffix-to-format rules as the main-chart save, applied to chartExcess.
    ''' </summary>
    Private Sub btnSaveGraph2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveGraph2.Click
        Try
            With sdlgTextFile
                .AddExtension = True
                .CheckPathExists = True
                .CreatePrompt = False
                .OverwritePrompt = True
                .ValidateNames = True
                .DefaultExt = "PNG"
                .Filter = "Portable Network Graphics (*.png)|*.png|Enhanced Metafile (*.emf)|*.emf|Bitmap (*.bmp)|*.bmp|JPEG (*.jpg)|*.jpg|Graphics " & _
                            "Interchange Format (*.gif)|*.gif|Tagged Image File Format  (*.tif)|*.tif"
                .FileName = ""

                'Display the Save File dialog box.
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    FileName = .FileName

                    Dim chartImageFormat1 As ChartImageFormat = ChartImageFormat.Png

                    If .FileName.EndsWith("png") Then
                        chartImageFormat1 = ChartImageFormat.Png

                    ElseIf .FileName.EndsWith("jpg") Then
                        chartImageFormat1 = ChartImageFormat.Jpeg

                    ElseIf .FileName.EndsWith("emf") Then
                        chartImageFormat1 = ChartImageFormat.Emf

                    ElseIf .FileName.EndsWith("gif") Then
                        chartImageFormat1 = ChartImageFormat.Gif

                    ElseIf .FileName.EndsWith("bmp") Then
                        chartImageFormat1 = ChartImageFormat.Bmp

                    ElseIf .FileName.EndsWith("tif") Then
                        chartImageFormat1 = ChartImageFormat.Tiff
                    End If

                    chartExcess.SaveImage(.FileName, chartImageFormat1)

                    MessageBox.Show("Chart saved successfully", APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            End With
        Catch e1 As Exception
            MessageBox.Show(e1.Message, Me.Text)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Same dialog setup and suffix-to-format rules as the main-chart save, applied to
    ''' chartMobility.
    ''' </summary>
    Private Sub btnSaveGraph3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveGraph3.Click
        Try
            With sdlgTextFile
                .AddExtension = True
                .CheckPathExists = True
                .CreatePrompt = False
                .OverwritePrompt = True
                .ValidateNames = True
                .DefaultExt = "PNG"
                .Filter = "Portable Network Graphics (*.png)|*.png|Enhanced Metafile (*.emf)|*.emf|Bitmap (*.bmp)|*.bmp|JPEG (*.jpg)|*.jpg|Graphics " & _
                            "Interchange Format (*.gif)|*.gif|Tagged Image File Format  (*.tif)|*.tif"
                .FileName = ""

                'Display the Save File dialog box.
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    FileName = .FileName

                    Dim chartImageFormat1 As ChartImageFormat = ChartImageFormat.Png

                    If .FileName.EndsWith("png") Then
                        chartImageFormat1 = ChartImageFormat.Png

                    ElseIf .FileName.EndsWith("jpg") Then
                        chartImageFormat1 = ChartImageFormat.Jpeg

                    ElseIf .FileName.EndsWith("emf") Then
                        chartImageFormat1 = ChartImageFormat.Emf

                    ElseIf .FileName.EndsWith("gif") Then
                        chartImageFormat1 = ChartImageFormat.Gif

                    ElseIf .FileName.EndsWith("bmp") Then
                        chartImageFormat1 = ChartImageFormat.Bmp

                    ElseIf .FileName.EndsWith("tif") Then
                        chartImageFormat1 = ChartImageFormat.Tiff
                    End If

                    chartMobility.SaveImage(.FileName, chartImageFormat1)

                    MessageBox.Show("Chart saved successfully", APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            End With
        Catch e1 As Exception
            MessageBox.Show(e1.Message, Me.Text)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Adds a named layer: it validates the name, records it at index NoLayers, creates one line
    ''' series per well on chartMain, chartExcess, chartMobility and ChartLog, and then lists the
    ''' layer in the display and appearance controls.
    ''' </summary>
    Private Sub btnAddLayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddLayer.Click

        Dim NewLayerName As String, i, j As Integer
        Dim myColor As Color
        Dim objR As Random
        Dim numD As Double

        ' InputBox returns an empty string both on Cancel and on an empty entry, and either case
        ' leaves without changing anything.
        NewLayerName = InputBox("Please input Layer Name", "Add Layer")
        If NewLayerName = "" Then Exit Sub

        ' Every comma becomes a space, e.g. "Top,A" becomes "Top A". Replace handles all
        ' occurrences, so the loop ends after one pass.
        While InStr(NewLayerName, ",") <> 0
            NewLayerName = Replace(NewLayerName, ",", " ")
        End While

        ' The duplicate check runs on the cleaned name and is an exact, case-sensitive match. A
        ' repeated layer name would produce series names that already exist on the charts.
        If chkListLayerDisplay.Items.IndexOf(NewLayerName) <> -1 Then
            MsgBox("Layer name already exists" & vbCrLf & vbCrLf & _
                    "Please input a unique Layer name", vbExclamation, "Add Layer")
            Exit Sub
        End If

        'Add a marker for every well and layer.

        LabelFont = My.Settings.LabelFont
        ' Val turns a non-numeric thickness setting into 0 rather than failing.
        LabelFontSize = My.Settings.LabelFontSize
        LayerLineThickness = Val(My.Settings.LayerLineThickness)



        ' NoLayers is incremented before any array is written, so the new layer occupies the next
        ' 1-based slot and the arrays must already have room for it.
        NoLayers = NoLayers + 1
        LayerName(NoLayers) = NewLayerName

        ' A single random draw is made per layer, so every well's series for this layer gets the
        ' same color.
        objR = New Random
        numD = objR.NextDouble

        ' The inner loop walks every layer and rewrites LayerSeriesName(i, j) for the older layers
        ' with the same value, but series are created only when j reaches the new layer.
        For i = 1 To NoWells
            For j = 1 To NoLayers

                ' Series names join well and layer with one space, e.g. well "W1" and layer "Top
                ' A" give "W1 Top A". The charts look the series up by this string.
                LayerSeriesName(i, j) = WellName(i) & " " & LayerName(j)

                If j = NoLayers Then

                    ' create the series of the new layer on each chart...

                    With chartMain

                        ' The chartMain series is built first because its color, dash style and
                        ' width are stored below as the template for the other three charts.
                        .Series.Add(LayerSeriesName(i, NoLayers))
                        .Series(LayerSeriesName(i, NoLayers)).ChartArea = "Default"
                        .Series(LayerSeriesName(i, NoLayers)).Legend = "Second"
                        .Series(LayerSeriesName(i, NoLayers)).IsVisibleInLegend = False
                        .Series(LayerSeriesName(i, NoLayers)).Font = New System.Drawing.Font(LabelFont, LabelFontSize)
                        .Series(LayerSeriesName(i, NoLayers)).ChartType = SeriesChartType.Line

                        ' Every well's series of the layer gets the layer's random color.
                        ' NextDouble is in [0, 1), so CInt gives 28 to 167. For example, numD =
                        ' 0.5 gives 97.5, which CInt's banker's rounding turns into 98.
                        .Series(LayerSeriesName(i, NoLayers)).Color = Color.FromKnownColor(CInt(28 + (numD * 139)))

                        ' The border takes the same color as the line, so both draw in one color.
                        .Series(LayerSeriesName(i, NoLayers)).BorderColor = .Series(LayerSeriesName(i, NoLayers)).Color
                        .Series(LayerSeriesName(i, NoLayers)).BorderDashStyle = ChartDashStyle.Solid
                        .Series(LayerSeriesName(i, NoLayers)).BorderWidth = LayerLineThickness

                        ' These style arrays are indexed by layer only, so each well overwrites
                        ' them with the same values, since numD is fixed for the layer.
                        LayerSeriesLineColor(NoLayers) = .Series(LayerSeriesName(i, NoLayers)).Color
                        LayerSeriesLineStyle(NoLayers) = .Series(LayerSeriesName(i, NoLayers)).BorderDashStyle
                        LayerSeriesLineSize(NoLayers) = .Series(LayerSeriesName(i, NoLayers)).BorderWidth
                    End With


                    ' Inside this branch j equals NoLayers, so LayerSeriesName(i, j) and
                    ' LayerSeriesName(i, NoLayers) name the same series.
                    With chartExcess
                        .Series.Add(LayerSeriesName(i, j))
                        .Series(LayerSeriesName(i, j)).ChartArea = "Default"
                        .Series(LayerSeriesName(i, j)).Legend = "Second"
                        .Series(LayerSeriesName(i, j)).IsVisibleInLegend = False
                        .Series(LayerSeriesName(i, j)).Font = New System.Drawing.Font(LabelFont, LabelFontSize)
                        .Series(LayerSeriesName(i, j)).ChartType = SeriesChartType.Line

                        .Series(LayerSeriesName(i, NoLayers)).Color = LayerSeriesLineColor(NoLayers)
                        .Series(LayerSeriesName(i, NoLayers)).BorderColor = LayerSeriesLineColor(NoLayers)
                        .Series(LayerSeriesName(i, NoLayers)).BorderDashStyle = LayerSeriesLineStyle(NoLayers)
                        .Series(LayerSeriesName(i, NoLayers)).BorderWidth = LayerSeriesLineSize(NoLayers)
                    End With


                    ' The mobility chart gets the same series setup and stored layer style as the
                    ' excess chart.
                    With chartMobility
                        .Series.Add(LayerSeriesName(i, j))
                        .Series(LayerSeriesName(i, j)).ChartArea = "Default"
                        .Series(LayerSeriesName(i, j)).Legend = "Second"
                        .Series(LayerSeriesName(i, j)).IsVisibleInLegend = False
                        .Series(LayerSeriesName(i, j)).Font = New System.Drawing.Font(LabelFont, LabelFontSize)
                        .Series(LayerSeriesName(i, j)).ChartType = SeriesChartType.Line

                        .Series(LayerSeriesName(i, NoLayers)).Color = LayerSeriesLineColor(NoLayers)
                        .Series(LayerSeriesName(i, NoLayers)).BorderColor = LayerSeriesLineColor(NoLayers)
                        .Series(LayerSeriesName(i, NoLayers)).BorderDashStyle = LayerSeriesLineStyle(NoLayers)
                        .Series(LayerSeriesName(i, NoLayers)).BorderWidth = LayerSeriesLineSize(NoLayers)
                    End With

                    ' Unlike the other three charts, no ChartArea is set for ChartLog. Its style
                    ' is copied straight from the chartMain series created a few steps earlier.
                    ChartLog.Series.Add(LayerSeriesName(i, j))
                    ChartLog.Series(LayerSeriesName(i, j)).Legend = "Second"
                    ChartLog.Series(LayerSeriesName(i, j)).IsVisibleInLegend = False
                    ChartLog.Series(LayerSeriesName(i, j)).Font = New System.Drawing.Font(LabelFont, LabelFontSize)
                    ChartLog.Series(LayerSeriesName(i, j)).ChartType = SeriesChartType.Line


                    ChartLog.Series(LayerSeriesName(i, j)).Color = chartMain.Series(LayerSeriesName(i, j)).Color
                    ChartLog.Series(LayerSeriesName(i, j)).BorderColor = chartMain.Series(LayerSeriesName(i, j)).Color
                    ChartLog.Series(LayerSeriesName(i, j)).BorderWidth = chartMain.Series(LayerSeriesName(i, j)).BorderWidth
                    ChartLog.Series(LayerSeriesName(i, j)).BorderDashStyle = chartMain.Series(LayerSeriesName(i, j)).BorderDashStyle
                    ' The left-aligned label style is set only on ChartLog and only while layer
                    ' labels are switched on.
                    If DisplayLayerLabels = True Then ChartLog.Series(LayerSeriesName(i, j))("LabelStyle") = "Left"

                End If
            Next
        Next

        ' The new layer is listed checked, so it starts out displayed, and it is also offered in
        ' the appearance combo and made the current item of the display list.
        chkListLayerDisplay.Items.Add(LayerName(NoLayers), CheckState.Checked)
        cboLayerAppear.Items.Add(LayerName(NoLayers))
        chkListLayerDisplay.SelectedItem = LayerName(NoLayers)


        ' Runs only after every chart holds the new layer's series and both lists include the
        ' layer.
        Move_Grid_Layer()


    End Sub


End Class
