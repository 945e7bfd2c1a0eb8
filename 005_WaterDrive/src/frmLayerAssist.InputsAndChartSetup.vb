' Moves well-log samples between the input grid and the 1-based imp arrays, shows the computed
' layers in gridLayers, and responds to the unit, column and tolerance controls. Data goes from
' the arrays into the grid through MoveGrid_Input and comes back through TabChange_Input.
' MoveGrid_Input replaces all grid content, so edits must be parsed back before a unit switch or
' column toggle redraws the grid. The form shares ImpPoints, the imp arrays, the four check flags,
' AppUnits and LayerTolerance across its handlers. The tolerance slider and text box keep each
' other in step, and both start a recalculation through btnCalculate_Click, while
' InitChartSettings gives any depth chart the shared look.
Partial Class frmLayerAssist
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets cboAppUnits_SelectedIndexChanged attach through its Handles clause; index 0
    ''' stands for Oilfield and index 1 for Metric.
    ''' </summary>
    Private WithEvents cboAppUnits As DevComponents.DotNetBar.ComboBoxItem

#Region "Imported Data Grid"

    ''' <summary>
    ''' Clears the content, lets Init_gridLayers restore the layout, then sets Rows.Count to
    ''' CalcLayers + 1 so there is one row per layer below header row 0. The 1-based Calc arrays are
    ''' written into these rows. With zero layers the count box shows 0 and no rows are resized or
    ''' written.
    ''' </summary>
    Private Sub Fill_gridLayers()

        ' Output the Layered Model
        gridLayers.Clear(C1.Win.C1FlexGrid.ClearFlags.Content)
        Init_gridLayers()


        txtNoLayers.Text = CalcLayers
        If CalcLayers > 0 Then
            gridLayers.Rows.Count = CalcLayers + 1
            For i As Integer = 1 To CalcLayers
                gridLayers(i, 0) = i
                ' Depth and thickness show two decimals and the log properties show four; "N"
                ' formats add group separators, so 1234.5678 shows as 1,234.57 in a culture that
                ' groups with commas.
                gridLayers(i, 1) = Format(CalcDepth(i), "N2")
                gridLayers(i, 2) = Format(CalcThick(i), "N2")
                gridLayers(i, 3) = Format(CalcGR(i), "N4")
                gridLayers(i, 4) = Format(CalcPoro(i), "N4")
                gridLayers(i, 5) = Format(CalcPerm(i), "N4")
                gridLayers(i, 6) = Format(CalcSwat(i), "N4")
            Next
        End If

    End Sub

