' Exposes the profile chart's appearance settings as properties for a Windows Forms PropertyGrid,
' which groups them by the Category attribute and labels them with DisplayName and Description.
' Each getter returns the current setting, and each setter stores the new value and then hands it
' to the matching set method on frmProfile, so the setting and the form change in the same edit.
' Style choices held as integer indices are shown to the user as names, through fixed string
' arrays whose positions are the stored numbers. Numeric choices such as widths, angles and
' decimal places are edited as text and converted with CInt on the way in.
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Windows.Forms

''' <summary>
''' Each property pairs a getter that reads the current value with a setter that also pushes the
''' value to frmProfile. The grid attributes on a property decide only where and how it is shown,
''' not what it stores.
''' </summary>
Public Class AppSettings

    ''' <summary>
    ''' Loop counter shared by every name-to-index setter below. Because it is a field and not a
    ''' local, after a setter runs it holds one past the array's last index (for example 8 after a
    ''' gradient loop), not the index that matched.
    ''' </summary>
    Dim n As Integer
    ''' <summary>
    ''' The four fonts are built once, from SeriesFont, LegendFont, AxisFont and TitleFont and their
    ''' sizes as they stand when the instance is created. Later changes to those values do not reach
    ''' these fields, and the font setters replace the field without writing back to the name or
    ''' size.
    ''' </summary>
    Dim Seriesfnt As New Font(SeriesFont, SeriesFontSize)
    Dim Legendfnt As New Font(LegendFont, LegendFontSize)
    Dim Axisfnt As New Font(AxisFont, AxisFontSize)
    Dim Titlefnt As New Font(TitleFont, TitleFontSize)

    ''' <summary>
    ''' Gradient names indexed by the stored gradient number, so position n is the value written to
    ''' SeriesBackGradientType and the other gradient settings; "TopBottom" is 2 and "Center" is 3.
    ''' The eight entries match the For n = 0 To 7 loops, so adding or removing a name means
    ''' changing every such loop bound as well.
    ''' </summary>
    Dim GradientStyle() As String = {"None", "LeftRight", "TopBottom", "Center", "DiagonalLeft", "DiagonalRight", "HorizontalCenter", "VerticalCenter"}
    ''' <summary>
    ''' Six line-style names stored by index, for example "Dot" as 4 and "Solid" as 5. They match
    ''' the For n = 0 To 5 loops in the axis, grid and border style setters.
    ''' </summary>
    Dim LineStyle() As String = {"NotSet", "Dash", "DashDot", "DashDotDot", "Dot", "Solid"}
    ''' <summary>
    ''' Three alignments, Left 0, Center 1 and Right 2, matching the For n = 0 To 2 loop in
    ''' pgChartTitleAlignment.
    ''' </summary>
    Dim TitleAlignment() As String = {"Left", "Center", "Right"}
    ''' <summary>
    ''' Eighteen skin names, indices 0 to 17, matching the For n = 0 To 17 loop in
    ''' pgChartTitleSkinStyle; "FrameThin1" is 4.
    ''' </summary>
    Dim TitleSkinStyle() As String = {"None", "Emboss", "Raised", "Sunken", "FrameThin1", "FrameThin2", "FrameThin3", "FrameThin4", "FrameThin5", "FrameThin6", "FrameTitle1", "FrameTitle2", "FrameTitle3", "FrameTitle4", "FrameTitle5", "FrameTitle6", "FrameTitle7", "FrameTitle8"}
    ''' <summary>
    ''' Three Y2 series choices whose positions are the values of Y2SeriesNumber, with "Wellcount"
    ''' stored as 2.
    ''' </summary>
    Dim Y2SeriesType() As String = {"Cumulative Volumes", "Recovery factor", "Wellcount"}
    Dim gChartAxisXLineStyle As String

    ''' <summary>
    ''' The setter stores OilColor first and only then calls frmProfile, so setOilColor receives the
    ''' value already kept. Every colour property in this class follows the same store-then-forward
    ''' order.
    ''' </summary>
    <Category("Series Colour"), DisplayName("Oil Colour"), Description("Select colour for the Oil Production Series")> _
    Public Property pgOilColour() As Color

        Get
            Return OilColor
        End Get

        Set(ByVal value As Color)
            OilColor = value
            frmProfile.setOilColor(OilColor)
        End Set

    End Property

    <Category("Series Colour"), DisplayName("Gas Colour"), Description("Select colour for the Gas Production Series")> _
    Public Property pgGasColour() As Color

        Get
            Return GasColor
        End Get

        Set(ByVal value As Color)
            GasColor = value
            frmProfile.setGasColor(GasColor)
        End Set

    End Property

    <Category("Series Colour"), DisplayName("Water Production Colour"), Description("Select colour for the Water Production Series")> _
    Public Property pgWaterPColour() As Color

        Get
            Return WaterProdColor
        End Get

        Set(ByVal value As Color)
            WaterProdColor = value
            frmProfile.setWaterColor(WaterProdColor)
        End Set

    End Property

    <Category("Series Colour"), DisplayName("Total Liquids Colour"), Description("Select colour for the Total Liquids Production Series")> _
    Public Property pgLiqColour() As Color

        Get
            Return LiquidColor
        End Get

        Set(ByVal value As Color)
            LiquidColor = value
            frmProfile.setLiquidColor(LiquidColor)
        End Set

    End Property

    <Category("Series Colour"), DisplayName("Water Injection Colour"), Description("Select colour for the Water Injection Series")> _
    Public Property pgWaterIColour() As Color

        Get
            Return WaterInjColor
        End Get

        Set(ByVal value As Color)
            WaterInjColor = value
            frmProfile.setWIColor(WaterInjColor)
        End Set

    End Property

    <Category("Series Colour"), DisplayName("Gas Injection Colour"), Description("Select colour for the Gas Injection Series")> _
    Public Property pgGasIColour() As Color

        Get
            Return GasInjColor
        End Get

        Set(ByVal value As Color)
            GasInjColor = value
            frmProfile.setGIColor(GasInjColor)
        End Set

    End Property

    <Category("Series Colour"), DisplayName("Gas Compression Colour"), Description("Select colour for the Gas Compression Series")> _
    Public Property pgGasCColour() As Color

        Get
            Return GasCompColor
        End Get

        Set(ByVal value As Color)
            GasCompColor = value
            frmProfile.setGasCompColor(GasCompColor)
        End Set

    End Property

    <Category("Series Colour"), DisplayName("Gas Sales Colour"), Description("Select colour for the Gas Sales Series")> _
    Public Property pgGasSColour() As Color

        Get
            Return GasSalesColor
        End Get

        Set(ByVal value As Color)
            GasSalesColor = value
            frmProfile.setGasSalesColor(GasSalesColor)
        End Set

    End Property

    ''' <summary>
    ''' Backs the colour of the Y2 well series. It is stored and forwarded like the other series
    ''' colours, whatever Y2 series type is selected.
    ''' </summary>
    <Category("Series Colour"), DisplayName("Well Series Colour"), Description("Select colour for the Production Well Y2 Series")> _
    Public Property pgWellSeriesColour() As Color

        Get
            Return WellSeriesColor
        End Get

        Set(ByVal value As Color)
            WellSeriesColor = value
            frmProfile.setWellSeriesColor(WellSeriesColor)
        End Set

    End Property

    ''' <summary>
    ''' Shown as a gradient name but stored as its index in GradientStyle.
    ''' </summary>
    <Category("Series Appearance"), DisplayName("Gradient Style"), Description("Set Series Gradient Style"), TypeConverter(GetType(gGradient))> _
    Public Property SeriesStyle() As String

        Get
            ' Indexes GradientStyle by SeriesBackGradientType, so a stored number outside 0 to 7
            ' raises IndexOutOfRangeException when the grid reads the property.
            Return (GradientStyle(SeriesBackGradientType))
        End Get

        Set(ByVal value As String)

            ' This is a linear search of the eight names. For "Center" the match comes at n = 3,
            ' SeriesBackGradientType becomes 3 and setBackStyle(3) is called. With binary string
            ' comparison "center" matches nothing, so the stored value and the form stay as they
            ' were and no error is raised.
            For n = 0 To 7

                If value = GradientStyle(n) Then

                    SeriesBackGradientType = n
                    ' This call sits inside the loop and runs only on the matching pass. The loop
                    ' carries on to n = 7, but the names are distinct, so no later pass can match
                    ' again.
                    frmProfile.setBackStyle(SeriesBackGradientType)
                End If

            Next n


        End Set
    End Property

    <Category("Series Appearance"), DisplayName("Gradient End Colour"), Description("Set Gradient End Colour")> _
    Public Property pgSeriesEndColour() As Color

        Get
            Return SeriesEndColor
        End Get

        Set(ByVal value As Color)
            SeriesEndColor = value
            frmProfile.setGradEndColor(SeriesEndColor)
        End Set

    End Property

    <Category("Series Appearance"), DisplayName("Series Border Colour"), Description("Set Series Border Colour")> _
    Public Property pgSeriesBorderColour() As Color

        Get
            Return SeriesBorderColor
        End Get

        Set(ByVal value As Color)
            SeriesBorderColor = value
            frmProfile.setBorderColor(SeriesBorderColor)
        End Set

    End Property

    ''' <summary>
    ''' The grid edits the shadow depth as text. The getter returns the stored number, which is
    ''' converted to String implicitly on the way out.
    ''' </summary>
    <Category("Series Appearance"), DisplayName("Series Shadow Depth"), Description("Set Series Shadow Depth"), TypeConverter(GetType(ShadowDepth))> _
    Public Property pgSeriesShadow() As String

        Get
            Return SeriesShadowOffset
        End Get

        Set(ByVal value As String)
            ' CInt accepts numeric text and rounds halves to even, so "2.5" stores 2 and "3.5"
            ' stores 4. Text that is not a number makes CInt throw InvalidCastException before the
            ' assignment, which leaves the old offset in place and skips setShadow.
            SeriesShadowOffset = CInt(value)
            frmProfile.setShadow(SeriesShadowOffset)
        End Set

    End Property

    ''' <summary>
    ''' Shown as "Show Y2 Series ?" but backed by ChartCumulatives. DefaultValue(True) only tells
    ''' the grid which value counts as default (drawn normally rather than bold, and restored by
    ''' Reset); it does not initialise ChartCumulatives.
    ''' </summary>
    <Category("Series Appearance"), DisplayName("Show Y2 Series ?"), Description("Show Y2 Main Chart Series ?"), DefaultValue(True)> _
    Public Property pgChartCumulatives() As Boolean

        Get
            Return ChartCumulatives
        End Get

        Set(ByVal value As Boolean)
            ChartCumulatives = value
            frmProfile.setChartCumulatives(ChartCumulatives)
        End Set

    End Property

    ''' <summary>
    ''' The grid shows a name from Y2SeriesType, while Y2SeriesNumber holds its position 0, 1 or 2.
    ''' </summary>
    <Category("Series Appearance"), DisplayName("Y2 Series"), Description("Set Y2 Series Type [either Cumulative Production/Injection or Wellcount]"), TypeConverter(GetType(gY2Series))> _
    Public Property Y2SeriesStyle() As String

        Get
            ' A Y2SeriesNumber outside 0 to 2 makes this index throw IndexOutOfRangeException.
            Return (Y2SeriesType(Y2SeriesNumber))
        End Get


        Set(ByVal value As String)

            ' Choosing "Wellcount" matches at n = 2, stores 2 and calls
            ' setChartCumulativesType(2). An unmatched name changes nothing.
            For n = 0 To 2

                If value = Y2SeriesType(n) Then
                    Y2SeriesNumber = n
                    frmProfile.setChartCumulativesType(Y2SeriesNumber)

                End If

            Next n

        End Set

    End Property

    ''' <summary>
    ''' Like every Boolean here, this needs no converter, because the grid offers True and False
    ''' itself. The DefaultValue works as described for the Y2 switch above.
    ''' </summary>
    <Category("Series Label Formats"), DisplayName("Show Series Labels ?"), Description("Show Series Labels ?"), DefaultValue(True)> _
    Public Property pgShowSeriesLabels() As Boolean

        Get
            Return SeriesLabels
        End Get

        Set(ByVal value As Boolean)
            SeriesLabels = value
            frmProfile.setSeriesLabels(SeriesLabels)
        End Set

    End Property

    ''' <summary>
    ''' The setter keeps the Font object it is given, so the getter later returns that same
    ''' instance, the one passed to setSeriesFont.
    ''' </summary>
    <Category("Series Label Formats"), DisplayName("Label Font"), Description("Set Series Label Font")> _
    Public Property pgSeriesLabelFont() As Font

        Get
            Return Seriesfnt
        End Get

        Set(ByVal value As Font)
            Seriesfnt = value
            frmProfile.setSeriesFont(Seriesfnt)
        End Set

    End Property

    <Category("Series Label Formats"), DisplayName("Series Font Colour"), Description("Set Series Font Colour")> _
    Public Property pgSeriesFontColour() As Color

        Get
            Return SeriesFontColor
        End Get

        Set(ByVal value As Color)
            SeriesFontColor = value
            frmProfile.setFontColor(SeriesFontColor)
        End Set

    End Property

    ''' <summary>
    ''' The position text is stored and forwarded as given. No name-to-index mapping happens here,
    ''' unlike the gradient and line-style properties.
    ''' </summary>
    <Category("Series Label Formats"), DisplayName("Label Position"), Description("Set Series Label Position"), TypeConverter(GetType(gSeriesPosition))> _
    Public Property pgSeriesPosition() As String

        Get
            Return SeriesPosition
        End Get

        Set(ByVal value As String)
            SeriesPosition = value
            frmProfile.SetPosition(SeriesPosition)
        End Set

    End Property

    ''' <summary>
    ''' The angle goes through CInt exactly like the shadow depth: halves round to even, and
    ''' non-numeric text throws before SeriesAngle or the form changes.
    ''' </summary>
    <Category("Series Label Formats"), DisplayName("Label Angle"), Description("Set Series Label Angle"), TypeConverter(GetType(gSeriesAngles))> _
    Public Property pgSeriesAngle() As String

        Get
            Return SeriesAngle
        End Get

        Set(ByVal value As String)
            SeriesAngle = CInt(value)
            frmProfile.setSeriesAngle(SeriesAngle)
        End Set

    End Property

    ''' <summary>
    ''' Decimal places arrive as text from the converter; "2" stores 2 and calls
    ''' setSeriesDecimals(2).
    ''' </summary>
    <Category("Series Label Formats"), DisplayName("Decimal Places"), Description("Set Series Label Decimal Places"), TypeConverter(GetType(gSeriesDecimals))> _
    Public Property pgSeriesDecimals() As String

        Get
            Return SeriesDecimals
        End Get

        Set(ByVal value As String)
            SeriesDecimals = CInt(value)
            frmProfile.setSeriesDecimals(SeriesDecimals)
        End Set

    End Property

    ''' <summary>
    ''' Replaces Legendfnt only. LegendFont and LegendFontSize keep the values the field was first
    ''' built from.
    ''' </summary>
    <Category("Change Legend"), DisplayName("Legend Font"), Description("Set Legend Font")> _
    Public Property pgLegendFont() As Font

        Get
            Return Legendfnt
        End Get

        Set(ByVal value As Font)
            Legendfnt = value
            frmProfile.setLegendFont(Legendfnt)
        End Set

    End Property

    ''' <summary>
    ''' Legend type, position, alignment and placement are plain strings passed through as chosen.
    ''' Nothing in this class maps them to numbers.
    ''' </summary>
    <Category("Change Legend"), DisplayName("Type"), Description("Set Legend Type (either Row, Column or Table)"), TypeConverter(GetType(gLegendType))> _
    Public Property pgLegendType() As String

        Get
            Return LegendType
        End Get

        Set(ByVal value As String)

            LegendType = value
            frmProfile.setLegendType(LegendType)
        End Set

    End Property

    <Category("Change Legend"), DisplayName("Position"), Description("Set Legend Position"), TypeConverter(GetType(gLegendDock))> _
    Public Property pgLegendDock() As String

        Get
            Return LegendDock
        End Get

        Set(ByVal value As String)

            LegendDock = value
            frmProfile.setLegendPosition(LegendDock)
        End Set

    End Property

    <Category("Change Legend"), DisplayName("Alignment"), Description("Set Legend Alignment"), TypeConverter(GetType(gLegendAlign))> _
    Public Property pgLegendAlign() As String

        Get
            Return LegendAlign
        End Get

        Set(ByVal value As String)

            LegendAlign = value
            frmProfile.setLegendAlignment(LegendAlign)
        End Set

    End Property

    <Category("Change Legend"), DisplayName("Placement"), Description("Set Legend Placement"), TypeConverter(GetType(gLegendPlace))> _
    Public Property pgLegendPlace() As String

        Get
            Return LegendPlace
        End Get

        Set(ByVal value As String)

            LegendPlace = value
            frmProfile.setLegendPlace(LegendPlace)
        End Set

    End Property

    ''' <summary>
    ''' Same pattern as the legend font: only Axisfnt changes, then the font goes to setAxisFont.
    ''' </summary>
    <Category("Change Axis Format"), DisplayName("Axis Font"), Description("Set Axis Font")> _
    Public Property pgAxisFont() As Font

        Get
            Return Axisfnt
        End Get

        Set(ByVal value As Font)
            Axisfnt = value
            frmProfile.setAxisFont(Axisfnt)
        End Set

    End Property

    ''' <summary>
    ''' The grid label says Decimal Places, but the value lives in AxisUnits; "3" stores 3 and then
    ''' calls setAxisDPs(3).
    ''' </summary>
    <Category("Change Axis Format"), DisplayName("Decimal Places"), Description("Set Axis Decimal Places"), TypeConverter(GetType(gSeriesDecimals))> _
    Public Property pgAxisDecimals() As String

        Get
            Return AxisUnits
        End Get

        Set(ByVal value As String)

            AxisUnits = CInt(value)
            frmProfile.setAxisDPs(AxisUnits)
        End Set

    End Property

    <Category("Change Axis Format"), DisplayName("Axis Label Colour"), Description("Select colour for Axis Labels")> _
    Public Property pgChartAxisLabelColor() As Color

        Get
            Return ChartAxisLabelColor
        End Get

        Set(ByVal value As Color)
            ChartAxisLabelColor = value
            frmProfile.setAxisLabelColor(ChartAxisLabelColor)
        End Set

    End Property

    <Category("Change Axis Format"), DisplayName("X Axis Colour"), Description("Select colour for X Axis")> _
    Public Property pgChartXAxisColor() As Color

        Get
            Return ChartAxisXLineColor
        End Get

        Set(ByVal value As Color)
            ChartAxisXLineColor = value
            frmProfile.setXAxisColor(ChartAxisXLineColor)
        End Set

    End Property

    ''' <summary>
    ''' The X axis line style is stored as an index into LineStyle.
    ''' </summary>
    <Category("Change Axis Format"), DisplayName("X Axis Style"), Description("Set X Axis Style"), TypeConverter(GetType(gLineStyle))> _
    Public Property pgXAxisStyle() As String

        Get
            ' A stored 5 reads back as "Solid". A value outside 0 to 5 throws when the grid reads
            ' it.
            Return (LineStyle(ChartAxisXLineStyle))
        End Get

        Set(ByVal value As String)

            ' Matching "Dash" sets ChartAxisXLineStyle to 1 and calls setXAxisStyle(1). A name
            ' that is not in the list leaves both the setting and the form untouched.
            For n = 0 To 5

                If value = LineStyle(n) Then

                    ChartAxisXLineStyle = n
                    frmProfile.setXAxisStyle(ChartAxisXLineStyle)
                End If

            Next n


        End Set

    End Property

    ''' <summary>
    ''' Widths use the same converter as decimal places and go through CInt the same way, so "2"
    ''' becomes a width of 2.
    ''' </summary>
    <Category("Change Axis Format"), DisplayName("X Axis Width"), Description("Set X Axis Width"), TypeConverter(GetType(gSeriesDecimals))> _
    Public Property pgXAxisWidth() As String

        Get
            Return ChartAxisXLineWidth
        End Get

        Set(ByVal value As String)

            ChartAxisXLineWidth = CInt(value)
            frmProfile.setXAxisWidth(ChartAxisXLineWidth)
        End Set

    End Property

    <Category("Change Axis Format"), DisplayName("X Grid Colour"), Description("Select colour for X Grid")> _
    Public Property pgXGridColor() As Color

        Get
            Return ChartAxisXMajorGridLineColor
        End Get

        Set(ByVal value As Color)
            ChartAxisXMajorGridLineColor = value
            frmProfile.setXAxisGridColor(ChartAxisXMajorGridLineColor)
        End Set

    End Property

    ''' <summary>
    ''' The X grid style follows the same index mapping as the X axis style, but writes
    ''' ChartAxisXMajorGridLineStyle and calls setXGridStyle.
    ''' </summary>
    <Category("Change Axis Format"), DisplayName("X Grid Style"), Description("Set X Grid Style"), TypeConverter(GetType(gLineStyle))> _
    Public Property pgXGridStyle() As String

        Get
            Return (LineStyle(ChartAxisXMajorGridLineStyle))
        End Get

        Set(ByVal value As String)

            For n = 0 To 5

                If value = LineStyle(n) Then

                    ChartAxisXMajorGridLineStyle = n
                    frmProfile.setXGridStyle(ChartAxisXMajorGridLineStyle)
                End If

            Next n

        End Set

    End Property

    ''' <summary>
    ''' The width text goes through CInt, so non-numeric input throws before
    ''' ChartAxisXMajorGridLineWidth is changed.
    ''' </summary>
    <Category("Change Axis Format"), DisplayName("X Grid Width"), Description("Set X Grid Width"), TypeConverter(GetType(gSeriesDecimals))> _
    Public Property pgXGridWidth() As String

        Get
            Return ChartAxisXMajorGridLineWidth
        End Get

        Set(ByVal value As String)

            ChartAxisXMajorGridLineWidth = CInt(value)
            frmProfile.setXGridWidth(ChartAxisXMajorGridLineWidth)
        End Set

    End Property

    <Category("Change Axis Format"), DisplayName("Y Axis Colour"), Description("Select colour for Y Axis")> _
    Public Property pgChartYAxisColor() As Color

        Get
            Return ChartAxisYLineColor
        End Get

        Set(ByVal value As Color)
            ChartAxisYLineColor = value
            frmProfile.setYAxisColor(ChartAxisYLineColor)
        End Set

    End Property

    ''' <summary>
    ''' Same mapping for the Y axis. "DashDot" stores 2 in ChartAxisYLineStyle.
    ''' </summary>
    <Category("Change Axis Format"), DisplayName("Y Axis Style"), Description("Set Y Axis Style"), TypeConverter(GetType(gLineStyle))> _
    Public Property pgYAxisStyle() As String

        Get
            Return (LineStyle(ChartAxisYLineStyle))
        End Get

        Set(ByVal value As String)

            For n = 0 To 5

                If value = LineStyle(n) Then

                    ChartAxisYLineStyle = n
                    frmProfile.setYAxisStyle(ChartAxisYLineStyle)
                End If

            Next n

        End Set

    End Property

    <Category("Change Axis Format"), DisplayName("Y Axis Width"), Description("Set Y Axis Width"), TypeConverter(GetType(gSeriesDecimals))> _
    Public Property pgYAxisWidth() As String

        Get
            Return ChartAxisYLineWidth
        End Get

        Set(ByVal value As String)

            ChartAxisYLineWidth = CInt(value)
            frmProfile.setYAxisWidth(ChartAxisYLineWidth)
        End Set

    End Property

    <Category("Change Axis Format"), DisplayName("Y Grid Colour"), Description("Select colour for Y Grid")> _
    Public Property pgYGridColor() As Color

        Get
            Return ChartAxisYMajorGridLineColor
        End Get

        Set(ByVal value As Color)
            ChartAxisYMajorGridLineColor = value
            frmProfile.setYAxisGridColor(ChartAxisYMajorGridLineColor)
        End Set

    End Property

    ''' <summary>
    ''' Same mapping for the Y major grid. Unmatched names are ignored without error.
    ''' </summary>
    <Category("Change Axis Format"), DisplayName("Y Grid Style"), Description("Set Y Grid Style"), TypeConverter(GetType(gLineStyle))> _
    Public Property pgyGridStyle() As String

        Get
            Return (LineStyle(ChartAxisYMajorGridLineStyle))
        End Get

        Set(ByVal value As String)

            For n = 0 To 5

                If value = LineStyle(n) Then

                    ChartAxisYMajorGridLineStyle = n
                    frmProfile.setYGridStyle(ChartAxisYMajorGridLineStyle)
                End If

            Next n

        End Set

    End Property

    ''' <summary>
    ''' Handled like the X grid width, through CInt and then setYGridWidth.
    ''' </summary>
    <Category("Change Axis Format"), DisplayName("Y Grid Width"), Description("Set Y Grid Width"), TypeConverter(GetType(gSeriesDecimals))> _
    Public Property pgYGridWidth() As String

        Get
            Return ChartAxisYMajorGridLineWidth
        End Get

        Set(ByVal value As String)

            ChartAxisYMajorGridLineWidth = CInt(value)
            frmProfile.setYGridWidth(ChartAxisYMajorGridLineWidth)
        End Set

    End Property

    ''' <summary>
    ''' Only the Transparent flag is stored and forwarded here; the back colour below is kept
    ''' separately and is not cleared by this setter.
    ''' </summary>
    <Category("Change Chart Area"), DisplayName("Transparent Chart Area ?"), Description("Set Chart Area to Transparent ?")> _
    Public Property pgChartTransparent() As Boolean

        Get
            Return Transparent
        End Get

        Set(ByVal value As Boolean)

            Transparent = value
            frmProfile.setChartTransparent(Transparent)
        End Set

    End Property

    <Category("Change Chart Area"), DisplayName("Back Colour"), Description("Set Chart Area Back Colour")> _
    Public Property pgChartChartBackColor() As Color

        Get
            Return ChartChartBackColor
        End Get

        Set(ByVal value As Color)
            ChartChartBackColor = value
            frmProfile.setChartBackColor(ChartChartBackColor)
        End Set

    End Property

    ''' <summary>
    ''' The grid labels this Fore Colour, but it stores the chart area's gradient end colour,
    ''' ChartChartBackGradientEndColor, and forwards it through setChartGradForeColor.
    ''' </summary>
    <Category("Change Chart Area"), DisplayName("Fore Colour"), Description("Set Chart Area Fore Colour")> _
    Public Property pgChartChartBackGradientEndColor() As Color

        Get
            Return ChartChartBackGradientEndColor
        End Get

        Set(ByVal value As Color)
            ChartChartBackGradientEndColor = value
            frmProfile.setChartGradForeColor(ChartChartBackGradientEndColor)
        End Set

    End Property

    ''' <summary>
    ''' Chart area gradient, using the same eight-name table. "DiagonalLeft" stores 4 in
    ''' ChartChartBackGradientType.
    ''' </summary>
    <Category("Change Chart Area"), DisplayName("Gradient Style"), Description("Set Chart Area Gradient Style"), TypeConverter(GetType(gGradient))> _
    Public Property pgChartChartBackGradientType() As String

        Get
            Return (GradientStyle(ChartChartBackGradientType))
        End Get

        Set(ByVal value As String)

            ' Only an exact name from GradientStyle reaches setChartBackStyle.
            For n = 0 To 7

                If value = GradientStyle(n) Then

                    ChartChartBackGradientType = n
                    frmProfile.setChartBackStyle(ChartChartBackGradientType)
                End If

            Next n

        End Set

    End Property

    ''' <summary>
    ''' The chart area shadow depth is converted like the series shadow, so "3.5" stores 4.
    ''' </summary>
    <Category("Change Chart Area"), DisplayName("Shadow Depth"), Description("Set Chart Area Shadow Depth"), TypeConverter(GetType(ShadowDepth))> _
    Public Property pgChartShadowOffset() As String

        Get
            Return ChartShadowOffset
        End Get

        Set(ByVal value As String)

            ChartShadowOffset = CInt(value)
            frmProfile.setChartShadow(ChartShadowOffset)
        End Set

    End Property

    ''' <summary>
    ''' The Chart Border category works with ChartBorder and ChartBack values, which are separate
    ''' from the ChartChart values that the Chart Area category edits.
    ''' </summary>
    <Category("Change Chart Border"), DisplayName("Border Colour"), Description("Set Chart Area Border Colour")> _
    Public Property pgChartBorderColor() As Color

        Get
            Return ChartBorderColor
        End Get

        Set(ByVal value As Color)
            ChartBorderColor = value
            frmProfile.setChartBorderColor(ChartBorderColor)
        End Set

    End Property

    ''' <summary>
    ''' The border style is stored as a LineStyle index; "NotSet" stores 0.
    ''' </summary>
    <Category("Change Chart Border"), DisplayName("Border Style"), Description("Set Chart Area Border Style"), TypeConverter(GetType(gLineStyle))> _
    Public Property pgChartBorderStyle() As String

        Get
            Return (LineStyle(ChartBorderStyle))
        End Get

        Set(ByVal value As String)

            For n = 0 To 5

                If value = LineStyle(n) Then

                    ChartBorderStyle = n
                    frmProfile.setChartBorderStyle(ChartBorderStyle)
                End If

            Next n

        End Set

    End Property

    ''' <summary>
    ''' The border width comes in as text and is stored as CInt of it before setChartBorderWidth is
    ''' called.
    ''' </summary>
    <Category("Change Chart Border"), DisplayName("Border Width"), Description("Set Chart Area Border Width"), TypeConverter(GetType(gSeriesDecimals))> _
    Public Property pgChartBorderWidth() As String

        Get
            Return ChartBorderWidth
        End Get

        Set(ByVal value As String)

            ChartBorderWidth = CInt(value)
            frmProfile.setChartBorderWidth(ChartBorderWidth)
        End Set

    End Property

    ''' <summary>
    ''' The Border Back Colour label writes ChartBackColor, which is distinct from
    ''' ChartChartBackColor set under Chart Area.
    ''' </summary>
    <Category("Change Chart Border"), DisplayName("Border Back Colour"), Description("Set Chart Border Back Colour")> _
    Public Property pgChartBackColor() As Color

        Get
            Return ChartBackColor
        End Get

        Set(ByVal value As Color)
            ChartBackColor = value
            frmProfile.setChartBorderBackColor(ChartBackColor)
        End Set

    End Property

    ''' <summary>
    ''' The Border Fore Colour label writes the gradient end colour ChartBackGradientEndColor and
    ''' forwards it through setChartBorderForeColor.
    ''' </summary>
    <Category("Change Chart Border"), DisplayName("Border Fore Colour"), Description("Set Chart Border Fore Colour")> _
    Public Property pgChartBackGradientEndColor() As Color

        Get
            Return ChartBackGradientEndColor
        End Get

        Set(ByVal value As Color)
            ChartBackGradientEndColor = value
            frmProfile.setChartBorderForeColor(ChartBackGradientEndColor)
        End Set

    End Property

    ''' <summary>
    ''' The border gradient uses the eight-name table, and "VerticalCenter" stores 7 in
    ''' ChartBackGradientType.
    ''' </summary>
    <Category("Change Chart Border"), DisplayName("Border Gradient Type"), Description("Set Chart Border Gradient Type"), TypeConverter(GetType(gGradient))> _
    Public Property pgChartBackGradientType() As String

        Get
            Return (GradientStyle(ChartBackGradientType))
        End Get

        Set(ByVal value As String)

            For n = 0 To 7

                If value = GradientStyle(n) Then

                    ChartBackGradientType = n
                    frmProfile.setChartBorderBackStyle(ChartBackGradientType)
                End If

            Next n

        End Set

    End Property

    ''' <summary>
    ''' This switches the title on or off. The title's font, colours and styles below keep their
    ''' values either way.
    ''' </summary>
    <Category("Change Chart Title"), DisplayName("Display Title ?"), Description("Display Chart Title ?")> _
    Public Property pgDisplayTitle() As Boolean

        Get
            Return DisplayTitle
        End Get

        Set(ByVal value As Boolean)

            DisplayTitle = value
            frmProfile.setDisplayTitle(DisplayTitle)
        End Set

    End Property

    ''' <summary>
    ''' Only Titlefnt changes here; TitleFont and TitleFontSize keep the values the field was built
    ''' from.
    ''' </summary>
    <Category("Change Chart Title"), DisplayName("Title Font"), Description("Set Title Font")> _
    Public Property pgTitleFont() As Font

        Get
            Return Titlefnt
        End Get

        Set(ByVal value As Font)
            Titlefnt = value
            frmProfile.setTitleFont(Titlefnt)
        End Set

    End Property

    <Category("Change Chart Title"), DisplayName("Font Colour"), Description("Set Title Font Colour")> _
    Public Property pgTitleFontColour() As Color

        Get
            Return ChartTitleFontColor
        End Get

        Set(ByVal value As Color)
            ChartTitleFontColor = value
            frmProfile.setTitleFontColor(ChartTitleFontColor)
        End Set

    End Property

    ''' <summary>
    ''' Stored as an index into TitleAlignment.
    ''' </summary>
    <Category("Change Chart Title"), DisplayName("Alignment"), Description("Set Chart Title Alignment"), TypeConverter(GetType(gTitleAlignment))> _
    Public Property pgChartTitleAlignment() As String

        Get
            Return (TitleAlignment(ChartTitleAlignment))
        End Get

        Set(ByVal value As String)

            ' "Right" matches at n = 2, so ChartTitleAlignment becomes 2 and setTitleAlignment(2)
            ' runs.
            For n = 0 To 2

                If value = TitleAlignment(n) Then

                    ChartTitleAlignment = n
                    frmProfile.setTitleAlignment(ChartTitleAlignment)
                End If

            Next n

        End Set

    End Property

    <Category("Change Chart Title"), DisplayName("Border Colour"), Description("Set Title Border Colour")> _
    Public Property pgChartTitleBorderColor() As Color

        Get
            Return ChartTitleBorderColor
        End Get

        Set(ByVal value As Color)
            ChartTitleBorderColor = value
            frmProfile.setTitleBorderColor(ChartTitleBorderColor)
        End Set

    End Property

    ''' <summary>
    ''' The title border width uses the decimal-places converter and CInt, like the other widths.
    ''' </summary>
    <Category("Change Chart Title"), DisplayName("Border Width"), Description("Set Chart Title Border Width"), TypeConverter(GetType(gSeriesDecimals))> _
    Public Property pgChartTitleBorderWidth() As String

        Get
            Return ChartTitleBorderWidth
        End Get

        Set(ByVal value As String)

            ChartTitleBorderWidth = CInt(value)
            frmProfile.setTitleBorderWidth(ChartTitleBorderWidth)
        End Set

    End Property

    ''' <summary>
    ''' Stores only the transparency flag. ChartTitleBackColor is kept and can still be changed
    ''' separately.
    ''' </summary>
    <Category("Change Chart Title"), DisplayName("Transparent Back Colour ?"), Description("Set Transparent Back Colour ?")> _
    Public Property pgChartTitleBackColorTransparent() As Boolean

        Get
            Return ChartTitleBackColorTransparent
        End Get

        Set(ByVal value As Boolean)

            ChartTitleBackColorTransparent = value
            frmProfile.setTitleTransparent(ChartTitleBackColorTransparent)
        End Set

    End Property

    <Category("Change Chart Title"), DisplayName("Back Colour"), Description("Set Title Back Colour")> _
    Public Property pgChartTitleBackColor() As Color

        Get
            Return ChartTitleBackColor
        End Get

        Set(ByVal value As Color)
            ChartTitleBackColor = value
            frmProfile.setTitleBackColor(ChartTitleBackColor)
        End Set

    End Property

    ''' <summary>
    ''' The skin style maps names to indices 0 to 17 in TitleSkinStyle.
    ''' </summary>
    <Category("Change Chart Title"), DisplayName("Skin Style"), Description("Set Chart Title Skin Style"), TypeConverter(GetType(gTitleSkinStyle))> _
    Public Property pgChartTitleSkinStyle() As String

        Get
            Return (TitleSkinStyle(ChartTitleSkinStyle))

        End Get
        Set(ByVal value As String)

            ' "FrameThin1" matches at n = 4, stores 4 and calls setTitleSkinStyle(4). An unmatched
            ' name changes nothing.
            For n = 0 To 17

                If value = TitleSkinStyle(n) Then

                    ChartTitleSkinStyle = n
                    frmProfile.setTitleSkinStyle(ChartTitleSkinStyle)
                End If

            Next n

        End Set

    End Property

    ''' <summary>
    ''' The title gradient reuses the GradientStyle names, so the same index means the same gradient
    ''' as in the series and chart area settings.
    ''' </summary>
    <Category("Change Chart Title"), DisplayName("Gradient Style"), Description("Set Chart Title Gradient Style"), TypeConverter(GetType(gGradient))> _
    Public Property pgChartTitleSkinGradient() As String

        Get
            Return (GradientStyle(ChartTitleSkinGradient))

        End Get
        Set(ByVal value As String)

            ' "LeftRight" stores 1 in ChartTitleSkinGradient before setTitleGradientStyle(1) is
            ' called.
            For n = 0 To 7

                If value = GradientStyle(n) Then

                    ChartTitleSkinGradient = n
                    frmProfile.setTitleGradientStyle(ChartTitleSkinGradient)
                End If

            Next n

        End Set

    End Property

    ''' <summary>
    ''' The skin start and end colours are stored and forwarded one at a time, so the form receives
    ''' each change on its own.
    ''' </summary>
    <Category("Change Chart Title"), DisplayName("Skin Start Colour"), Description("Set Title Skin Start Colour")> _
    Public Property pgChartTitleSkinStartColor() As Color

        Get
            Return ChartTitleSkinStartColor
        End Get

        Set(ByVal value As Color)
            ChartTitleSkinStartColor = value
            frmProfile.setTitleSkinStartColor(ChartTitleSkinStartColor)
        End Set

    End Property

    <Category("Change Chart Title"), DisplayName("Skin End Colour"), Description("Set Title Skin End Colour")> _
    Public Property pgChartTitleSkinEndColor() As Color

        Get
            Return ChartTitleSkinEndColor
        End Get

        Set(ByVal value As Color)
            ChartTitleSkinEndColor = value
            frmProfile.setTitleSkinEndColor(ChartTitleSkinEndColor)
        End Set

    End Property

End Class
