' Applies the user's chart-appearance and unit choices on the main form. Each appearance setter
' copies its argument into a form-level field, stores it in My.Settings, and then calls
' SetChartAppear on chartMain, chartExcess and chartMobility. The unit combo handlers rescale the
' stored well, PVT, log and intersect arrays in place. They then redraw the series, refresh the
' grids and re-run the list selection handlers so every view matches the new unit. Because values
' are overwritten rather than kept in a base unit, each conversion assumes the stored data is
' currently in the other unit of the pair.
Imports PressureDepth.Shared_Procedures


Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

#Region "Setup Procedures"


    ''' <summary>
    ''' The field is assigned before the three charts are refreshed, so SetChartAppear runs only
    ''' after the new colour is in place. The value is also written to My.Settings so it is kept in
    ''' the application settings.
    ''' </summary>
    Sub setYAxisColor(ByVal SelectedColor As Color)

        ChartAxisYLineColor = SelectedColor
        ' Save the setting.
        My.Settings.YAxisColor = ChartAxisYLineColor
        SetChartAppear(chartMain)
        SetChartAppear(chartExcess)
        SetChartAppear(chartMobility)

        Dim i As Color

    End Sub
    ''' <summary>
    ''' Follows the same sequence as setYAxisColor: field, saved setting, then a refresh of all
    ''' three charts.
    ''' </summary>
    Sub setYAxisGridColor(ByVal SelectedColor As Color)

        ChartAxisYMajorGridLineColor = SelectedColor
        ' Save the setting.
        My.Settings.YGridColor = ChartAxisYMajorGridLineColor
        SetChartAppear(chartMain)
        SetChartAppear(chartExcess)
        SetChartAppear(chartMobility)

        Dim i As Color

    End Sub
    ''' <summary>
    ''' The style arrives as a Single and is stored and saved as given, with no range check. Every
    ''' chart is refreshed so the X axis line matches across the three views.
    ''' </summary>
    Sub setXAxisStyle(ByVal selected As Single)
        ChartAxisXLineStyle = selected
        ' Save the setting.
        My.Settings.XAxisStyle = ChartAxisXLineStyle
        SetChartAppear(chartMain)
        SetChartAppear(chartExcess)
        SetChartAppear(chartMobility)

    End Sub
    Sub setXAxisWidth(ByVal selected As Single)
        ChartAxisXLineWidth = selected
        ' Save the setting.
        My.Settings.XAxisWidth = ChartAxisXLineWidth
        SetChartAppear(chartMain)
        SetChartAppear(chartExcess)
        SetChartAppear(chartMobility)

    End Sub
    ''' <summary>
    ''' Grid style and width are held in separate fields and settings from the axis line, so major
    ''' gridlines can differ from the axis itself.
    ''' </summary>
    Sub setXGridStyle(ByVal selected As Single)
        ChartAxisXMajorGridLineStyle = selected
        ' Save the setting.
        My.Settings.XGridStyle = ChartAxisXMajorGridLineStyle
        SetChartAppear(chartMain)
        SetChartAppear(chartExcess)
        SetChartAppear(chartMobility)

    End Sub
    Sub setXGridWidth(ByVal selected As Single)
        ChartAxisXMajorGridLineWidth = selected
        ' Save the setting.
        My.Settings.XGridWidth = ChartAxisXMajorGridLineWidth
        SetChartAppear(chartMain)
        SetChartAppear(chartExcess)
        SetChartAppear(chartMobility)
    End Sub
    Sub setYAxisStyle(ByVal selected As Single)
        ChartAxisYLineStyle = selected
        ' Save the setting.
        My.Settings.YAxisStyle = ChartAxisYLineStyle
        SetChartAppear(chartMain)
        SetChartAppear(chartExcess)
        SetChartAppear(chartMobility)

    End Sub
    Sub setYAxisWidth(ByVal selected As Single)
        ChartAxisYLineWidth = selected
        ' Save the setting.
        My.Settings.YAxisWidth = ChartAxisYLineWidth
        SetChartAppear(chartMain)
        SetChartAppear(chartExcess)
        SetChartAppear(chartMobility)

    End Sub
    Sub setYGridStyle(ByVal selected As Single)
        ChartAxisYMajorGridLineStyle = selected
        ' Save the setting.
        My.Settings.YGridStyle = ChartAxisYMajorGridLineStyle
        SetChartAppear(chartMain)
        SetChartAppear(chartExcess)
        SetChartAppear(chartMobility)

    End Sub
    Sub setYGridWidth(ByVal selected As Single)
        ChartAxisYMajorGridLineWidth = selected
        ' Save the setting.
        My.Settings.YGridWidth = ChartAxisYMajorGridLineWidth
        SetChartAppear(chartMain)
        SetChartAppear(chartExcess)
        SetChartAppear(chartMobility)

    End Sub
    ''' <summary>
    ''' A single flag shared by all three charts; it is saved before the charts are refreshed.
    ''' </summary>
    Sub setChartTransparent(ByVal selected As Boolean)
        Transparent = selected
        ' Save the setting.
        My.Settings.Transparent = Transparent
        SetChartAppear(chartMain)
        SetChartAppear(chartExcess)
        SetChartAppear(chartMobility)

    End Sub
    ''' <summary>
    ''' Plot-area background colour; the gradient end colour is set separately by
    ''' setChartGradForeColor.
    ''' </summary>
    Sub setChartBackColor(ByVal SelectedColor As Color)

        ChartChartBackColor = SelectedColor
        ' Save the setting.
        My.Settings.ChartBackColor = ChartChartBackColor
        SetChartAppear(chartMain)
        SetChartAppear(chartExcess)
        SetChartAppear(chartMobility)

        Dim i As Color

    End Sub
    ''' <summary>
    ''' Stores into ChartBackGradientEndColor and the BackGradientEndColor setting entry.
    ''' </summary>
    Sub setChartGradForeColor(ByVal SelectedColor As Color)

        ChartBackGradientEndColor = SelectedColor
        ' Save the setting.
        My.Settings.BackGradientEndColor = ChartBackGradientEndColor
        SetChartAppear(chartMain)
        SetChartAppear(chartExcess)
        SetChartAppear(chartMobility)

        Dim i As Color


    End Sub
    ''' <summary>
    ''' Writes ChartChartBackGradientType, a different field from the ChartBackGradientType set by
    ''' setChartBorderBackStyle, so the two gradient types are independent.
    ''' </summary>
    Sub setChartBackStyle(ByVal selected As Single)
        ChartChartBackGradientType = selected
        ' Save the setting.
        My.Settings.ChartBackGradientType = ChartChartBackGradientType
        SetChartAppear(chartMain)
        SetChartAppear(chartExcess)
        SetChartAppear(chartMobility)

    End Sub
    Sub setChartBorderColor(ByVal SelectedColor As Color)

        ChartBorderColor = SelectedColor
        ' Save the setting.
        My.Settings.BorderColor = ChartBorderColor
        SetChartAppear(chartMain)
        SetChartAppear(chartExcess)
        SetChartAppear(chartMobility)

        Dim i As Color

    End Sub
    ''' <summary>
    ''' Assigns BackGradientEndColor but saves to the same My.Settings.BackGradientEndColor entry
    ''' that setChartGradForeColor writes, so the saved value is whichever of the two ran last.
    ''' </summary>
    Sub setChartBorderForeColor(ByVal SelectedColor As Color)

        BackGradientEndColor = SelectedColor
        ' Save the setting.
        My.Settings.BackGradientEndColor = BackGradientEndColor
        SetChartAppear(chartMain)
        SetChartAppear(chartExcess)
        SetChartAppear(chartMobility)

        Dim i As Color
    End Sub
    ''' <summary>
    ''' Border width and shadow offset take Integer values, unlike the Single used for the axis and
    ''' grid setters.
    ''' </summary>
    Sub setChartBorderWidth(ByVal selected As Integer)
        ChartBorderWidth = selected
        ' Save the setting.
        My.Settings.BorderWidth = ChartBorderWidth
        SetChartAppear(chartMain)
        SetChartAppear(chartExcess)
        SetChartAppear(chartMobility)

    End Sub
    Sub setChartShadow(ByVal selected As Integer)
        ChartShadowOffset = selected
        ' Save the setting.
        My.Settings.ShadowOffset = ChartShadowOffset
        SetChartAppear(chartMain)
        SetChartAppear(chartExcess)
        SetChartAppear(chartMobility)

    End Sub
    ''' <summary>
    ''' Outer background colour, stored in ChartBackColor and the BackColor setting, separate from
    ''' the chart-area colour in setChartBackColor.
    ''' </summary>
    Sub setChartBorderBackColor(ByVal SelectedColor As Color)

        ChartBackColor = SelectedColor
        ' Save the setting.
        My.Settings.BackColor = ChartBackColor
        SetChartAppear(chartMain)
        SetChartAppear(chartExcess)
        SetChartAppear(chartMobility)

        Dim i As Color

    End Sub
    Sub setChartBorderStyle(ByVal selected As Integer)
        ChartBorderStyle = selected
        ' Save the setting.
        My.Settings.BorderStyle = ChartBorderStyle
        SetChartAppear(chartMain)
        SetChartAppear(chartExcess)
        SetChartAppear(chartMobility)

    End Sub
    Sub setChartBorderBackStyle(ByVal selected As Integer)
        ChartBackGradientType = selected
        ' Save the setting.
        My.Settings.BackGradientType = ChartBackGradientType
        SetChartAppear(chartMain)
        SetChartAppear(chartExcess)
        SetChartAppear(chartMobility)

    End Sub
#End Region

#Region " Data Entry Events "

    ''' <summary>
    ''' Rescales every stored depth when the depth unit changes: 0 means feet and 1 means metres.
    ''' The new index is stored and saved first so later label text and redraws read the new unit.
    ''' Any other index, such as -1 when nothing is selected, still saves the value but converts
    ''' nothing.
    ''' </summary>
    Private Sub cboUnitsDepth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboUnitsDepth.SelectedIndexChanged

        Dim i As Integer
        Dim j As Integer
        Dim k As Integer

        DepthUnits = cboUnitsDepth.SelectedIndex
        ' Save the setting.
        My.Settings.DepthUnits = DepthUnits
        ' Switching to feet: labels are relabelled first, then all depth arrays are divided by
        ' feettometre.
        If DepthUnits = 0 Then
            lblPVTDepth.Text = "Depth [ft tvd]"
            lblGradMinDepth.Text = "Minimum Depth [ft tvdss]"
            lblGradMaxDepth.Text = "Maximum Depth [ft tvdss]"

            ' Well arrays are 1-based, running over 1..NoWells and 1..NoPoints_PD(i). With no
            ' wells loaded the block is skipped.
            If NoWells > 0 Then
                'Convert m to ft
                For i = 1 To NoWells
                    For j = 1 To NoPoints_PD(i)
                        ' Entries equal to zero are skipped, so a stored 0 remains 0 after each
                        ' switch of units.
                        If DepthMD(i, j) <> 0 Then
                            DepthMD(i, j) = DepthMD(i, j) / feettometre
                        End If
                        If Depth(i, j) <> 0 Then
                            Depth(i, j) = Depth(i, j) / feettometre
                        End If
                    Next j
                    For j = 1 To NoPoints_PD(i)
                        If LDepth(i, j) <> 0 Then
                            LDepth(i, j) = LDepth(i, j) / feettometre
                        End If
                    Next j
                    ' The series are rebuilt only after every point of that well has been
                    ' converted, so the chart never mixes units within one well.
                    Series_AddXY(i)
                    Series_AddXY_Layer(i, chartMain)
                Next i
            End If


            ' Each PVT fluid holds exactly three depth entries, converted without a zero check,
            ' and its display is refreshed immediately after.
            If NoPVTFluids > 0 Then
                For i = 1 To NoPVTFluids
                    For j = 1 To 3
                        DepthPVT(i, j) = DepthPVT(i, j) / feettometre
                    Next j
                    Display_PVT_Data(i)
                Next i
            End If

            If NoLogs > 0 Then
                For i = 1 To NoLogs
                    For j = 1 To NoPoints_Logs(i)
                        LogDepth(i, j) = LogDepth(i, j) / feettometre
                    Next j
                    ' LogWell(i) supplies the well that log i belongs to, so the log is redrawn
                    ' against its own well.
                    Display_Log_Data(LogWell(i), i)
                Next i
            End If

            If NoIntersects > 0 Then
                For i = 1 To NoIntersects

                    YInter(i) = YInter(i) * metretofeet

                    ' The intersect series is cleared before the point is re-added, so it always
                    ' holds exactly one point and Points(0) is that point.
                    chartMain.Series(IntersectName(i)).Points.Clear()
                    chartMain.Series(IntersectName(i)).Points.AddXY(XInter(i), YInter(i))
                    ' The label is built after DepthUnits has been updated, so it carries the new
                    ' unit name. For example, XInter 1234.5 and YInter 2500 with PressureUnits 0
                    ' give "1234.5000 psi 2500.0000 feet".
                    IntersectLabel(i) = Format(XInter(i), "0.0000") & " " & If(PressureUnits = 0, "psi", "bar") & " " & Format(YInter(i), "0.0000") & " " & If(DepthUnits = 0, "feet", "metres")
                    chartMain.Series(IntersectName(i)).Points(0).Label = IntersectLabel(i)
                Next i
            End If


            ' Grids and dependent views are refreshed only after all arrays are converted.
            ' Re-running the list handlers redraws whatever well, PVT fluid or log is currently
            ' selected, using the converted values.
            Move_Grid()
            Move_Grid_Layer()
            lstPVTName_SelectedIndexChanged(lstPVTName, New System.EventArgs())
            ' The combo index is 0-based and the log arrays are 1-based, so the first entry (index
            ' 0) gives LogSelect 1. No selection (index -1) gives 0.
            LogSelect = DirectCast(lstLogName, ComboBox).SelectedIndex + 1
            Move_Grid_Logs(LogSelect)
            lstLogName_SelectedIndexChanged(lstLogName, New System.EventArgs())
            lstWellName2_SelectedIndexChanged(lstWellName2, New System.EventArgs())
            lstWellName3_SelectedIndexChanged(lstWellName3, New System.EventArgs())

            ' The pressure-depth grid is rebuilt last, once every array holds the new unit.
            Init_gridPressureDepth()
        ElseIf DepthUnits = 1 Then
            lblPVTDepth.Text = "Depth [m tvd]"
            lblGradMinDepth.Text = "Minimum Depth [m tvdss]"
            lblGradMaxDepth.Text = "Maximum Depth [m tvdss]"

            ' Switching to metres mirrors the feet branch, multiplying by feettometre instead of
            ' dividing.
            If NoWells > 0 Then
                For i = 1 To NoWells
                    For j = 1 To NoPoints_PD(i)
                        If DepthMD(i, j) <> 0 Then
                            DepthMD(i, j) = DepthMD(i, j) * feettometre
                        End If
                        If Depth(i, j) <> 0 Then
                            Depth(i, j) = Depth(i, j) * feettometre
                        End If
                    Next j

                    For j = 1 To NoPoints_PD(i)
                        If LDepth(i, j) <> 0 Then
                            LDepth(i, j) = LDepth(i, j) * feettometre
                        End If
                    Next j
                    Series_AddXY(i)
                    Series_AddXY_Layer(i, chartMain)
                Next i
            End If

            ' Uses j and k as loop counters here, but the steps are the same as the feet branch:
            ' three depths per fluid, then a redisplay.
            If NoPVTFluids > 0 Then
                For j = 1 To NoPVTFluids
                    For k = 1 To 3
                        DepthPVT(j, k) = DepthPVT(j, k) * feettometre
                    Next k
                    Display_PVT_Data(j)
                Next j
            End If

            If NoLogs > 0 Then
                For j = 1 To NoLogs
                    For k = 1 To NoPoints_Logs(j)
                        LogDepth(j, k) = LogDepth(j, k) * feettometre
                    Next k
                    Display_Log_Data(LogWell(j), j)
                Next j
            End If

            ' The intersect depth is scaled and its single chart point and label are rebuilt, with
            ' the label now reading "metres".
            If NoIntersects > 0 Then
                For j = 1 To NoIntersects
                    YInter(j) = YInter(j) * feettometre
                    chartMain.Series(IntersectName(j)).Points.Clear()
                    chartMain.Series(IntersectName(j)).Points.AddXY(XInter(j), YInter(j))
                    IntersectLabel(j) = Format(XInter(j), "0.0000") & " " & If(PressureUnits = 0, "psi", "bar") & " " & Format(YInter(j), "0.0000") & " " & If(DepthUnits = 0, "feet", "metres")
                    chartMain.Series(IntersectName(j)).Points(0).Label = IntersectLabel(j)
                Next j
            End If


            Move_Grid()
            Move_Grid_Layer()
            lstPVTName_SelectedIndexChanged(lstPVTName, New System.EventArgs())
            LogSelect = DirectCast(lstLogName, ComboBox).SelectedIndex + 1
            Move_Grid_Logs(LogSelect)
            lstLogName_SelectedIndexChanged(lstLogName, New System.EventArgs())
            lstWellName2_SelectedIndexChanged(lstWellName2, New System.EventArgs())
            lstWellName3_SelectedIndexChanged(lstWellName3, New System.EventArgs())

            Init_gridPressureDepth()
        End If

    End Sub
    ''' <summary>
    ''' Converts stored well temperatures when the unit changes: index 0 is Fahrenheit and 1 is
    ''' Celsius. Only well temperatures are touched, so no PVT, log or intersect data is changed.
    ''' </summary>
    Private Sub cboUnitsTemperature_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboUnitsTemperature.SelectedIndexChanged

        Dim i As Integer
        Dim j As Integer


        Dim k As Integer
        Dim l As Integer

        TemperatureUnits = cboUnitsTemperature.SelectedIndex
        ' Save the setting.
        My.Settings.TemperatureUnits = TemperatureUnits
        If TemperatureUnits = 0 Then

            If NoWells > 0 Then
                'Convert from DegC to DegF
                For i = 1 To NoWells
                    For j = 1 To NoPoints_PD(i)
                        ' Readings stored as 0 are skipped and stay 0; every other value is passed
                        ' through DegCtoDegF.
                        If Temperature(i, j) <> 0 Then
                            Temperature(i, j) = DegCtoDegF(Temperature(i, j))
                        End If
                    Next j
                    ' Only Series_AddXY is called per well. Layer series are not rebuilt here,
                    ' since no layer data changes with temperature.
                    Series_AddXY(i)
                Next i
            End If

            ' Only the main grid and the pressure-depth grid are refreshed after a temperature
            ' change.
            Move_Grid()
            Init_gridPressureDepth()
        ElseIf TemperatureUnits = 1 Then

            If NoWells > 0 Then
                For k = 1 To NoWells
                    For l = 1 To NoPoints_PD(k)
                        If Temperature(k, l) <> 0 Then
                            Temperature(k, l) = DegFtoDegC(Temperature(k, l))
                        End If
                    Next l
                    Series_AddXY(k)
                Next k
            End If

            Move_Grid()
            Init_gridPressureDepth()

        End If
    End Sub
    ''' <summary>
    ''' Converts every stored pressure when the unit changes: index 0 is psi and 1 is bar. The new
    ''' index is saved before any label is built, so intersect labels show the new unit name.
    ''' </summary>
    Private Sub cboUnitsPressure_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboUnitsPressure.SelectedIndexChanged

        Dim i As Integer
        Dim j As Integer

        Dim k As Integer
        Dim l As Integer

        Dim m As Integer

        Dim o As Integer

        PressureUnits = cboUnitsPressure.SelectedIndex
        ' Save the setting.
        My.Settings.PressureUnits = PressureUnits
        If PressureUnits = 0 Then
            lblPVTPressure.Text = "Pressure [psi]"

            If NoWells > 0 Then
                'Convert from bar TO psi
                For i = 1 To NoWells
                    For j = 1 To NoPoints_PD(i)
                        ' Three pressure arrays are scaled per point: Pressure, HBPressure and
                        ' HAPressure. Zero entries are left unchanged in each.
                        If Pressure(i, j) <> 0 Then
                            Pressure(i, j) = Pressure(i, j) * bartopsi
                        End If
                        If HBPressure(i, j) <> 0 Then
                            HBPressure(i, j) = HBPressure(i, j) * bartopsi
                        End If
                        If HAPressure(i, j) <> 0 Then
                            HAPressure(i, j) = HAPressure(i, j) * bartopsi
                        End If
                    Next j
                    Series_AddXY(i)
                    ' Layer series are rebuilt along with the main series, because they are drawn
                    ' on chartMain in the same pressure unit.
                    Series_AddXY_Layer(i, chartMain)
                Next i
            End If

            If NoPVTFluids > 0 Then
                'Convert from bar TO psi
                For k = 1 To NoPVTFluids
                    For l = 1 To 3
                        ' PVT pressures are scaled without a zero check, three entries per fluid.
                        PressurePVT(k, l) = PressurePVT(k, l) * bartopsi
                    Next l
                    Display_PVT_Data(k)
                Next k

                ' Logs are only redisplayed here, not rescaled. This redraw sits inside the PVT
                ' block, so it runs only when at least one PVT fluid exists.
                If NoLogs > 0 Then
                    For m = 1 To NoLogs
                        Display_Log_Data(LogWell(m), m)
                    Next m
                End If
            End If

            If NoIntersects > 0 Then
                For o = 1 To NoIntersects
                    ' Intersect pressure is the X coordinate. The point is replaced and relabelled
                    ' so the label shows the converted value and "psi".
                    XInter(o) = XInter(o) * bartopsi
                    chartMain.Series(IntersectName(o)).Points.Clear()
                    chartMain.Series(IntersectName(o)).Points.AddXY(XInter(o), YInter(o))
                    IntersectLabel(o) = Format(XInter(o), "0.0000") & " " & If(PressureUnits = 0, "psi", "bar") & " " & Format(YInter(o), "0.0000") & " " & If(DepthUnits = 0, "feet", "metres")
                    chartMain.Series(IntersectName(o)).Points(0).Label = IntersectLabel(o)
                Next o
            End If

            Move_Grid()
            Move_Grid_Layer()
            lstPVTName_SelectedIndexChanged(lstPVTName, New System.EventArgs())
            lstLogName_SelectedIndexChanged(lstLogName, New System.EventArgs())
            lstWellName2_SelectedIndexChanged(lstWellName2, New System.EventArgs())
            lstWellName3_SelectedIndexChanged(lstWellName3, New System.EventArgs())

            Init_gridPressureDepth()

        ElseIf PressureUnits = 1 Then
            ' Switching to bar divides the well and PVT pressures by bartopsi.
            lblPVTPressure.Text = "Pressure [bar]"

            If NoWells > 0 Then
                'Convert from psi to bar
                For i = 1 To NoWells
                    For j = 1 To NoPoints_PD(i)
                        If Pressure(i, j) <> 0 Then
                            Pressure(i, j) = Pressure(i, j) / bartopsi
                        End If
                        If HBPressure(i, j) <> 0 Then
                            HBPressure(i, j) = HBPressure(i, j) / bartopsi
                        End If
                        If HAPressure(i, j) <> 0 Then
                            HAPressure(i, j) = HAPressure(i, j) / bartopsi
                        End If

                    Next j
                    Series_AddXY(i)
                    Series_AddXY_Layer(i, chartMain)
                Next i
            End If

            If NoPVTFluids > 0 Then
                'Convert from psi to bar
                For j = 1 To NoPVTFluids
                    For k = 1 To 3
                        PressurePVT(j, k) = PressurePVT(j, k) / bartopsi
                    Next k
                    Display_PVT_Data(j)
                Next j

                If NoLogs > 0 Then
                    For l = 1 To NoLogs

                        Display_Log_Data(LogWell(l), l)
                    Next l
                End If
            End If

            If NoIntersects > 0 Then
                For m = 1 To NoIntersects
                    ' Intersect pressure is multiplied by psitobar in this branch, and the single
                    ' chart point is rebuilt with a "bar" label.
                    XInter(m) = XInter(m) * psitobar
                    chartMain.Series(IntersectName(m)).Points.Clear()
                    chartMain.Series(IntersectName(m)).Points.AddXY(XInter(m), YInter(m))
                    IntersectLabel(m) = Format(XInter(m), "0.0000") & " " & If(PressureUnits = 0, "psi", "bar") & " " & Format(YInter(m), "0.0000") & " " & If(DepthUnits = 0, "feet", "metres")
                    chartMain.Series(IntersectName(m)).Points(0).Label = IntersectLabel(m)
                Next m
            End If

            ' The same refresh sequence as the psi branch, so both directions leave the grids and
            ' selected views in step with the data.
            Move_Grid()
            Move_Grid_Layer()
            lstPVTName_SelectedIndexChanged(lstPVTName, New System.EventArgs())
            lstLogName_SelectedIndexChanged(lstLogName, New System.EventArgs())
            lstWellName2_SelectedIndexChanged(lstWellName2, New System.EventArgs())
            lstWellName3_SelectedIndexChanged(lstWellName3, New System.EventArgs())

            Init_gridPressureDepth()

        End If

    End Sub
    ''' <summary>
    ''' Only the size value is stored and saved. Unlike udMinMarker_ValueChanged, no series is
    ''' redrawn here.
    ''' </summary>
    Private Sub udPDMarkerSize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udPDMarkerSize.ValueChanged
        ' Change the size of the marker
        SMarkerSize = CDbl(udPDMarkerSize.Value)
        ' Save the setting.
        My.Settings.MarkerSize = SMarkerSize
    End Sub
    ''' <summary>
    ''' Stores and saves the link flag, then rebuilds every well's series and re-runs the
    ''' lstWellName2 selection handler so the linked axis takes effect at once.
    ''' </summary>
    Private Sub chkDDMobility_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDDMobility.CheckedChanged

        Dim i As Integer

        ' Link the axis 
        LinkPDMobility = chkDDMobility.Checked
        ' Save the setting.
        My.Settings.LinkPDMobility = LinkPDMobility

        ' With NoWells equal to 0 the loop body never runs, and only the list handler is re-run.
        For i = 1 To NoWells
            Series_AddXY(i)
        Next i
        lstWellName2_SelectedIndexChanged(lstWellName2, New System.EventArgs())
    End Sub
    ''' <summary>
    ''' The new minimum marker size is stored and saved before the series are rebuilt, so
    ''' Series_AddXY sees the new value for each well.
    ''' </summary>
    Private Sub udMinMarker_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udMinMarker.ValueChanged

        Dim i As Integer

        ' Change the size of the marker
        MinMarkerSize = CDbl(udMinMarker.Value)
        ' Save the setting.
        My.Settings.MinMarkerSize = MinMarkerSize
        For i = 1 To NoWells
            Series_AddXY(i)
        Next i
        lstWellName2_SelectedIndexChanged(lstWellName2, New System.EventArgs())
    End Sub

#End Region

End Class
