' Exposes the chart program's appearance options as one object whose public properties a
' PropertyGrid can edit. Each property carries DisplayName, Category and Description attributes,
' and the string-valued ones name a TypeConverter. Getters read backing variables such as
' myVisualStyle and SeriesShadowOffset. Setters write that variable and then do one of three
' things: persist it through My.Settings, push it to the main form so the chart is restyled at
' once, or, for the visual style, both. Line and gradient styles appear as names but are stored as
' integer indices, translated through the GradientStyle and LineStyle tables near the end of the
' class, while numeric options travel as strings and are turned into integers with CInt on the way
' in.
Imports System.ComponentModel
Imports System.Drawing.Design
Imports System.Windows.Forms.DataVisualization
Imports System.Drawing.Text


''' <summary>
''' The ComponentModel attributes on each property are what a PropertyGrid reads to label a row,
''' group it under a category heading and show its help text. The class itself keeps little state:
''' two fonts, the name tables used for index lookups and a shared loop counter. Everything else is
''' read from and written to variables declared outside the class.
''' </summary>
Public Class AppSettings
    ''' <summary>
    ''' Loop counter shared by every name-to-index setter. Because it is a field rather than a
    ''' local, it keeps its last value between calls: 8 after a full gradient loop, 6 after a full
    ''' line-style loop.
    ''' </summary>
    Private n As Integer

#Region "Appearance + Chart Designer Options"
    ''' <summary>
    ''' The new name is written to My.Settings before SetVisualStyle is called, so the stored
    ''' setting already holds it by the time the main form is restyled.
    ''' </summary>
    <ComponentModel.DisplayName("Visual Style")> _
<ComponentModel.Category("Application Options")> _
<ComponentModel.Description("Select Application Visual Style")> _
<ComponentModel.TypeConverter(GetType(gVisualStyle))> _
    Public Property pgVisualStyle() As String
        Get
            Return myVisualStyle
        End Get
        Set(ByVal value As String)
            myVisualStyle = value
            My.Settings.VisualStyle = myVisualStyle
            frmMain.SetVisualStyle(myVisualStyle)
        End Set
    End Property

    ''' <summary>
    ''' Each series colour from here through Steam Injection follows one pattern: store the colour
    ''' and copy it to the matching My.Settings entry. None of these setters calls the main form, so
    ''' a change is not pushed to an already drawn chart from here.
    ''' </summary>
    <ComponentModel.DisplayName("Oil Production")> _
<ComponentModel.Category("Series Colours")> _
<ComponentModel.Description("Select colour for Oil Production Rate")> _
    Public Property pgOilRateColor() As System.Drawing.Color
        Get
            Return SelectColorOilRate
        End Get
        Set(ByVal value As System.Drawing.Color)
            SelectColorOilRate = value
            My.Settings.ColorOilRate = SelectColorOilRate
        End Set
    End Property

    <ComponentModel.DisplayName("Water Production")> _
<ComponentModel.Category("Series Colours")> _
<ComponentModel.Description("Select colour for Water Production Rate")> _
    Public Property pgWaterRateColor() As System.Drawing.Color
        Get
            Return SelectColorWaterRate
        End Get
        Set(ByVal value As System.Drawing.Color)
            SelectColorWaterRate = value
            My.Settings.ColorWaterRate = SelectColorWaterRate
        End Set
    End Property

    <ComponentModel.DisplayName("Liquid Production")> _
<ComponentModel.Category("Series Colours")> _
<ComponentModel.Description("Select colour for Liquid Production Rate")> _
    Public Property pgLiquidRateColor() As System.Drawing.Color
        Get
            Return SelectColorLiquidRate
        End Get
        Set(ByVal value As System.Drawing.Color)
            SelectColorLiquidRate = value
            My.Settings.ColorLiquidRate = SelectColorLiquidRate
        End Set
    End Property

    <ComponentModel.DisplayName("Water Injection")> _
