' Builds a 20-point inflow performance curve from reservoir pressure using one of three selectable
' methods, finds where it crosses the lift-curve pressures, and shows that crossing point. The
' form's charts are also styled and zoom-reset here. The button handler reads and validates inputs
' and converts metric inputs to psi and barrels. It then fills cPwf and cRate and copies the
' measured grid rows into iRate and iBHP. Last, it tests each pair of segments with IntersectPoint
' before calling Series_AddXYIPR. A rejected input sets CalcSuccess to False and leaves the
' handler before any curve array changes. The chart handlers and SetChartAppear only change how
' the charts look.
Partial Public Class frmQuickVLPIPR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every input problem follows the same path: a critical message box, focus on the offending
    ''' box, CalcSuccess set to False, and an early Exit Sub. Nothing after the failing check runs.
    ''' </summary>
    Private Sub btnCalcIPR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalcIPR.Click
        Dim m As Integer, n As Integer, ln_err As Boolean, l As Integer, s As String
        Dim ErrStyle = MsgBoxStyle.Critical, ErrTitle As String = "Please input a value"
        Dim ResPres As Double, IntCPI As Double

        ' CalcSuccess starts True on each click, so it always reflects the latest attempt rather
        ' than an earlier failure.
        CalcSuccess = True

        If txtIPRPres.Text <> "" Then
            ' An empty box is rejected. Text that fails to parse is rejected the same way.
            If Not Double.TryParse(txtIPRPres.Text, AllNumberStyles, curC, ResPres) Then
                s = "Please input a value for Reservoir Pressure"
                MsgBox(s, ErrStyle, ErrTitle)
                ControlSetFocus(txtIPRPres)
                CalcSuccess = False
                Exit Sub
            End If
            ' Pressure is held in psi internally. A metric entry in bar is scaled by the
            ' bar-to-psi factor, so 200 bar becomes about 2900.76 psi.
            If AppUnits = "Metric" Then
                IPRPres = ResPres * 14.503795425705976
            Else
                IPRPres = ResPres
            End If
        Else
            s = "Please input a value for Reservoir Pressure"
            MsgBox(s, ErrStyle, ErrTitle)
            ControlSetFocus(txtIPRPres)
            CalcSuccess = False
            Exit Sub
        End If

        ' Index 0 is a straight-line productivity index, 1 is Vogel and 2 is Fetkovich. With any
        ' other index, such as -1 when nothing is selected, no curve is rebuilt and cPwf and cRate
        ' keep their previous values.
        If lstPIMethod.SelectedIndex = 0 Then
            If txtConstPI.Text <> "" AndAlso Double.TryParse(txtConstPI.Text, AllNumberStyles, curC, IntCPI) Then
                If AppUnits = "Metric" Then
                    ' A metric index per bar is converted to barrels per psi: multiply by barrels
                    ' per cubic metre and divide by psi per bar. For example, 1 becomes about
                    ' 0.4337.
                    ConstPI = IntCPI * 6.2898104115282 / 14.503795425705976
                Else
                    ConstPI = IntCPI
                End If
            Else
                s = "Please input a value for Constant PI"
                MsgBox(s, ErrStyle, ErrTitle)
                ControlSetFocus(txtConstPI)
                CalcSuccess = False
                Exit Sub
            End If

            ' MR is the rate at zero flowing pressure. The loop splits it into 19 equal steps, so
            ' point 20 lands exactly on MR at 0 psi. With an index of 2 and 3000 psi, MR is 6000
            ' and each step adds about 315.8.
            Dim MR As Double = ConstPI * IPRPres

            cPwf(1) = IPRPres : cRate(1) = 0
            For n = 2 To 20
                cRate(n) = MR * (n - 1) / 19
                cPwf(n) = IPRPres - cRate(n) / ConstPI
            Next n

        ElseIf lstPIMethod.SelectedIndex = 1 Then
            If txtVQmax.Text <> "" AndAlso Double.TryParse(txtVQmax.Text, AllNumberStyles, curC, ResPres) Then
                If AppUnits = "Metric" Then
                    Qmax = ResPres * 6.2898104115282
                Else
                    Qmax = ResPres
                End If
            Else
                s = "Please input a value for Vogel's Qmax"
                MsgBox(s, ErrStyle, ErrTitle)
                ControlSetFocus(txtVQmax)
                CalcSuccess = False
                Exit Sub
            End If

            ' Point 1 is always zero rate at reservoir pressure. The loop lowers pressure by one
            ' nineteenth of reservoir pressure per step, so point 20 sits at 0 psi.
            cPwf(1) = IPRPres : cRate(1) = 0
            For n = 2 To 20
                cPwf(n) = IPRPres - IPRPres * (n - 1) / 19
                ' Vogel's relation uses the pressure ratio r = pwf/Pres. At r = 0.5 the rate is
                ' Qmax × (1 − 0.1 − 0.2) = 0.7 Qmax, and at r = 0 it equals Qmax.
                cRate(n) = Qmax * (1 - 0.2 * (cPwf(n) / IPRPres) - (0.8 * (cPwf(n) / IPRPres) ^ 2))
            Next n
        ElseIf lstPIMethod.SelectedIndex = 2 Then
            If txtFetC.Text <> "" AndAlso Double.TryParse(txtFetC.Text, AllNumberStyles, curC, ResPres) Then
                ' C and n are taken as entered, with no metric conversion, and are applied to
                ' pressures already in psi.
                Fet_C = ResPres
            Else
                s = "Please input a value for Fetkovich's C value"
                MsgBox(s, ErrStyle, ErrTitle)
                ControlSetFocus(txtFetC)
                CalcSuccess = False
                Exit Sub
            End If
            If txtFetn.Text <> "" AndAlso Double.TryParse(txtFetn.Text, AllNumberStyles, curC, ResPres) Then
                Fet_n = ResPres
            Else
                s = "Please input a value for Fetkovich's n value"
                MsgBox(s, ErrStyle, ErrTitle)
                ControlSetFocus(txtFetn)
                CalcSuccess = False
                Exit Sub
            End If

            cPwf(1) = IPRPres : cRate(1) = 0
            For l = 2 To 20
                cPwf(l) = IPRPres - IPRPres * (l - 1) / 19
                ' Fetkovich rate is C × (Pres² − pwf²)^n. For example, C = 0.001, n = 1, Pres =
                ' 2000 and pwf = 1000 give 0.001 × 3,000,000 = 3000.
                cRate(l) = Fet_C * (IPRPres ^ 2 - cPwf(l) ^ 2) ^ Fet_n
            Next
        End If

        ' Grid column 0 holds rate and column 1 holds bottom-hole pressure. Rows 1 through
        ' RateBHP_Points are converted to field units when metric and rounded to six decimals.
        ' With zero points, nothing is copied and iRate and iBHP keep their earlier contents.
        If AppUnits = "Metric" Then
            If RateBHP_Points > 0 Then
                For n = 1 To RateBHP_Points
                    iRate(n) = Math.Round(gridRateBHP(n, 0) * 6.2898104115282D,
                                          6)
                    iBHP(n) = Math.Round(gridRateBHP(n, 1) * 14.503795425705976, 6)
                Next
            End If
        Else
            If RateBHP_Points > 0 Then
                For n = 1 To RateBHP_Points
                    iRate(n) = Math.Round(gridRateBHP(n, 0), 6)
                    iBHP(n) = Math.Round(gridRateBHP(n, 1), 6)
                Next
            End If
        End If

        ' x and y receive the crossing point from IntersectPoint, in barrels per day and psi.
        Dim x As Double = 0.0#, y As Double = 0.0#

        Me.Cursor = Cursors.WaitCursor

        ln_err = False
        ' The result boxes are cleared first, so they end up empty when no crossing is found.
        txtiBHP.Text = ""
        txtiRate.Text = ""
        ' Each of the 19 inflow segments is tested against each lift-curve segment, whose
        ' pressures come from column NumCalcPoints of Pfl. When ln_err comes back True, the later
        ' pair in loop order overwrites the boxes, so the last pair found wins. If no pair is
        ' found, the boxes stay empty.
        For n = 1 To 19
            For l = 1 To LiqPoints - 1
                ' The flag is reset before every call, so a True from an earlier pair cannot make
                ' a non-crossing pair write to the boxes.
                ln_err = False
                IntersectPoint(cRate(n), cPwf(n), cRate(n + 1), cPwf(n + 1), LiquidRate(l), Pfl(l, NumCalcPoints), LiquidRate(l + 1), Pfl(l + 1, NumCalcPoints), x, y, ln_err)
                If ln_err Then
                    If AppUnits = "Metric" Then
                        ' Results are converted back to display units: psi to bar and barrels to
                        ' cubic metres. A crossing at 2900 psi therefore shows as 199.95.
                        txtiBHP.Text = Format(y * 0.06894747, "0.00")
                        txtiRate.Text = Format(x * 0.15898730400000016, "0.00")
                    Else
                        txtiBHP.Text = Format(y, "0.00")
                        txtiRate.Text = Format(x, "0.00")
                    End If
                End If
            Next
        Next n

        ' This is reached only after every input check has passed and the curve and grid arrays
        ' have been filled for this click.
        Series_AddXYIPR()

        Me.Cursor = Cursors.Default

        MsgBox("IPR Calculations completed successfully.", MsgBoxStyle.Information, "IPR Calculations")

        ' Export is enabled only once a calculation has run through to the end.
        btnExcel.Enabled = True

    End Sub

