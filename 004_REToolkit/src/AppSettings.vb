' Exposes chart and report appearance settings as categorised, named properties for a property
' grid. Each getter reads a value held outside this class. Each setter writes that value back and
' then calls the matching frmMain method, so the change shows at once. Line and gradient styles
' are shown as names but stored as integer positions in the LineStyle or GradientStyle array. Only
' the result box colour is also written to My.Settings. The two fonts live in this object's own
' fields.
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms.DataVisualization.Charting


Public Class AppSettings

    ''' <summary>
    ''' Loop counter for every style setter below; it is a class field rather than a local, so each
    ''' setter overwrites it and its value after a setter returns has no meaning.
    ''' </summary>
    Private n As Integer

    ''' <summary>
    ''' Built once when the object is created, from ReportFont and ReportFontSize as they are at
    ''' that moment; later edits through pgReportFont replace this Font but do not write back to
    ''' those two values.
    ''' </summary>
    Dim Reportfnt As Font = New Font(ReportFont, ReportFontSize)
    ''' <summary>
    ''' Same pattern as Reportfnt, seeded from AxisFont and AxisFontSize at construction.
    ''' </summary>
    Dim Axisfnt As Font = New Font(AxisFont, AxisFontSize)

    ''' <summary>
    ''' The position of each name is the integer stored for a gradient. The order follows the
    ''' Charting library's GradientStyle enumeration, so "Center" maps to 3. Reordering these names
    ''' changes which stored number means which style.
    ''' </summary>
    Dim GradientStyle() As String = {"None", "LeftRight", "TopBottom", "Center", "DiagonalLeft", "DiagonalRight", "HorizontalCenter", "VerticalCenter"}
    ''' <summary>
    ''' The position is the stored dash style, in the order of the Charting library's ChartDashStyle
    ''' enumeration. For example, "NotSet" maps to 0 and "Dot" maps to 4. Each style getter indexes
    ''' this array directly, so a stored value outside 0 to 5 makes the getter throw
    ''' IndexOutOfRangeException.
    ''' </summary>
    Dim LineStyle() As String = {"NotSet", "Dash", "DashDot", "DashDotDot", "Dot", "Solid"}
    Dim TitleAlignment() As String = {"Left", "Center", "Right"}
    Dim TitleSkinStyle() As String = {"None", "Emboss", "Raised", "Sunken", "FrameThin1", "FrameThin2", "FrameThin3", "FrameThin4", "FrameThin5", "FrameThin6", "FrameTitle1", "FrameTitle2", "FrameTitle3", "FrameTitle4", "FrameTitle5", "FrameTitle6", "FrameTitle7", "FrameTitle8"}
    Dim MarkerStyle() As String = {"Square", "Circle", "Diamond", "Triangle", "Cross", "4 point star", "5 point star", "6 point star", "10 point star"}

    Private gChartAxisXLineStyle As String

    ''' <summary>
    ''' The only property that persists itself: the setter updates the in-memory colour and also
    ''' copies it into My.Settings.ResultBoxColor. Saving the settings file still depends on
    ''' My.Settings being saved.
    ''' </summary>
    <Category("Application Options"), System.ComponentModel.Description("Select colour for Result Boxes"), DisplayName("Result Boxes")> _
    Public Property pgResultBoxColor() As Color
        Get
            Return SelectResultBoxColor
        End Get
        Set(ByVal value As Color)
            SelectResultBoxColor = value
            My.Settings.ResultBoxColor = SelectResultBoxColor
        End Set
    End Property

    ''' <summary>
    ''' The getter returns this object's Font rather than ReportFont. The setter hands the chosen
    ''' Font to frmMain.setReportFont to apply it.
    ''' </summary>
    <Category("Application Options"), System.ComponentModel.Description("Set Report Font"), DisplayName("Report Font")> _
    Public Property pgReportFont() As Font
        Get
            Return Reportfnt
        End Get
        Set(ByVal value As Font)
            Reportfnt = value
            frmMain.setReportFont(Reportfnt)
        End Set
    End Property

    ''' <summary>
    ''' Works like pgReportFont but for the chart axes, passing the new Font to frmMain.setAxisFont.
    ''' </summary>
    <Category("Change Axis Format"), System.ComponentModel.Description("Set Axis Font"), DisplayName("Axis Font")> _
    Public Property pgAxisFont() As Font
        Get
            Return Axisfnt
        End Get
        Set(ByVal value As Font)
            Axisfnt = value
            frmMain.setAxisFont(Axisfnt)
        End Set
    End Property

    ''' <summary>
    ''' Colour properties follow one pattern: store the colour, then pass the same value to frmMain
    ''' so the chart repaints with it.
    ''' </summary>
    <Category("Change Axis Format"), System.ComponentModel.Description("Select colour for Axis Labels"), DisplayName("Axis Label Colour")> _
    Public Property pgChartAxisLabelColor() As Color
        Get
            Return ChartAxisLabelColor
        End Get
        Set(ByVal value As Color)
            ChartAxisLabelColor = value
            frmMain.setAxisLabelColor(ChartAxisLabelColor)
        End Set
    End Property

    <Category("Change Axis Format"), System.ComponentModel.Description("Select colour for X Axis"), DisplayName("X Axis Colour")> _
    Public Property pgChartXAxisColor() As Color
        Get
            Return ChartAxisXLineColor
        End Get
        Set(ByVal value As Color)
            ChartAxisXLineColor = value
            frmMain.setXAxisColor(ChartAxisXLineColor)
        End Set
    End Property

    <Category("Change Axis Format"), System.ComponentModel.Description("Set X Axis Style"), DisplayName("X Axis Style")> _
    <TypeConverter(GetType(gLineStyle))> Public Property pgXAxisStyle() As String
        Get
            Return LineStyle(ChartAxisXLineStyle)
        End Get
        Set(ByVal value As String)
            ' Linear search of the six names. On an exact match the index is stored and frmMain is
            ' told. Setting "DashDot" stores 2. A value matching no name leaves the style and the
            ' chart unchanged, with no error.
            For n = 0 To 5
                If value = LineStyle(n) Then
                    ChartAxisXLineStyle = n
                    frmMain.setXAxisStyle(ChartAxisXLineStyle)
                End If
            Next
        End Set
    End Property

    <Category("Change Axis Format"), System.ComponentModel.Description("Set X Axis Width"), DisplayName("X Axis Width")> _
    <TypeConverter(GetType(gSeriesDecimals))> Public Property pgXAxisWidth() As String
        Get
            Return ChartAxisXLineWidth
        End Get
        Set(ByVal value As String)
            ChartAxisXLineWidth = value
            frmMain.setXAxisWidth(ChartAxisXLineWidth)
        End Set
    End Property

    <Category("Change Axis Format"), System.ComponentModel.Description("Select colour for X Grid"), DisplayName("X Grid Colour")> _
    Public Property pgXGridColor() As Color
        Get
            Return ChartAxisXMajorGridLineColor
        End Get
        Set(ByVal value As Color)
            ChartAxisXMajorGridLineColor = value
            frmMain.setXAxisGridColor(ChartAxisXMajorGridLineColor)
        End Set
    End Property

    ''' <summary>
    ''' Same name-to-index scheme as pgXAxisStyle, applied to the X axis major grid lines.
    ''' </summary>
    <Category("Change Axis Format"), System.ComponentModel.Description("Set X Grid Style"), DisplayName("X Grid Style")> _
    <TypeConverter(GetType(gLineStyle))> Public Property pgXGridStyle() As String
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

    <Category("Change Axis Format"), System.ComponentModel.Description("Set X Grid Width"), DisplayName("X Grid Width")> _
    <TypeConverter(GetType(gSeriesDecimals))> Public Property pgXGridWidth() As String
        Get
            Return ChartAxisXMajorGridLineWidth
        End Get
        Set(ByVal value As String)
            ChartAxisXMajorGridLineWidth = value
            frmMain.setXGridWidth(ChartAxisXMajorGridLineWidth)
        End Set
    End Property

    <Category("Change Axis Format"), System.ComponentModel.Description("Select colour for Y Axis"), DisplayName("Y Axis Colour")> _
    Public Property pgChartYAxisColor() As Color
        Get
            Return ChartAxisYLineColor
        End Get
        Set(ByVal value As Color)
            ChartAxisYLineColor = value
            frmMain.setYAxisColor(ChartAxisYLineColor)
        End Set
    End Property

    ''' <summary>
    ''' Same scheme again for the Y axis line. It relies on ChartAxisYLineStyle already holding 0 to
    ''' 5 before the grid first reads it.
    ''' </summary>
    <Category("Change Axis Format"), System.ComponentModel.Description("Set Y Axis Style"), DisplayName("Y Axis Style")> _
    <TypeConverter(GetType(gLineStyle))> Public Property pgYAxisStyle() As String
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

    <Category("Change Axis Format"), System.ComponentModel.Description("Set Y Axis Width"), DisplayName("Y Axis Width")> _
    <TypeConverter(GetType(gSeriesDecimals))> Public Property pgYAxisWidth() As String
        Get
            Return ChartAxisYLineWidth
        End Get
        Set(ByVal value As String)
            ChartAxisYLineWidth = value
            frmMain.setYAxisWidth(ChartAxisYLineWidth)
        End Set
    End Property

    <Category("Change Axis Format"), System.ComponentModel.Description("Select colour for Y Grid"), DisplayName("Y Grid Colour")> _
    Public Property pgYGridColor() As Color
        Get
            Return ChartAxisYMajorGridLineColor
        End Get
        Set(ByVal value As Color)
            ChartAxisYMajorGridLineColor = value
            frmMain.setYAxisGridColor(ChartAxisYMajorGridLineColor)
        End Set
    End Property

    <Category("Change Axis Format"), System.ComponentModel.Description("Set Y Grid Style"), DisplayName("Y Grid Style")> _
    <TypeConverter(GetType(gLineStyle))> Public Property pgyGridStyle() As String
        Get
            Return LineStyle(ChartAxisYMajorGridLineStyle)
        End Get
        Set(ByVal value As String)
            ' The bound 5 is the last index of LineStyle. If names are added to that array, every
            ' style loop's upper bound must grow with it, or the new names can never be selected.
            For n = 0 To 5
                If value = LineStyle(n) Then
                    ChartAxisYMajorGridLineStyle = n
                    frmMain.setYGridStyle(ChartAxisYMajorGridLineStyle)
                End If
            Next

        End Set
    End Property

    <Category("Change Axis Format"), System.ComponentModel.Description("Set Y Grid Width"), DisplayName("Y Grid Width")> _
    <TypeConverter(GetType(gSeriesDecimals))> Public Property pgYGridWidth() As String
        Get
            Return ChartAxisYMajorGridLineWidth
        End Get
        Set(ByVal value As String)
            ChartAxisYMajorGridLineWidth = value
            frmMain.setYGridWidth(ChartAxisYMajorGridLineWidth)
        End Set
    End Property

    ''' <summary>
    ''' Stores the flag and lets frmMain.setChartTransparent decide how the chart area reflects it.
    ''' </summary>
    <Category("Change Chart Area"), System.ComponentModel.Description("Set Chart Area to Transparent ?"), DisplayName("Transparent Chart Area ?")> _
    Public Property pgChartTransparent() As Boolean
        Get
            Return Transparent
        End Get
        Set(ByVal value As Boolean)
            Transparent = value
            frmMain.setChartTransparent(Transparent)
        End Set
    End Property

    <Category("Change Chart Area"), System.ComponentModel.Description("Set Chart Area Back Colour"), DisplayName("Back Colour")> _
    Public Property pgChartChartBackColor() As Color
        Get
            Return ChartChartBackColor
        End Get
        Set(ByVal value As Color)
            ChartChartBackColor = value
            frmMain.setChartBackColor(ChartChartBackColor)
        End Set
    End Property

    ''' <summary>
    ''' Shown as "Fore Colour" but backed by ChartChartBackGradientEndColor, the second colour of
    ''' the chart area gradient, applied through frmMain.setChartGradForeColor.
    ''' </summary>
    <Category("Change Chart Area"), System.ComponentModel.Description("Set Chart Area Fore Colour"), DisplayName("Fore Colour")> _
    Public Property pgChartChartBackGradientEndColor() As Color
        Get
            Return ChartChartBackGradientEndColor
        End Get
        Set(ByVal value As Color)
            ChartChartBackGradientEndColor = value
            frmMain.setChartGradForeColor(ChartChartBackGradientEndColor)
        End Set
    End Property

    <Category("Change Chart Area"), System.ComponentModel.Description("Set Chart Area Gradient Style"), DisplayName("Gradient Style")> _
    <TypeConverter(GetType(gGradient))> Public Property pgChartChartBackGradientType() As String
        Get
            Return GradientStyle(ChartChartBackGradientType)
        End Get
        Set(ByVal value As String)
            ' Scans all eight gradient names, 0 to 7. Choosing "DiagonalRight" stores 5 and passes
            ' 5 to frmMain.setChartBackStyle. An unknown name changes nothing.
            For n = 0 To 7
                If value = GradientStyle(n) Then
                    ChartChartBackGradientType = n
                    frmMain.setChartBackStyle(ChartChartBackGradientType)
                End If
            Next
        End Set
    End Property

    <Category("Change Chart Area"), System.ComponentModel.Description("Set Chart Area Shadow Depth"), DisplayName("Shadow Depth")> _
    <TypeConverter(GetType(ShadowDepth))> Public Property pgChartShadowOffset() As String
        Get
            Return ChartShadowOffset
        End Get
        Set(ByVal value As String)
            ChartShadowOffset = value
            frmMain.setChartShadow(ChartShadowOffset)
        End Set
    End Property

    <Category("Change Chart Border"), System.ComponentModel.Description("Set Chart Area Border Colour"), DisplayName("Border Colour")> _
    Public Property pgChartBorderColor() As Color
        Get
            Return ChartBorderColor
        End Get
        Set(ByVal value As Color)
            ChartBorderColor = value
            frmMain.setChartBorderColor(ChartBorderColor)
        End Set
    End Property

    ''' <summary>
    ''' Border style uses the same LineStyle lookup, so the stored ChartBorderStyle follows the same
    ''' 0 to 5 range rule as the axis styles.
    ''' </summary>
    <Category("Change Chart Border"), TypeConverter(GetType(gLineStyle)), System.ComponentModel.Description("Set Chart Area Border Style"), DisplayName("Border Style")> _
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

    <Category("Change Chart Border"), TypeConverter(GetType(gSeriesDecimals)), System.ComponentModel.Description("Set Chart Area Border Width"), DisplayName("Border Width")> _
    Public Property pgChartBorderWidth() As String
        Get
            Return ChartBorderWidth
        End Get
        Set(ByVal value As String)
            ChartBorderWidth = value
            frmMain.setChartBorderWidth(ChartBorderWidth)
        End Set
    End Property

    <Category("Change Chart Border"), System.ComponentModel.Description("Set Chart Border Back Colour"), DisplayName("Border Back Colour")> _
    Public Property pgChartBackColor() As Color
        Get
            Return ChartBackColor
        End Get
        Set(ByVal value As Color)
            ChartBackColor = value
            frmMain.setChartBorderBackColor(ChartBackColor)
        End Set
    End Property

    <Category("Change Chart Border"), System.ComponentModel.Description("Set Chart Border Fore Colour"), DisplayName("Border Fore Colour")> _
    Public Property pgChartBackGradientEndColor() As Color
        Get
            Return ChartBackGradientEndColor
        End Get
        Set(ByVal value As Color)
            ChartBackGradientEndColor = value
            frmMain.setChartBorderForeColor(ChartBackGradientEndColor)
        End Set
    End Property

    <Category("Change Chart Border"), TypeConverter(GetType(gGradient)), System.ComponentModel.Description("Set Chart Border Gradient Type"), DisplayName("Border Gradient Type")> _
    Public Property pgChartBackGradientType() As String
        Get
            Return GradientStyle(ChartBackGradientType)
        End Get
        Set(ByVal value As String)
            ' Stores the matched index in ChartBackGradientType and applies it through
            ' frmMain.setChartBorderBackStyle. An unmatched name leaves the current gradient in
            ' place.
            For n = 0 To 7
                If value = GradientStyle(n) Then
                    ChartBackGradientType = n
                    frmMain.setChartBorderBackStyle(ChartBackGradientType)
                End If
            Next
        End Set
    End Property

End Class