<ComponentModel.Category("Series Colours")> _
<ComponentModel.Description("Select colour for Water Injection Rate")> _
    Public Property pgWatInjRateColor() As System.Drawing.Color
        Get
            Return SelectColorWatInjRate
        End Get
        Set(ByVal value As System.Drawing.Color)
            SelectColorWatInjRate = value
            My.Settings.ColorWatInjRate = SelectColorWatInjRate
        End Set
    End Property

    <ComponentModel.DisplayName("Cumulative Series")> _
<ComponentModel.Category("Series Colours")> _
<ComponentModel.Description("Select colour for Cumulative Production or Injection Series")> _
    Public Property pgCumColor() As System.Drawing.Color
        Get
            Return SelectColorCum
        End Get
        Set(ByVal value As System.Drawing.Color)
            SelectColorCum = value
            My.Settings.ColorCum = SelectColorCum
        End Set
    End Property

    <ComponentModel.DisplayName("CO2/Air Production")> _
<ComponentModel.Category("Series Colours")> _
<ComponentModel.Description("Select colour for CO2 / Air Production Rate")> _
    Public Property pgCO2RateColor() As System.Drawing.Color
        Get
            Return SelectColorCO2Rate
        End Get
        Set(ByVal value As System.Drawing.Color)
            SelectColorCO2Rate = value
            My.Settings.ColorCO2Rate = SelectColorCO2Rate
        End Set
    End Property

    <ComponentModel.DisplayName("CO2/Air Injection")> _
<ComponentModel.Category("Series Colours")> _
<ComponentModel.Description("Select colour for CO2 / Air Injection Rate")> _
    Public Property pgCO2InjColor() As System.Drawing.Color
        Get
            Return SelectColorCO2InjRate
        End Get
        Set(ByVal value As System.Drawing.Color)
            SelectColorCO2InjRate = value
            My.Settings.ColorCO2InjRate = SelectColorCO2InjRate
        End Set
    End Property

    <ComponentModel.DisplayName("Surfactant Injection")> _
<ComponentModel.Category("Series Colours")> _
<ComponentModel.Description("Select colour for Surfactant Injection Rate")> _
    Public Property pgSurfactantColor() As System.Drawing.Color
        Get
            Return SelectColorSurfactantRate
        End Get
        Set(ByVal value As System.Drawing.Color)
            SelectColorSurfactantRate = value
            My.Settings.ColorSurfactantRate = SelectColorSurfactantRate
        End Set
    End Property

    <ComponentModel.DisplayName("Polymer Injection")> _
<ComponentModel.Category("Series Colours")> _
<ComponentModel.Description("Select colour for Polymer Injection Rate")> _
    Public Property pgPolymerColor() As System.Drawing.Color
        Get
            Return SelectColorPolymerRate
        End Get
        Set(ByVal value As System.Drawing.Color)
            SelectColorPolymerRate = value
            My.Settings.ColorPolymerRate = SelectColorPolymerRate
        End Set
    End Property

    <ComponentModel.DisplayName("Steam Injection")> _
<ComponentModel.Category("Series Colours")> _
<ComponentModel.Description("Select colour for Steam Injection Rate")> _
    Public Property pgSteamColor() As System.Drawing.Color
        Get
            Return SelectColorSteamRate
        End Get
        Set(ByVal value As System.Drawing.Color)
            SelectColorSteamRate = value
            My.Settings.ColorSteamRate = SelectColorSteamRate
        End Set
    End Property

    ''' <summary>
    ''' The series gradient end colour and border colour are likewise only stored and persisted,
    ''' with no call to the main form.
    ''' </summary>
    <ComponentModel.DisplayName("Gradient End Color")> _
<ComponentModel.Category("Series Options")> _
<ComponentModel.Description("Select Gradient End Colour")> _
    Public Property pgSeriesEndColor() As System.Drawing.Color
        Get
            Return SeriesEndColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            SeriesEndColor = value
            My.Settings.SeriesEndColor = SeriesEndColor
        End Set
    End Property

    <ComponentModel.DisplayName("Border Color")> _
