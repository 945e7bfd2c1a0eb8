' Adds fitted fluid-gradient lines from user-selected pressure/depth points, ends point selection,
' resets zoom on three charts, toggles a stretch mode, and reports the pressure difference between
' two stored gradients at a depth. The handlers share form-level state: the Select* arrays and
' SelectNumberPoints hold the current picks, and the parallel PVT arrays hold every gradient,
' indexed 1 to NoPVTFluids. Fitting and pressure arithmetic run in feet and psi, so metre or bar
' values are converted in before the arithmetic and converted back out for display. Points must be
' gathered into the Select* arrays before mbtnEndSelectionFit is used, and both end-selection
' handlers then clear that state so a fresh selection can begin.
Imports System.Data.OleDb
Imports DevComponents.DotNetBar
Imports C1.Win.C1Ribbon
Imports System.ComponentModel

Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

#Region "Controls"

#End Region

    ''' <summary>
    ''' Turns the selected points into a new stored gradient and its chart series, then resets the
    ''' selection. The selection reset at the bottom also runs when fewer than two points were
    ''' picked, so the button doubles as a cancel in that case.
    ''' </summary>
    Private Sub mbtnEndSelectionFit_Click( _
      ByVal sender As System.Object, _
      ByVal e As System.EventArgs _
      ) Handles mbtnEndSelectionFit.Click

        Dim XVariable As Int32 = 1
        Dim YVariable As Int32 = 0

        ' A straight-line fit needs at least two points, so with one or none only the reset below
        ' runs.
        If SelectNumberPoints > 1 Then

            Dim MidPointDepth As Double = 0
            Dim MinPointDepth As Double
            Dim MaxPointDepth As Double
            Dim SelectDescription As String
            Dim frmRegressfrm As frmRegressFluidType
            Dim selectedIndex As Int32
            Dim R As Random
            Dim H1 As Double

            Dim sum As Double = 0

            ' Depths are converted to feet in place, inside the selection arrays themselves, so
            ' FIT and the min/mean/max below all work in feet.
            If DepthUnits = 1 Then
                For XVariable = 1 To SelectNumberPoints
                    SelectDepth(XVariable) = SelectDepth(XVariable) * metretofeet
                Next
            End If

            If PressureUnits = 1 Then
                For XVariable = 1 To SelectNumberPoints
                    SelectPressure(XVariable) = SelectPressure(XVariable) * bartopsi
                Next
            End If

            ' All three are seeded from the first point and then widened over every point, so the
            ' order of the picks does not matter.
            MinPointDepth = SelectDepth(1)
            MidPointDepth = SelectDepth(1)
            MaxPointDepth = SelectDepth(SelectNumberPoints)

            For XVariable = 1 To SelectNumberPoints
                If SelectDepth(XVariable) < MinPointDepth Then
                    MinPointDepth = SelectDepth(XVariable)
                End If
                If SelectDepth(XVariable) > MaxPointDepth Then
                    MaxPointDepth = SelectDepth(XVariable)
                End If
                sum = sum + SelectDepth(XVariable)
            Next

            ' The middle depth is the mean of the picks, not the halfway point; depths 1000, 1100
            ' and 1300 give min 1000, mean 1133.33 and max 1300.
            MidPointDepth = sum / SelectNumberPoints

            ' The default text is the selected series name plus a space. InputBox returns an empty
            ' string on Cancel, which leaves the handler straight away with nothing added.
            SelectDescription = InputBox("Please input PVT Gradient Description", "Add PVT Gradient Description", SelectedSeries & " ")

            If SelectDescription = "" Then
                Exit Sub
            End If

            ' Replace removes every comma in one pass, so the loop ends after at most one
            ' iteration and the stored name is free of commas.
            Do While InStr(SelectDescription, ",") <> 0
                SelectDescription = Replace(SelectDescription, ",", " ")
            Loop

            ' The gradient count grows before anything is stored, so the new gradient takes the
            ' next 1-based slot in every PVT array.
            NoPVTFluids = NoPVTFluids + 1
            PVTName(NoPVTFluids) = SelectDescription
            ' Prefixing a number, starting at the gradient number and raised until no series uses
            ' the name, keeps chart series names unique even when two gradients share a description.
            Dim SeriesNo As Integer = NoPVTFluids
            Do While chartMain.Series.IndexOf(SeriesNo & PVTName(NoPVTFluids)) <> -1 Or chartExcess.Series.IndexOf(SeriesNo & PVTName(NoPVTFluids)) <> -1
                SeriesNo = SeriesNo + 1
            Loop
            PVTSeriesName(NoPVTFluids) = SeriesNo & PVTName(NoPVTFluids)

            ' The code below reads AConst and BGrad as depth = AConst + BGrad × pressure, in feet
            ' and psi, with BGrad in feet per psi.
            Call FIT(SelectPressure, SelectDepth, SelectNumberPoints, SelectSigValue, 0, AConst, BGrad, ABDEVD)

            DepthPVT(NoPVTFluids, 1) = MinPointDepth
            DepthPVT(NoPVTFluids, 2) = MidPointDepth
            DepthPVT(NoPVTFluids, 3) = MaxPointDepth
            CConstant(NoPVTFluids) = AConst
            ' The slope is inverted to give psi per foot; for example, BGrad = 2.5 ft/psi gives
            ' 0.4 psi/ft.
            WellPVTGradient(NoPVTFluids) = 1 / BGrad
            ' Dividing by 1/gradient is the same as multiplying by it, so pressure = (depth − A) ×
            ' gradient. With A = 1000 ft and 0.4 psi/ft, a depth of 5000 ft gives 1600 psi.
            PressurePVT(NoPVTFluids, 1) = (DepthPVT(NoPVTFluids, 1) - CConstant(NoPVTFluids)) _
                                         / (1 / WellPVTGradient(NoPVTFluids))
            PressurePVT(NoPVTFluids, 2) = (DepthPVT(NoPVTFluids, 2) - CConstant(NoPVTFluids)) _
                                         / (1 / WellPVTGradient(NoPVTFluids))
            PressurePVT(NoPVTFluids, 3) = (DepthPVT(NoPVTFluids, 3) - CConstant(NoPVTFluids)) _
                                         / (1 / WellPVTGradient(NoPVTFluids))
            SharedPVTGradient = WellPVTGradient(NoPVTFluids)

            ' The depths are converted back to metres only after the pressures have been computed
            ' from the feet values, so the stored depths and pressures follow the user's display
            ' units.
            If DepthUnits = 1 Then
                DepthPVT(NoPVTFluids, 1) = MinPointDepth * feettometre
                DepthPVT(NoPVTFluids, 2) = MidPointDepth * feettometre
                DepthPVT(NoPVTFluids, 3) = MaxPointDepth * feettometre
            End If

            ' Only the three plotted pressures are converted to bar. WellPVTGradient and CConstant
            ' stay in psi and feet, and mbtnCalcDP relies on that.
            If PressureUnits = 1 Then
                PressurePVT(NoPVTFluids, 1) = PressurePVT(NoPVTFluids, 1) * psitobar
                PressurePVT(NoPVTFluids, 2) = PressurePVT(NoPVTFluids, 2) * psitobar
                PressurePVT(NoPVTFluids, 3) = PressurePVT(NoPVTFluids, 3) * psitobar
            End If

            ' SharedPVTType is read back after the dialog closes. Any value other than Gas, Oil or
            ' Water still becomes PVTType, but no fluid-specific gradient array is written.
            frmRegressfrm = New frmRegressFluidType
            frmRegressfrm.ShowDialog(Me)
            frmRegressfrm.Dispose()
            PVTType(NoPVTFluids) = SharedPVTType
            If SharedPVTType = "Gas" Then
                GasGradient(NoPVTFluids) = WellPVTGradient(NoPVTFluids)
            ElseIf SharedPVTType = "Oil" Then
                OilGradient(NoPVTFluids) = WellPVTGradient(NoPVTFluids)
            ElseIf SharedPVTType = "Water" Then
                WaterGradient(NoPVTFluids) = WellPVTGradient(NoPVTFluids)
            End If

            ' Both name lists and, further down, chkListPVTDisplay and cboGradientAppear gain the
            ' name in the same order. This keeps their indices aligned with each other, which the
            ' shared selectedIndex below relies on.
            lstPVTName.Items.Add(PVTName(NoPVTFluids))
            lstPVTName2.Items.Add(PVTName(NoPVTFluids))

            lstPVTName.SelectedItem = PVTName(NoPVTFluids)

            ' Links the gradient to the well whose name matches the selected series. If several
            ' wells match, the last one wins; if none match, PVTWell keeps its earlier value.
            For XVariable = 1 To NoWells
                If WellName(XVariable) = SelectedSeries Then
                    PVTWell(NoPVTFluids) = XVariable
                End If
            Next

            ' The new gradient was added last, so it sits at the final index.
            selectedIndex = lstPVTName.Items.Count - 1
            lstPVTName.SelectedIndex = selectedIndex

            ' Val turns a non-numeric setting into 0, which then becomes the border width of both
            ' new series.
            PVTLineThickness = Val(My.Settings.PVTLineThickness)
            R = New Random()
            H1 = R.NextDouble()

            With chartMain
                .Series.Add(PVTSeriesName(NoPVTFluids))
                .Series(PVTSeriesName(NoPVTFluids)).ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series(PVTSeriesName(NoPVTFluids)).Font = New System.Drawing.Font(PVTFont, PVTFontSize)
                .Series(PVTSeriesName(NoPVTFluids)).Legend = "Second"
                .Series(PVTSeriesName(NoPVTFluids)).IsVisibleInLegend = False
                ' NextDouble lies in [0, 1), so after CType rounding the KnownColor index falls
                ' between 28 and 167, which gives each new line a random colour.
                .Series(PVTSeriesName(NoPVTFluids)).Color = System.Drawing.Color.FromKnownColor(CType(28 + (H1 * 139), System.Int32))
                .Series(PVTSeriesName(NoPVTFluids)).BorderColor = .Series(PVTSeriesName(NoPVTFluids)).Color
                .Series(PVTSeriesName(NoPVTFluids)).BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid
                .Series(PVTSeriesName(NoPVTFluids)).BorderWidth = CType(PVTLineThickness, System.Int32)
                ' The main series' colour, dash style and width are saved so the second chart's
                ' copy below, and later code, can reuse the same look.
                PVTSeriesLineColor(NoPVTFluids) = .Series(PVTSeriesName(NoPVTFluids)).Color
                PVTSeriesLineStyle(NoPVTFluids) = .Series(PVTSeriesName(NoPVTFluids)).BorderDashStyle
                PVTSeriesLineSize(NoPVTFluids) = .Series(PVTSeriesName(NoPVTFluids)).BorderWidth
            End With

            ' The chartExcess copy uses the same unique series name and the saved style, but it is
            ' added disabled, so it does not draw until something enables it.
            With chartExcess
                .Series.Add(PVTSeriesName(NoPVTFluids))
                .Series(PVTSeriesName(NoPVTFluids)).ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series(PVTSeriesName(NoPVTFluids)).Font = New System.Drawing.Font(PVTFont, PVTFontSize)
                .Series(PVTSeriesName(NoPVTFluids)).BorderWidth = CType(PVTLineThickness, System.Int32)
                .Series(PVTSeriesName(NoPVTFluids)).IsVisibleInLegend = False
                .Series(PVTSeriesName(NoPVTFluids)).LegendText = PVTName(NoPVTFluids)
                .Series(PVTSeriesName(NoPVTFluids)).Enabled = False
                .Series(PVTSeriesName(NoPVTFluids)).Color = PVTSeriesLineColor(NoPVTFluids)
                .Series(PVTSeriesName(NoPVTFluids)).BorderColor = PVTSeriesLineColor(NoPVTFluids)
                .Series(PVTSeriesName(NoPVTFluids)).BorderDashStyle = PVTSeriesLineStyle(NoPVTFluids)
                .Series(PVTSeriesName(NoPVTFluids)).BorderWidth = PVTSeriesLineSize(NoPVTFluids)
                ' A one-pixel companion series is added under the same name with a "Ghost" prefix.
                ' It has no points here.
                .Series.Add("Ghost" & PVTSeriesName(NoPVTFluids))
                .Series("Ghost" & PVTSeriesName(NoPVTFluids)).ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Ghost" & PVTSeriesName(NoPVTFluids)).IsVisibleInLegend = False
                .Series("Ghost" & PVTSeriesName(NoPVTFluids)).Color = Color.FromArgb(27)
                .Series("Ghost" & PVTSeriesName(NoPVTFluids)).BorderColor = Color.FromArgb(27)
                .Series("Ghost" & PVTSeriesName(NoPVTFluids)).BorderWidth = 1
            End With

            chkListPVTDisplay.Items.Add(PVTName(NoPVTFluids), CheckState.Checked)
            cboGradientAppear.Items.Add(PVTName(NoPVTFluids))
            ' This works because the gradient was appended to chkListPVTDisplay in the same
            ' position as in lstPVTName.
            chkListPVTDisplay.SelectedIndex = selectedIndex

            grpPVTInput.Visible = True

            ' The line is drawn through exactly three points, at the minimum, mean and maximum
            ' depths, with pressure on X and depth on Y.
            chartMain.Series(PVTSeriesName(NoPVTFluids)).Points.Clear()
            chartMain.Series(PVTSeriesName(NoPVTFluids)).ChartType = _
                        DataVisualization.Charting.SeriesChartType.Line
            For XVariable = 1 To 3
                chartMain.Series(PVTSeriesName(NoPVTFluids)).Points.AddXY( _
                    PressurePVT(NoPVTFluids, XVariable), DepthPVT(NoPVTFluids, XVariable))
            Next
            ' Points is zero-based, so index 1 is the mean-depth point, and the name and gradient
            ' label sit mid-line. The gradient is always shown in psi/ft, whatever the display
            ' units.
            chartMain.Series(PVTSeriesName(NoPVTFluids)).Points(1).Label = _
                        PVTName(NoPVTFluids) & vbCrLf & "Gradient = " & _
                        Format(WellPVTGradient(NoPVTFluids), "0.0000") & " psi/ft"
            chartMain.Series(PVTSeriesName(NoPVTFluids))("LabelStyle") = "Right"
            chartMain.Series(PVTSeriesName(NoPVTFluids)).SmartLabelStyle.Enabled = True
            chartMain.Series(PVTSeriesName(NoPVTFluids)).Points(1).LabelForeColor = ChartLabelColor

        End If

        ' Selection is cleared whether or not a gradient was added, including when fewer than two
        ' points were picked.
        SelectPoints = False
        SelectNumberPoints = 0
        SelectDepth = Nothing
        SelectPressure = Nothing
        ' ReDim gives fresh, zeroed arrays with indices 0 to 300. This also discards the in-place
        ' unit conversion done above.
        ReDim SelectDepth(300)
        ReDim SelectPressure(300)
        mbtnSelectPoints.Checked = False

        ' Zoom-by-drag selection is turned back on for both axes of the main chart.
        chartMain.ChartAreas("Default").CursorX.IsUserSelectionEnabled = True
        chartMain.ChartAreas("Default").CursorX.IsUserSelectionEnabled = True
        chartMain.ChartAreas("Default").CursorY.IsUserSelectionEnabled = True
        chartMain.ChartAreas("Default").CursorY.IsUserSelectionEnabled = True

        DocumentModifiedLabel.Text = ""

        ' Every point of every well series gets back the well's stored marker colour.
        For XVariable = 1 To NoWells
            For YVariable = 0 To chartMain.Series(WellName(XVariable)).Points.Count - 1
                chartMain.Series(WellName(XVariable)).Points(YVariable).MarkerColor = WellSeriesMarkerColor(XVariable)
            Next
        Next

        ' The 300 × 300 Selected flags are cleared using 1-based indices in both dimensions,
        ' matching the size of the selection arrays.
        For XVariable = 1 To 300
            For YVariable = 1 To 300
                Selected(XVariable, YVariable) = False
            Next
        Next

    End Sub

    ''' <summary>
    ''' Ends point selection without fitting. It runs the same reset as mbtnEndSelectionFit and also
    ''' calls Series_AddXY for the well whose name matches SelectedSeries.
    ''' </summary>
    Private Sub mbtnEndSelection_Click( _
      ByVal sender As System.Object, _
      ByVal e As System.EventArgs _
      ) Handles mbtnEndSelection.Click

        Dim XVariable As Int32 = 1
        Dim YVariable As Int32 = 0

        SelectPoints = False
        SelectNumberPoints = 0
        SelectDepth = Nothing
        SelectPressure = Nothing
        ReDim SelectDepth(300)
        ReDim SelectPressure(300)
        mbtnSelectPoints.Checked = False

        chartMain.ChartAreas("Default").CursorX.IsUserSelectionEnabled = True
        chartMain.ChartAreas("Default").CursorX.IsUserSelectionEnabled = True
        chartMain.ChartAreas("Default").CursorY.IsUserSelectionEnabled = True
        chartMain.ChartAreas("Default").CursorY.IsUserSelectionEnabled = True

        DocumentModifiedLabel.Text = ""

        For XVariable = 1 To NoWells
            For YVariable = 0 To chartMain.Series(WellName(XVariable)).Points.Count - 1
                chartMain.Series(WellName(XVariable)).Points(YVariable).MarkerColor = WellSeriesMarkerColor(XVariable)
            Next
            ' This call runs after that well's marker colours have been restored, inside the same
            ' loop over wells.
            If WellName(XVariable) = SelectedSeries Then Call Series_AddXY(XVariable)
        Next

        For XVariable = 1 To 300
            For YVariable = 1 To 300
                Selected(XVariable, YVariable) = False
            Next
        Next

    End Sub

    ''' <summary>
    ''' Returns the main chart to automatic scaling and clears any zoom on its two chart areas.
    ''' </summary>
    Private Sub mbtnUnzoom_Click( _
      ByVal sender As System.Object, _
      ByVal e As System.EventArgs _
      ) Handles mbtnUnzoom.Click

        With chartMain

            .ChartAreas("Default").CursorX.IsUserSelectionEnabled = True
            .ChartAreas("Default").CursorX.IsUserSelectionEnabled = True
            .ChartAreas("Default").CursorY.IsUserSelectionEnabled = True
            .ChartAreas("Default").CursorY.IsUserSelectionEnabled = True

            ' NaN limits and a zero interval hand each axis back to the chart's automatic range
            ' and tick spacing.
            .ChartAreas("Default").AxisX.Minimum = Double.NaN
            .ChartAreas("Default").AxisX.Maximum = Double.NaN
            .ChartAreas("Default").AxisX.Interval = 0
            .ChartAreas("Default").AxisY.Minimum = Double.NaN
            .ChartAreas("Default").AxisY.Maximum = Double.NaN
            .ChartAreas("Default").AxisY.Interval = 0

            ' A ZoomReset argument of 0 clears the whole zoom history rather than stepping back
            ' one level.
            .ChartAreas("Default").AxisX.ScaleView.ZoomReset(0)
            .ChartAreas("Default").AxisY.ScaleView.ZoomReset(0)
            .ChartAreas("Default").AxisX.IntervalAutoMode = DataVisualization.Charting.IntervalAutoMode.FixedCount
            .ChartAreas("Default").AxisY.IntervalAutoMode = DataVisualization.Charting.IntervalAutoMode.FixedCount
            ' The second area, ChartArea1, has only its Y axis reset, because its X axis is not
            ' touched here.
            .ChartAreas("ChartArea1").AxisY.Minimum = Double.NaN
            .ChartAreas("ChartArea1").AxisY.Maximum = Double.NaN
            .ChartAreas("ChartArea1").AxisY.Interval = 0
            .ChartAreas("ChartArea1").AxisY.ScaleView.ZoomReset(0)
            .ChartAreas("ChartArea1").AxisY.IntervalAutoMode = DataVisualization.Charting.IntervalAutoMode.FixedCount

            ' ResetAutoValues makes the chart recompute the automatic limits that were just set to
            ' NaN, and Refresh repaints straight away.
            .Invalidate()
            .ResetAutoValues()
            .Refresh()

        End With

    End Sub

    ''' <summary>
    ''' Runs the same unzoom sequence as mbtnUnzoom, applied to chartExcess and its Default and
    ''' ChartArea1 areas.
    ''' </summary>
    Private Sub mbtn2Unzoom_Click( _
      ByVal sender As System.Object, _
      ByVal e As System.EventArgs _
      ) Handles mbtn2Unzoom.Click

        With chartExcess

            .ChartAreas("Default").CursorX.IsUserSelectionEnabled = True
            .ChartAreas("Default").CursorX.IsUserSelectionEnabled = True
            .ChartAreas("Default").CursorY.IsUserSelectionEnabled = True
            .ChartAreas("Default").CursorY.IsUserSelectionEnabled = True

            .ChartAreas("Default").AxisX.Minimum = Double.NaN
            .ChartAreas("Default").AxisX.Maximum = Double.NaN
            .ChartAreas("Default").AxisX.Interval = 0
            .ChartAreas("Default").AxisY.Minimum = Double.NaN
            .ChartAreas("Default").AxisY.Maximum = Double.NaN
            .ChartAreas("Default").AxisY.Interval = 0

            .ChartAreas("Default").AxisX.ScaleView.ZoomReset(0)
            .ChartAreas("Default").AxisY.ScaleView.ZoomReset(0)
            .ChartAreas("Default").AxisX.IntervalAutoMode = DataVisualization.Charting.IntervalAutoMode.FixedCount
            .ChartAreas("Default").AxisY.IntervalAutoMode = DataVisualization.Charting.IntervalAutoMode.FixedCount
            .ChartAreas("ChartArea1").AxisY.Minimum = Double.NaN
            .ChartAreas("ChartArea1").AxisY.Maximum = Double.NaN
            .ChartAreas("ChartArea1").AxisY.Interval = 0
            .ChartAreas("ChartArea1").AxisY.ScaleView.ZoomReset(0)
            .ChartAreas("ChartArea1").AxisY.IntervalAutoMode = DataVisualization.Charting.IntervalAutoMode.FixedCount

            .Invalidate()
            .ResetAutoValues()
            .Refresh()

        End With

    End Sub

    ''' <summary>
    ''' Runs the same unzoom as the other two buttons, but on chartMobility and only its Default
    ''' area.
    ''' </summary>
    Private Sub mbtn3Unzoom_Click( _
      ByVal sender As System.Object, _
      ByVal e As System.EventArgs _
      ) Handles mbtn3Unzoom.Click

        With chartMobility

            .ChartAreas("Default").CursorX.IsUserSelectionEnabled = True
            .ChartAreas("Default").CursorX.IsUserSelectionEnabled = True
            .ChartAreas("Default").CursorY.IsUserSelectionEnabled = True
            .ChartAreas("Default").CursorY.IsUserSelectionEnabled = True

            .ChartAreas("Default").AxisX.Minimum = Double.NaN
            .ChartAreas("Default").AxisX.Maximum = Double.NaN
            .ChartAreas("Default").AxisX.Interval = 0
            .ChartAreas("Default").AxisY.Minimum = Double.NaN
            .ChartAreas("Default").AxisY.Maximum = Double.NaN
            .ChartAreas("Default").AxisY.Interval = 0

            .ChartAreas("Default").AxisX.ScaleView.ZoomReset(0)
            .ChartAreas("Default").AxisY.ScaleView.ZoomReset(0)
            .ChartAreas("Default").AxisX.IntervalAutoMode = DataVisualization.Charting.IntervalAutoMode.FixedCount
            .ChartAreas("Default").AxisY.IntervalAutoMode = DataVisualization.Charting.IntervalAutoMode.FixedCount

            .Invalidate()
            .ResetAutoValues()
            .Refresh()

        End With

    End Sub

    ''' <summary>
    ''' Toggles stretch mode on the main chart, with the button's checked state as the only record
    ''' of the mode besides SelectStretch.
    ''' </summary>
    Private Sub mbtnStretchPVT_Click( _
  ByVal sender As System.Object, _
  ByVal e As System.EventArgs _
  ) Handles mbtnStretchPVT.Click

        ' Entering stretch mode clears SelectStyle and turns off drag selection, so mouse drags on
        ' the main chart are no longer taken as zoom selections. Leaving stretch mode does not
        ' restore SelectStyle.
        If mbtnStretchPVT.Checked = False Then

            SelectStyle = False
            SelectStretch = True
            mbtnStretchPVT.Checked = True

            chartMain.ChartAreas("Default").CursorX.IsUserSelectionEnabled = False
            chartMain.ChartAreas("Default").CursorX.IsUserSelectionEnabled = False
            chartMain.ChartAreas("Default").CursorY.IsUserSelectionEnabled = False
            chartMain.ChartAreas("Default").CursorY.IsUserSelectionEnabled = False

        Else

            ' Leaving stretch mode turns drag selection back on for both axes.
            If mbtnStretchPVT.Checked = True Then

                SelectStretch = False
                mbtnStretchPVT.Checked = False

                chartMain.ChartAreas("Default").CursorX.IsUserSelectionEnabled = True
                chartMain.ChartAreas("Default").CursorX.IsUserSelectionEnabled = True
                chartMain.ChartAreas("Default").CursorY.IsUserSelectionEnabled = True
                chartMain.ChartAreas("Default").CursorY.IsUserSelectionEnabled = True

            End If

        End If

    End Sub

    ''' <summary>
    ''' Works like mbtnStretchPVT, but for chartExcess, using SelectStyle2 and SelectStretch2.
    ''' </summary>
    Private Sub mbtn2StretchPVT_Click( _
  ByVal sender As System.Object, _
  ByVal e As System.EventArgs _
  ) Handles mbtn2StretchPVT.Click

        If mbtn2StretchPVT.Checked = False Then

            SelectStyle2 = False
            SelectStretch2 = True
            mbtn2StretchPVT.Checked = True

            chartExcess.ChartAreas("Default").CursorX.IsUserSelectionEnabled = False
            chartExcess.ChartAreas("Default").CursorX.IsUserSelectionEnabled = False
            chartExcess.ChartAreas("Default").CursorY.IsUserSelectionEnabled = False
            chartExcess.ChartAreas("Default").CursorY.IsUserSelectionEnabled = False

        Else

            If mbtn2StretchPVT.Checked = True Then

                SelectStretch2 = False
                mbtn2StretchPVT.Checked = False

                chartExcess.ChartAreas("Default").CursorX.IsUserSelectionEnabled = True
                chartExcess.ChartAreas("Default").CursorX.IsUserSelectionEnabled = True
                chartExcess.ChartAreas("Default").CursorY.IsUserSelectionEnabled = True
                chartExcess.ChartAreas("Default").CursorY.IsUserSelectionEnabled = True

            End If

        End If

    End Sub

    ''' <summary>
    ''' Shows the absolute pressure difference between two stored gradients at a depth the user
    ''' types, in the current display units.
    ''' </summary>
    Private Sub mbtnCalcDP_Click( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs _
    ) Handles mbtnCalcDP.Click

        Dim frmRef As frmIntersectGrad
        Dim DepthText As String
        Dim DepthValue As Double
        Dim ConstantA As Double
        Dim ConstantB As Double
        Dim buttonText As String
        Dim Pressure1 As Double
        Dim Pressure2 As Double
        Dim gradient1 As Double
        Dim gradient2 As Double
        Dim PressureUnitText As String
        Dim DistanceDP As Double
        Dim DepthUnitText As String
        Dim msgbs As MsgBoxStyle
        Dim msg As String
        Dim title As String
        Dim msgButtons As MsgBoxStyle

        ' Needs at least two stored gradients; otherwise it only shows a warning.
        If NoPVTFluids > 1 Then

            ' Both choices are zeroed before frmIntersectGrad opens and are read back after it
            ' returns OK.
            SelectGradient1 = 0
            SelectGradient2 = 0

            frmRef = New frmIntersectGrad
            frmRef.Text = "Calculate Pressure Difference between Two Fluid Gradients at Depth"
            If frmRef.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                ' Choosing the same gradient twice gives a warning instead of a result. An empty
                ' depth entry, including Cancel, leaves the handler at once.
                If SelectGradient1 <> SelectGradient2 Then
                    DepthText = InputBox("Please input a Depth value in " & If(DepthUnits = 0, "feet", "metres"), _
              "Input Depth to Calculate Pressure Difference", "")
                    If DepthText = "" Then
                        Exit Sub
                    End If
                    ' Val gives 0 for text that is not numeric. A metre entry is converted to feet
                    ' because CConstant and WellPVTGradient are stored in feet and psi.
                    If DepthUnits = 1 Then
                        DepthValue = Val(DepthText) * metretofeet
                    Else
                        DepthValue = Val(DepthText)
                    End If

                    ConstantA = CConstant(SelectGradient1)
                    ConstantB = CConstant(SelectGradient2)
                    gradient1 = WellPVTGradient(SelectGradient1)
                    gradient2 = WellPVTGradient(SelectGradient2)

                    ' Uses the same pressure = (depth − A) × gradient relation as the fit. For
                    ' example, with A = 1000, 0.4 psi/ft and A = 2000, 0.45 psi/ft at 5000 ft, the
                    ' pressures are 1600 and 1350 psi.
                    Pressure1 = (DepthValue - CConstant(SelectGradient1)) _
                                / (1 / WellPVTGradient(SelectGradient1))
                    Pressure2 = (DepthValue - CConstant(SelectGradient2)) _
                                / (1 / WellPVTGradient(SelectGradient2))

                    ' Taking the absolute value makes the result independent of which gradient was
                    ' picked first, so the example above gives 250 psi.
                    DistanceDP = Math.Abs(Pressure1 - Pressure2)

                    ' Only the difference is converted to bar. The depth shown in the message is
                    ' the user's text, unchanged, in the current depth unit.
                    If PressureUnits = 1 Then
                        DistanceDP = DistanceDP * psitobar
                    End If
                    If PressureUnits = 0 Then
                        PressureUnitText = "psi"
                    Else
                        PressureUnitText = "bar"
                    End If
                    If DepthUnits = 0 Then
                        DepthUnitText = "feet"
                    Else
                        DepthUnitText = "metres"
                    End If

                    ' The message shows both gradient names, the difference to four decimals, and
                    ' the depth with its unit.
                    buttonText = "Pressure Difference between Fluid Gradients : " & _
                        PVTName(SelectGradient1) & ", and " & _
                        PVTName(SelectGradient2) & ", is" & vbCrLf & _
                        Format(DistanceDP, "0.0000") & " " & PressureUnitText & " at " & _
                        DepthText & " " & DepthUnitText

                    msgbs = MsgBoxStyle.OkOnly
                    msg = "Pressure Difference between Two Fluid Gradients Gradients"
                    MsgBox(buttonText, msgbs, msg)
                Else
                    msgButtons = MsgBoxStyle.Exclamation
                    title = frmRef.Text
                    MsgBox("Please select 2 different Fluid Gradients", msgButtons, title)
                End If
            End If
            frmRef.Dispose()

        Else

            msg = "Calculation of Pressure Difference requires the existence of 2 Fluid Gradients"
            msgButtons = MsgBoxStyle.Exclamation
            title = "Calculate Pressure Difference of Two Fluid Gradients at Depth"
            MsgBox(msg, msgButtons, title)

        End If

    End Sub

End Class