#Region "Input Data"

    ''' <summary>
    ''' Rebuilds the input grid layout from scratch with five columns in a fixed order: depth, gamma
    ''' ray, porosity, permeability and Swc. MoveGrid_Input and TabChange_Input address cells by
    ''' these column numbers, so the order must stay in step with them.
    ''' </summary>
    Private Sub Init_Input()

        With gridImportData
            .Clear(C1.Win.C1FlexGrid.ClearFlags.All)
            .Cols.Count = 5

            ' The header row is doubled so each two-line caption (name, line break, unit) fits.
            .Rows(0).Height = 2 * .Rows.DefaultSize

            ' Only the depth caption depends on AppUnits. It is rewritten on each rebuild, which
            ' is how a unit switch updates the header.
            If AppUnits = "Oilfield" Then .Cols(0).Caption = "Depth" & vbCrLf & "[ft]" Else .Cols(0).Caption = "Depth" & vbCrLf & "[m]"
            ' An unchecked property hides its column instead of removing it, so column numbers
            ' stay fixed and hidden values stay in the arrays.
            .Cols(1).Caption = "Gamma ray" & vbCrLf & "[API]" : .Cols(1).Visible = GRCheck
            .Cols(2).Caption = "Porosity" & vbCrLf & "[fraction]" : .Cols(2).Visible = PoroCheck
            .Cols(3).Caption = "Permeability" & vbCrLf & "[mD]" : .Cols(3).Visible = PermCheck
            .Cols(4).Caption = "Swc" & vbCrLf & "[fraction]" : .Cols(4).Visible = SwCheck

            .Cols(0).AllowEditing = True

            For ColIndex As Integer = 0 To .Cols.Count - 1
                ' A width of -1 gives each column the grid's default width.
                .Cols(ColIndex).Width = -1
                .Cols(ColIndex).TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
            Next
        End With


    End Sub

    ''' <summary>
    ''' Rebuilds the layout and then copies rows 1..ImpPoints from the imp arrays into the grid. All
    ''' existing grid content is replaced, so text not yet parsed by TabChange_Input is lost. Depth
    ''' is written as four-decimal text and the other values as raw numbers. The row count is not
    ''' changed here.
    ''' </summary>
    Private Sub MoveGrid_Input()

        gridImportData.Clear(C1.Win.C1FlexGrid.ClearFlags.Content)
        Init_Input()
        ' With no imported points the grid is left laid out but empty.
        If ImpPoints > 0 Then
            With gridImportData
                For i As Integer = 1 To ImpPoints
                    .Item(i, 0) = Format(impDepth(i), "N4")
                    .Item(i, 1) = impGR(i)
                    .Item(i, 2) = impPoro(i)
                    .Item(i, 3) = impPerm(i)
                    .Item(i, 4) = impSwat(i)
                Next i
            End With
        End If

    End Sub

    ''' <summary>
    ''' Reverses MoveGrid_Input by parsing grid text back into the imp arrays. Double.Parse uses
    ''' nstyle with the current culture, so " -1.5E3 " becomes -1500. Non-numeric text throws, and
    ''' the exception goes to the caller.
    ''' </summary>
    Private Sub TabChange_Input()
        Dim ciEn As IFormatProvider = Globalization.CultureInfo.CreateSpecificCulture("en-US")
        Dim nstyle As Globalization.NumberStyles = Globalization.NumberStyles.AllowLeadingWhite Or _
        Globalization.NumberStyles.AllowTrailingWhite Or _
        Globalization.NumberStyles.AllowLeadingSign Or _
        Globalization.NumberStyles.AllowTrailingSign Or _
        Globalization.NumberStyles.AllowDecimalPoint Or _
        Globalization.NumberStyles.AllowThousands Or _
        Globalization.NumberStyles.AllowExponent

        ' ImpPoints becomes the highest row that has a depth, not the number of filled rows. With
        ' depths in rows 1, 2 and 4 it becomes 4, and impDepth(3) keeps whatever value it held
        ' before.
        ImpPoints = 0
        For i As Integer = 1 To gridImportData.Rows.Count - 1

            ' In VB an unset cell compares equal to "", so blank and never-filled cells are both
            ' skipped and their array entries stay unchanged.
            If CStr(gridImportData(i, 0)) <> "" Then
                If ImpPoints < i Then ImpPoints = i
                impDepth(i) = Double.Parse(CStr(gridImportData(i, 0)), nstyle)
            End If

            ' Property cells are read on every row, including rows without a depth, but only while
            ' their checkbox is on. A hidden column leaves its array untouched.
            If GRCheck Then
                If CStr(gridImportData(i, 1)) <> "" Then
                    impGR(i) = Double.Parse(CStr(gridImportData(i, 1)), nstyle)
                End If
            End If

            If PoroCheck Then
                If CStr(gridImportData(i, 2)) <> "" Then
                    impPoro(i) = Double.Parse(CStr(gridImportData(i, 2)), nstyle)
                End If
            End If

            If PermCheck Then
                If CStr(gridImportData(i, 3)) <> "" Then
                    impPerm(i) = Double.Parse(CStr(gridImportData(i, 3)), nstyle)
                End If
            End If

            If SwCheck Then
                If CStr(gridImportData(i, 4)) <> "" Then
                    impSwat(i) = Double.Parse(CStr(gridImportData(i, 4)), nstyle)
                End If
            End If

        Next i

    End Sub

#End Region


#End Region

#Region "Changing Properties"

    ''' <summary>
    ''' Commits the pending grid text into the imp arrays when focus leaves, so a later redraw or
    ''' unit conversion starts from the edited values. A parse failure is not caught here.
    ''' </summary>
    Private Sub gridLayerProps_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        TabChange_Input()
    End Sub