<ComponentModel.Category("Series Options")> _
<ComponentModel.Description("Select Border Colour")> _
    Public Property pgSeriesBorderColor() As System.Drawing.Color
        Get
            Return SeriesBorderColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            SeriesBorderColor = value
            My.Settings.SeriesBorderColor = SeriesBorderColor
        End Set
    End Property

    ''' <summary>
    ''' The grid works with the gradient's name, but the setting is an index. The getter indexes
    ''' GradientStyle directly, so SeriesBackGradientType must stay within 0 to 7, or reading this
    ''' property throws IndexOutOfRangeException.
    ''' </summary>
    <ComponentModel.DisplayName("Gradient Style")> _
<ComponentModel.Category("Series Options")> _
<ComponentModel.Description("Set Series Gradient Style")> _
<ComponentModel.TypeConverter(GetType(gGradient))> _
    Public Property pgGradientStyle() As String
        Get
            Return GradientStyle(SeriesBackGradientType)
        End Get
        Set(ByVal value As String)
            ' Linear search over the eight names. For example, "Center" matches at n = 3, so 3 is
            ' stored and persisted. There is no Exit For, but the names are distinct, so at most
            ' one index is written. A name not in the table leaves the old index and the saved
            ' setting unchanged.
            For n = 0 To 7
                If value = GradientStyle(n) Then
                    SeriesBackGradientType = n
                    My.Settings.SeriesBackGradientType = SeriesBackGradientType
                End If
            Next
        End Set
    End Property

    ''' <summary>
    ''' The offset is held as an integer but exposed as a string. The getter relies on an implicit
    ''' Integer-to-String conversion to return it.
    ''' </summary>
    <ComponentModel.DisplayName("Series Shadow Offset")> _
<ComponentModel.Category("Series Options")> _
<ComponentModel.Description("Set Series Shadow Offset")> _
<ComponentModel.TypeConverter(GetType(gSeriesDecimals))> _
    Public Property pgSeriesShadowOffset() As String
        Get
            Return SeriesShadowOffset
        End Get
        Set(ByVal value As String)
            ' CInt rounds halves to the even neighbour, so "2.5" becomes 2 and "3.5" becomes 4.
            ' Text that is not numeric makes CInt throw InvalidCastException before anything is
            ' stored or persisted.
            SeriesShadowOffset = CInt(value)
            My.Settings.SeriesShadowOffset = SeriesShadowOffset
        End Set
    End Property

    ''' <summary>
    ''' Built once from LegendFont and LegendFontSize when this object is constructed. Later changes
    ''' to those two values do not reach this field.
    ''' </summary>
    Private Legendfnt As New Drawing.Font(LegendFont, LegendFontSize)
    <ComponentModel.DisplayName("Legend Font")> _
<ComponentModel.Category("Change Legend")> _
<ComponentModel.Description("Set Legend Font")> _
    Public Property pgLegendFont() As Font
        Get
            Return Legendfnt
        End Get
        Set(ByVal value As Font)
            ' Only this field and the main form are updated. LegendFont and LegendFontSize keep
            ' their old values and nothing goes to My.Settings, so a new AppSettings instance
            ' starts again from the older font.
            Legendfnt = value
            frmMain.setLegendFont(Legendfnt)
        End Set
    End Property

    ''' <summary>
    ''' The four legend setters (type, position, alignment, placement) each store the chosen name
    ''' and pass it unchanged to a matching main-form method. None of them writes to My.Settings.
    ''' </summary>
    <ComponentModel.DisplayName("Type")> _
<ComponentModel.Category("Change Legend")> _
<ComponentModel.Description("Set Legend Type (either Row, Column or Table)")> _
<ComponentModel.TypeConverter(GetType(gLegendType))> _
    Public Property pgLegendType() As String
        Get
            Return LegendType
        End Get
        Set(ByVal value As String)
            LegendType = value
            frmMain.setLegendType(LegendType)
        End Set
    End Property

    <ComponentModel.DisplayName("Position")> _
<ComponentModel.Category("Change Legend")> _
<ComponentModel.Description("Set Legend Position")> _
<ComponentModel.TypeConverter(GetType(gLegendDock))> _
    Public Property pgLegendDock() As String
        Get
            Return LegendDock
        End Get
        Set(ByVal value As String)
            LegendDock = value
            frmMain.setLegendPosition(LegendDock)
        End Set
    End Property

    <ComponentModel.DisplayName("Alignment")> _
<ComponentModel.Category("Change Legend")> _
<ComponentModel.Description("Set Legend Alignment")> _
<ComponentModel.TypeConverter(GetType(gLegendAlign))> _
    Public Property pgLegendAlign() As String
        Get
            Return LegendAlign
        End Get
        Set(ByVal value As String)
            LegendAlign = value
            frmMain.setLegendAlignment(LegendAlign)
        End Set
    End Property

    <ComponentModel.DisplayName("Placement")> _
<ComponentModel.Category("Change Legend")> _
<ComponentModel.Description("Set Legend Placement")> _
<ComponentModel.TypeConverter(GetType(gLegendPlace))> _
    Public Property pgLegendPlace() As String
        Get
            Return LegendPlace
        End Get
        Set(ByVal value As String)
            LegendPlace = value
            frmMain.setLegendPlace(LegendPlace)
        End Set
    End Property

    ''' <summary>
    ''' Axis font works like the legend font: created from AxisFont and AxisFontSize at
    ''' construction, then replaced by the setter without touching those two values.
    ''' </summary>
    Private Axisfnt As New Drawing.Font(AxisFont, AxisFontSize)
    <ComponentModel.DisplayName("Axis Font")> _
<ComponentModel.Category("Change Axis Format")> _
<ComponentModel.Description("Set Axis Font")> _
    Public Property pgAxisFont() As System.Drawing.Font
        Get
            Return Axisfnt
        End Get
        Set(ByVal value As System.Drawing.Font)
            Axisfnt = value
            frmMain.setAxisFont(Axisfnt)
        End Set
    End Property

    ''' <summary>
    ''' Unlike the other numeric options, decimal places are kept as the string itself and handed to
    ''' setAxisDPs without CInt, so this setter does not itself convert or reject the text.
    ''' </summary>
    <ComponentModel.DisplayName("Decimal Places")> _
<ComponentModel.Category("Change Axis Format")> _
<ComponentModel.Description("Set Axis Decimal Places")> _
<ComponentModel.TypeConverter(GetType(gSeriesDecimals))> _
    Public Property pgAxisDecimals() As String
        Get
            Return AxisUnits
        End Get
        Set(ByVal value As String)
            AxisUnits = value
            frmMain.setAxisDPs(AxisUnits)
        End Set
    End Property

    ''' <summary>
    ''' The axis label colour and the axis and grid colours below go straight to their main-form
    ''' methods without being persisted.
    ''' </summary>
    <ComponentModel.DisplayName("Axis Label Colour")> _
<ComponentModel.Category("Change Axis Format")> _
<ComponentModel.Description("Select colour for Axis Labels")> _
    Public Property pgChartAxisLabelColor() As System.Drawing.Color
        Get
            Return ChartAxisLabelColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            ChartAxisLabelColor = value
            frmMain.setAxisLabelColor(ChartAxisLabelColor)
        End Set
    End Property

    <ComponentModel.DisplayName("X Axis Colour")> _
<ComponentModel.Category("Change Axis Format")> _
<ComponentModel.Description("Select colour for X Axis")> _
    Public Property pgChartXAxisColor() As System.Drawing.Color
        Get
            Return ChartAxisXLineColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            ChartAxisXLineColor = value
            frmMain.setXAxisColor(ChartAxisXLineColor)
        End Set
    End Property

    ''' <summary>
    ''' Line styles are stored as indices 0 to 5 in LineStyle order. The getter throws
    ''' IndexOutOfRangeException if ChartAxisXLineStyle falls outside that range.
    ''' </summary>
    <ComponentModel.DisplayName("X Axis Style")> _
<ComponentModel.Category("Change Axis Format")> _
<ComponentModel.Description("Set X Axis Style")> _
<ComponentModel.TypeConverter(GetType(gLineStyle))> _
    Public Property pgXAxisStyle() As String
        Get
            Return LineStyle(ChartAxisXLineStyle)
        End Get
        Set(ByVal value As String)
            ' For example, "Dot" is found at n = 4, so 4 is stored and passed to setXAxisStyle.
            ' The form call sits inside the match test, so an unrecognised name neither changes
            ' the index nor calls the form.
            For n = 0 To 5
                If value = LineStyle(n) Then
                    ChartAxisXLineStyle = n
                    frmMain.setXAxisStyle(ChartAxisXLineStyle)
                End If
            Next
        End Set
    End Property

    ''' <summary>
    ''' Widths are integers shown as strings, the same way as the series shadow offset.
    ''' </summary>
    <ComponentModel.DisplayName("X Axis Width")> _
