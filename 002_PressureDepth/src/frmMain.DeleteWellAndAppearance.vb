' Deletes a well from the in-memory well tables and charts, edits how well, layer, gradient, log
' and intersect series look, and runs the gas calculator for the selected PVT fluid. Wells,
' layers, fluids, logs and intersects are kept in one-based form-level arrays. Each array slot
' lines up with a zero-based item in the matching list or combo box, so control index n maps to
' array slot n + 1. Each appearance combo loads the chosen series' current settings into its
' color, style and size editors. The style and size handlers then write the edited value to that
' series on chartMain and to the series of the same name on chartExcess. Deleting a well must
' remove its chart series and list entries before the arrays are shifted, because series are found
' by the well's name.
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Imaging
Imports System.Windows.Forms.DataVisualization.Charting
Imports C1.C1Pdf
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports DevComponents.DotNetBar

Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    ''' <summary>
    ''' Asks for confirmation, then deletes the well selected in lstWellName. Its series leave the
    ''' charts and its entry leaves every well list. Its data is closed up in the arrays, log links
    ''' are renumbered and the selection moves to a neighbouring well. Nothing happens unless a well
    ''' exists and one is selected.
    ''' </summary>
    Private Sub btnDelWell_Click(sender As System.Object, e As System.EventArgs) Handles btnDelWell.Click

        'Deletes selected well from memory
        Dim VarMessage As String
        Dim result As MsgBoxResult
        Dim VarStyle As MsgBoxStyle
        Dim VarTitle As String

        Dim i As Integer
        Dim j As Integer
        Dim k As Integer

        Dim WellToDelete As Integer

        ' NoWells is the count of loaded wells; zero means the arrays and lists hold nothing to
        ' remove.
        If NoWells = 0 Then
            MsgBox("No Wells left to delete", MsgBoxStyle.Exclamation, "Delete Well")
        ElseIf lstWellName.SelectedItem = Nothing Then
            MsgBox("Please select a Well to delete", MsgBoxStyle.Exclamation, "Delete Well")
        Else
            VarMessage = "Are you sure you want to delete this Well ? " & lstWellName.SelectedItem
            VarStyle = MsgBoxStyle.YesNo
            VarTitle = "Confirm Well Deletion"
            result = MsgBox(VarMessage, VarStyle, VarTitle)

            ' Only a Yes answer with a well still selected goes on; any other answer leaves every
            ' list, chart and array untouched.
            If result = MsgBoxResult.Yes And lstWellName.SelectedItem <> Nothing Then

                ' SelectedIndex is zero-based while WellName and the other well arrays are
                ' one-based, hence the WellToDelete + 1 lookups below. Example: the third list
                ' entry has index 2 and array slot 3.
                WellToDelete = lstWellName.SelectedIndex
                ' The checklist and appearance combo entries are removed by item value, so those
                ' controls must hold the same name text as lstWellName.
                Me.chkListWellDisplay.Items.Remove(lstWellName.SelectedItem)
                cboWellAppear.Items.Remove(lstWellName.SelectedItem)
                ' Series are found by the well's name, so this must run before the arrays are
                ' shifted. Afterwards slot WellToDelete + 1 would hold the next well's name, and
                ' the wrong series would be removed. IndexOf returns -1 when no series has that
                ' name, which skips the removal.
                If chartMain.Series.IndexOf(WellName(WellToDelete + 1)) <> -1 Then chartMain.Series.RemoveAt(chartMain.Series.IndexOf(WellName(WellToDelete + 1)))
                If chartExcess.Series.IndexOf(WellName(WellToDelete + 1)) <> -1 Then chartExcess.Series.RemoveAt(chartExcess.Series.IndexOf(WellName(WellToDelete + 1)))

                ' Each layer has its own series per well, named in LayerSeriesName(well, layer).
                ' It may appear on the main, excess and log charts, and each copy is removed where
                ' present.
                For i = 1 To NoLayers

                    If chartMain.Series.IndexOf(LayerSeriesName(WellToDelete + 1, i)) <> -1 Then chartMain.Series.RemoveAt(chartMain.Series.IndexOf(LayerSeriesName(WellToDelete + 1, i)))
                    If chartExcess.Series.IndexOf(LayerSeriesName(WellToDelete + 1, i)) <> -1 Then chartExcess.Series.RemoveAt(chartExcess.Series.IndexOf(LayerSeriesName(WellToDelete + 1, i)))
                    If ChartLog.Series.IndexOf(LayerSeriesName(WellToDelete + 1, i)) <> -1 Then ChartLog.Series.RemoveAt(ChartLog.Series.IndexOf(LayerSeriesName(WellToDelete + 1, i)))

                Next i
                ' lstWellName loses its item last because these two removals are keyed on its
                ' SelectedItem, which no longer points at this well once it has been taken out of
                ' lstWellName.
                lstWellName2.Items.Remove(lstWellName.SelectedItem)
                lstWellName3.Items.Remove(lstWellName.SelectedItem)
                lstWellName.Items.Remove(lstWellName.SelectedItem)

                ' With several wells, each slot from the deleted one up to NoWells takes the
                ' contents of the slot above it, closing the gap. Example: deleting well 2 of 4
                ' moves 3 into 2 and 4 into 3, and slot 1 is left as it was.
                If NoWells > 1 Then
                    For i = 1 To NoWells
                        If i >= WellToDelete + 1 Then
                            WellName(i) = WellName(i + 1)
                            WellDate(i) = WellDate(i + 1)
                            NoPoints_PD(i) = NoPoints_PD(i + 1)
                            MinDepth(i) = MinDepth(i + 1)
                            MaxDepth(i) = MaxDepth(i + 1)
                            MinPressure(i) = MinPressure(i + 1)
                            MaxPressure(i) = MaxPressure(i + 1)
                            ' NoPoints_PD(i) has just been set to the incoming well's count, so
                            ' this loop copies that many pressure-depth points.
                            For j = 1 To NoPoints_PD(i)
                                Checked(i, j) = Checked(i + 1, j)
                                TestNo(i, j) = TestNo(i + 1, j)
                                Depth(i, j) = Depth(i + 1, j)
                                Pressure(i, j) = Pressure(i + 1, j)
                                HBPressure(i, j) = HBPressure(i + 1, j)
                                HAPressure(i, j) = HAPressure(i + 1, j)
                                Mobility(i, j) = Mobility(i + 1, j)
                                ToolTime(i, j) = ToolTime(i + 1, j)
                                PDComment(i, j) = PDComment(i + 1, j)
                                TestNo(i, j) = TestNo(i + 1, j)
                            Next j
                            ' Layer series names and layer depths are stored per well, so they
                            ' move down together with the well's other data.
                            For k = 1 To NoLayers
                                LayerSeriesName(i, k) = LayerSeriesName(i + 1, k)
                                LDepth(i, k) = LDepth(i + 1, k)
                            Next k
                        ElseIf i = NoWells Then
                            WellName(i) = Nothing
                            WellDate(i) = Nothing
                            MinDepth(i) = Nothing
                            MaxDepth(i) = Nothing
                            MinPressure(i) = Nothing
                            MaxPressure(i) = Nothing
                            For j = 1 To NoPoints_PD(i)
                                Checked(i, j) = Nothing
                                TestNo(i, j) = Nothing
                                Depth(i, j) = Nothing
                                Pressure(i, j) = Nothing
                                HBPressure(i, j) = Nothing
                                HAPressure(i, j) = Nothing
                                Mobility(i, j) = Nothing
                                ToolTime(i, j) = Nothing
                                PDComment(i, j) = Nothing
                                TestNo(i, j) = Nothing
                            Next j
                            NoPoints_PD(i) = Nothing
                            For k = 1 To NoLayers
                                LayerSeriesName(i, k) = Nothing
                                LDepth(i, k) = Nothing
                            Next k
                        End If
                    Next i
                ElseIf NoWells = 1 Then
                    ' A single loaded well needs no shifting, so slot 1 is reset to default values
                    ' and its name, limits and points are dropped.
                    WellName(1) = Nothing
                    WellDate(1) = Nothing
                    MinDepth(1) = Nothing
                    MaxDepth(1) = Nothing
                    MinPressure(1) = Nothing
                    MaxPressure(1) = Nothing
                    For j = 1 To NoPoints_PD(1)
                        Checked(1, j) = Nothing
                        TestNo(1, j) = Nothing
                        Depth(1, j) = Nothing
                        Pressure(1, j) = Nothing
                        HBPressure(1, j) = Nothing
                        HAPressure(1, j) = Nothing
                        Mobility(1, j) = Nothing
                        ToolTime(1, j) = Nothing
                        PDComment(1, j) = Nothing
                        TestNo(1, j) = Nothing
                    Next j
                    NoPoints_PD(1) = Nothing
                    For k = 1 To NoLayers
                        LayerSeriesName(1, k) = Nothing
                        LDepth(1, k) = Nothing
                    Next k
                End If

                ' The count drops only after the arrays are rearranged, because the loops above
                ' use the old count as their upper bound.
                NoWells = NoWells - 1

                Dim l As Integer

                ' LogWell holds one-based well numbers. Example: deleting well 2 of 4 turns a log
                ' on well 3 into a log on well 2. A log on the deleted well is left on no well (0).
                For l = 1 To NoLogs
                    If LogWell(l) > WellToDelete + 1 Then
                        LogWell(l) = LogWell(l) - 1
                    ElseIf LogWell(l) = WellToDelete + 1 Then
                        LogWell(l) = 0
                    End If
                Next l

                ' After deleting the first well, the new first well is selected; otherwise the
                ' well just before the deleted one is. Example: deleting index 3 selects index 2.
                ' Deleting the last remaining well gives index -1, which clears the selection.
                If WellToDelete = 0 And NoWells > 0 Then
                    lstWellName.SelectedIndex = 0

                Else
                    lstWellName.SelectedIndex = WellToDelete - 1
                End If
                ' The handler is called directly so the controls follow the new selection whether
                ' or not the index assignment raised the event.
                lstWellName_SelectedIndexChanged(lstWellName, New System.EventArgs)
                Move_Grid_Layer()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the gas calculator for the PVT fluid chosen in lstPVTName. On OK it copies that
    ''' fluid's gas gravity and expansion factor into the text boxes and derives the gas gradient.
    ''' </summary>
    Private Sub btnCalcGas_Click(sender As System.Object, e As System.EventArgs) Handles btnCalcGas.Click

        Dim ShowForm As New frmGasCalc
        ShowForm.txtPressure.Text = txtPressurePVT.Text
        ' PVTSelect is the one-based fluid number, and it is stored with the typed pressure before
        ' ShowDialog so both are in place while the dialog runs. Val reads the leading number of
        ' the text and gives 0 for text that has none.
        PVTSelect = lstPVTName.SelectedIndex + 1
        PressurePVT(PVTSelect, 2) = Val(txtPressurePVT.Text)
        If (ShowForm.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK) Then
            ' Comparing a number with Nothing compares it with 0, so a gravity or expansion of
            ' zero counts as not set and leaves its text box unchanged.
            If GasGrav(PVTSelect) <> Nothing Then txtGasGravity.Text = Format(GasGrav(PVTSelect), "0.000000")
            If GasExp(PVTSelect) <> Nothing Then
                txtGasExp.Text = Format(GasExp(PVTSelect), "0.00")
                ' Setting Text from code does not raise Leave, so the Leave handler is called
                ' directly to act on the new expansion value.
                txtGasExp_Leave(txtGasExp, New System.EventArgs)
            End If
            If GasExp(PVTSelect) <> Nothing And GasGrav(PVTSelect) <> Nothing Then
                ' Computed only when both inputs are non-zero. Example: gravity 0.65 and expansion
                ' 200 give 0.0763 × 0.65 × 200 / 144 = 0.068882 after formatting to six decimals.
                GasGradient(PVTSelect) = 0.0763 * GasGrav(PVTSelect) * GasExp(PVTSelect) / 144
                txtGasGradient.Text = Format(GasGradient(PVTSelect), "0.000000")

            End If
        End If


    End Sub

    ''' <summary>
    ''' Loads the chosen well's marker color, style and size from its chartMain series into the
    ''' editors. Changing the style combo or the up-down raises their handlers, which write back the
    ''' values just read, so the series keep their look.
    ''' </summary>
    Private Sub cboWellAppear_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboWellAppear.SelectedIndexChanged
        If NoWells > 0 Then
            If cboWellAppear.SelectedIndex > -1 Then


                clrWellAppear.DefaultColor = chartMain.Series(WellName(cboWellAppear.SelectedIndex + 1)).MarkerColor
                clrWellAppear.Color = chartMain.Series(WellName(cboWellAppear.SelectedIndex + 1)).MarkerColor
                ' The style combo starts at MarkerStyle value 1, the first style after None, so
                ' combo index = MarkerStyle - 1. For example, Circle (2) shows as index 1.
                cboWellStyle.SelectedIndex = chartMain.Series(WellName(cboWellAppear.SelectedIndex + 1)).MarkerStyle - 1
                udWellAppear.Value = chartMain.Series(WellName(cboWellAppear.SelectedIndex + 1)).MarkerSize
            End If
        End If

    End Sub

    ''' <summary>
    ''' Layer appearance is read from well 1's series for the chosen layer, because the layer style
    ''' and width handlers apply one setting per layer to every well.
    ''' </summary>
    Private Sub cboLayerAppear_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboLayerAppear.SelectedIndexChanged
        If NoLayers > 0 Then
            If cboLayerAppear.SelectedIndex > -1 Then


                clrLayerAppear.DefaultColor = chartMain.Series(LayerSeriesName(1, cboLayerAppear.SelectedIndex + 1)).Color
                clrLayerAppear.Color = chartMain.Series(LayerSeriesName(1, cboLayerAppear.SelectedIndex + 1)).Color
                ' Unlike the marker combos, this combo index equals the ChartDashStyle value
                ' directly, so index 0 is NotSet.
                cboLayerStyle.SelectedIndex = chartMain.Series(LayerSeriesName(1, cboLayerAppear.SelectedIndex + 1)).BorderDashStyle
                udLayerAppear.Value = chartMain.Series(LayerSeriesName(1, cboLayerAppear.SelectedIndex + 1)).BorderWidth
            End If
        End If
    End Sub


    ''' <summary>
    ''' Loads the chosen fluid gradient line's color, dash style and width from its chartMain
    ''' series; combo index n maps to PVTSeriesName(n + 1).
    ''' </summary>
    Private Sub cboGradientAppear_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboGradientAppear.SelectedIndexChanged
        If NoPVTFluids > 0 Then
            If cboGradientAppear.SelectedIndex > -1 Then


                clrGradientAppear.DefaultColor = chartMain.Series(PVTSeriesName(cboGradientAppear.SelectedIndex + 1)).Color
                clrGradientAppear.Color = chartMain.Series(PVTSeriesName(cboGradientAppear.SelectedIndex + 1)).Color
                cboGradientStyle.SelectedIndex = chartMain.Series(PVTSeriesName(cboGradientAppear.SelectedIndex + 1)).BorderDashStyle
                udGradientAppear.Value = chartMain.Series(PVTSeriesName(cboGradientAppear.SelectedIndex + 1)).BorderWidth
            End If
        End If
    End Sub
    ''' <summary>
    ''' Works like the gradient editor, but for log curve series named in LogSeriesName.
    ''' </summary>
    Private Sub cboLogAppear_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboLogAppear.SelectedIndexChanged
        If NoLogs > 0 Then
            If cboLogAppear.SelectedIndex > -1 Then


                clrLogAppear.DefaultColor = chartMain.Series(LogSeriesName(cboLogAppear.SelectedIndex + 1)).Color
                clrLogAppear.Color = chartMain.Series(LogSeriesName(cboLogAppear.SelectedIndex + 1)).Color
                cboLogStyle.SelectedIndex = chartMain.Series(LogSeriesName(cboLogAppear.SelectedIndex + 1)).BorderDashStyle
                udLogAppear.Value = chartMain.Series(LogSeriesName(cboLogAppear.SelectedIndex + 1)).BorderWidth
            End If
        End If

    End Sub
    ''' <summary>
    ''' Loads the chosen intersect's marker color, style and size; as with wells, the style combo
    ''' index is MarkerStyle - 1.
    ''' </summary>
    Private Sub cboIntersectAppear_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboIntersectAppear.SelectedIndexChanged
        If NoIntersects > 0 Then

            If cboIntersectAppear.SelectedIndex > -1 Then


                clrIntersectAppear.DefaultColor = chartMain.Series(IntersectName(cboIntersectAppear.SelectedIndex + 1)).MarkerColor
                clrIntersectAppear.Color = chartMain.Series(IntersectName(cboIntersectAppear.SelectedIndex + 1)).MarkerColor
                cboIntersectStyle.SelectedIndex = chartMain.Series(IntersectName(cboIntersectAppear.SelectedIndex + 1)).MarkerStyle - 1
                udIntersectAppear.Value = chartMain.Series(IntersectName(cboIntersectAppear.SelectedIndex + 1)).MarkerSize
            End If

        End If

    End Sub


    ''' <summary>
    ''' Reads every well's current marker style from chartMain and replaces only the selected well's
    ''' entry with the combo choice. It then writes the whole set to both charts, so chartExcess
    ''' ends up matching chartMain for every well. Combo item n must correspond to WellName(n + 1).
    ''' </summary>
    Private Sub cboWellStyle_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboWellStyle.SelectedIndexChanged
        Dim i As Integer
        If cboWellAppear.Items.Count > 0 Then
            For i = 1 To cboWellAppear.Items.Count
                WellSeriesMarkerStyle(i) = chartMain.Series(WellName(i)).MarkerStyle
            Next i
            ' Adds 1 to reverse the offset used when the combo was filled from MarkerStyle.
            WellSeriesMarkerStyle(cboWellAppear.SelectedIndex + 1) = cboWellStyle.SelectedIndex + 1

            For i = 1 To cboWellAppear.Items.Count
                chartMain.Series(WellName(i)).MarkerStyle = WellSeriesMarkerStyle(i)
                chartExcess.Series(WellName(i)).MarkerStyle = WellSeriesMarkerStyle(i)
            Next i

        End If
    End Sub


    ''' <summary>
    ''' Follows the same read, replace and write steps as the well style handler, but per layer.
    ''' Styles are read from well 1, then the chosen layer's style is applied to that layer's series
    ''' for every well on both charts.
    ''' </summary>
    Private Sub cboLayerStyle_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboLayerStyle.SelectedIndexChanged
        Dim i As Integer
        Dim j As Integer
        If cboLayerAppear.Items.Count > 0 Then
            For j = 1 To cboLayerAppear.Items.Count
                LayerSeriesLineStyle(j) = chartMain.Series(LayerSeriesName(1, j)).BorderDashStyle
            Next j
            LayerSeriesLineStyle(cboLayerAppear.SelectedIndex + 1) = cboLayerStyle.SelectedIndex

            ' Every well has its own series for each layer, so the outer loop covers all NoWells
            ' wells to keep one look per layer.
            For j = 1 To NoWells
                For i = 1 To cboLayerAppear.Items.Count
                    chartMain.Series(LayerSeriesName(j, i)).BorderDashStyle = LayerSeriesLineStyle(i)
                    chartExcess.Series(LayerSeriesName(j, i)).BorderDashStyle = LayerSeriesLineStyle(i)
                Next i
            Next j

        End If
    End Sub
    ''' <summary>
    ''' Applies the same read, replace and write steps to the dash styles of all fluid gradient
    ''' lines on chartMain and chartExcess; only the selected fluid's style changes.
    ''' </summary>
    Private Sub cboGradientStyle_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboGradientStyle.SelectedIndexChanged

        Dim i As Integer
        If cboGradientAppear.Items.Count > 0 Then
            For i = 1 To cboGradientAppear.Items.Count
                PVTSeriesLineStyle(i) = chartMain.Series(PVTSeriesName(i)).BorderDashStyle
            Next i
            PVTSeriesLineStyle(cboGradientAppear.SelectedIndex + 1) = cboGradientStyle.SelectedIndex

            For i = 1 To cboGradientAppear.Items.Count
                chartMain.Series(PVTSeriesName(i)).BorderDashStyle = PVTSeriesLineStyle(i)
                chartExcess.Series(PVTSeriesName(i)).BorderDashStyle = PVTSeriesLineStyle(i)
            Next i
        End If

    End Sub
    Private Sub cboLogStyle_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboLogStyle.SelectedIndexChanged
        Dim i As Integer
        ' For an Integer, Count <> Nothing compares with 0, so this is the same empty check as
        ' Count > 0 in the other handlers.
        If cboLogAppear.Items.Count <> Nothing Then

            For i = 1 To cboLogAppear.Items.Count
                LogSeriesLineStyle(i) = chartMain.Series(LogSeriesName(i)).BorderDashStyle
            Next i
            LogSeriesLineStyle(cboLogAppear.SelectedIndex + 1) = cboLogStyle.SelectedIndex

            For i = 1 To cboLogAppear.Items.Count
                chartMain.Series(LogSeriesName(i)).BorderDashStyle = LogSeriesLineStyle(i)
                chartExcess.Series(LogSeriesName(i)).BorderDashStyle = LogSeriesLineStyle(i)
            Next i

        End If
    End Sub
    ''' <summary>
    ''' Reads the intersect marker styles from chartMain, replaces the selected one with the combo
    ''' index plus 1, and applies them all to both charts.
    ''' </summary>
    Private Sub cboIntersectStyle_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboIntersectStyle.SelectedIndexChanged
        Dim i As Integer
        If cboIntersectAppear.Items.Count > 0 Then
            For i = 1 To cboIntersectAppear.Items.Count

                IntersectSeriesMarkerStyle(i) = chartMain.Series(IntersectName(i)).MarkerStyle
            Next i
            IntersectSeriesMarkerStyle(cboIntersectAppear.SelectedIndex + 1) = cboIntersectStyle.SelectedIndex + 1

            For i = 1 To cboIntersectAppear.Items.Count
                chartMain.Series(IntersectName(i)).MarkerStyle = IntersectSeriesMarkerStyle(i)
                chartExcess.Series(IntersectName(i)).MarkerStyle = IntersectSeriesMarkerStyle(i)
            Next i
        End If

    End Sub

    ''' <summary>
    ''' Reads all current well marker sizes from chartMain, gives the selected well the up-down
    ''' value, and sends the full set to both charts.
    ''' </summary>
    Private Sub udWellAppear_ValueChanged(sender As System.Object, e As System.EventArgs) Handles udWellAppear.ValueChanged
        Dim i As Integer
        If cboWellAppear.Items.Count > 0 Then

            For i = 1 To cboWellAppear.Items.Count
                WellSeriesMarkerSize(i) = chartMain.Series(WellName(i)).MarkerSize
            Next i
            WellSeriesMarkerSize(cboWellAppear.SelectedIndex + 1) = udWellAppear.Value

            For i = 1 To cboWellAppear.Items.Count
                chartMain.Series(WellName(i)).MarkerSize = WellSeriesMarkerSize(i)
                chartExcess.Series(WellName(i)).MarkerSize = WellSeriesMarkerSize(i)
            Next i

        End If
    End Sub

    ''' <summary>
    ''' Reads line widths per layer from well 1's series and applies them to every well's series for
    ''' each layer on both charts.
    ''' </summary>
    Private Sub udLayerAppear_ValueChanged(sender As System.Object, e As System.EventArgs) Handles udLayerAppear.ValueChanged
        Dim j As Integer
        Dim i As Integer
        If cboLayerAppear.Items.Count > 0 Then

            For j = 1 To cboLayerAppear.Items.Count
                LayerSeriesLineSize(j) = chartMain.Series(LayerSeriesName(1, j)).BorderWidth
            Next j
            LayerSeriesLineSize(cboLayerAppear.SelectedIndex + 1) = udLayerAppear.Value

            For j = 1 To NoWells
                For i = 1 To cboLayerAppear.Items.Count
                    chartMain.Series(LayerSeriesName(j, i)).BorderWidth = LayerSeriesLineSize(i)
                    chartExcess.Series(LayerSeriesName(j, i)).BorderWidth = LayerSeriesLineSize(i)
                Next i
            Next j
        End If
    End Sub
    ''' <summary>
    ''' Sets line widths for fluid gradient series; only the selected fluid's width changes, and the
    ''' others are rewritten with their current values.
    ''' </summary>
    Private Sub udGradientAppear_ValueChanged(sender As System.Object, e As System.EventArgs) Handles udGradientAppear.ValueChanged
        Dim i As Integer
        If cboGradientAppear.Items.Count > 0 Then

            For i = 1 To cboGradientAppear.Items.Count
                PVTSeriesLineSize(i) = chartMain.Series(PVTSeriesName(i)).BorderWidth
            Next i
            PVTSeriesLineSize(cboGradientAppear.SelectedIndex + 1) = udGradientAppear.Value

            For i = 1 To cboGradientAppear.Items.Count
                chartMain.Series(PVTSeriesName(i)).BorderWidth = PVTSeriesLineSize(i)
                chartExcess.Series(PVTSeriesName(i)).BorderWidth = PVTSeriesLineSize(i)
            Next i

        End If
    End Sub
    ''' <summary>
    ''' Sets line widths for log series, using the same zero-count check as the log style handler.
    ''' </summary>
    Private Sub udLogAppear_ValueChanged(sender As System.Object, e As System.EventArgs) Handles udLogAppear.ValueChanged
        Dim i As Integer
        If cboLogAppear.Items.Count <> Nothing Then

            For i = 1 To cboLogAppear.Items.Count
                LogSeriesLineSize(i) = chartMain.Series(LogSeriesName(i)).BorderWidth
            Next i
            LogSeriesLineSize(cboLogAppear.SelectedIndex + 1) = udLogAppear.Value

            For i = 1 To cboLogAppear.Items.Count
                chartMain.Series(LogSeriesName(i)).BorderWidth = LogSeriesLineSize(i)
                chartExcess.Series(LogSeriesName(i)).BorderWidth = LogSeriesLineSize(i)
            Next i

        End If
    End Sub
    ''' <summary>
    ''' Sets marker sizes for intersect series in the same way, applying them to both charts.
    ''' </summary>
    Private Sub udIntersectAppear_ValueChanged(sender As System.Object, e As System.EventArgs) Handles udIntersectAppear.ValueChanged
        Dim i As Integer
        If cboIntersectAppear.Items.Count > 0 Then


            For i = 1 To cboIntersectAppear.Items.Count
                IntersectSeriesMarkerSize(i) = chartMain.Series(IntersectName(i)).MarkerSize
            Next i
            IntersectSeriesMarkerSize(cboIntersectAppear.SelectedIndex + 1) = udIntersectAppear.Value

            For i = 1 To cboIntersectAppear.Items.Count
                chartMain.Series(IntersectName(i)).MarkerSize = IntersectSeriesMarkerSize(i)
                chartExcess.Series(IntersectName(i)).MarkerSize = IntersectSeriesMarkerSize(i)
            Next i

        End If
    End Sub



End Class