#Region "App Units"

    ''' <summary>
    ''' Acts only when the chosen system differs from AppUnits, so picking the same system again
    ''' never converts the depths twice. The choice is saved to My.Settings before the conversion
    ''' runs.
    ''' </summary>
    Private Sub cboAppUnits_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAppUnits.SelectedIndexChanged
        If cboAppUnits.SelectedIndex = 0 And AppUnits <> "Oilfield" Then
            AppUnits = "Oilfield"
            My.Settings.AppUnits = AppUnits
            LayeredUnits(AppUnits)
        ElseIf cboAppUnits.SelectedIndex = 1 And AppUnits <> "Metric" Then
            AppUnits = "Metric"
            My.Settings.AppUnits = AppUnits
            LayeredUnits(AppUnits)
        End If
    End Sub

    ''' <summary>
    ''' Converts only the imported depths, dividing by feettometre to reach Oilfield and multiplying
    ''' by it to reach Metric, then redraws the grid so the values and depth caption agree. The
    ''' parameter shadows the form's AppUnits. When the combo index and the string do not match,
    ''' nothing is converted but the grid is still redrawn. The Calc layer arrays are not touched.
    ''' </summary>
    Private Sub LayeredUnits(ByVal AppUnits As String)
        Dim i As Integer

        If cboAppUnits.SelectedIndex = 0 And AppUnits = "Oilfield" Then
            'Input Change to Oilfield Units
            If ImpPoints > 0 Then
                For i = 1 To ImpPoints
                    ' A switch there and back returns each depth d to d, apart from floating-point
                    ' rounding, because the metric step multiplies by the same factor this step
                    ' divides by.
                    impDepth(i) = impDepth(i) / feettometre   ' Depth (meter to ft)
                Next
            End If
        ElseIf cboAppUnits.SelectedIndex = 1 And AppUnits = "Metric" Then
            'Input Change to Metric Units
            If ImpPoints > 0 Then
                For i = 1 To ImpPoints
                    impDepth(i) = impDepth(i) * feettometre   ' Depth (ft to meter)
                Next
            End If
        End If

        MoveGrid_Input()

    End Sub

#End Region

#Region "Input Check"

    ''' <summary>
    ''' Each checkbox handler stores its flag and rebuilds the grid, which shows or hides the column
    ''' through Init_Input. The same flag decides whether TabChange_Input parses that column.
    ''' </summary>
    Private Sub chkGR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GRCheck = chkGR.Checked
        MoveGrid_Input()
    End Sub

    Private Sub chkPoro_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PoroCheck = chkPoro.Checked
        MoveGrid_Input()
    End Sub

    Private Sub chkPerm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PermCheck = chkPerm.Checked
        MoveGrid_Input()
    End Sub

    Private Sub chkSw_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SwCheck = chkSw.Checked
        MoveGrid_Input()
    End Sub

#End Region

#Region "Layer Tolerance"

    ''' <summary>
    ''' The slider holds the tolerance in hundredths: a value of 35 gives LayerTolerance 0.35, text
    ''' "0.35" and a recalculation. A value below 1 is refused by putting the slider back at the
    ''' current tolerance times 100. That assignment can re-enter this handler with the restored
    ''' value.
    ''' </summary>
    Private Sub TrackTolerance_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackTolerance.ValueChanged
        If TrackTolerance.Value < 1 Then
            TrackTolerance.Value = CInt(LayerTolerance * 100)
            Exit Sub
        End If
        LayerTolerance = TrackTolerance.Value / 100
        ' Setting the text only updates the display; the recalculation follows below.
        txtLayerTolerance.Text = Format(LayerTolerance, "N2")

        ' Each accepted slider position runs the full calculation through btnCalculate_Click.
        If LayerTolerance > 0 Then btnCalculate_Click(btnCalculate, (New EventArgs))

    End Sub

    ''' <summary>
    ''' Runs on Leave, despite its name. CDbl parses the text in the current culture, and only
    ''' values from 0.01 to 1.5 inclusive are accepted. Out-of-range text is replaced by the
    ''' previous tolerance, and the calculation still runs. Non-numeric text throws inside CDbl; the
    ''' message box shows it, the tolerance is unchanged, and no recalculation happens.
    ''' </summary>
    Private Sub txtLayerTolerance_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLayerTolerance.Leave
        Try
            If CDbl(txtLayerTolerance.Text) >= 0.01 And CDbl(txtLayerTolerance.Text) <= 1.5 Then
                LayerTolerance = CDbl(txtLayerTolerance.Text)
                ' CInt rounds halves to even, so a typed 0.125 becomes 12.5 and then 12, and the
                ' slider handler stores 0.12. Because the slider handler recalculates and the call
                ' after this block does too, an accepted value may be calculated twice.
                TrackTolerance.Value = CInt(LayerTolerance * 100)
                ' Moving the slider re-enters its handler, and the text is written back in N2
                ' form. A typed 0.257 therefore ends as 0.26 with the slider at 26.
                txtLayerTolerance.Text = Format(LayerTolerance, "N2")
            Else
                txtLayerTolerance.Text = Format(LayerTolerance, "N2")
            End If
            btnCalculate_Click(btnCalculate, (New EventArgs))
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text)
        End Try
    End Sub

#End Region

#End Region

#Region "Graph Setup"

    ''' <summary>
    ''' Applies the shared style values to a chart and sets up depth-plot behaviour; the chart must
    ''' contain a chart area named "ChartArea1" and a legend named "Legend1". The Y-axis title is
    ''' picked from AppUnits at call time, so after a unit switch this must run again for the title
    ''' to match.
    ''' </summary>
    Private Sub InitChartSettings(ByVal chartName As DataVisualization.Charting.Chart)
        With chartName
            .BackColor = _Shared.ChartBackColor
            .BackSecondaryColor = _Shared.ChartBackGradientEndColor
            .BackGradientStyle = _Shared.ChartBackGradientType
            .BorderColor = _Shared.ChartBorderColor
            .BorderlineDashStyle = _Shared.ChartBorderStyle
            .BorderWidth = _Shared.ChartBorderWidth
            .AntiAliasing = DataVisualization.Charting.AntiAliasingStyles.All

            'Chart Area Back Color
            If _Shared.Transparent = True Then
                .ChartAreas("ChartArea1").BackColor = Color.Transparent
                .ChartAreas("ChartArea1").BackSecondaryColor = Color.Transparent
                .ChartAreas("ChartArea1").BackGradientStyle = DataVisualization.Charting.GradientStyle.None

                'Legend Back Ground Color
                .Legends("Legend1").BackColor = Color.Transparent
                .Legends("Legend1").BackSecondaryColor = Color.Transparent
                .Legends("Legend1").BackGradientStyle = DataVisualization.Charting.GradientStyle.None
            Else
                .ChartAreas("ChartArea1").BackColor = _Shared.ChartChartBackColor
                .ChartAreas("ChartArea1").BackSecondaryColor = _Shared.ChartChartBackGradientEndColor
                .ChartAreas("ChartArea1").BackGradientStyle = _Shared.ChartBackGradientType
                'Legend Back Ground Color
                .Legends("Legend1").BackColor = _Shared.ChartChartBackColor
                .Legends("Legend1").BackSecondaryColor = _Shared.ChartChartBackGradientEndColor
                .Legends("Legend1").BackGradientStyle = _Shared.ChartBackGradientType
            End If

            'Axes Title Format
            .ChartAreas("ChartArea1").AxisX.TitleForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisX2.TitleForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY.TitleForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY2.TitleForeColor = _Shared.ChartAxisLabelColor

            'Axes Label Format
            .ChartAreas("ChartArea1").AxisX.LabelStyle.ForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisX2.LabelStyle.ForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY.LabelStyle.ForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY2.LabelStyle.ForeColor = _Shared.ChartAxisLabelColor

            'Axes Values Format
            .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F2"
            .ChartAreas("ChartArea1").AxisX2.LabelStyle.Format = "F2"
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F2"
            .ChartAreas("ChartArea1").AxisY2.LabelStyle.Format = "F2"

            'Chart Area Line Color
            .ChartAreas("ChartArea1").AxisX.LineColor = _Shared.ChartAxisXLineColor
            .ChartAreas("ChartArea1").AxisX2.LineColor = _Shared.ChartAxisXLineColor
            .ChartAreas("ChartArea1").AxisY.LineColor = _Shared.ChartAxisYLineColor
            .ChartAreas("ChartArea1").AxisY2.LineColor = _Shared.ChartAxisYLineColor

            'Chart Grid Line Color

            .ChartAreas("ChartArea1").AxisX.MajorGrid.LineColor = _Shared.ChartAxisXMajorGridLineColor
            .ChartAreas("ChartArea1").AxisX2.MajorGrid.LineColor = _Shared.ChartAxisXMajorGridLineColor
            .ChartAreas("ChartArea1").AxisY.MajorGrid.LineColor = _Shared.ChartAxisYMajorGridLineColor
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineColor = _Shared.ChartAxisYMajorGridLineColor


            'Chart Area X-Line dash style
            .ChartAreas("ChartArea1").AxisX.LineDashStyle = _Shared.ChartAxisXLineStyle
            .ChartAreas("ChartArea1").AxisX2.LineDashStyle = _Shared.ChartAxisXLineStyle
            .ChartAreas("ChartArea1").AxisY.LineDashStyle = _Shared.ChartAxisYLineStyle
            .ChartAreas("ChartArea1").AxisY2.LineDashStyle = _Shared.ChartAxisYLineStyle

            'Chart grid line dash style
            .ChartAreas("ChartArea1").AxisX.MajorGrid.LineDashStyle = _Shared.ChartAxisXMajorGridLineStyle
            .ChartAreas("ChartArea1").AxisX2.MajorGrid.LineDashStyle = _Shared.ChartAxisXMajorGridLineStyle
            .ChartAreas("ChartArea1").AxisY.MajorGrid.LineDashStyle = _Shared.ChartAxisYMajorGridLineStyle
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineDashStyle = _Shared.ChartAxisYMajorGridLineStyle

            'Chart Area X-Line Width
            .ChartAreas("ChartArea1").AxisX.LineWidth = _Shared.ChartAxisXLineWidth
            .ChartAreas("ChartArea1").AxisX2.LineWidth = _Shared.ChartAxisXLineWidth
            .ChartAreas("ChartArea1").AxisY.LineWidth = _Shared.ChartAxisYLineWidth
            .ChartAreas("ChartArea1").AxisY2.LineWidth = _Shared.ChartAxisYLineWidth

            .ChartAreas("ChartArea1").AxisX.MajorGrid.LineWidth = _Shared.ChartAxisXMajorGridLineWidth
            .ChartAreas("ChartArea1").AxisX2.MajorGrid.LineWidth = _Shared.ChartAxisXMajorGridLineWidth
            .ChartAreas("ChartArea1").AxisY.MajorGrid.LineWidth = _Shared.ChartAxisYMajorGridLineWidth
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineWidth = _Shared.ChartAxisYMajorGridLineWidth

            'Chart Area Shadow
            .ChartAreas("ChartArea1").ShadowOffset = _Shared.ChartShadowOffset

            'Chart Area ScrollBar
            .ChartAreas("ChartArea1").AxisX.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisX.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisX.ScrollBar.LineColor = _Shared.ChartAxisXLineColor
            .ChartAreas("ChartArea1").AxisY.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.LineColor = _Shared.ChartAxisYLineColor

            'Set Axes Rounding
            .ChartAreas("ChartArea1").AxisX.RoundAxisValues()
            .ChartAreas("ChartArea1").AxisX2.RoundAxisValues()
            .ChartAreas("ChartArea1").AxisY.RoundAxisValues()
            .ChartAreas("ChartArea1").AxisY2.RoundAxisValues()

            .ChartAreas("ChartArea1").IsSameFontSizeForAllAxes = True
            .ChartAreas("ChartArea1").AxisX.TitleFont = New Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("ChartArea1").AxisX2.TitleFont = New Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.TitleFont = New Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("ChartArea1").AxisY2.TitleFont = New Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("ChartArea1").AxisX.LabelStyle.Font = New Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("ChartArea1").AxisX2.LabelStyle.Font = New Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Font = New Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("ChartArea1").AxisY2.LabelStyle.Font = New Font(_Shared.AxisFont, _Shared.AxisFontSize)


            'Cursor Interval
            .ChartAreas("ChartArea1").CursorX.Interval = 0.01
            .ChartAreas("ChartArea1").CursorY.Interval = 0.01

            'Axes From Zero
            .ChartAreas("ChartArea1").AxisX.IsStartedFromZero = False
            .ChartAreas("ChartArea1").AxisX2.IsStartedFromZero = False
            .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = False
            .ChartAreas("ChartArea1").AxisY2.IsStartedFromZero = False
            .ChartAreas("ChartArea1").AxisY.IsReversed = True
            .ChartAreas("ChartArea1").AxisY2.IsReversed = True


            'Zoomable
            .ChartAreas("ChartArea1").AxisX.ScaleView.Zoomable = True
            .ChartAreas("ChartArea1").AxisY.ScaleView.Zoomable = True

            'Scroll Bar
            .ChartAreas("ChartArea1").AxisX.ScaleView.SmallScrollMinSize = Double.NaN
            .ChartAreas("ChartArea1").AxisY.ScaleView.SmallScrollMinSize = Double.NaN
            .ChartAreas("ChartArea1").AxisX.ScrollBar.IsPositionedInside = True
            .ChartAreas("ChartArea1").AxisY.ScrollBar.IsPositionedInside = True

            'Chart Area Position and Inner Plot Position
            .ChartAreas("ChartArea1").Position.Auto = True
            .ChartAreas("ChartArea1").InnerPlotPosition.Auto = True

            'Labeled Depth
            .ChartAreas("ChartArea1").AxisY.LabelStyle.IsEndLabelVisible = True

            .ChartAreas("ChartArea1").AxisY.Enabled = DataVisualization.Charting.AxisEnabled.True

            If AppUnits = "Oilfield" Then
                .ChartAreas("ChartArea1").AxisY.Title = "Depth [ft]"
            Else
                .ChartAreas("ChartArea1").AxisY.Title = "Depth [m]"
            End If

            'Set Legend Style
            .Legends("Legend1").BorderColor = Color.Black
            .Legends("Legend1").BorderWidth = 1
            .Legends("Legend1").BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid

            .Legends("Legend1").Font = New Font(_Shared.LegendFont, _Shared.LegendFontSize)
            .Legends("Legend1").IsEquallySpacedItems = True
            .Legends("Legend1").IsTextAutoFit = False
            .Legends("Legend1").Position.Auto = True


            ' Any LegendType other than "Row" or "Column" falls back to Table; unmatched dock and
            ' alignment values below likewise fall back to Right and Far.
            If _Shared.LegendType = "Row" Then
                .Legends("Legend1").LegendStyle = DataVisualization.Charting.LegendStyle.Row

            ElseIf _Shared.LegendType = "Column" Then
                .Legends("Legend1").LegendStyle = DataVisualization.Charting.LegendStyle.Column
            Else
                .Legends("Legend1").LegendStyle = DataVisualization.Charting.LegendStyle.Table
            End If

            If _Shared.LegendDock = "Top" Then
                .Legends("Legend1").Docking = DataVisualization.Charting.Docking.Top
            ElseIf _Shared.LegendDock = "Bottom" Then
                .Legends("Legend1").Docking = DataVisualization.Charting.Docking.Bottom
            ElseIf _Shared.LegendDock = "Left" Then
                .Legends("Legend1").Docking = DataVisualization.Charting.Docking.Left
            Else
                .Legends("Legend1").Docking = DataVisualization.Charting.Docking.Right
            End If

            If _Shared.LegendAlign = "Near" Then
                .Legends("Legend1").Alignment = StringAlignment.Near
            ElseIf _Shared.LegendAlign = "Center" Then
                .Legends("Legend1").Alignment = StringAlignment.Center
            Else
                .Legends("Legend1").Alignment = StringAlignment.Far
            End If

            ' "Inside" draws the legend within ChartArea1; an empty area name places it outside,
            ' at its docking edge.
            If _Shared.LegendPlace = "Inside" Then
                .Legends("Legend1").InsideChartArea = "ChartArea1"
            Else
                .Legends("Legend1").InsideChartArea = ""

            End If

            .ChartAreas("ChartArea1").Position.Auto = True
            .ChartAreas("ChartArea1").InnerPlotPosition.Auto = True

            .ChartAreas("ChartArea1").AxisX.RoundAxisValues()
            .ChartAreas("ChartArea1").AxisY.RoundAxisValues()

            ' User cursors and range selection on both axes, together with zoomable scale views,
            ' let the user drag across an interval to zoom into it.
            .ChartAreas("ChartArea1").CursorX.IsUserSelectionEnabled = True
            .ChartAreas("ChartArea1").CursorX.IsUserEnabled = True
            .ChartAreas("ChartArea1").CursorY.IsUserSelectionEnabled = True
            .ChartAreas("ChartArea1").CursorY.IsUserEnabled = True
            .ChartAreas("ChartArea1").AxisX.IsMarginVisible = True
            .ChartAreas("ChartArea1").AxisX.ScaleView.Zoomable = True
            .ChartAreas("ChartArea1").AxisY.ScaleView.Zoomable = True
            .ChartAreas("ChartArea1").AxisX.ScrollBar.IsPositionedInside = True
            .ChartAreas("ChartArea1").AxisY.ScrollBar.IsPositionedInside = True
            .AntiAliasing = DataVisualization.Charting.AntiAliasingStyles.All
        End With
    End Sub

#End Region

End Class