<ComponentModel.Category("Change Axis Format")> _
<ComponentModel.Description("Set X Axis Width")> _
<ComponentModel.TypeConverter(GetType(gSeriesDecimals))> _
    Public Property pgXAxisWidth() As String
        Get
            Return ChartAxisXLineWidth
        End Get
        Set(ByVal value As String)
            ' Same CInt rules as the shadow offset: "1.5" rounds to 2, and non-numeric text throws
            ' before setXAxisWidth is reached.
            ChartAxisXLineWidth = CInt(value)
            frmMain.setXAxisWidth(ChartAxisXLineWidth)
        End Set
    End Property

    ''' <summary>
    ''' This sets the major grid line, not the axis line; it is kept in
    ''' ChartAxisXMajorGridLineColor.
    ''' </summary>
    <ComponentModel.DisplayName("X Grid Colour")> _
<ComponentModel.Category("Change Axis Format")> _
<ComponentModel.Description("Select colour for X Grid")> _
    Public Property pgXGridColor() As System.Drawing.Color
        Get
            Return ChartAxisXMajorGridLineColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            ChartAxisXMajorGridLineColor = value
            frmMain.setXAxisGridColor(ChartAxisXMajorGridLineColor)
        End Set
    End Property

    ''' <summary>
    ''' The grid style repeats the axis-style lookup against the same six names, but writes
    ''' ChartAxisXMajorGridLineStyle and calls setXGridStyle.
    ''' </summary>
    <ComponentModel.DisplayName("X Grid Style")> _
