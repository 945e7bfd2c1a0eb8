' Handles several frmProfile events and applies shared chart styling. Choosing a preset in cboFwNp
' resets the early and late adjustments, sets the Corey exponents Nw and No, and reruns
' Water_NpNfw for oil fields or Water_NpNWGR otherwise. Changing udCurve reruns the main
' calculation once report points exist, and choosing a well redraws the per-well chart. The two
' abandonment checkboxes switch their flags and enable or disable their matching inputs.
' SetChartAppear copies colours, line styles, borders and legend layout from Shared_Variables onto
' any chart that has an area named "ChartArea1" and a legend named "Legend1".
Imports System.Math
Imports System.Convert
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Charts
Imports DevComponents.DotNetBar.Charts.Style
Imports alglib
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1Command
Imports VB = Microsoft.VisualBasic

Partial Public Class frmProfile
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    ''' <summary>
    ''' Acts only when both txtRF and txtAbandfw contain text. The presets mirror each other:
    ''' Aggressive gives Nw 0.75 and No 3, Moderate gives 1.5 for both, and Favourable gives Nw 3
    ''' and No 0.75. Any other text keeps the previous Nw and No but still resets the adjustments
    ''' and recomputes.
    ''' </summary>
    Private Sub cboFwNp_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboFwNp.SelectedIndexChanged
        If txtRF.Text <> "" And txtAbandfw.Text <> "" Then
            ' Both the stored offsets and the up-down controls are zeroed, so the recomputation
            ' starts from an unadjusted curve and the controls match the values used.
            newEarlyValue = 0
            newLateValue = 0
            udEarly.Value = 0
            udLate.Value = 0
            If cboFwNp.Text = "Aggressive" Then
                Nw = 0.75
                No = 3
            ElseIf cboFwNp.Text = "Moderate" Then
                Nw = 1.5
                No = 1.5
            ElseIf cboFwNp.Text = "Favourable" Then
                Nw = 3
                No = 0.75
            End If
            ' The exponents are shown with six decimals, so 0.75 appears as 0.750000.
            txtCoreyNo.Text = Format(No, "F6")
            txtCoreyNw.Text = Format(Nw, "F6")
            ' The routine is chosen from Shared_Variables.FieldType. Only the exact text "Oil"
            ' selects Water_NpNfw, and every other value selects Water_NpNWGR.
            If Shared_Variables.FieldType = "Oil" Then
                Water_NpNfw()
            Else
                Water_NpNWGR()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The label is updated first. The calculation is rerun by calling the button's click handler
    ''' directly, with btnCalculate as the sender, and only when ReportPoints is above zero. For
    ''' example, a value of 2 shows "Curve Type = 2".
    ''' </summary>
    Private Sub udCurve_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles udCurve.ValueChanged
        udCurve.Text = "Curve Type = " & CStr(udCurve.Value)
        If ReportPoints > 0 Then btnCalculate_Click(btnCalculate, New EventArgs())
    End Sub

    ''' <summary>
    ''' Converts the combo's zero-based index into the one-based well index that chartWell_AddXY
    ''' expects. For example, SelectedIndex 0 gives well 1 and SelectedIndex 2 gives well 3. With no
    ''' selection (-1) it falls back to well 1. When NoWell is 0, nothing is drawn.
    ''' </summary>
    Private Sub cboSelectWell_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboSelectWell.SelectedIndexChanged
        Dim wellIndex As Integer
        If NoWell = 0 Then
        Else
            If cboSelectWell.SelectedIndex = -1 Then
                wellIndex = 1
            Else
                wellIndex = cboSelectWell.SelectedIndex + 1
            End If
            chartWell_AddXY(wellIndex)
        End If
    End Sub

    ''' <summary>
    ''' Field-level abandonment. The flag FieldFacAband and the date controls follow the checkbox
    ''' state on every change, because the two branches cover checked and unchecked.
    ''' </summary>
    Private Sub chkFacilitiesAbandonmentF_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkFacilitiesAbandonmentF.CheckedChanged
        If chkFacilitiesAbandonmentF.Checked Then
            FieldFacAband = True
            lblFacAbandDateF.Enabled = True
            dtFacAbandDateF.Enabled = True
        ElseIf Not chkFacilitiesAbandonmentF.Checked Then
            FieldFacAband = False
            lblFacAbandDateF.Enabled = False
            dtFacAbandDateF.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Well-level counterpart of the field handler. It also enables or disables the facilities
    ''' abandonment rate input along with the date.
    ''' </summary>
    Private Sub chkFacilitiesAbandonment_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkFacilitiesAbandonment.CheckedChanged
        If chkFacilitiesAbandonment.Checked Then
            WellsFacAband = True
            lblFacAbandDate.Enabled = True
            dtFacAbandDate.Enabled = True
            lblFacAbandRate.Enabled = True
            txtFacAbandRate.Enabled = True
        ElseIf Not chkFacilitiesAbandonment.Checked Then
            WellsFacAband = False
            lblFacAbandDate.Enabled = False
            dtFacAbandDate.Enabled = False
            lblFacAbandRate.Enabled = False
            txtFacAbandRate.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' While SetResultColor is still Color.Empty, a change only loads the saved
    ''' My.Settings.ResultBoxColor. It neither takes the button's colour nor repaints. After that,
    ''' each change stores the picked colour in the settings and repaints the result box through
    ''' Init_ResultBox.
    ''' </summary>
    Private Sub btnColorResultBox_SelectedColorChanged(ByVal sender As Object, ByVal e As EventArgs) Handles btnColorResultBox.SelectedColorChanged
        If SetResultColor = Color.Empty Then
            SetResultColor = My.Settings.ResultBoxColor
        Else
            SetResultColor = btnColorResultBox.Color
            My.Settings.ResultBoxColor = SetResultColor
            Init_ResultBox(SetResultColor)
        End If
    End Sub

    ''' <summary>
    ''' Every setting is read from Shared_Variables, so charts styled through this method share one
    ''' look. It addresses the area and legend by the fixed names "ChartArea1" and "Legend1", so the
    ''' chart passed in must contain both.
    ''' </summary>
    Public Sub SetChartAppear(ByVal chartSet As Chart)
        With chartSet
            .BackColor = Shared_Variables.ChartBackColor
            .BackSecondaryColor = Shared_Variables.ChartBackGradientEndColor
            .BackGradientStyle = Shared_Variables.ChartBackGradientType
            ' Transparent mode clears only the plot area and legend backgrounds and switches off
            ' their gradients. The outer chart background set just above still uses the configured
            ' colours.
            If Shared_Variables.Transparent = True Then
                .ChartAreas.Item("ChartArea1").BackColor = Color.Transparent
                .ChartAreas.Item("ChartArea1").BackSecondaryColor = Color.Transparent
                .ChartAreas.Item("ChartArea1").BackGradientStyle = GradientStyle.None
                .Legends("Legend1").BackColor = Color.Transparent
                .Legends("Legend1").BackSecondaryColor = Color.Transparent
                .Legends("Legend1").BackGradientStyle = GradientStyle.None
            Else
                .ChartAreas.Item("ChartArea1").BackColor = Shared_Variables.ChartChartBackColor
                .ChartAreas.Item("ChartArea1").BackSecondaryColor = Shared_Variables.ChartChartBackGradientEndColor
                .ChartAreas.Item("ChartArea1").BackGradientStyle = Shared_Variables.ChartChartBackGradientType
                .Legends("Legend1").BackColor = Shared_Variables.ChartChartBackColor
                .Legends("Legend1").BackSecondaryColor = Shared_Variables.ChartChartBackGradientEndColor
                .Legends("Legend1").BackGradientStyle = Shared_Variables.ChartChartBackGradientType
            End If
            .ChartAreas("ChartArea1").AxisX.TitleForeColor = Shared_Variables.ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY.TitleForeColor = Shared_Variables.ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisX.LabelStyle.ForeColor = Shared_Variables.ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY.LabelStyle.ForeColor = Shared_Variables.ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisX.LineColor = Shared_Variables.ChartAxisXLineColor
            .ChartAreas("ChartArea1").AxisY.LineColor = Shared_Variables.ChartAxisYLineColor
            .ChartAreas("ChartArea1").AxisX.MajorGrid.LineColor = Shared_Variables.ChartAxisXMajorGridLineColor
            .ChartAreas("ChartArea1").AxisY.MajorGrid.LineColor = Shared_Variables.ChartAxisYMajorGridLineColor
            .ChartAreas("ChartArea1").AxisX.LineDashStyle = Shared_Variables.ChartAxisXLineStyle
            .ChartAreas("ChartArea1").AxisY.LineDashStyle = Shared_Variables.ChartAxisYLineStyle
            .ChartAreas("ChartArea1").AxisX.MajorGrid.LineDashStyle = Shared_Variables.ChartAxisXMajorGridLineStyle
            .ChartAreas("ChartArea1").AxisY.MajorGrid.LineDashStyle = Shared_Variables.ChartAxisYMajorGridLineStyle
            .ChartAreas("ChartArea1").AxisX.LineWidth = Shared_Variables.ChartAxisXLineWidth
            .ChartAreas("ChartArea1").AxisY.LineWidth = Shared_Variables.ChartAxisYLineWidth
            .ChartAreas("ChartArea1").AxisX.MajorGrid.LineWidth = Shared_Variables.ChartAxisXMajorGridLineWidth
            .ChartAreas("ChartArea1").AxisY.MajorGrid.LineWidth = Shared_Variables.ChartAxisYMajorGridLineWidth
            ' AxisUnits sets the number of decimals in the Y labels. For example, 2 gives "F2", so
            ' 12.3456 is shown as 12.35.
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F" & CStr(Shared_Variables.AxisUnits)
            ' The secondary Y axis takes every primary Y setting, so both value scales look the
            ' same.
            .ChartAreas("ChartArea1").AxisY2.LineWidth = Shared_Variables.ChartAxisYLineWidth
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineWidth = Shared_Variables.ChartAxisYMajorGridLineWidth
            .ChartAreas("ChartArea1").AxisY2.TitleForeColor = Shared_Variables.ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY2.LabelStyle.ForeColor = Shared_Variables.ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY2.LineColor = Shared_Variables.ChartAxisYLineColor
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineColor = Shared_Variables.ChartAxisYMajorGridLineColor
            .ChartAreas("ChartArea1").AxisY2.LineDashStyle = Shared_Variables.ChartAxisYLineStyle
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineDashStyle = Shared_Variables.ChartAxisYMajorGridLineStyle
            .ChartAreas("ChartArea1").AxisY2.LineWidth = Shared_Variables.ChartAxisYLineWidth
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineWidth = Shared_Variables.ChartAxisYMajorGridLineWidth
            .ChartAreas("ChartArea1").AxisY2.LabelStyle.Format = "F" & CStr(Shared_Variables.AxisUnits)
            .BorderColor = Shared_Variables.ChartBorderColor
            .BorderDashStyle = Shared_Variables.ChartBorderStyle
            .BorderWidth = Shared_Variables.ChartBorderWidth
            .ChartAreas("ChartArea1").ShadowOffset = Shared_Variables.ChartShadowOffset
            .Legends("Legend1").ShadowOffset = Shared_Variables.ChartShadowOffset
            ' Scroll bar backgrounds and buttons use the system colours Control and ControlDark.
            ' Only their line colours follow the shared axis settings.
            .ChartAreas("ChartArea1").AxisX.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisX.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisX.ScrollBar.LineColor = Shared_Variables.ChartAxisXLineColor
            .ChartAreas("ChartArea1").AxisY.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.LineColor = Shared_Variables.ChartAxisYLineColor
            ' Automatic positioning lets the chart lay out the plot area again around wherever the
            ' legend ends up docked.
            .ChartAreas("ChartArea1").Position.Auto = True
            .ChartAreas("ChartArea1").InnerPlotPosition.Auto = True
            .Legends("Legend1").BorderColor = Color.Black
            .Legends("Legend1").BorderWidth = 1
            .Legends("Legend1").BorderDashStyle = ChartDashStyle.Solid
            ' A new Font is built on each call from the shared font name and size.
            .Legends("Legend1").Font = New Font(Shared_Variables.LegendFont, Shared_Variables.LegendFontSize)
            .Legends("Legend1").IsEquallySpacedItems = True
            .Legends("Legend1").IsTextAutoFit = False
            .Legends("Legend1").Position.Auto = True
            ' Only "Row" and "Column" are matched, and any other value, including an unset one,
            ' gives Table.
            If Shared_Variables.LegendType = "Row" Then
                .Legends("Legend1").LegendStyle = LegendStyle.Row
            ElseIf Shared_Variables.LegendType = "Column" Then
                .Legends("Legend1").LegendStyle = LegendStyle.Column
            Else : .Legends("Legend1").LegendStyle = LegendStyle.Table
            End If
            ' The docking default is Right, used for any value other than Top, Bottom or Left.
            If Shared_Variables.LegendDock = "Top" Then
                .Legends("Legend1").Docking = Docking.Top
            ElseIf Shared_Variables.LegendDock = "Bottom" Then
                .Legends("Legend1").Docking = Docking.Bottom
            ElseIf Shared_Variables.LegendDock = "Left" Then
                .Legends("Legend1").Docking = Docking.Left
            Else : .Legends("Legend1").Docking = Docking.Right
            End If
            ' Any value other than "Near" or "Center" aligns the legend Far.
            If Shared_Variables.LegendAlign = "Near" Then
                .Legends("Legend1").Alignment = StringAlignment.Near
            ElseIf Shared_Variables.LegendAlign = "Center" Then
                .Legends("Legend1").Alignment = StringAlignment.Center
            Else : .Legends("Legend1").Alignment = StringAlignment.Far
            End If
            ' "Inside" draws the legend within ChartArea1. Any other value clears InsideChartArea,
            ' so the legend is placed outside the plot area.
            If Shared_Variables.LegendPlace = "Inside" Then
                .Legends("Legend1").InsideChartArea = "ChartArea1"
            Else
                .Legends("Legend1").InsideChartArea = ""
            End If
            ' These are applied again after docking and placement, so the area and legend end with
            ' automatic layout and a one-pixel solid black border.
            .ChartAreas("ChartArea1").Position.Auto = True
            .ChartAreas("ChartArea1").InnerPlotPosition.Auto = True
            .Legends("Legend1").BorderColor = Color.Black
            .Legends("Legend1").BorderWidth = 1
            .Legends("Legend1").BorderDashStyle = ChartDashStyle.Solid
        End With
    End Sub
End Class
