Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports C1.Win.C1Ribbon
Imports C1.Win.C1Command
Imports C1.C1Excel
Imports System.Data.OleDb
Imports System.Drawing.Image
Imports System.Windows.Forms.DataVisualization.Charting
Imports Microsoft.Win32
Partial Public Class frmProfile
    Inherits C1.Win.C1Ribbon.C1RibbonForm

#Region "Chart Set Up"
    ''' <summary>
    ''' Applies the saved appearance settings to the profile and well charts and builds the main
    ''' chart's title. Every chart must already contain a chart area named "ChartArea1" and a legend
    ''' named "Legend1", and chartMain must contain a series named "Field Profile", because each is
    ''' looked up by name.
    ''' </summary>
    Private Sub Init_Chart()

        ' Every value in this opening run is copied from My.MySettings.Default, which returns the
        ' settings as they are currently held in memory. A value changed through My.Settings
        ' earlier in the session is therefore picked up here even if it was never saved to disk.
        AxisUnits = My.MySettings.Default.AxisUnits

        'Set Chart Variables
        Transparent = My.MySettings.Default.Transparent
        ' These fields hold a snapshot of the saved settings taken when this method runs. The
        ' chart blocks below read the fields, not My.Settings, so a later change to the settings
        ' reaches the charts only when this method runs again.
        ChartBackColor = My.MySettings.Default.BackColor
        ' The fields with "ChartChart" in their names hold the background of the chart area and
        ' legend. The matching "Chart" fields hold the outer control's background. The Transparent
        ' flag read above decides, chart by chart, whether the chart area and legend use these
        ' colours or are cleared.
        ChartChartBackColor = My.MySettings.Default.ChartBackColor
        ChartBackGradientEndColor = My.MySettings.Default.BackSecondaryColor
        ChartChartBackGradientEndColor = My.MySettings.Default.ChartBackGradientEndColor
        ' The gradient style settings are stored as GradientStyle values. When one is
        ' GradientStyle.None, the matching end colour read just above has no visible effect, and
        ' only the start colour is drawn.
        ChartBackGradientType = My.MySettings.Default.BackGradientStyle
        ChartChartBackGradientType = My.MySettings.Default.ChartBackGradientType
        ' A single label colour is read, while line colour, grid colour, dash style and width each
        ' come as separate X and Y settings. On chartMain the Y values are also reused for the
        ' secondary Y axis.
        ChartAxisLabelColor = My.MySettings.Default.AxisLabelColor
        ChartAxisXLineColor = My.MySettings.Default.XAxisColor
        ChartAxisYLineColor = My.MySettings.Default.YAxisColor
        ChartAxisXMajorGridLineColor = My.MySettings.Default.XGridColor
        ChartAxisYMajorGridLineColor = My.MySettings.Default.YGridColor
        ' The four style settings are ChartDashStyle values. They are assigned to the axis lines
        ' and major grid lines of all six charts.
        ChartAxisXLineStyle = My.MySettings.Default.XAxisStyle
        ChartAxisYLineStyle = My.MySettings.Default.YAxisStyle
        ChartAxisXMajorGridLineStyle = My.MySettings.Default.XGridStyle
        ChartAxisYMajorGridLineStyle = My.MySettings.Default.YGridStyle
        ' The four width settings go to the axis lines and major grid lines of all six charts. On
        ' chartMain the Y values also set the secondary Y axis widths.
        ChartAxisXLineWidth = My.MySettings.Default.XAxisWidth
        ChartAxisYLineWidth = My.MySettings.Default.YAxisWidth
        ChartAxisXMajorGridLineWidth = My.MySettings.Default.XGridWidth
        ChartAxisYMajorGridLineWidth = My.MySettings.Default.YGridWidth
        ' The border colour, style and width are applied to the outer border of all six charts.
        ' Every legend that gets a border in this method is given a fixed black one instead.
        ChartBorderColor = My.MySettings.Default.BorderColor
        ChartBorderStyle = My.MySettings.Default.BorderStyle
        ChartBorderWidth = My.MySettings.Default.BorderWidth
        ' One shadow offset serves the chart area and legend of all six charts. The series shadow
        ' has its own setting, SeriesShadowOffset, read further down.
        ChartShadowOffset = My.MySettings.Default.ShadowOffset
        OilColor = My.MySettings.Default.OilColor
        GasColor = My.MySettings.Default.GasColor
        WaterProdColor = My.MySettings.Default.WaterProdColor
        LiquidColor = My.MySettings.Default.LiquidColor
        WaterInjColor = My.MySettings.Default.WaterInjColor
        GasInjColor = My.MySettings.Default.GasInjColor
        GasCompColor = My.MySettings.Default.GasCompColor
        GasSalesColor = My.MySettings.Default.GasSalesColor
        WellSeriesColor = My.MySettings.Default.WellSeriesColor
        ' SeriesEndColor, SeriesBorderColor, SeriesBackGradientType and SeriesShadowOffset are
        ' applied only to chartMain's "Field Profile" series below.
        SeriesEndColor = My.MySettings.Default.SeriesEndColor
        SeriesBorderColor = My.MySettings.Default.SeriesBorderColor
        SeriesBackGradientType = My.MySettings.Default.SeriesBackGradientType
        SeriesShadowOffset = My.MySettings.Default.SeriesShadowOffset
        ChartCumulatives = My.MySettings.Default.ChartCumulatives
        SeriesLabels = My.MySettings.Default.SeriesLabels
        ' The series font family and size, label colour, position, angle and decimals all feed the
        ' value labels of the "Field Profile" series. SeriesDecimals is joined into a format
        ' string, so a whole number such as 2 gives a valid format such as "F2".
        SeriesFont = My.MySettings.Default.SeriesFont
        SeriesFontSize = My.MySettings.Default.SeriesFontSize
        SeriesFontColor = My.MySettings.Default.SeriesFontColor
        SeriesPosition = My.MySettings.Default.SeriesPosition
        SeriesAngle = My.MySettings.Default.SeriesAngle
        SeriesDecimals = My.MySettings.Default.SeriesDecimals
        ' The axis font is read once here and turned into separate Font objects for the axis
        ' titles and labels of every chart except chartNpfw. chartNpfw keeps its existing axis
        ' fonts.
        AxisFont = My.MySettings.Default.AxisFont
        AxisFontSize = My.MySettings.Default.AxisFontSize
        ' LegendFont and LegendFontSize are applied to the legends of chartMain, chartNpfw,
        ' chartGpTime and chartGORNp only. The four string settings after them are matched against
        ' fixed words in those legend blocks.
        LegendFont = My.MySettings.Default.LegendFont
        LegendFontSize = My.MySettings.Default.LegendFontSize
        LegendType = My.MySettings.Default.LegendType
        LegendDock = My.MySettings.Default.LegendDock
        LegendAlign = My.MySettings.Default.LegendAlign
        LegendPlace = My.MySettings.Default.LegendPlace

        ' Every ChartAreas, Legends and Series lookup in this block goes by name through the
        ' collection indexer. That indexer throws an ArgumentException when no element has the
        ' name, so a renamed chart area, legend or series stops the method at its first use.
        With chartMain
            'Set series formats
            .Series("Field Profile").BackSecondaryColor = SeriesEndColor
            .Series("Field Profile").BackGradientStyle = SeriesBackGradientType
            .Series("Field Profile").BorderColor = SeriesBorderColor
            ' SeriesShadowOffset is separate from ChartShadowOffset. The field profile series can
            ' therefore cast a shadow while the chart area and legend do not, or the other way
            ' round.
            .Series("Field Profile").ShadowOffset = SeriesShadowOffset
            ' LabelStyle is a Chart Controls custom property set by name through the string
            ' indexer. SeriesPosition must hold a position value the control accepts for it.
            .Series("Field Profile")("LabelStyle") = SeriesPosition
            ' The Font(String, Single) constructor throws ArgumentException for a size of zero or
            ' less. A saved SeriesFontSize of 0 would therefore stop this method here.
            .Series("Field Profile").Font = New Font(SeriesFont, SeriesFontSize)
            ' Label colour and angle apply to the series' value labels. LabelAngle is in degrees,
            ' so a saved angle of 0 leaves the labels horizontal and 90 turns them to read
            ' vertically.
            .Series("Field Profile").LabelForeColor = SeriesFontColor
            .Series("Field Profile").LabelAngle = SeriesAngle
            ' This builds a fixed-point .NET format string from the decimals setting. For example,
            ' SeriesDecimals = 2 gives "F2", and 1234.5678 is shown as 1234.57 with no thousands
            ' separator.
            .Series("Field Profile").LabelFormat = "F" & SeriesDecimals

            'Set chart formats
            .BackColor = ChartBackColor
            ' BackColor is the gradient start and BackSecondaryColor the end. When
            ' BackGradientType is GradientStyle.None, only BackColor is drawn.
            .BackSecondaryColor = ChartBackGradientEndColor
            ' For example, a BackColor of White, a BackSecondaryColor of LightGray and
            ' GradientStyle.TopBottom shade the control from white at the top to light gray at the
            ' bottom.
            .BackGradientStyle = ChartBackGradientType

            ' Transparent only clears the chart area and legend backgrounds. The outer chart keeps
            ' the BackColor gradient set just above, and it then shows through both.
            If Transparent Then
                .ChartAreas("ChartArea1").BackColor = Color.Transparent
                .ChartAreas("ChartArea1").BackSecondaryColor = Color.Transparent
                ' Setting the gradient style to None along with two transparent colours leaves no
                ' gradient to draw. The saved chart area gradient settings are therefore ignored
                ' entirely while Transparent is on.
                .ChartAreas("ChartArea1").BackGradientStyle = GradientStyle.None
                .Legends("Legend1").BackColor = Color.Transparent
                .Legends("Legend1").BackSecondaryColor = Color.Transparent
                ' The legend is cleared the same way, so the legend text is drawn straight over
                ' the outer background.
                .Legends("Legend1").BackGradientStyle = GradientStyle.None
            Else
                ' When Transparent is off, the chart area and legend share one background. The
                ' legend then matches the plot rather than the outer control.
                .ChartAreas("ChartArea1").BackColor = ChartChartBackColor
                .ChartAreas("ChartArea1").BackSecondaryColor = ChartChartBackGradientEndColor
                .ChartAreas("ChartArea1").BackGradientStyle = ChartChartBackGradientType
                .Legends("Legend1").BackColor = ChartChartBackColor
                .Legends("Legend1").BackSecondaryColor = ChartChartBackGradientEndColor
                .Legends("Legend1").BackGradientStyle = ChartChartBackGradientType
            End If


            ' One label colour is shared by the titles and tick labels of every axis.
            .ChartAreas("ChartArea1").AxisX.TitleForeColor = ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY.TitleForeColor = ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisX.LabelStyle.ForeColor = ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY.LabelStyle.ForeColor = ChartAxisLabelColor
            ' Unlike the shared label colour, the axis line colours and major grid colours are set
            ' per axis, so X and Y can differ. The secondary X axis is not styled anywhere in this
            ' method.
            .ChartAreas("ChartArea1").AxisX.LineColor = ChartAxisXLineColor
            .ChartAreas("ChartArea1").AxisY.LineColor = ChartAxisYLineColor
            ' Only the major grids are styled here. Minor grid lines keep whatever colour, dash
            ' style and width they already have.
            .ChartAreas("ChartArea1").AxisX.MajorGrid.LineColor = ChartAxisXMajorGridLineColor
            .ChartAreas("ChartArea1").AxisY.MajorGrid.LineColor = ChartAxisYMajorGridLineColor
            .ChartAreas("ChartArea1").AxisX.LineDashStyle = ChartAxisXLineStyle
            .ChartAreas("ChartArea1").AxisY.LineDashStyle = ChartAxisYLineStyle
            .ChartAreas("ChartArea1").AxisX.MajorGrid.LineDashStyle = ChartAxisXMajorGridLineStyle
            .ChartAreas("ChartArea1").AxisY.MajorGrid.LineDashStyle = ChartAxisYMajorGridLineStyle

            ' The secondary Y axis takes the primary Y axis width, colour and dash settings, so
            ' both vertical axes look alike.
            .ChartAreas("ChartArea1").AxisY2.LineWidth = ChartAxisYLineWidth
            ' AxisY2 lines, grids and colours are styled only on chartMain. The other five charts
            ' set fonts on their secondary Y axis at most.
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineWidth = ChartAxisYMajorGridLineWidth
            .ChartAreas("ChartArea1").AxisY2.TitleForeColor = ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY2.LabelStyle.ForeColor = ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY2.LineColor = ChartAxisYLineColor
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineColor = ChartAxisYMajorGridLineColor
            .ChartAreas("ChartArea1").AxisY2.LineDashStyle = ChartAxisYLineStyle
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineDashStyle = ChartAxisYMajorGridLineStyle
            ' The X and Y widths are set after the secondary axis block. These are separate
            ' properties, so the order of these width lines does not change the result.
            .ChartAreas("ChartArea1").AxisX.LineWidth = ChartAxisXLineWidth
            .ChartAreas("ChartArea1").AxisY.LineWidth = ChartAxisYLineWidth
            .ChartAreas("ChartArea1").AxisX.MajorGrid.LineWidth = ChartAxisXMajorGridLineWidth
            .ChartAreas("ChartArea1").AxisY.MajorGrid.LineWidth = ChartAxisYMajorGridLineWidth

            ' Each axis title and label gets its own Font built from the saved family and size. An
            ' AxisFontSize of zero or less throws, as with the series font.
            .ChartAreas("ChartArea1").AxisX.TitleFont = New Font(AxisFont, AxisFontSize)
            ' A separate Font object is built for each title and label from the same family and
            ' size. A family name that is not installed does not throw, because the Font
            ' constructor falls back to a default family.
            .ChartAreas("ChartArea1").AxisY.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY2.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisX.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY2.LabelStyle.Font = New Font(AxisFont, AxisFontSize)

            ' The outer border uses the saved colour, dash style and width exactly as they are.
            ' Unlike the legend border further down, none of these three values is fixed in code.
            .BorderColor = ChartBorderColor
            .BorderDashStyle = ChartBorderStyle
            .BorderWidth = ChartBorderWidth

            ' The same offset is used for the chart area and legend shadows. An offset of 0 draws
            ' no shadow.
            .ChartAreas("ChartArea1").ShadowOffset = ChartShadowOffset
            .Legends("Legend1").ShadowOffset = ChartShadowOffset

            ' Scroll bar fill and buttons follow the Windows system colours "Control" and
            ' "ControlDark" rather than the saved palette. Only the scroll bar line follows the
            ' axis line colour.
            .ChartAreas("ChartArea1").AxisX.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisX.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisX.ScrollBar.LineColor = ChartAxisXLineColor

            ' An axis scroll bar is drawn only while that axis is zoomed in. These colours
            ' therefore show up only after a zoom.
            .ChartAreas("ChartArea1").AxisY.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.LineColor = ChartAxisYLineColor

            ' The legend border is always a 1-pixel solid black line. The saved border colour,
            ' style and width apply only to the chart's outer border.
            .Legends("Legend1").BorderColor = Color.Black
            .Legends("Legend1").BorderWidth = 1
            .Legends("Legend1").BorderDashStyle = ChartDashStyle.Solid

            ' Legend text uses its own family and size, separate from the axis and series fonts.
            ' As with the other fonts, a LegendFontSize of zero or less throws when the Font is
            ' built.
            .Legends("Legend1").Font = New Font(LegendFont, LegendFontSize)
            ' With IsTextAutoFit off, the legend text keeps LegendFontSize instead of shrinking to
            ' fit. Equal spacing keeps the legend items aligned in columns.
            .Legends("Legend1").IsEquallySpacedItems = True
            .Legends("Legend1").IsTextAutoFit = False
            ' Auto position lets Docking, Alignment and InsideChartArea below decide where the
            ' legend goes.
            .Legends("Legend1").Position.Auto = True

            ' Comparisons use the file's default binary compare, so they are case-sensitive. Any
            ' other value, including "row" or an empty setting, falls through to Table.
            If LegendType = "Row" Then
                ' For example, LegendType "Row" puts all items in one row and "Column" stacks them
                ' in one column. "Table", or any other value, lets the chart arrange the items in
                ' rows and columns to fit.
                .Legends("Legend1").LegendStyle = LegendStyle.Row
            ElseIf LegendType = "Column" Then
                .Legends("Legend1").LegendStyle = LegendStyle.Column
            Else
                .Legends("Legend1").LegendStyle = LegendStyle.Table
            End If

            ' Anything other than "Top", "Bottom" or "Left" docks the legend on the right.
            If LegendDock = "Top" Then
                ' For example, "bottom" in lower case does not equal "Bottom", so it docks the
                ' legend on the right.
                .Legends("Legend1").Docking = Docking.Top
            ElseIf LegendDock = "Bottom" Then
                .Legends("Legend1").Docking = Docking.Bottom
            ElseIf LegendDock = "Left" Then
                .Legends("Legend1").Docking = Docking.Left
            Else
                .Legends("Legend1").Docking = Docking.Right
            End If

            ' Anything other than "Near" or "Center" aligns the legend Far.
            If LegendAlign = "Near" Then
                ' Alignment runs along the docked edge. With Top or Bottom docking, Near is the
                ' left end and Far the right. With Left or Right docking, Near is the top and Far
                ' the bottom.
                .Legends("Legend1").Alignment = StringAlignment.Near
            ElseIf LegendAlign = "Center" Then
                .Legends("Legend1").Alignment = StringAlignment.Center
            Else
                .Legends("Legend1").Alignment = StringAlignment.Far
            End If


            ' With "Inside" the legend is drawn over ChartArea1. Any other value clears
            ' InsideChartArea, so the legend takes its own space outside the plot.
            If LegendPlace = "Inside" Then
                ' The string must match this chart's chart area name exactly. With "Inside" and
                ' Right docking, the legend sits at the right edge within the chart area instead
                ' of beside it.
                .Legends("Legend1").InsideChartArea = "ChartArea1"
            Else
                .Legends("Legend1").InsideChartArea = ""
            End If

            ' Auto positioning lets the chart area and its plot area resize around the legend
            ' after its docking or placement changes.
            .ChartAreas("ChartArea1").Position.Auto = True
            .ChartAreas("ChartArea1").InnerPlotPosition.Auto = True

            ' These three lines set the same black, 1-pixel, solid border as earlier in this
            ' block. The legend border therefore does not follow the saved chart border settings.
            .Legends("Legend1").BorderColor = Color.Black
            .Legends("Legend1").BorderWidth = 1
            .Legends("Legend1").BorderDashStyle = ChartDashStyle.Solid

        End With

        ' This chart gets the same chart area, axis, border and legend settings as chartMain,
        ' applied to its own ChartArea1 and Legend1, but no series formatting.
        With chartNpfw

            'Set chart formats
            .BackColor = ChartBackColor
            ' chartNpfw takes its outer background gradient from the same fields as chartMain, so
            ' both controls get the same outer look.
            .BackSecondaryColor = ChartBackGradientEndColor
            .BackGradientStyle = ChartBackGradientType

            ' The same transparency rule as chartMain applies here. When the flag is on, this
            ' chart's area and legend are cleared and its outer gradient shows through.
            If Transparent Then
                .ChartAreas("ChartArea1").BackColor = Color.Transparent
                .ChartAreas("ChartArea1").BackSecondaryColor = Color.Transparent
                .ChartAreas("ChartArea1").BackGradientStyle = GradientStyle.None
                .Legends("Legend1").BackColor = Color.Transparent
                .Legends("Legend1").BackSecondaryColor = Color.Transparent
                .Legends("Legend1").BackGradientStyle = GradientStyle.None
            Else
                .ChartAreas("ChartArea1").BackColor = ChartChartBackColor
                .ChartAreas("ChartArea1").BackSecondaryColor = ChartChartBackGradientEndColor
                .ChartAreas("ChartArea1").BackGradientStyle = ChartChartBackGradientType
                .Legends("Legend1").BackColor = ChartChartBackColor
                .Legends("Legend1").BackSecondaryColor = ChartChartBackGradientEndColor
                .Legends("Legend1").BackGradientStyle = ChartChartBackGradientType
            End If


            ' chartNpfw's primary axes get the shared label colour and the X and Y line, grid,
            ' dash and width settings. Its secondary Y axis is left as it is.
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

            ' The outer border here takes the same saved colour, dash style and width as
            ' chartMain.
            .BorderColor = ChartBorderColor
            .BorderDashStyle = ChartBorderStyle
            .BorderWidth = ChartBorderWidth

            ' Like chartMain, the chart area and legend share ChartShadowOffset, so a saved 0
            ' leaves both without a shadow.
            .ChartAreas("ChartArea1").ShadowOffset = ChartShadowOffset
            .Legends("Legend1").ShadowOffset = ChartShadowOffset

            .ChartAreas("ChartArea1").AxisX.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisX.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisX.ScrollBar.LineColor = ChartAxisXLineColor

            .ChartAreas("ChartArea1").AxisY.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.LineColor = ChartAxisYLineColor


            ' The legend border is fixed at 1-pixel solid black here too, independent of the saved
            ' chart border.
            .Legends("Legend1").BorderColor = Color.Black
            .Legends("Legend1").BorderWidth = 1
            .Legends("Legend1").BorderDashStyle = ChartDashStyle.Solid

            ' No axis fonts are set on chartNpfw. Its axis titles and labels keep the fonts they
            ' had before this method ran, unlike the other five charts.
            .Legends("Legend1").Font = New Font(LegendFont, LegendFontSize)
            .Legends("Legend1").IsEquallySpacedItems = True
            .Legends("Legend1").IsTextAutoFit = False
            .Legends("Legend1").Position.Auto = True

            ' The legend style, docking, alignment and placement follow the same string rules as
            ' chartMain. One set of saved values therefore lays out the legends of these charts
            ' alike.
            If LegendType = "Row" Then
                .Legends("Legend1").LegendStyle = LegendStyle.Row
            ElseIf LegendType = "Column" Then
                .Legends("Legend1").LegendStyle = LegendStyle.Column
            Else
                .Legends("Legend1").LegendStyle = LegendStyle.Table
            End If

            If LegendDock = "Top" Then
                .Legends("Legend1").Docking = Docking.Top
            ElseIf LegendDock = "Bottom" Then
                .Legends("Legend1").Docking = Docking.Bottom
            ElseIf LegendDock = "Left" Then
                .Legends("Legend1").Docking = Docking.Left
            Else
                .Legends("Legend1").Docking = Docking.Right
            End If

            If LegendAlign = "Near" Then
                .Legends("Legend1").Alignment = StringAlignment.Near
            ElseIf LegendAlign = "Center" Then
                .Legends("Legend1").Alignment = StringAlignment.Center
            Else
                .Legends("Legend1").Alignment = StringAlignment.Far
            End If

            ' With "Inside", this legend is drawn over chartNpfw's own ChartArea1. The name refers
            ' to the area in this chart, not the one in chartMain.
            If LegendPlace = "Inside" Then
                .Legends("Legend1").InsideChartArea = "ChartArea1"
            Else
                .Legends("Legend1").InsideChartArea = ""
            End If

            ' As in chartMain, auto positioning lets this chart's area and plot resize after the
            ' legend moves between inside and outside placement.
            .ChartAreas("ChartArea1").Position.Auto = True
            .ChartAreas("ChartArea1").InnerPlotPosition.Auto = True
            .Legends("Legend1").BorderColor = Color.Black
            .Legends("Legend1").BorderWidth = 1
            .Legends("Legend1").BorderDashStyle = ChartDashStyle.Solid

        End With

        ' This uses the same background, axis, font, border and legend settings as chartNpfw, plus
        ' the axis fonts.
        With chartGpTime

            'Set chart formats
            .BackColor = ChartBackColor
            ' chartGpTime's outer background uses the same gradient fields as the two charts
            ' above.
            .BackSecondaryColor = ChartBackGradientEndColor
            .BackGradientStyle = ChartBackGradientType

            ' The Transparent flag clears or fills this chart's area and legend the same way as on
            ' chartMain and chartNpfw.
            If Transparent Then
                .ChartAreas("ChartArea1").BackColor = Color.Transparent
                .ChartAreas("ChartArea1").BackSecondaryColor = Color.Transparent
                .ChartAreas("ChartArea1").BackGradientStyle = GradientStyle.None
                .Legends("Legend1").BackColor = Color.Transparent
                .Legends("Legend1").BackSecondaryColor = Color.Transparent
                .Legends("Legend1").BackGradientStyle = GradientStyle.None
            Else
                .ChartAreas("ChartArea1").BackColor = ChartChartBackColor
                .ChartAreas("ChartArea1").BackSecondaryColor = ChartChartBackGradientEndColor
                .ChartAreas("ChartArea1").BackGradientStyle = ChartChartBackGradientType
                .Legends("Legend1").BackColor = ChartChartBackColor
                .Legends("Legend1").BackSecondaryColor = ChartChartBackGradientEndColor
                .Legends("Legend1").BackGradientStyle = ChartChartBackGradientType
            End If


            ' The primary axes are styled as on chartNpfw. AxisY2 gets no line, grid or colour
            ' settings on this chart.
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

            ' Unlike chartNpfw, this chart gets the axis fonts, including the AxisY2 title and
            ' label fonts, even though its AxisY2 colours and lines are not set here.
            .ChartAreas("ChartArea1").AxisX.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY2.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisX.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY2.LabelStyle.Font = New Font(AxisFont, AxisFontSize)

            ' The saved outer border settings apply unchanged, as on the charts above.
            .BorderColor = ChartBorderColor
            .BorderDashStyle = ChartBorderStyle
            .BorderWidth = ChartBorderWidth

            .ChartAreas("ChartArea1").ShadowOffset = ChartShadowOffset
            .Legends("Legend1").ShadowOffset = ChartShadowOffset

            .ChartAreas("ChartArea1").AxisX.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisX.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisX.ScrollBar.LineColor = ChartAxisXLineColor

            .ChartAreas("ChartArea1").AxisY.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.LineColor = ChartAxisYLineColor

            .Legends("Legend1").BorderColor = Color.Black
            .Legends("Legend1").BorderWidth = 1
            .Legends("Legend1").BorderDashStyle = ChartDashStyle.Solid

            ' The legend takes the shared legend font, with auto-fit off, so its text stays at
            ' LegendFontSize.
            .Legends("Legend1").Font = New Font(LegendFont, LegendFontSize)
            .Legends("Legend1").IsEquallySpacedItems = True
            .Legends("Legend1").IsTextAutoFit = False
            .Legends("Legend1").Position.Auto = True

            ' A single LegendType value picks the same legend style here as on chartMain and
            ' chartNpfw.
            If LegendType = "Row" Then
                .Legends("Legend1").LegendStyle = LegendStyle.Row
            ElseIf LegendType = "Column" Then
                .Legends("Legend1").LegendStyle = LegendStyle.Column
            Else
                .Legends("Legend1").LegendStyle = LegendStyle.Table
            End If

            ' Docking here uses the same case-sensitive words, with Right as the fall-through.
            If LegendDock = "Top" Then
                .Legends("Legend1").Docking = Docking.Top
            ElseIf LegendDock = "Bottom" Then
                .Legends("Legend1").Docking = Docking.Bottom
            ElseIf LegendDock = "Left" Then
                .Legends("Legend1").Docking = Docking.Left
            Else
                .Legends("Legend1").Docking = Docking.Right
            End If

            If LegendAlign = "Near" Then
                .Legends("Legend1").Alignment = StringAlignment.Near
            ElseIf LegendAlign = "Center" Then
                .Legends("Legend1").Alignment = StringAlignment.Center
            Else
                .Legends("Legend1").Alignment = StringAlignment.Far
            End If

            ' "Inside" names this chart's own ChartArea1, so the legend overlaps this chart's plot
            ' only.
            If LegendPlace = "Inside" Then
                .Legends("Legend1").InsideChartArea = "ChartArea1"
            Else
                .Legends("Legend1").InsideChartArea = ""
            End If

            ' Auto positioning is switched on after the legend settings so the area layout can
            ' follow them.
            .ChartAreas("ChartArea1").Position.Auto = True
            .ChartAreas("ChartArea1").InnerPlotPosition.Auto = True
            .Legends("Legend1").BorderColor = Color.Black
            .Legends("Legend1").BorderWidth = 1
            .Legends("Legend1").BorderDashStyle = ChartDashStyle.Solid

        End With

        ' This is styled the same way as chartGpTime.
        With chartGORNp

            'Set chart formats
            .BackColor = ChartBackColor
            ' chartGORNp shares the outer background gradient fields with every chart above.
            .BackSecondaryColor = ChartBackGradientEndColor
            .BackGradientStyle = ChartBackGradientType

            ' Transparent works here exactly as on chartGpTime.
            If Transparent Then
                .ChartAreas("ChartArea1").BackColor = Color.Transparent
                .ChartAreas("ChartArea1").BackSecondaryColor = Color.Transparent
                .ChartAreas("ChartArea1").BackGradientStyle = GradientStyle.None
                .Legends("Legend1").BackColor = Color.Transparent
                .Legends("Legend1").BackSecondaryColor = Color.Transparent
                .Legends("Legend1").BackGradientStyle = GradientStyle.None
            Else
                .ChartAreas("ChartArea1").BackColor = ChartChartBackColor
                .ChartAreas("ChartArea1").BackSecondaryColor = ChartChartBackGradientEndColor
                .ChartAreas("ChartArea1").BackGradientStyle = ChartChartBackGradientType
                .Legends("Legend1").BackColor = ChartChartBackColor
                .Legends("Legend1").BackSecondaryColor = ChartChartBackGradientEndColor
                .Legends("Legend1").BackGradientStyle = ChartChartBackGradientType
            End If


            ' The primary axis colours, dash styles and widths match chartGpTime. AxisY2 styling
            ' is again limited to its fonts below.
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

            ' The outer border settings are the same saved values as on the other charts.
            .BorderColor = ChartBorderColor
            .BorderDashStyle = ChartBorderStyle
            .BorderWidth = ChartBorderWidth

            .ChartAreas("ChartArea1").ShadowOffset = ChartShadowOffset
            .Legends("Legend1").ShadowOffset = ChartShadowOffset

            ' The scroll bars follow the system Control colours, with line colours from the saved
            ' axis line colours.
            .ChartAreas("ChartArea1").AxisX.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisX.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisX.ScrollBar.LineColor = ChartAxisXLineColor

            .ChartAreas("ChartArea1").AxisY.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.LineColor = ChartAxisYLineColor

            ' The axis fonts are set after the scroll bar colours here, not before the border as
            ' in chartGpTime. These properties are independent, so the result is the same.
            .ChartAreas("ChartArea1").AxisX.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY2.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisX.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY2.LabelStyle.Font = New Font(AxisFont, AxisFontSize)

            .Legends("Legend1").BorderColor = Color.Black
            .Legends("Legend1").BorderWidth = 1
            .Legends("Legend1").BorderDashStyle = ChartDashStyle.Solid

            ' The legend font and layout rules below match chartGpTime line for line.
            .Legends("Legend1").Font = New Font(LegendFont, LegendFontSize)
            .Legends("Legend1").IsEquallySpacedItems = True
            .Legends("Legend1").IsTextAutoFit = False
            .Legends("Legend1").Position.Auto = True

            ' LegendType picks Row, Column or, for any other value, Table, as on the other charts.
            If LegendType = "Row" Then
                .Legends("Legend1").LegendStyle = LegendStyle.Row
            ElseIf LegendType = "Column" Then
                .Legends("Legend1").LegendStyle = LegendStyle.Column
            Else
                .Legends("Legend1").LegendStyle = LegendStyle.Table
            End If

            ' LegendDock falls through to Right for any value other than "Top", "Bottom" or
            ' "Left".
            If LegendDock = "Top" Then
                .Legends("Legend1").Docking = Docking.Top
            ElseIf LegendDock = "Bottom" Then
                .Legends("Legend1").Docking = Docking.Bottom
            ElseIf LegendDock = "Left" Then
                .Legends("Legend1").Docking = Docking.Left
            Else
                .Legends("Legend1").Docking = Docking.Right
            End If

            If LegendAlign = "Near" Then
                .Legends("Legend1").Alignment = StringAlignment.Near
            ElseIf LegendAlign = "Center" Then
                .Legends("Legend1").Alignment = StringAlignment.Center
            Else
                .Legends("Legend1").Alignment = StringAlignment.Far
            End If

            ' "Inside" places this legend over chartGORNp's own ChartArea1 and nothing else.
            If LegendPlace = "Inside" Then
                .Legends("Legend1").InsideChartArea = "ChartArea1"
            Else
                .Legends("Legend1").InsideChartArea = ""
            End If

            ' Auto positioning lets the chart area and plot area resize around the legend once it
            ' is placed.
            .ChartAreas("ChartArea1").Position.Auto = True
            .ChartAreas("ChartArea1").InnerPlotPosition.Auto = True
            .Legends("Legend1").BorderColor = Color.Black
            .Legends("Legend1").BorderWidth = 1
            .Legends("Legend1").BorderDashStyle = ChartDashStyle.Solid

        End With


        ' For the well charts only the legend's background and shadow follow the settings. Legend
        ' font, style, docking, alignment and border are left as they already are.
        With chartWell

            'Set chart formats
            .BackColor = ChartBackColor
            ' chartWell's outer gradient comes from the same fields as the four charts above.
            .BackSecondaryColor = ChartBackGradientEndColor
            .BackGradientStyle = ChartBackGradientType

            ' Transparency clears or fills this chart's area and legend the same way as elsewhere.
            If Transparent Then
                .ChartAreas("ChartArea1").BackColor = Color.Transparent
                .ChartAreas("ChartArea1").BackSecondaryColor = Color.Transparent
                .ChartAreas("ChartArea1").BackGradientStyle = GradientStyle.None
                ' The legend background follows the Transparent flag here even though this chart's
                ' legend layout is not changed.
                .Legends("Legend1").BackColor = Color.Transparent
                .Legends("Legend1").BackSecondaryColor = Color.Transparent
                .Legends("Legend1").BackGradientStyle = GradientStyle.None
            Else
                .ChartAreas("ChartArea1").BackColor = ChartChartBackColor
                .ChartAreas("ChartArea1").BackSecondaryColor = ChartChartBackGradientEndColor
                .ChartAreas("ChartArea1").BackGradientStyle = ChartChartBackGradientType
                .Legends("Legend1").BackColor = ChartChartBackColor
                .Legends("Legend1").BackSecondaryColor = ChartChartBackGradientEndColor
                .Legends("Legend1").BackGradientStyle = ChartChartBackGradientType
            End If


            ' The primary axes take the same label colour and X and Y line, grid, dash and width
            ' settings as the other charts.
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

            ' The outer border uses the saved colour, dash style and width.
            .BorderColor = ChartBorderColor
            .BorderDashStyle = ChartBorderStyle
            .BorderWidth = ChartBorderWidth

            ' ChartShadowOffset also applies to this legend, although its border and layout are
            ' left as they are.
            .ChartAreas("ChartArea1").ShadowOffset = ChartShadowOffset
            .Legends("Legend1").ShadowOffset = ChartShadowOffset

            ' The scroll bar styling matches the other charts: system colours for fill and
            ' buttons, and axis colours for the line.
            .ChartAreas("ChartArea1").AxisX.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisX.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisX.ScrollBar.LineColor = ChartAxisXLineColor

            .ChartAreas("ChartArea1").AxisY.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.LineColor = ChartAxisYLineColor

            ' Axis titles and labels, including those on AxisY2, get the shared axis font, so the
            ' same size rule applies here.
            .ChartAreas("ChartArea1").AxisX.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY2.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisX.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY2.LabelStyle.Font = New Font(AxisFont, AxisFontSize)

        End With

        ' This is styled the same way as chartWell. Its legend layout is likewise left untouched.
        With chartPWell

            'Set chart formats
            .BackColor = ChartBackColor
            ' chartPWell starts from the same outer gradient fields as chartWell.
            .BackSecondaryColor = ChartBackGradientEndColor
            .BackGradientStyle = ChartBackGradientType

            ' As on chartWell, only the backgrounds of the chart area and legend change with the
            ' Transparent flag.
            If Transparent Then
                .ChartAreas("ChartArea1").BackColor = Color.Transparent
                .ChartAreas("ChartArea1").BackSecondaryColor = Color.Transparent
                .ChartAreas("ChartArea1").BackGradientStyle = GradientStyle.None
                .Legends("Legend1").BackColor = Color.Transparent
                .Legends("Legend1").BackSecondaryColor = Color.Transparent
                .Legends("Legend1").BackGradientStyle = GradientStyle.None
            Else
                .ChartAreas("ChartArea1").BackColor = ChartChartBackColor
                .ChartAreas("ChartArea1").BackSecondaryColor = ChartChartBackGradientEndColor
                .ChartAreas("ChartArea1").BackGradientStyle = ChartChartBackGradientType
                .Legends("Legend1").BackColor = ChartChartBackColor
                .Legends("Legend1").BackSecondaryColor = ChartChartBackGradientEndColor
                .Legends("Legend1").BackGradientStyle = ChartChartBackGradientType
            End If


            ' The axis colours, dash styles and widths below repeat the primary axis settings used
            ' on chartWell.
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

            ' The saved outer border applies here as on every other chart in this method.
            .BorderColor = ChartBorderColor
            .BorderDashStyle = ChartBorderStyle
            .BorderWidth = ChartBorderWidth

            ' The chart area and legend shadows share ChartShadowOffset, as on chartWell.
            .ChartAreas("ChartArea1").ShadowOffset = ChartShadowOffset
            .Legends("Legend1").ShadowOffset = ChartShadowOffset

            .ChartAreas("ChartArea1").AxisX.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisX.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisX.ScrollBar.LineColor = ChartAxisXLineColor

            .ChartAreas("ChartArea1").AxisY.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.LineColor = ChartAxisYLineColor


            ' The axis fonts, including AxisY2, are built from the shared axis font settings, so a
            ' non-positive AxisFontSize throws here as well.
            .ChartAreas("ChartArea1").AxisX.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY2.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisX.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY2.LabelStyle.Font = New Font(AxisFont, AxisFontSize)

        End With

        ' The title and border skin settings are read only after all charts are styled, and only
        ' chartMain uses them.
        DisplayTitle = My.MySettings.Default.DisplayTitle
        ' TitleFont and TitleFontSize become the title's Font below. As with the other fonts, a
        ' size of zero or less throws.
        TitleFont = My.MySettings.Default.TitleFont
        TitleFontSize = My.MySettings.Default.TitleFontSize
        ChartTitleFontColor = My.MySettings.Default.TitleFontColor
        ChartTitleBorderColor = My.MySettings.Default.TitleBorderColor
        ChartTitleBorderWidth = My.MySettings.Default.TitleBorderWidth
        ChartTitleAlignment = My.MySettings.Default.TitleAlignment
        ChartTitleBackColor = My.MySettings.Default.TitleBackColor
        ' ChartTitleBackColorTransparent is read from the BackColorTransparent setting and decides
        ' below whether ChartTitleBackColor is used at all.
        ChartTitleBackColorTransparent = My.MySettings.Default.BackColorTransparent
        ' The four skin settings are applied to chartMain.BorderSkin at the end of this method,
        ' not to the title.
        ChartTitleSkinStyle = My.MySettings.Default.SkinStyle
        ChartTitleSkinStartColor = My.MySettings.Default.SkinStartColor
        ChartTitleSkinEndColor = My.MySettings.Default.SkinEndColor
        ChartTitleSkinGradient = My.MySettings.Default.SkinGradient

        ' Both branches add one title on each call, and all the styling below targets Titles(0),
        ' the first title in the collection. When the title is turned off it still exists with
        ' empty text, so Titles(0) can be indexed and styled in either case.
        If DisplayTitle Then
            ' Titles.Add(String) treats its argument as the new title's name, not its text. The
            ' visible text therefore comes from the Text assignment on the following line.
            ChartTitle = ""
            chartMain.Titles.Add(ChartTitle)
            ' The visible text is the fixed string "Chart Title". No value from the settings or
            ' the form is put into it here.
            chartMain.Titles(0).Text = "Chart Title"
        Else
            ChartTitle = ""
            chartMain.Titles.Add(ChartTitle)
            ' When DisplayTitle is False, the title exists with empty text, so the font, border
            ' and alignment lines below still run without error.
            chartMain.Titles(0).Text = ""
        End If

        ' The tooltip reads "Chart Title" even when DisplayTitle is False and the text is empty.
        chartMain.Titles(0).ToolTip = "Chart Title"
        ' The font, fore colour, border colour and border width all come from the title settings
        ' read above.
        chartMain.Titles(0).Font = New Font(TitleFont, TitleFontSize)
        chartMain.Titles(0).ForeColor = ChartTitleFontColor
        chartMain.Titles(0).BorderColor = ChartTitleBorderColor
        chartMain.Titles(0).BorderWidth = ChartTitleBorderWidth

        ' A value of 0 puts the title text at the left and 1 at the centre. Any other value,
        ' including negatives, puts it at the right. The text always sits at the bottom edge of
        ' the title box.
        If ChartTitleAlignment = 0 Then
            chartMain.Titles(0).Alignment = ContentAlignment.BottomLeft
        ElseIf ChartTitleAlignment = 1 Then
            ' For example, a saved ChartTitleAlignment of 1 gives BottomCenter, while 2 or -1 both
            ' give BottomRight.
            chartMain.Titles(0).Alignment = ContentAlignment.BottomCenter
        Else
            chartMain.Titles(0).Alignment = ContentAlignment.BottomRight
        End If

        ' When the transparent flag is set it overrides the saved title back colour.
        If ChartTitleBackColorTransparent Then
            ' A transparent title back colour lets the chart background behind the title show
            ' through.
            chartMain.Titles(0).BackColor = Color.Transparent
        Else
            chartMain.Titles(0).BackColor = ChartTitleBackColor
        End If

        ' Despite the Title names, these settings drive the border skin drawn around the whole of
        ' chartMain. No other chart gets a border skin here.
        chartMain.BorderSkin.SkinStyle = ChartTitleSkinStyle
        ' A SkinStyle of BorderSkinStyle.None draws no skin, and the start colour, end colour and
        ' gradient set here then have no visible effect.
        chartMain.BorderSkin.BackColor = ChartTitleSkinStartColor
        chartMain.BorderSkin.BackSecondaryColor = ChartTitleSkinEndColor
        chartMain.BorderSkin.BackGradientStyle = ChartTitleSkinGradient

    End Sub
#End Region


End Class