<ComponentModel.Category("Change Axis Format")> _
<ComponentModel.Description("Set X Grid Style")> _
<ComponentModel.TypeConverter(GetType(gLineStyle))> _
    Public Property pgXGridStyle() As String
        Get
            Return LineStyle(ChartAxisXMajorGridLineStyle)
        End Get
        Set(ByVal value As String)
            For n = 0 To 5
                If value = LineStyle(n) Then
                    ChartAxisXMajorGridLineStyle = n
                    frmMain.setXGridStyle(ChartAxisXMajorGridLineStyle)
                End If
            Next
        End Set
    End Property

    ''' <summary>
    ''' The grid width is converted with CInt, like the axis width, and sent to setXGridWidth.
    ''' </summary>
    <ComponentModel.DisplayName("X Grid Width")> _
<ComponentModel.Category("Change Axis Format")> _
<ComponentModel.Description("Set X Grid Width")> _
<ComponentModel.TypeConverter(GetType(gSeriesDecimals))> _
    Public Property pgXGridWidth() As String
        Get
            Return ChartAxisXMajorGridLineWidth
        End Get
        Set(ByVal value As String)
            ChartAxisXMajorGridLineWidth = CInt(value)
            frmMain.setXGridWidth(ChartAxisXMajorGridLineWidth)
        End Set
    End Property

    ''' <summary>
    ''' The Y axis properties from here on mirror the X ones above, reading and writing the
    ''' ChartAxisY variables and calling the Y-named form methods.
    ''' </summary>
    <ComponentModel.DisplayName("Y Axis Colour")> _
<ComponentModel.Category("Change Axis Format")> _
<ComponentModel.Description("Select colour for Y Axis")> _
    Public Property pgChartYAxisColor() As System.Drawing.Color
        Get
            Return ChartAxisYLineColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            ChartAxisYLineColor = value
            frmMain.setYAxisColor(ChartAxisYLineColor)
        End Set
    End Property

    ''' <summary>
    ''' Same six-name lookup. For example, "Solid" gives index 5 for ChartAxisYLineStyle.
    ''' </summary>
    <ComponentModel.DisplayName("Y Axis Style")> _