#Region " Charts "
    Private Sub ChartPVT_AxisScrollBarClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ScrollBarEventArgs) Handles chartPVT.AxisScrollBarClicked
        ' Only the zoom-reset button is handled. Setting IsHandled stops the chart's own handling
        ' of the click, and both axes are reset so a single click restores the full view.
        If e.ButtonType = DataVisualization.Charting.ScrollBarButtonType.ZoomReset Then
            e.IsHandled = True
            chartPVT.ChartAreas("ChartArea1").AxisX.ScaleView.ZoomReset()
            chartPVT.ChartAreas("ChartArea1").AxisY.ScaleView.ZoomReset()
        End If
    End Sub

    Private Sub ChartVLP_AxisScrollBarClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ScrollBarEventArgs) Handles chartVLP.AxisScrollBarClicked
        ' Same zoom-reset handling as the PVT chart, applied to the lift-curve chart's axes.
        If e.ButtonType = DataVisualization.Charting.ScrollBarButtonType.ZoomReset Then
            e.IsHandled = True
            chartVLP.ChartAreas("ChartArea1").AxisX.ScaleView.ZoomReset()
            chartVLP.ChartAreas("ChartArea1").AxisY.ScaleView.ZoomReset()
        End If
    End Sub

    Private Sub ChartIPR_AxisScrollBarClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ScrollBarEventArgs) Handles chartIPR.AxisScrollBarClicked
        ' Same zoom-reset handling, applied to the inflow chart's axes.
        If e.ButtonType = DataVisualization.Charting.ScrollBarButtonType.ZoomReset Then
            e.IsHandled = True
            chartIPR.ChartAreas("ChartArea1").AxisX.ScaleView.ZoomReset()
            chartIPR.ChartAreas("ChartArea1").AxisY.ScaleView.ZoomReset()
        End If
    End Sub

