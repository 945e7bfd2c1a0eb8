' Handles the ribbon display-option controls for the pressure-depth charts. Each handler copies
' its control's value into a form-level field and saves it to My.Settings. Only if the relevant
' data is loaded does it then push the change onto the matching series in chartMain, chartExcess
' and sometimes chartMobility. Series are looked up by name through LayerSeriesName,
' PVTSeriesName, IntersectName, LogSeriesName and WellName, using 1-based counters, while the
' checked-list controls are 0-based, hence the K - 1 and J - 1 indexes. Changes that alter
' geometry rebuild series through Series_AddXY, Series_AddXY_Layer or Display_Log_Data and then
' re-raise the lstWellName2 (and for logs lstWellName3) selection handlers so the dependent views
' redraw.
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    ''' <summary>
    ''' The new maximum marker size reaches the charts only by rebuilding each well's points through
    ''' Series_AddXY, since no series property is set directly here. With NoWells at 0 the For loop
    ''' runs zero times, so only the setting is stored before the list handler is re-raised.
    ''' </summary>
    Private Sub udMaxMarker_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udMaxMarker.ValueChanged
        MaxMarkerSize = udMaxMarker.Value
        My.Settings.MaxMarkerSize = MaxMarkerSize

        For K = 1 To NoWells Step 1
            Series_AddXY(K)
        Next K
        ' Re-raising the selection handler with a fresh EventArgs refreshes the display driven by
        ' lstWellName2 after the points were rebuilt.
        lstWellName2_SelectedIndexChanged(lstWellName2, New System.EventArgs())
    End Sub
#Region "LAYERS"
    Private Sub chkLayerDisplay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLayerDisplay.CheckedChanged
        DisplayLayers = chkLayerDisplay.Checked
        My.Settings.DisplayLayers = DisplayLayers
        ' The setting is saved before this guard, so the preference persists even when no wells or
        ' layers are loaded and there are no layer series to touch.
        If NoWells <= 0 Or NoLayers <= 0 Then Exit Sub

        ' Hiding is unconditional: every layer series of every well is disabled on all three
        ' charts, whatever the tick state of chkListLayerDisplay.
        If DisplayLayers = False Then
            For K = 1 To NoWells Step 1
                For J = 1 To NoLayers Step 1
                    chartMain.Series(LayerSeriesName(K, J)).Enabled = False
                    chartExcess.Series(LayerSeriesName(K, J)).Enabled = False
                    chartMobility.Series(LayerSeriesName(K, J)).Enabled = False
                Next J
            Next K
        ElseIf DisplayLayers = True Then
            ' Showing is selective and never disables anything, so series already enabled stay
            ' enabled.
            For K = 1 To NoWells Step 1
                For J = 1 To NoLayers Step 1
                    ' A layer series reappears on chartMain only when its well's own series is
                    ' enabled there and the layer is ticked. For example, well 2, layer 3 checks
                    ' WellName(2) and checklist item index 2.
                    If chartMain.Series(WellName(K)).Enabled = True Then
                        If chkListLayerDisplay.GetItemChecked(J - 1) = True Then
                            chartMain.Series(LayerSeriesName(K, J)).Enabled = True
                        End If
                    End If
                    If chartExcess.Series(WellName(K)).Enabled = True Then
                        If chkListLayerDisplay.GetItemChecked(J - 1) = True Then
                            chartExcess.Series(LayerSeriesName(K, J)).Enabled = True
                        End If
                    End If

                    ' chartMobility ignores well visibility: every ticked layer is enabled for
                    ' every well.
                    If chkListLayerDisplay.GetItemChecked(J - 1) = True Then
                        chartMobility.Series(LayerSeriesName(K, J)).Enabled = True
                    End If
                Next J
            Next K
        End If
    End Sub
    ''' <summary>
    ''' Index 0 maps to "Right" and 1 to "Left". Any other index, including -1 when nothing is
    ''' selected, maps to "None".
    ''' </summary>
    Private Sub cboLayersPosition_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLayersPosition.SelectedIndexChanged
        If cboLayersPosition.SelectedIndex = 0 Then
            DisplayLayerPosition = "Right"
        ElseIf cboLayersPosition.SelectedIndex = 1 Then
            DisplayLayerPosition = "Left"
        Else
            DisplayLayerPosition = "None"
        End If
        My.Settings.DisplayLayerPosition = DisplayLayerPosition

        If NoWells <= 0 Or NoLayers <= 0 Then Exit Sub

        If DisplayLayerPosition = "Right" Then
            DisplayLayerLabels = True
            For K = 1 To NoWells Step 1
                For J = 1 To NoLayers Step 1
                    ' Only layers with a positive depth are relabelled; a depth of 0 or less
                    ' leaves that series' labels as they were.
                    If LDepth(K, J) > 0 Then
                        ' The name goes on point index 1 and point 0 is cleared, so each layer
                        ' line carries one label at its second point; the series must hold at
                        ' least two points.
                        chartMain.Series(LayerSeriesName(K, J)).Points(0).Label = ""
                        chartMain.Series(LayerSeriesName(K, J)).Points(1).Label = LayerSeriesName(K, J)
                        ' The "LabelStyle" custom property places that label to the right of its
                        ' point; the Left branch below differs only in this value.
                        chartMain.Series(LayerSeriesName(K, J))("LabelStyle") = "Right"
                    End If
                Next J
            Next K
        ElseIf DisplayLayerPosition = "Left" Then
            DisplayLayerLabels = True
            For K = 1 To NoWells Step 1
                For J = 1 To NoLayers Step 1
                    If LDepth(K, J) > 0 Then
                        chartMain.Series(LayerSeriesName(K, J)).Points(0).Label = ""
                        chartMain.Series(LayerSeriesName(K, J)).Points(1).Label = LayerSeriesName(K, J)
                        chartMain.Series(LayerSeriesName(K, J))("LabelStyle") = "Left"
                    End If
                Next J
            Next K
        Else
            ' With "None", DisplayLayerLabels is cleared and both point labels are blanked, while
            ' LabelStyle keeps whatever value it last had.
            DisplayLayerLabels = False
            For K = 1 To NoWells Step 1
                For J = 1 To NoLayers Step 1
                    If LDepth(K, J) > 0 Then
                        chartMain.Series(LayerSeriesName(K, J)).Points(0).Label = ""
                        chartMain.Series(LayerSeriesName(K, J)).Points(1).Label = ""
                    End If
                Next J
            Next K
        End If
    End Sub

    Private Sub btnLayersFont_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLayersFont.Click

        Try
            ' fdlgText is shared with the gradient and intersection font buttons, so its options
            ' are set again on each use. Sizes are limited to 4 to 48 points, and only installed
            ' fonts are accepted.
            With fdlgText
                .ShowEffects = False
                .AllowScriptChange = False
                .AllowSimulations = False
                .AllowVectorFonts = False
                .AllowVerticalFonts = False
                .FixedPitchOnly = False
                .FontMustExist = True
                .MaxSize = 48
                .MinSize = 4

                ' On Cancel nothing is stored and no series changes.
                If .ShowDialog = System.Windows.Forms.DialogResult.OK Then

                    LabelFont = fdlgText.Font.Name
                    LabelFontSize = fdlgText.Font.Size
                    My.Settings.LabelFont = LabelFont
                    My.Settings.LabelFontSize = LabelFontSize

                    ' Only the layer series on chartMain and chartExcess receive the font, while
                    ' chartMobility keeps its own. Each series gets a separate new Font built from
                    ' the stored name and size.
                    If NoWells > 0 And NoLayers > 0 Then
                        For K = 1 To NoWells Step 1
                            For J = 1 To NoLayers Step 1
                                chartMain.Series(LayerSeriesName(K, J)).Font = New Font(LabelFont, LabelFontSize)
                                chartExcess.Series(LayerSeriesName(K, J)).Font = New Font(LabelFont, LabelFontSize)
                            Next J
                        Next K
                    End If
                End If
            End With
        Catch ex As Exception
            ' Any exception in the dialog or series update is shown in a message box titled with
            ' the form's caption instead of propagating.
            MessageBox.Show(ex.Message, Me.Text)
        End Try
    End Sub

    Private Sub txtLayerRange_ChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLayerRange.ChangeCommitted
        ' Val reads the leading number of the text and returns 0 when there is none. For example,
        ' "150 ft" gives 150 and "abc" gives 0.
        LayerXTolerance = Val(txtLayerRange.Text)
        My.Settings.LayerXRangeTol = LayerXTolerance

        If NoWells <= 0 Or NoLayers <= 0 Then Exit Sub

        For K = 1 To NoWells Step 1
            ' Layer lines are rebuilt on chartMain only, using the new tolerance, before the list
            ' handler refreshes the dependent view.
            Series_AddXY_Layer(K, chartMain)
        Next K

        Call lstWellName2_SelectedIndexChanged(lstWellName2, New System.EventArgs())
    End Sub

    Private Sub udLayerWidth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udLayerWidth.ValueChanged
        LayerLineThickness = udLayerWidth.Value
        My.Settings.LayerLineThickness = LayerLineThickness

        If NoWells <= 0 Or NoLayers <= 0 Then Exit Sub

        'MODIFIES THE LINE THICKNESS
        For K = 1 To NoWells Step 1
            ' Thickness is applied by rebuilding the layer series on chartMain, rather than by
            ' setting BorderWidth directly as the gradient and log handlers do.
            Series_AddXY_Layer(K, chartMain)
        Next K

        Call lstWellName2_SelectedIndexChanged(lstWellName2, New System.EventArgs())
    End Sub
#End Region

#Region "GRADIENTS"
    Private Sub chkGradientsDisplay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGradientsDisplay.CheckedChanged
        DisplayGradients = chkGradientsDisplay.Checked
        My.Settings.DisplayGradients = DisplayGradients

        If NoPVTFluids <= 0 Then Exit Sub

        ' Hiding disables every PVT gradient series on both charts regardless of the checklist.
        If DisplayGradients = False Then
            For K = 1 To NoPVTFluids Step 1
                chartMain.Series(PVTSeriesName(K)).Enabled = False
                chartExcess.Series(PVTSeriesName(K)).Enabled = False
            Next K
        ElseIf DisplayGradients = True Then
            For K = 1 To NoPVTFluids Step 1
                ' Only fluids ticked in chkListPVTDisplay (item K - 1) are re-enabled; unticked
                ' ones stay as they were.
                If chkListPVTDisplay.GetItemChecked(K - 1) = True Then
                    chartMain.Series(PVTSeriesName(K)).Enabled = True
                    chartExcess.Series(PVTSeriesName(K)).Enabled = True
                End If
            Next K
        End If
    End Sub
    Private Sub chkGradientsLabels_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGradientsLabels.CheckedChanged
        DisplayPVTLabels = chkGradientsLabels.Checked
        My.Settings.DisplayPVTLabels = DisplayPVTLabels

        If NoPVTFluids <= 0 Then Exit Sub

        If DisplayPVTLabels = True Then
            For K = 1 To NoPVTFluids Step 1

                ' The label sits on point index 1, so a non-empty series needs at least two
                ' points; the Count check only skips series with no points at all.
                If chartMain.Series(PVTSeriesName(K)).Points.Count <> 0 Then
                    ' For a fluid whose WellPVTGradient is 0.433, Format gives "0.4330". The label
                    ' then reads the fluid name, a line break, and "Gradient = 0.4330 psi/ft".
                    chartMain.Series(PVTSeriesName(K)).Points(1).Label = PVTName(K) & vbNewLine & "Gradient = " & Format(WellPVTGradient(K), "0.0000") & " psi/ft"
                    chartMain.Series(PVTSeriesName(K))("LabelStyle") = "Right"
                End If
                If chartExcess.Series(PVTSeriesName(K)).Points.Count <> 0 Then
                    chartExcess.Series(PVTSeriesName(K)).Points(1).Label = PVTName(K) & vbNewLine & "Gradient = " & Format(WellPVTGradient(K), "0.0000") & " psi/ft"
                    chartExcess.Series(PVTSeriesName(K))("LabelStyle") = "Right"
                End If

            Next K
        Else
            For K = 1 To NoPVTFluids Step 1
                If chartMain.Series(PVTSeriesName(K)).Points.Count <> 0 Then
                    chartMain.Series(PVTSeriesName(K)).Points(1).Label = ""
                    ' Turning labels off sets LabelStyle to "None" as well as clearing the text,
                    ' unlike the layer and intersection label handlers.
                    chartMain.Series(PVTSeriesName(K))("LabelStyle") = "None"
                End If

                If chartExcess.Series(PVTSeriesName(K)).Points.Count <> 0 Then
                    chartExcess.Series(PVTSeriesName(K)).Points(1).Label = ""
                    chartExcess.Series(PVTSeriesName(K))("LabelStyle") = "None"
                End If
            Next K
        End If
    End Sub

    Private Sub btnGradientsFont_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGradientsFont.Click
        Try
            With fdlgText
                .ShowEffects = False
                .AllowScriptChange = False
                .AllowSimulations = False
                .AllowVectorFonts = False
                .AllowVerticalFonts = False
                .FixedPitchOnly = False
                .FontMustExist = True
                .MaxSize = 48
                .MinSize = 4

                If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    PVTFont = fdlgText.Font.Name
                    PVTFontSize = fdlgText.Font.Size
                    My.Settings.PVTFont = PVTFont
                    My.Settings.PVTFontSize = PVTFontSize

                    ' The chosen font goes to the gradient series of chartMain and chartExcess
                    ' only.
                    If NoPVTFluids > 0 Then
                        For K = 1 To NoPVTFluids Step 1
                            chartMain.Series(PVTSeriesName(K)).Font = New System.Drawing.Font(PVTFont, PVTFontSize)
                            chartExcess.Series(PVTSeriesName(K)).Font = New System.Drawing.Font(PVTFont, PVTFontSize)
                        Next K
                    End If
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text)
        End Try
    End Sub

    Private Sub txtGradientsRange_ChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGradientsRange.ChangeCommitted
        ' Only the tolerance field and its setting change here, using the same Val parsing as the
        ' layer range; no gradient series is rebuilt in this handler.
        PVTGradXTolerance = Val(txtGradientsRange.Text)
        My.Settings.PVTRangeTol = PVTGradXTolerance

        If NoPVTFluids <= 0 Then Exit Sub
    End Sub

    Private Sub udGradientsWidth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udGradientsWidth.ValueChanged
        PVTLineThickness = udGradientsWidth.Value
        My.Settings.PVTLineThickness = PVTLineThickness

        If NoPVTFluids <= 0 Then Exit Sub

        'MODIFIES THE LINE THICKNESS
        For K = 1 To NoPVTFluids Step 1
            ' Gradient thickness is set directly as BorderWidth on each non-empty PVT series of
            ' both charts; empty series are skipped.
            If chartMain.Series(PVTSeriesName(K)).Points.Count <> 0 Then
                chartMain.Series(PVTSeriesName(K)).BorderWidth = PVTLineThickness
            End If
            If chartExcess.Series(PVTSeriesName(K)).Points.Count <> 0 Then
                chartExcess.Series(PVTSeriesName(K)).BorderWidth = PVTLineThickness
            End If
        Next K
    End Sub
#End Region

#Region "INTERSECTIONS"
    Private Sub chkIntersectionsDisplay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIntersectionsDisplay.CheckedChanged
        DisplayIntersections = chkIntersectionsDisplay.Checked
        My.Settings.DisplayIntersections = DisplayIntersections

        If NoIntersects <= 0 Then Exit Sub

        ' Intersections have no checklist, so showing them enables every intersection series on
        ' both charts.
        If DisplayIntersections = False Then
            For K = 1 To NoIntersects Step 1
                chartMain.Series(IntersectName(K)).Enabled = False
                chartExcess.Series(IntersectName(K)).Enabled = False
            Next K
        ElseIf DisplayIntersections = True Then
            For K = 1 To NoIntersects Step 1
                chartMain.Series(IntersectName(K)).Enabled = True
                chartExcess.Series(IntersectName(K)).Enabled = True
            Next K
        End If
    End Sub
    Private Sub chkIntersectionsLabels_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIntersectionsLabels.CheckedChanged
        DisplayIntersectLabels = chkIntersectionsLabels.Checked
        My.Settings.DisplayIntersectLabels = DisplayIntersectLabels

        If NoIntersects <= 0 Then Exit Sub

        If DisplayIntersectLabels = True Then
            For K = 1 To NoIntersects Step 1
                'MainChart
                If chartMain.Series(IntersectName(K)).Points.Count <> 0 Then
                    chartMain.Series(IntersectName(K)).Points(0).Label = IntersectLabel(K)
                    chartMain.Series(IntersectName(K))("LabelStyle") = "Right"
                End If
                'Excess
                If chartExcess.Series(IntersectName(K)).Points.Count <> 0 Then
                    chartExcess.Series(IntersectName(K)).Points(0).Label = IntersectLabel(K)
                    chartExcess.Series(IntersectName(K))("LabelStyle") = "Right"
                End If

            Next K
        Else
            For K = 1 To NoIntersects Step 1
                'MainChart
                If chartMain.Series(IntersectName(K)).Points.Count <> 0 Then
                    chartMain.Series(IntersectName(K)).Points(0).Label = ""
                End If
                'Excess
                If chartExcess.Series(IntersectName(K)).Points.Count <> 0 Then
                    chartExcess.Series(IntersectName(K)).Points(0).Label = ""
                End If
            Next K
        End If
    End Sub

    Private Sub btnIntersectionsFont_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnIntersectionsFont.Click

        Try
            With fdlgText
                .ShowEffects = False
                .AllowScriptChange = False
                .AllowSimulations = False
                .AllowVectorFonts = False
                .AllowVerticalFonts = False
                .FixedPitchOnly = False
                .FontMustExist = True
                .MaxSize = 48
                .MinSize = 4

                If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    IntersectFont = fdlgText.Font.Name
                    IntersectFontSize = fdlgText.Font.Size
                    My.Settings.IntersectFont = IntersectFont
                    My.Settings.IntersectFontSize = IntersectFontSize

                    ' The font is applied to intersection series on chartMain and chartExcess;
                    ' chartMobility is not touched.
                    If NoIntersects > 0 Then
                        For K = 1 To NoIntersects Step 1
                            chartMain.Series(IntersectName(K)).Font = New Font(IntersectFont, IntersectFontSize)
                            chartExcess.Series(IntersectName(K)).Font = New Font(IntersectFont, IntersectFontSize)
                        Next K
                    End If
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text)
        End Try

    End Sub

    Private Sub udIntersectionsMarkerSize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udIntersectionsMarkerSize.ValueChanged
        ' This marker size is separate from MaxMarkerSize used for well points. It is set directly
        ' on every non-empty intersection series of both charts.
        IMarkerSize = udIntersectionsMarkerSize.Value
        My.Settings.IntersectMarkerSize = IMarkerSize

        If NoIntersects <= 0 Then Exit Sub

        For K = 1 To NoIntersects Step 1
            If chartMain.Series(IntersectName(K)).Points.Count <> 0 Then
                chartMain.Series(IntersectName(K)).MarkerSize = IMarkerSize
            End If
            If chartExcess.Series(IntersectName(K)).Points.Count <> 0 Then
                chartExcess.Series(IntersectName(K)).MarkerSize = IMarkerSize
            End If
        Next K
    End Sub
#End Region

#Region "LOGS"
    Private Sub chkLogDisplay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLogDisplay.CheckedChanged
        DisplayLogs = chkLogDisplay.Checked
        My.Settings.DisplayLogs = DisplayLogs

        If NoLogs <= 0 Then Exit Sub

        ' Hiding disables every log series on both charts without redrawing any data.
        If DisplayLogs = False Then
            For K = 1 To NoLogs Step 1
                chartMain.Series(LogSeriesName(K)).Enabled = False
                chartExcess.Series(LogSeriesName(K)).Enabled = False
            Next K
        ElseIf DisplayLogs = True Then
            For K = 1 To NoLogs Step 1
                ' Before re-enabling, every log is redrawn through Display_Log_Data with its well
                ' LogWell(K) and index K, including logs left unticked. Only ticked logs (item K -
                ' 1) are then enabled.
                Call Display_Log_Data(LogWell(K), K)

                If chkListLogDisplay.GetItemChecked(K - 1) = True Then
                    chartMain.Series(LogSeriesName(K)).Enabled = True
                    chartExcess.Series(LogSeriesName(K)).Enabled = True
                End If
            Next K
        End If
    End Sub

    Private Sub chkSepChart_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSepChart.CheckedChanged
        SeperateLogChart = chkSepChart.Checked
        My.Settings.SeperateLogChart = SeperateLogChart

        If NoLogs <= 0 Then Exit Sub

        ' Switching between a shared and a separate log area reinitialises all three charts, the
        ' mobility chart through InitChartSettings2. Each log is then redrawn, and both well-list
        ' handlers run so their views pick up the new layout.
        Call InitChartSettings(chartMain)
        Call InitChartSettings(chartExcess)
        Call InitChartSettings2(chartMobility)

        If NoLogs > 0 Then
            For K = 1 To NoLogs Step 1
                Call Display_Log_Data(LogWell(K), K)
            Next K
            lstWellName2_SelectedIndexChanged(lstWellName2, New System.EventArgs())
            lstWellName3_SelectedIndexChanged(lstWellName3, New System.EventArgs())
        End If

    End Sub

    Private Sub txtLogsRange_ChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLogsRange.ChangeCommitted
        ' The tolerance is parsed with Val, so non-numeric text becomes 0. Every log is redrawn
        ' with it before both well-list views are refreshed.
        LogsXTolerance = Val(txtLogsRange.Text)
        My.Settings.LogsXRangeTol = LogsXTolerance

        If NoLogs <= 0 Then Exit Sub

        For K = 1 To NoLogs Step 1
            Call Display_Log_Data(LogWell(K), K)
        Next K
        Call lstWellName2_SelectedIndexChanged(lstWellName2, New System.EventArgs())
        Call lstWellName3_SelectedIndexChanged(lstWellName3, New System.EventArgs())
    End Sub
    Private Sub udLogsWidth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udLogsWidth.ValueChanged
        LogsLineThickness = udLogsWidth.Value
        My.Settings.LogsLineThickness = LogsLineThickness

        If NoLogs <= 0 Then Exit Sub
        'MODIFIES THE LINE THICKNESS
        For K = 1 To NoLogs Step 1
            ' Only ticked logs get the new BorderWidth; unticked logs keep their previous
            ' thickness until this value changes again while they are ticked.
            If chkListLogDisplay.GetItemChecked(K - 1) = True Then
                chartMain.Series(LogSeriesName(K)).BorderWidth = LogsLineThickness
                chartExcess.Series(LogSeriesName(K)).BorderWidth = LogsLineThickness
            End If
        Next K
    End Sub
    Private Sub udLogsArea_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udLogsArea.ValueChanged
        LogAreaWidth1 = udLogsArea.Value
        My.Settings.LogAreaWidth1 = LogAreaWidth1
        If NoLogs <= 0 Then Exit Sub

        ' The width is clamped in the field only, after My.Settings has already received the raw
        ' value. A value of 0 or less becomes 20, and 100 or more becomes 80, so 120 gives 80.
        If LogAreaWidth1 <= 0 Then
            LogAreaWidth1 = 20
        ElseIf LogAreaWidth1 >= 100 Then
            LogAreaWidth1 = 80
        End If

        ' The log area width changes chart layout, so the same reinitialise-and-redraw sequence as
        ' in chkSepChart_CheckedChanged runs here.
        Call InitChartSettings(chartMain)
        Call InitChartSettings(chartExcess)
        Call InitChartSettings2(chartMobility)

        If NoLogs > 0 Then
            For K = 1 To NoLogs Step 1
                Call Display_Log_Data(LogWell(K), K)
            Next K
            lstWellName2_SelectedIndexChanged(lstWellName2, New System.EventArgs())
            lstWellName3_SelectedIndexChanged(lstWellName3, New System.EventArgs())
        End If
    End Sub

    Private Sub chkLogScale_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLogScale.CheckedChanged
        ' LogScale is only held in the field and not written to My.Settings here.
        If chkLogScale.Checked = True Then
            LogScale = True
        ElseIf chkLogScale.Checked = False Then
            LogScale = False
        End If
        ' The redraw is delegated to chkSepChart_CheckedChanged. That handler also re-saves
        ' SeperateLogChart from the unchanged checkbox and stops early when no logs are loaded.
        Call chkSepChart_CheckedChanged(chkSepChart, New System.EventArgs())
    End Sub
#End Region

End Class
