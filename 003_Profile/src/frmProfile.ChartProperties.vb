' Turns chart appearance choices into live chart changes and stored user settings, with one public
' setter per option. Each setter copies its argument into a form-level field, applies it to one or
' more of the six charts (chartMain, chartWell, chartPWell, chartGORNp, chartGpTime, chartNpfw),
' and writes it into My.MySettings.Default. Label, legend and title setters change chartMain
' directly. The axis-font and axis-decimal setters set properties on several charts themselves.
' The axis, grid, background, border and shadow setters instead update a shared field and then
' pass every chart to SetChartAppear. Two setters rebuild the plotted points through
' chartMain_AddXY when ReportPoints is above zero.
Partial Public Class frmProfile
    Inherits Global.C1.Win.C1Ribbon.C1RibbonForm

#Region "Chart Property Wrappers"

    ''' <summary>
    ''' Stores the chosen secondary-axis series number and, when points have been reported, redraws
    ''' chartMain through chartMain_AddXY so the choice shows at once. When ReportPoints is zero or
    ''' below, nothing is redrawn and only the field and setting change.
    ''' </summary>
    Public Sub setChartCumulativesType(ByVal Selected As Integer)
        Y2SeriesNumber = Selected
        If ReportPoints > 0 Then
            ' Comparing with Nothing tests for the type's default value. In that case the saved
            ' ProfileType setting is copied in so that chartMain_AddXY gets a profile type, and
            ' the field keeps it for later calls.
            If ProfileType = Nothing Then ProfileType = My.MySettings.Default.ProfileType
            chartMain_AddXY(ProfileType, ReportPoints)
        End If

        ' The setting is written after the redraw. The My.MySettings.Default writes in this class
        ' change only the in-memory settings object, and no method here calls Save.
        My.MySettings.Default.Y2SeriesNumber = Y2SeriesNumber
    End Sub

    'Series Font
    Public Sub setSeriesLabels(ByVal Selected As Boolean)
        SeriesLabels = Selected
        ' Turns value labels on or off for every point of the series named "Field Profile". The
        ' flag is saved as given.
        chartMain.Series("Field Profile").IsValueShownAsLabel = SeriesLabels
        My.MySettings.Default.SeriesLabels = SeriesLabels
    End Sub

    ''' <summary>
    ''' Only the font's name and size carry over, so the new Font built from them uses the regular
    ''' style. For example, a bold 10.5 pt Arial choice becomes regular 10.5 pt Arial on the labels.
    ''' </summary>
    Public Sub setSeriesFont(ByVal fnt As Font)
        Try
            ' The fields are set before the chart is touched. If building the font throws, the
            ' fields already hold the new name and size while the chart and saved settings keep
            ' the old ones, and the catch only shows the message.
            SeriesFont = fnt.Name
            SeriesFontSize = fnt.Size
            With chartMain
                .Series("Field Profile").Font = New Drawing.Font(SeriesFont, SeriesFontSize)
            End With
            My.MySettings.Default.SeriesFont = SeriesFont
            My.MySettings.Default.SeriesFontSize = SeriesFontSize
        Catch ex As Exception
            MessageBox.Show(ex.Message, APP_NAME)
        End Try
    End Sub

    Public Sub setFontColor(ByVal SelectedColor As Color)
        SeriesFontColor = SelectedColor
        ' Colours the point labels of the Field Profile series. The colour is kept as given,
        ' including its alpha value.
        chartMain.Series("Field Profile").LabelForeColor = SeriesFontColor
        My.MySettings.Default.SeriesFontColor = SeriesFontColor
    End Sub

    Public Sub SetPosition(ByVal Selected As String)
        SeriesPosition = Selected
        ' Selected is written as the text of the series' custom LabelStyle attribute. It must be a
        ' value the chart control accepts for that attribute, because the string is applied and
        ' saved without any check.
        chartMain.Series("Field Profile")("LabelStyle") = SeriesPosition
        My.MySettings.Default.SeriesPosition = SeriesPosition
    End Sub

    Public Sub setSeriesAngle(ByVal Selected As Integer)
        SeriesAngle = Selected
        ' Unlike setChartCumulativesType, this passes ProfileType as it stands, with no fallback
        ' to the saved setting, so the redraw relies on the field already being set.
        If ReportPoints > 0 Then
            chartMain_AddXY(ProfileType, ReportPoints)
        End If

        My.MySettings.Default.SeriesAngle = SeriesAngle
    End Sub

    Public Sub setSeriesDecimals(ByVal Selected As Integer)
        SeriesDecimals = Selected
        ' Builds a standard fixed-point format string. With 2 the format is "F2" and 3.14159 is
        ' labelled 3.14; with 0 it is "F0" and the same value shows as 3.
        chartMain.Series("Field Profile").LabelFormat = "F" & SeriesDecimals
        My.MySettings.Default.SeriesDecimals = SeriesDecimals
    End Sub

    'Legend Font
    Public Sub setLegendFont(ByVal fnt As Font)
        Try
            LegendFont = fnt.Name
            LegendFontSize = fnt.Size
            With chartMain
                ' As with the series font, only the name and size carry over to the new Font.
                .Legends("Legend1").Font = New Drawing.Font(LegendFont, LegendFontSize)
                .Legends("Legend1").IsEquallySpacedItems = True
                ' With automatic text fitting off, the legend draws text at the chosen size
                ' instead of resizing it. Automatic positioning and equal item spacing let the
                ' legend lay itself out again around the new text size.
                .Legends("Legend1").IsTextAutoFit = False
                .Legends("Legend1").Position.Auto = True
            End With

            My.MySettings.Default.LegendFont = LegendFont
            My.MySettings.Default.LegendFontSize = LegendFontSize
        Catch ex As Exception
            MessageBox.Show(ex.Message, APP_NAME)
        End Try
    End Sub

    Public Sub setLegendType(ByVal selected As String)
        ' The raw string is saved before it is matched, so an unrecognised value such as "Grid" is
        ' still stored while the legend keeps its current style. The same store-then-match order
        ' holds in setLegendPosition, setLegendAlignment and setLegendPlace.
        My.MySettings.Default.LegendType = selected
        If selected = "Row" Then
            chartMain.Legends("Legend1").LegendStyle = DataVisualization.Charting.LegendStyle.Row
        ElseIf selected = "Column" Then
            chartMain.Legends("Legend1").LegendStyle = DataVisualization.Charting.LegendStyle.Column
        ElseIf selected = "Table" Then
            chartMain.Legends("Legend1").LegendStyle = DataVisualization.Charting.LegendStyle.Table
        End If
    End Sub

    Public Sub setLegendPosition(ByVal selected As String)
        My.MySettings.Default.LegendDock = selected
        ' Only the four edge names change the docking. Any other text is saved but leaves the
        ' legend where it is.
        If selected = "Top" Then
            chartMain.Legends("Legend1").Docking = DataVisualization.Charting.Docking.Top
        ElseIf selected = "Bottom" Then
            chartMain.Legends("Legend1").Docking = DataVisualization.Charting.Docking.Bottom
        ElseIf selected = "Left" Then
            chartMain.Legends("Legend1").Docking = DataVisualization.Charting.Docking.Left
        ElseIf selected = "Right" Then
            chartMain.Legends("Legend1").Docking = DataVisualization.Charting.Docking.Right
        End If
    End Sub

    Public Sub setLegendAlignment(ByVal selected As String)
        My.MySettings.Default.LegendAlign = selected
        ' Maps the text onto StringAlignment, which sets where the legend sits along the side it
        ' is docked to.
        If selected = "Near" Then
            chartMain.Legends("Legend1").Alignment = Drawing.StringAlignment.Near
        ElseIf selected = "Center" Then
            chartMain.Legends("Legend1").Alignment = Drawing.StringAlignment.Center
        ElseIf selected = "Far" Then
            chartMain.Legends("Legend1").Alignment = Drawing.StringAlignment.Far
        End If
    End Sub

    Public Sub setLegendPlace(ByVal selected As String)
        My.MySettings.Default.LegendPlace = selected
        If selected = "Inside" Then
            ' Inside binds the legend to ChartArea1, the chart area that every method here
            ' addresses. Outside clears that binding.
            chartMain.Legends("Legend1").InsideChartArea = "ChartArea1"
        ElseIf selected = "Outside" Then
            chartMain.Legends("Legend1").InsideChartArea = ""
        End If
    End Sub


    'Axis Font
    Public Sub setAxisFont(ByVal fnt As Font)
        Try
            AxisFont = fnt.Name
            AxisFontSize = fnt.Size
            ' The settings are written before any chart changes, which is the reverse order from
            ' setSeriesFont. If a later font construction throws, the saved values already hold
            ' the new font while some charts still show the old one.
            My.MySettings.Default.AxisFont = AxisFont
            My.MySettings.Default.AxisFontSize = AxisFontSize

            With chartMain
                ' Each property gets its own Font instance built from the same name and size. Both
                ' the axis titles and the tick labels change.
                .ChartAreas("ChartArea1").AxisX.TitleFont = New Drawing.Font(AxisFont, AxisFontSize)
                .ChartAreas("ChartArea1").AxisY.TitleFont = New Drawing.Font(AxisFont, AxisFontSize)
                ' Only chartMain also has its secondary Y axis updated; the other five charts get
                ' just their X and Y axes.
                .ChartAreas("ChartArea1").AxisY2.TitleFont = New Drawing.Font(AxisFont, AxisFontSize)
                .ChartAreas("ChartArea1").AxisX.LabelStyle.Font = New Drawing.Font(AxisFont, AxisFontSize)
                .ChartAreas("ChartArea1").AxisY.LabelStyle.Font = New Drawing.Font(AxisFont, AxisFontSize)
                .ChartAreas("ChartArea1").AxisY2.LabelStyle.Font = New Drawing.Font(AxisFont, AxisFontSize)
            End With

            ' The same four assignments repeat for each remaining chart. A chart added to the form
            ' would need its own block here and a SetChartAppear call in each setter below.
            With chartNpfw
                .ChartAreas("ChartArea1").AxisX.TitleFont = New Drawing.Font(AxisFont, AxisFontSize)
                .ChartAreas("ChartArea1").AxisY.TitleFont = New Drawing.Font(AxisFont, AxisFontSize)
                .ChartAreas("ChartArea1").AxisX.LabelStyle.Font = New Drawing.Font(AxisFont, AxisFontSize)
                .ChartAreas("ChartArea1").AxisY.LabelStyle.Font = New Drawing.Font(AxisFont, AxisFontSize)
            End With

            With chartGpTime
                .ChartAreas("ChartArea1").AxisX.TitleFont = New Drawing.Font(AxisFont, AxisFontSize)
                .ChartAreas("ChartArea1").AxisY.TitleFont = New Drawing.Font(AxisFont, AxisFontSize)
                .ChartAreas("ChartArea1").AxisX.LabelStyle.Font = New Drawing.Font(AxisFont, AxisFontSize)
                .ChartAreas("ChartArea1").AxisY.LabelStyle.Font = New Drawing.Font(AxisFont, AxisFontSize)
            End With

            With chartGORNp
                .ChartAreas("ChartArea1").AxisX.TitleFont = New Drawing.Font(AxisFont, AxisFontSize)
                .ChartAreas("ChartArea1").AxisY.TitleFont = New Drawing.Font(AxisFont, AxisFontSize)
                .ChartAreas("ChartArea1").AxisX.LabelStyle.Font = New Drawing.Font(AxisFont, AxisFontSize)
                .ChartAreas("ChartArea1").AxisY.LabelStyle.Font = New Drawing.Font(AxisFont, AxisFontSize)
            End With

            With chartWell
                .ChartAreas("ChartArea1").AxisX.TitleFont = New Drawing.Font(AxisFont, AxisFontSize)
                .ChartAreas("ChartArea1").AxisY.TitleFont = New Drawing.Font(AxisFont, AxisFontSize)
                .ChartAreas("ChartArea1").AxisX.LabelStyle.Font = New Drawing.Font(AxisFont, AxisFontSize)
                .ChartAreas("ChartArea1").AxisY.LabelStyle.Font = New Drawing.Font(AxisFont, AxisFontSize)
            End With

            With chartPWell
                .ChartAreas("ChartArea1").AxisX.TitleFont = New Drawing.Font(AxisFont, AxisFontSize)
                .ChartAreas("ChartArea1").AxisY.TitleFont = New Drawing.Font(AxisFont, AxisFontSize)
                .ChartAreas("ChartArea1").AxisX.LabelStyle.Font = New Drawing.Font(AxisFont, AxisFontSize)
                .ChartAreas("ChartArea1").AxisY.LabelStyle.Font = New Drawing.Font(AxisFont, AxisFontSize)
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, APP_NAME)
        End Try
    End Sub

    Public Sub setAxisDPs(ByVal selected As Single)
        ' CInt rounds the Single to the nearest integer and sends halves to the even neighbour:
        ' 2.4 gives 2, 2.5 gives 2 and 3.5 gives 4. The result becomes the decimal count in an "F"
        ' format.
        AxisUnits = CInt(selected)
        My.MySettings.Default.AxisUnits = AxisUnits

        chartMain.ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F" & AxisUnits
        chartMain.ChartAreas("ChartArea1").AxisY2.LabelStyle.Format = "F" & AxisUnits
        chartWell.ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F" & AxisUnits
        chartPWell.ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F" & AxisUnits
        chartGORNp.ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F" & AxisUnits
        chartGpTime.ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F" & AxisUnits
        chartNpfw.ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F" & AxisUnits
        ' Only chartNpfw also formats its X-axis labels with this count. The X axes of the other
        ' charts are not changed here.
        chartNpfw.ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F" & AxisUnits
    End Sub

    Public Sub setAxisLabelColor(ByVal SelectedColor As Color)
        ' Each setter from here on follows one pattern: update a shared appearance field, record
        ' it, then pass all six charts to SetChartAppear. The field must be assigned first,
        ' because SetChartAppear receives only the chart, so the new value reaches it through the
        ' form's state and not through its argument.
        ChartAxisLabelColor = SelectedColor
        My.MySettings.Default.AxisLabelColor = ChartAxisLabelColor
        SetChartAppear(chartMain)
        SetChartAppear(chartWell)
        SetChartAppear(chartPWell)
        SetChartAppear(chartGORNp)
        SetChartAppear(chartGpTime)
        SetChartAppear(chartNpfw)
    End Sub

    Public Sub setXAxisColor(ByVal SelectedColor As Color)
        ChartAxisXLineColor = SelectedColor
        My.MySettings.Default.XAxisColor = ChartAxisXLineColor
        SetChartAppear(chartMain)
        SetChartAppear(chartWell)
        SetChartAppear(chartPWell)
        SetChartAppear(chartGORNp)
        SetChartAppear(chartGpTime)
        SetChartAppear(chartNpfw)
    End Sub

    Public Sub setXAxisGridColor(ByVal SelectedColor As Color)
        ChartAxisXMajorGridLineColor = SelectedColor
        My.MySettings.Default.XGridColor = ChartAxisXMajorGridLineColor
        SetChartAppear(chartMain)
        SetChartAppear(chartWell)
        SetChartAppear(chartPWell)
        SetChartAppear(chartGORNp)
        SetChartAppear(chartGpTime)
        SetChartAppear(chartNpfw)
    End Sub

    Public Sub setYAxisColor(ByVal SelectedColor As Color)
        ChartAxisYLineColor = SelectedColor
        My.MySettings.Default.YAxisColor = ChartAxisYLineColor
        SetChartAppear(chartMain)
        SetChartAppear(chartWell)
        SetChartAppear(chartPWell)
        SetChartAppear(chartGORNp)
        SetChartAppear(chartGpTime)
        SetChartAppear(chartNpfw)
    End Sub

    Public Sub setYAxisGridColor(ByVal SelectedColor As Color)
        ChartAxisYMajorGridLineColor = SelectedColor
        My.MySettings.Default.YGridColor = ChartAxisYMajorGridLineColor
        SetChartAppear(chartMain)
        SetChartAppear(chartWell)
        SetChartAppear(chartPWell)
        SetChartAppear(chartGORNp)
        SetChartAppear(chartGpTime)
        SetChartAppear(chartNpfw)
    End Sub

    Public Sub setXAxisStyle(ByVal selected As Single)
        ' The style code arrives as a Single and CInt rounds it, for example 1.5 to 2 and 2.5 to
        ' 2. The integer is stored and saved without any range check.
        ChartAxisXLineStyle = CInt(selected)
        My.MySettings.Default.XAxisStyle = ChartAxisXLineStyle
        SetChartAppear(chartMain)
        SetChartAppear(chartWell)
        SetChartAppear(chartPWell)
        SetChartAppear(chartGORNp)
        SetChartAppear(chartGpTime)
        SetChartAppear(chartNpfw)
    End Sub

    Public Sub setXAxisWidth(ByVal selected As Single)
        ' The width is rounded the same way, so 1.6 becomes 2 and 0.4 becomes 0, and zero is
        ' passed on like any other value.
        ChartAxisXLineWidth = CInt(selected)
        My.MySettings.Default.XAxisWidth = ChartAxisXLineWidth
        SetChartAppear(chartMain)
        SetChartAppear(chartWell)
        SetChartAppear(chartPWell)
        SetChartAppear(chartGORNp)
        SetChartAppear(chartGpTime)
        SetChartAppear(chartNpfw)
    End Sub

    Public Sub setXGridStyle(ByVal selected As Single)
        ' Same pattern as setXAxisStyle, but it applies to the X axis's major grid lines rather
        ' than the axis line.
        ChartAxisXMajorGridLineStyle = CInt(selected)
        My.MySettings.Default.XGridStyle = ChartAxisXMajorGridLineStyle
        SetChartAppear(chartMain)
        SetChartAppear(chartWell)
        SetChartAppear(chartPWell)
        SetChartAppear(chartGORNp)
        SetChartAppear(chartGpTime)
        SetChartAppear(chartNpfw)
    End Sub

    Public Sub setXGridWidth(ByVal selected As Single)
        ChartAxisXMajorGridLineWidth = CInt(selected)
        My.MySettings.Default.XGridWidth = ChartAxisXMajorGridLineWidth
        SetChartAppear(chartMain)
        SetChartAppear(chartWell)
        SetChartAppear(chartPWell)
        SetChartAppear(chartGORNp)
        SetChartAppear(chartGpTime)
        SetChartAppear(chartNpfw)
    End Sub

    Public Sub setYAxisStyle(ByVal selected As Single)
        ' The Y-axis setters mirror the X-axis ones field for field, each with its own setting
        ' name.
        ChartAxisYLineStyle = CInt(selected)
        My.MySettings.Default.YAxisStyle = ChartAxisYLineStyle
        SetChartAppear(chartMain)
        SetChartAppear(chartWell)
        SetChartAppear(chartPWell)
        SetChartAppear(chartGORNp)
        SetChartAppear(chartGpTime)
        SetChartAppear(chartNpfw)
    End Sub

    Public Sub setYAxisWidth(ByVal selected As Single)
        ChartAxisYLineWidth = CInt(selected)
        My.MySettings.Default.YAxisWidth = ChartAxisYLineWidth
        SetChartAppear(chartMain)
        SetChartAppear(chartWell)
        SetChartAppear(chartPWell)
        SetChartAppear(chartGORNp)
        SetChartAppear(chartGpTime)
        SetChartAppear(chartNpfw)
    End Sub

    Public Sub setYGridStyle(ByVal selected As Single)
        ChartAxisYMajorGridLineStyle = CInt(selected)
        My.MySettings.Default.YGridStyle = ChartAxisYMajorGridLineStyle
        SetChartAppear(chartMain)
        SetChartAppear(chartWell)
        SetChartAppear(chartPWell)
        SetChartAppear(chartGORNp)
        SetChartAppear(chartGpTime)
        SetChartAppear(chartNpfw)
    End Sub

    Public Sub setYGridWidth(ByVal selected As Single)
        ChartAxisYMajorGridLineWidth = CInt(selected)
        My.MySettings.Default.YGridWidth = ChartAxisYMajorGridLineWidth
        SetChartAppear(chartMain)
        SetChartAppear(chartWell)
        SetChartAppear(chartPWell)
        SetChartAppear(chartGORNp)
        SetChartAppear(chartGpTime)
        SetChartAppear(chartNpfw)
    End Sub

    Public Sub setChartTransparent(ByVal selected As Boolean)
        ' Transparent is a single flag shared by all six charts, so one call switches every chart
        ' at once.
        Transparent = selected
        My.MySettings.Default.Transparent = Transparent
        SetChartAppear(chartMain)
        SetChartAppear(chartWell)
        SetChartAppear(chartPWell)
        SetChartAppear(chartGORNp)
        SetChartAppear(chartGpTime)
        SetChartAppear(chartNpfw)
    End Sub

    Public Sub setChartBackColor(ByVal SelectedColor As Color)
        ' ChartChartBackColor and ChartChartBackGradientType are a separate field pair from
        ' ChartBackColor and ChartBackGradientType, which the border setters below change. Keep
        ' the two pairs apart when editing.
        ChartChartBackColor = SelectedColor
        My.MySettings.Default.ChartBackColor = ChartChartBackColor
        SetChartAppear(chartMain)
        SetChartAppear(chartWell)
        SetChartAppear(chartPWell)
        SetChartAppear(chartGORNp)
        SetChartAppear(chartGpTime)
        SetChartAppear(chartNpfw)
    End Sub

    Public Sub setChartGradForeColor(ByVal SelectedColor As Color)
        ' Despite the method name, this sets the end colour of the chart background gradient,
        ' stored in ChartChartBackGradientEndColor.
        ChartChartBackGradientEndColor = SelectedColor
        My.MySettings.Default.ChartBackGradientEndColor = ChartChartBackGradientEndColor
        SetChartAppear(chartMain)
        SetChartAppear(chartWell)
        SetChartAppear(chartPWell)
        SetChartAppear(chartGORNp)
        SetChartAppear(chartGpTime)
        SetChartAppear(chartNpfw)
    End Sub

    Public Sub setChartBackStyle(ByVal selected As Single)
        ' The Single is rounded by CInt before it is stored as the gradient type, so a fractional
        ' value selects the nearest integer code.
        ChartChartBackGradientType = CInt(selected)
        My.MySettings.Default.ChartBackGradientType = ChartChartBackGradientType
        SetChartAppear(chartMain)
        SetChartAppear(chartWell)
        SetChartAppear(chartPWell)
        SetChartAppear(chartGORNp)
        SetChartAppear(chartGpTime)
        SetChartAppear(chartNpfw)
    End Sub
    Public Sub setChartBorderColor(ByVal SelectedColor As Color)
        ChartBorderColor = SelectedColor
        My.MySettings.Default.BorderColor = ChartBorderColor
        SetChartAppear(chartMain)
        SetChartAppear(chartWell)
        SetChartAppear(chartPWell)
        SetChartAppear(chartGORNp)
        SetChartAppear(chartGpTime)
        SetChartAppear(chartNpfw)
    End Sub
    Public Sub setChartBorderForeColor(ByVal SelectedColor As Color)
        ' Changes ChartBackGradientEndColor, saved under BackSecondaryColor, rather than any field
        ' named for the border.
        ChartBackGradientEndColor = SelectedColor
        My.MySettings.Default.BackSecondaryColor = ChartBackGradientEndColor
        SetChartAppear(chartMain)
        SetChartAppear(chartWell)
        SetChartAppear(chartPWell)
        SetChartAppear(chartGORNp)
        SetChartAppear(chartGpTime)
        SetChartAppear(chartNpfw)
    End Sub
    Public Sub setChartBorderWidth(ByVal selected As Integer)
        ' This takes an Integer directly, so unlike the Single-based setters no rounding takes
        ' place.
        ChartBorderWidth = selected
        My.MySettings.Default.BorderWidth = ChartBorderWidth
        SetChartAppear(chartMain)
        SetChartAppear(chartWell)
        SetChartAppear(chartPWell)
        SetChartAppear(chartGORNp)
        SetChartAppear(chartGpTime)
        SetChartAppear(chartNpfw)
    End Sub
    Public Sub setChartShadow(ByVal selected As Integer)
        ' The offset is stored and passed on as given, with no range check, so zero and negative
        ' values reach SetChartAppear unchanged.
        ChartShadowOffset = selected
        My.MySettings.Default.ShadowOffset = ChartShadowOffset
        SetChartAppear(chartMain)
        SetChartAppear(chartWell)
        SetChartAppear(chartPWell)
        SetChartAppear(chartGORNp)
        SetChartAppear(chartGpTime)
        SetChartAppear(chartNpfw)
    End Sub
    Public Sub setChartBorderBackColor(ByVal SelectedColor As Color)
        ' Writes ChartBackColor and saves it under the BackColor setting.
        ChartBackColor = SelectedColor
        My.MySettings.Default.BackColor = ChartBackColor
        SetChartAppear(chartMain)
        SetChartAppear(chartWell)
        SetChartAppear(chartPWell)
        SetChartAppear(chartGORNp)
        SetChartAppear(chartGpTime)
        SetChartAppear(chartNpfw)
    End Sub
    Public Sub setChartBorderStyle(ByVal selected As Integer)
        ChartBorderStyle = selected
        My.MySettings.Default.BorderStyle = ChartBorderStyle
        SetChartAppear(chartMain)
        SetChartAppear(chartWell)
        SetChartAppear(chartPWell)
        SetChartAppear(chartGORNp)
        SetChartAppear(chartGpTime)
        SetChartAppear(chartNpfw)
    End Sub
    Public Sub setChartBorderBackStyle(ByVal selected As Integer)
        ' Changes ChartBackGradientType, saved as BackGradientStyle. This is the counterpart of
        ' the ChartChartBackGradientType field set by setChartBackStyle.
        ChartBackGradientType = selected
        My.MySettings.Default.BackGradientStyle = ChartBackGradientType
        SetChartAppear(chartMain)
        SetChartAppear(chartWell)
        SetChartAppear(chartPWell)
        SetChartAppear(chartGORNp)
        SetChartAppear(chartGpTime)
        SetChartAppear(chartNpfw)
    End Sub

    'Chart Titles
    Public Sub setTitleFont(ByVal fnt As Font)
        ' Only chartMain's first title is styled, so the chart needs at least one title. The size
        ' is converted with CDec for the setting, while the other font setters store sizes without
        ' conversion.
        Try
            TitleFont = fnt.Name
            TitleFontSize = fnt.Size
            chartMain.Titles(0).Font = New Drawing.Font(TitleFont, TitleFontSize)
            My.MySettings.Default.TitleFont = TitleFont
            My.MySettings.Default.TitleFontSize = CDec(TitleFontSize)
        Catch ex As Exception
            MessageBox.Show(ex.Message, APP_NAME)
        End Try
    End Sub

    Public Sub setTitleFontColor(ByVal SelectedColor As Color)
        ChartTitleFontColor = SelectedColor
        chartMain.Titles(0).ForeColor = ChartTitleFontColor

        My.MySettings.Default.TitleFontColor = ChartTitleFontColor
    End Sub

    Public Sub setTitleBackColor(ByVal SelectedColor As Color)
        ChartTitleBackColor = SelectedColor
        ' The chosen colour is always kept in the field and the setting. While
        ' ChartTitleBackColorTransparent is set, the title is painted transparent instead, and
        ' setTitleTransparent reapplies the stored colour when transparency is turned off.
        If ChartTitleBackColorTransparent Then
            chartMain.Titles(0).BackColor = Color.Transparent
        Else
            chartMain.Titles(0).BackColor = ChartTitleBackColor
        End If

        My.MySettings.Default.TitleBackColor = ChartTitleBackColor
    End Sub

    Public Sub setTitleBorderColor(ByVal SelectedColor As Color)
        ChartTitleBorderColor = SelectedColor
        chartMain.Titles(0).BorderColor = ChartTitleBorderColor

        My.MySettings.Default.TitleBorderColor = ChartTitleBorderColor
    End Sub

    Public Sub setTitleSkinStartColor(ByVal SelectedColor As System.Drawing.Color)
        ChartTitleSkinStartColor = SelectedColor
        ' This sets the back colour of chartMain's border skin, the frame drawn around the whole
        ' chart, not a property of the title. setTitleSkinEndColor sets the second colour of the
        ' same skin.
        chartMain.BorderSkin.BackColor = ChartTitleSkinStartColor
        My.MySettings.Default.SkinStartColor = ChartTitleSkinStartColor
    End Sub

    Public Sub setTitleSkinEndColor(ByVal SelectedColor As System.Drawing.Color)
        ChartTitleSkinEndColor = SelectedColor
        chartMain.BorderSkin.BackSecondaryColor = ChartTitleSkinEndColor
        My.MySettings.Default.SkinEndColor = ChartTitleSkinEndColor
    End Sub

    Public Sub setDisplayTitle(ByVal Selected As Boolean)
        DisplayTitle = Selected
        If DisplayTitle Then
            ' The title text is copied from txtFieldName only when this method runs, so later
            ' edits to the field name reach the title only through another call. When the title is
            ' hidden, its text is emptied but ChartTitle keeps its last value.
            ChartTitle = txtFieldName.Text
            chartMain.Titles(0).Text = ChartTitle
        Else
            chartMain.Titles(0).Text = ""
        End If
        My.MySettings.Default.DisplayTitle = DisplayTitle
    End Sub

    Public Sub setTitleAlignment(ByVal Selected As Integer)
        ChartTitleAlignment = Selected
        ' 0 selects bottom-left, 1 selects bottom-centre, and any other number, such as 2, 7 or
        ' -1, falls through to bottom-right. Every choice keeps the title at the bottom of its
        ' box.
        If ChartTitleAlignment = 0 Then
            chartMain.Titles(0).Alignment = ContentAlignment.BottomLeft
        ElseIf ChartTitleAlignment = 1 Then
            chartMain.Titles(0).Alignment = ContentAlignment.BottomCenter
        Else
            chartMain.Titles(0).Alignment = ContentAlignment.BottomRight
        End If
        My.MySettings.Default.TitleAlignment = ChartTitleAlignment
    End Sub

    Public Sub setTitleBorderWidth(ByVal Selected As Integer)
        ChartTitleBorderWidth = Selected
        ' Width is applied and saved as given, so a value of 0 is passed straight to the title.
        chartMain.Titles(0).BorderWidth = ChartTitleBorderWidth
        My.MySettings.Default.TitleBorderWidth = ChartTitleBorderWidth
    End Sub

    Public Sub setTitleTransparent(ByVal Selected As Boolean)
        ChartTitleBackColorTransparent = Selected
        ' This mirrors setTitleBackColor. The stored colour is never overwritten here, so turning
        ' transparency off brings back the last colour chosen.
        If ChartTitleBackColorTransparent Then
            chartMain.Titles(0).BackColor = Color.Transparent
        Else
            chartMain.Titles(0).BackColor = ChartTitleBackColor
        End If
        My.MySettings.Default.BackColorTransparent = ChartTitleBackColorTransparent
    End Sub

    Public Sub setTitleSkinStyle(ByVal Selected As Integer)
        ChartTitleSkinStyle = Selected
        ' The integer is assigned straight to the skin style, so it must match the chart library's
        ' numbering for that setting. The same holds for the gradient style in
        ' setTitleGradientStyle.
        chartMain.BorderSkin.SkinStyle = ChartTitleSkinStyle
        My.MySettings.Default.SkinStyle = ChartTitleSkinStyle
    End Sub

    Public Sub setTitleGradientStyle(ByVal Selected As Integer)
        ChartTitleSkinGradient = Selected
        ' Sets the gradient style of chartMain's border skin, which blends the start and end
        ' colours set by the two skin colour setters above.
        chartMain.BorderSkin.BackGradientStyle = ChartTitleSkinGradient
        My.MySettings.Default.SkinGradient = ChartTitleSkinGradient
    End Sub

#End Region

End Class