<ComponentModel.Category("Change Axis Format")> _
<ComponentModel.Description("Set Y Axis Style")> _
<ComponentModel.TypeConverter(GetType(gLineStyle))> _
    Public Property pgYAxisStyle() As String
        Get
            Return LineStyle(ChartAxisYLineStyle)
        End Get
        Set(ByVal value As String)
            For n = 0 To 5
                If value = LineStyle(n) Then
                    ChartAxisYLineStyle = n
                    frmMain.setYAxisStyle(ChartAxisYLineStyle)
                End If
            Next
        End Set
    End Property

    ''' <summary>
    ''' A non-numeric entry throws in CInt and leaves ChartAxisYLineWidth as it was.
    ''' </summary>
    <ComponentModel.DisplayName("Y Axis Width")> _
<ComponentModel.Category("Change Axis Format")> _
<ComponentModel.Description("Set Y Axis Width")> _
<ComponentModel.TypeConverter(GetType(gSeriesDecimals))> _
    Public Property pgYAxisWidth() As String
        Get
            Return ChartAxisYLineWidth
        End Get
        Set(ByVal value As String)
            ChartAxisYLineWidth = CInt(value)
            frmMain.setYAxisWidth(ChartAxisYLineWidth)
        End Set
    End Property

    ''' <summary>
    ''' The Y grid colour is sent through setYAxisGridColor, the Y counterpart of the X grid colour
    ''' method.
    ''' </summary>
    <ComponentModel.DisplayName("Y Grid Colour")> _
<ComponentModel.Category("Change Axis Format")> _
<ComponentModel.Description("Select colour for Y Grid")> _
    Public Property pgYGridColor() As System.Drawing.Color
        Get
            Return ChartAxisYMajorGridLineColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            ChartAxisYMajorGridLineColor = value
            frmMain.setYAxisGridColor(ChartAxisYMajorGridLineColor)
        End Set
    End Property

    ''' <summary>
    ''' The Y grid style uses the same lookup as the other line-style setters, writing
    ''' ChartAxisYMajorGridLineStyle.
    ''' </summary>
    <ComponentModel.DisplayName("Y Grid Style")> _
<ComponentModel.Category("Change Axis Format")> _
<ComponentModel.Description("Set Y Grid Style")> _
<ComponentModel.TypeConverter(GetType(gLineStyle))> _
    Public Property pgyGridStyle() As String
        Get
            Return LineStyle(ChartAxisYMajorGridLineStyle)
        End Get
        Set(ByVal value As String)
            For n = 0 To 5
                If value = LineStyle(n) Then
                    ChartAxisYMajorGridLineStyle = n
                    frmMain.setYGridStyle(ChartAxisYMajorGridLineStyle)
                End If
            Next
        End Set
    End Property

    ''' <summary>
    ''' The Y grid width follows the same CInt conversion as the other widths.
    ''' </summary>
    <ComponentModel.DisplayName("Y Grid Width")> _
<ComponentModel.Category("Change Axis Format")> _
<ComponentModel.Description("Set Y Grid Width")> _
<ComponentModel.TypeConverter(GetType(gSeriesDecimals))> _
    Public Property pgYGridWidth() As String
        Get
            Return ChartAxisYMajorGridLineWidth
        End Get
        Set(ByVal value As String)
            ChartAxisYMajorGridLineWidth = CInt(value)
            frmMain.setYGridWidth(ChartAxisYMajorGridLineWidth)
        End Set
    End Property

    ''' <summary>
    ''' A plain Boolean, so the grid can offer True and False without a custom converter. The value
    ''' goes straight to setChartTransparent.
    ''' </summary>
    <ComponentModel.DisplayName("Transparent Chart Area ?")> _
<ComponentModel.Category("Change Chart Area")> _
<ComponentModel.Description("Set Chart Area to Transparent ?")> _
    Public Property pgChartTransparent() As Boolean
        Get
            Return Transparent
        End Get
        Set(ByVal value As Boolean)
            Transparent = value
            frmMain.setChartTransparent(Transparent)
        End Set
    End Property

    ''' <summary>
    ''' The chart-area colours and style from here to the shadow depth go to the main form only, not
    ''' to My.Settings.
    ''' </summary>
    <ComponentModel.DisplayName("Back Colour")> _