#End Region

    Private Sub chartIPR_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    End Sub

    ''' <summary>
    ''' Applies the saved appearance settings to the given chart. It expects a chart area named
    ''' ChartArea1 and a legend named Legend1, because every lookup below uses those names.
    ''' </summary>
    Private Sub SetChartAppear(ByVal chartSet As DataVisualization.Charting.Chart)
        With chartSet
            .BackColor = ChartBackColor
            .BackSecondaryColor = ChartBackGradientEndColor
            .BackGradientStyle = ChartBackGradientType
            ' When Transparent is set, the plot area and legend have no fill of their own, so the
            ' outer chart background and its gradient show through.
            If Transparent = True Then
                .ChartAreas("ChartArea1").BackColor = Color.Transparent
                .ChartAreas("ChartArea1").BackSecondaryColor = Color.Transparent
                .ChartAreas("ChartArea1").BackGradientStyle = DataVisualization.Charting.GradientStyle.None
                .Legends("Legend1").BackColor = Color.Transparent
                .Legends("Legend1").BackSecondaryColor = Color.Transparent
                .Legends("Legend1").BackGradientStyle = DataVisualization.Charting.GradientStyle.None
            Else
                .ChartAreas("ChartArea1").BackColor = ChartChartBackColor
                .ChartAreas("ChartArea1").BackSecondaryColor = ChartChartBackGradientEndColor
                .ChartAreas("ChartArea1").BackGradientStyle = ChartChartBackGradientType
                .Legends("Legend1").BackColor = ChartChartBackColor
                .Legends("Legend1").BackSecondaryColor = ChartChartBackGradientEndColor
                .Legends("Legend1").BackGradientStyle = ChartChartBackGradientType
            End If
            .ChartAreas("ChartArea1").AxisX.TitleForeColor = ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY.TitleForeColor = ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisX.LabelStyle.ForeColor = ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY.LabelStyle.ForeColor = ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisX.LineColor = ChartAxisXLineColor
            .ChartAreas("ChartArea1").AxisY.LineColor = ChartAxisYLineColor
            .ChartAreas("ChartArea1").AxisX.MajorGrid.LineColor = ChartAxisXMajorGridLineColor
            .ChartAreas("ChartArea1").AxisY.MajorGrid.LineColor = ChartAxisYMajorGridLineColor
            .ChartAreas("ChartArea1").AxisX.LineDashStyle = ChartAxisXLineStyle
            .ChartAreas("ChartArea1").AxisY.LineDashStyle = ChartAxisYLineStyle
            .ChartAreas("ChartArea1").AxisX.MajorGrid.LineDashStyle = ChartAxisXMajorGridLineStyle
            .ChartAreas("ChartArea1").AxisY.MajorGrid.LineDashStyle = ChartAxisYMajorGridLineStyle
            .ChartAreas("ChartArea1").AxisX.LineWidth = ChartAxisXLineWidth
            .ChartAreas("ChartArea1").AxisY.LineWidth = ChartAxisYLineWidth
            .ChartAreas("ChartArea1").AxisX.MajorGrid.LineWidth = ChartAxisXMajorGridLineWidth
            .ChartAreas("ChartArea1").AxisY.MajorGrid.LineWidth = ChartAxisYMajorGridLineWidth
            ' The secondary Y axis reuses the primary Y axis settings, so both vertical axes look
            ' the same.
            .ChartAreas("ChartArea1").AxisY2.LineWidth = ChartAxisYLineWidth
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineWidth = ChartAxisYMajorGridLineWidth
            .ChartAreas("ChartArea1").AxisY2.TitleForeColor = ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY2.LabelStyle.ForeColor = ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY2.LineColor = ChartAxisYLineColor
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineColor = ChartAxisYMajorGridLineColor
            .ChartAreas("ChartArea1").AxisY2.LineDashStyle = ChartAxisYLineStyle
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineDashStyle = ChartAxisYMajorGridLineStyle
            .ChartAreas("ChartArea1").AxisY2.LineWidth = ChartAxisYLineWidth
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineWidth = ChartAxisYMajorGridLineWidth
            ' The font name and size are copied from My.Settings into the shared fields on each
            ' call. Other code reading Shared_Variables then sees the same font that is applied
            ' here.
            Shared_Variables.AxisFont = My.Settings.AxisFont
            Shared_Variables.AxisFontSize = My.Settings.AxisFontSize
            ' Each axis title and label style gets its own Font instance built from the shared
            ' name and size.
            .ChartAreas("ChartArea1").AxisX.TitleFont = New Font(Shared_Variables.AxisFont, Shared_Variables.AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.TitleFont = New Font(Shared_Variables.AxisFont, Shared_Variables.AxisFontSize)
            .ChartAreas("ChartArea1").AxisY2.TitleFont = New Font(Shared_Variables.AxisFont, Shared_Variables.AxisFontSize)
            .ChartAreas("ChartArea1").AxisX.LabelStyle.Font = New Font(Shared_Variables.AxisFont, Shared_Variables.AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Font = New Font(Shared_Variables.AxisFont, Shared_Variables.AxisFontSize)
            .ChartAreas("ChartArea1").AxisY2.LabelStyle.Font = New Font(Shared_Variables.AxisFont, Shared_Variables.AxisFontSize)
            .BorderColor = ChartBorderColor
            .BorderDashStyle = ChartBorderStyle
            .BorderWidth = ChartBorderWidth
            .ChartAreas("ChartArea1").ShadowOffset = ChartShadowOffset
            .Legends("Legend1").ShadowOffset = ChartShadowOffset
            ' Automatic positioning lets the chart size the plot area around the current titles,
            ' labels and fonts.
            .ChartAreas("ChartArea1").Position.Auto = True
            .ChartAreas("ChartArea1").InnerPlotPosition.Auto = True
            ' Cursor selection is enabled on both axes, so the user can mark ranges with the
            ' mouse. The zoom-reset handlers above return the axes to their full range.
            .ChartAreas("ChartArea1").CursorX.IsUserSelectionEnabled = True
            .ChartAreas("ChartArea1").CursorX.IsUserEnabled = True
            .ChartAreas("ChartArea1").CursorY.IsUserSelectionEnabled = True
            .ChartAreas("ChartArea1").CursorY.IsUserEnabled = True
            .ChartAreas("ChartArea1").AxisX.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisX.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisX.ScrollBar.LineColor = ChartAxisXLineColor
            .ChartAreas("ChartArea1").AxisY.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.LineColor = ChartAxisYLineColor
            .Legends("Legend1").BorderColor = Color.Black
            .Legends("Legend1").BorderWidth = 1
            .Legends("Legend1").BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid
            ' The legend is drawn inside the plot area as a table, aligned to the far side.
            .Legends("Legend1").InsideChartArea = "ChartArea1"
            .Legends("Legend1").LegendStyle = DataVisualization.Charting.LegendStyle.Table
            .Legends("Legend1").Alignment = StringAlignment.Far
        End With
    End Sub

End Class