<ComponentModel.Category("Change Chart Area")> _
<ComponentModel.Description("Set Chart Area Back Colour")> _
    Public Property pgChartChartBackColor() As System.Drawing.Color
        Get
            Return ChartChartBackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            ChartChartBackColor = value
            frmMain.setChartBackColor(ChartChartBackColor)
        End Set
    End Property

    ''' <summary>
    ''' Shown as "Fore Colour" but stored in ChartChartBackGradientEndColor and sent to
    ''' setChartGradForeColor. The display name and the variable refer to the same value.
    ''' </summary>
    <ComponentModel.DisplayName("Fore Colour")> _
<ComponentModel.Category("Change Chart Area")> _
<ComponentModel.Description("Set Chart Area Fore Colour")> _
    Public Property pgChartChartBackGradientEndColor() As System.Drawing.Color
        Get
            Return ChartChartBackGradientEndColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            ChartChartBackGradientEndColor = value
            frmMain.setChartGradForeColor(ChartChartBackGradientEndColor)
        End Set
    End Property

    ''' <summary>
    ''' Uses the same eight-name table as the series gradient, but the chosen index goes to
    ''' setChartBackStyle instead of My.Settings.
    ''' </summary>
    <ComponentModel.DisplayName("Gradient Style")> _
<ComponentModel.Category("Change Chart Area")> _
<ComponentModel.Description("Set Chart Area Gradient Style")> _
<ComponentModel.TypeConverter(GetType(gGradient))> _
    Public Property pgChartChartBackGradientType() As String
        Get
            Return GradientStyle(ChartChartBackGradientType)
        End Get
        Set(ByVal value As String)
            For n = 0 To 7
                If value = GradientStyle(n) Then
                    ChartChartBackGradientType = n
                    frmMain.setChartBackStyle(ChartChartBackGradientType)
                End If
            Next
        End Set
    End Property

    ''' <summary>
    ''' Name tables for the index-based style properties. The position in each array is the stored
    ''' value, so reordering or inserting names would change the meaning of indices already saved,
    ''' such as SeriesBackGradientType in My.Settings. The setters' loop bounds of 7 and 5 are tied
    ''' to the lengths of GradientStyle and LineStyle. Their order also matches, member for member,
    ''' the Charting GradientStyle and ChartDashStyle enumerations.
    ''' </summary>
    Private GradientStyle() As String = {"None", "LeftRight", "TopBottom", "Center", "DiagonalLeft", "DiagonalRight", "HorizontalCenter", "VerticalCenter"}
    Private LineStyle() As String = {"NotSet", "Dash", "DashDot", "DashDotDot", "Dot", "Solid"}
    Private TitleAlignment() As String = {"Left", "Center", "Right"}
    Private TitleSkinStyle() As String = {"None", "Emboss", "Raised", "Sunken", "FrameThin1", "FrameThin2", "FrameThin3", "FrameThin4", "FrameThin5", "FrameThin6", "FrameTitle1", "FrameTitle2", "FrameTitle3", "FrameTitle4", "FrameTitle5", "FrameTitle6", "FrameTitle7", "FrameTitle8"}

    ''' <summary>
    ''' Uses the ShadowDepth converter rather than gSeriesDecimals. The value is still converted
    ''' with CInt and sent to setChartShadow.
    ''' </summary>
    <ComponentModel.DisplayName("Shadow Depth")> _
<ComponentModel.Category("Change Chart Area")> _
<ComponentModel.Description("Set Chart Area Shadow Depth")> _
<ComponentModel.TypeConverter(GetType(ShadowDepth))> _
    Public Property pgChartShadowOffset() As String
        Get
            Return ChartShadowOffset
        End Get
        Set(ByVal value As String)
            ChartShadowOffset = CInt(value)
            frmMain.setChartShadow(ChartShadowOffset)
        End Set
    End Property

    ''' <summary>
    ''' The border group sends each value to its own main-form method and, like the chart-area
    ''' group, does not persist anything.
    ''' </summary>
    <ComponentModel.DisplayName("Border Colour")> _
<ComponentModel.Category("Change Chart Border")> _
<ComponentModel.Description("Set Chart Area Border Colour")> _
    Public Property pgChartBorderColor() As System.Drawing.Color
        Get
            Return ChartBorderColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            ChartBorderColor = value
            frmMain.setChartBorderColor(ChartBorderColor)
        End Set
    End Property

    ''' <summary>
    ''' Border style uses the same six-name lookup. An unmatched name leaves ChartBorderStyle
    ''' unchanged and skips setChartBorderStyle.
    ''' </summary>
    <ComponentModel.DisplayName("Border Style")> _
<ComponentModel.Category("Change Chart Border")> _
<ComponentModel.Description("Set Chart Area Border Style")> _
<ComponentModel.TypeConverter(GetType(gLineStyle))> _
    Public Property pgChartBorderStyle() As String
        Get
            Return LineStyle(ChartBorderStyle)
        End Get
        Set(ByVal value As String)
            For n = 0 To 5
                If value = LineStyle(n) Then
                    ChartBorderStyle = n
                    frmMain.setChartBorderStyle(ChartBorderStyle)
                End If
            Next
        End Set
    End Property

    ''' <summary>
    ''' The border width goes through CInt, so "2.5" is stored as 2.
    ''' </summary>
    <ComponentModel.DisplayName("Border Width")> _
<ComponentModel.Category("Change Chart Border")> _
<ComponentModel.Description("Set Chart Area Border Width")> _
<ComponentModel.TypeConverter(GetType(gSeriesDecimals))> _
    Public Property pgChartBorderWidth() As String
        Get
            Return ChartBorderWidth
        End Get
        Set(ByVal value As String)
            ChartBorderWidth = CInt(value)
            frmMain.setChartBorderWidth(ChartBorderWidth)
        End Set
    End Property

    ''' <summary>
    ''' Labelled as a border back colour but stored in ChartBackColor and sent to
    ''' setChartBorderBackColor. The next two properties pair with it as the border gradient's end
    ''' colour and gradient type.
    ''' </summary>
    <ComponentModel.DisplayName("Border Back Colour")> _
<ComponentModel.Category("Change Chart Border")> _
<ComponentModel.Description("Set Chart Border Back Colour")> _
    Public Property pgChartBackColor() As System.Drawing.Color
        Get
            Return ChartBackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            ChartBackColor = value
            frmMain.setChartBorderBackColor(ChartBackColor)
        End Set
    End Property

    ''' <summary>
    ''' Displayed as "Border Fore Colour" while stored in ChartBackGradientEndColor and sent to
    ''' setChartBorderForeColor.
    ''' </summary>
    <ComponentModel.DisplayName("Border Fore Colour")> _
<ComponentModel.Category("Change Chart Border")> _
<ComponentModel.Description("Set Chart Border Fore Colour")> _
    Public Property pgChartBackGradientEndColor() As System.Drawing.Color
        Get
            Return ChartBackGradientEndColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            ChartBackGradientEndColor = value
            frmMain.setChartBorderForeColor(ChartBackGradientEndColor)
        End Set
    End Property

    ''' <summary>
    ''' Same lookup as the other gradient setters. For example, "DiagonalRight" gives index 5, which
    ''' is stored in ChartBackGradientType and sent to setChartBorderBackStyle.
    ''' </summary>
    <ComponentModel.DisplayName("Border Gradient Type")> _
<ComponentModel.Category("Change Chart Border")> _
<ComponentModel.Description("Set Chart Border Gradient Type")> _
<ComponentModel.TypeConverter(GetType(gGradient))> _
    Public Property pgChartBackGradientType() As String
        Get
            Return GradientStyle(ChartBackGradientType)
        End Get
        Set(ByVal value As String)
            For n = 0 To 7
                If value = GradientStyle(n) Then
                    ChartBackGradientType = n
                    frmMain.setChartBorderBackStyle(ChartBackGradientType)
                End If
            Next
        End Set
    End Property
    Private gChartAxisXLineStyle As String

#End Region

End Class
