' Stand-in for the enumerations of System.Windows.Forms.DataVisualization.Charting.
' Mono 6.8 ships that assembly as an empty shell that throws NotImplementedException, so the
' parts reference this library instead. The members are the ones the parts' designers and code
' name; where a part stores a style as an Integer (its settings lists), the values follow the
' order of those lists (GradientStyle, ChartDashStyle, MarkerStyle, BorderSkinStyle).
Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>
    ''' Enumerations named and numbered like those of the charting library, which the parts name in
    ''' designers and code and sometimes store as integers.
    ''' </summary>
    Public Enum SeriesChartType
        Point = 0
        FastPoint = 1
        Bubble = 2
        Line = 3
        Spline = 4
        StepLine = 5
        FastLine = 6
        Bar = 7
        StackedBar = 8
        StackedBar100 = 9
        Column = 10
        StackedColumn = 11
        StackedColumn100 = 12
        Area = 13
        SplineArea = 14
        StackedArea = 15
        StackedArea100 = 16
        Pie = 17
        Doughnut = 18
        ''' <summary>
        ''' This stub has no members between Doughnut and Radar or after Polar, while the library's
        ''' SeriesChartType also has Stock, Candlestick, Range, ErrorBar, BoxPlot, Funnel, Pyramid
        ''' and others.
        ''' </summary>
        Radar = 25
        Polar = 26
    End Enum

    Public Enum MarkerStyle
        None = 0
        Square = 1
        Circle = 2
        Diamond = 3
        Triangle = 4
        Cross = 5
        Star4 = 6
        Star5 = 7
        Star6 = 8
        Star10 = 9
    End Enum

    Public Enum ChartDashStyle
        NotSet = 0
        Dash = 1
        DashDot = 2
        DashDotDot = 3
        Dot = 4
        Solid = 5
    End Enum

    Public Enum GradientStyle
        None = 0
        LeftRight = 1
        TopBottom = 2
        Center = 3
        DiagonalLeft = 4
        DiagonalRight = 5
        HorizontalCenter = 6
        VerticalCenter = 7
    End Enum

    Public Enum ChartHatchStyle
        ''' <summary>
        ''' This stub has only None, while the library's ChartHatchStyle lists many hatch patterns.
        ''' </summary>
        None = 0
    End Enum

    Public Enum BorderSkinStyle
        None = 0
        Emboss = 1
        Raised = 2
        Sunken = 3
        FrameThin1 = 4
        FrameThin2 = 5
        FrameThin3 = 6
        FrameThin4 = 7
        FrameThin5 = 8
        FrameThin6 = 9
        FrameTitle1 = 10
        FrameTitle2 = 11
        FrameTitle3 = 12
        FrameTitle4 = 13
        FrameTitle5 = 14
        FrameTitle6 = 15
        FrameTitle7 = 16
        FrameTitle8 = 17
    End Enum

    Public Enum ChartImageFormat
        Jpeg = 0
        Png = 1
        Bmp = 2
        Tiff = 3
        Gif = 4
        Emf = 5
        EmfDual = 6
        EmfPlus = 7
    End Enum

    Public Enum ChartValueType
        Auto = 0
        [Double] = 1
        [Single] = 2
        Int32 = 3
        Int64 = 4
        UInt32 = 5
        UInt64 = 6
        [String] = 7
        DateTime = 8
        [Date] = 9
        Time = 10
        DateTimeOffset = 11
    End Enum

    Public Enum AxisType
        Primary = 0
        Secondary = 1
    End Enum

    Public Enum AxisName
        X = 0
        Y = 1
        X2 = 2
        Y2 = 3
    End Enum

    Public Enum AxisEnabled
        Auto = 0
        [True] = 1
        [False] = 2
    End Enum

    Public Enum DateTimeIntervalType
        Auto = 0
        Number = 1
        Years = 2
        Months = 3
        Weeks = 4
        Days = 5
        Hours = 6
        Minutes = 7
        Seconds = 8
        Milliseconds = 9
        NotSet = 10
    End Enum

    Public Enum IntervalAutoMode
        FixedCount = 0
        VariableCount = 1
    End Enum

    <Flags>
    Public Enum LabelAutoFitStyles
        None = 0
        IncreaseFont = 1
        DecreaseFont = 2
        StaggeredLabels = 4
        LabelsAngleStep30 = 8
        LabelsAngleStep45 = 16
        LabelsAngleStep90 = 32
        WordWrap = 64
    End Enum

    Public Enum Docking
        Top = 0
        Right = 1
        Bottom = 2
        Left = 3
    End Enum

    Public Enum LegendStyle
        Column = 0
        Row = 1
        Table = 2
    End Enum

    <Flags>
    Public Enum AntiAliasingStyles
        None = 0
        Text = 1
        Graphics = 2
        All = 3
    End Enum

    Public Enum TextAntiAliasingQuality
        Normal = 0
        High = 1
        SystemDefault = 2
    End Enum

    Public Enum ChartColorPalette
        None = 0
        Bright = 1
        Grayscale = 2
        Excel = 3
        Light = 4
        Pastel = 5
        EarthTones = 6
        SemiTransparent = 7
        Berry = 8
        Chocolate = 9
        Fire = 10
        SeaGreen = 11
        BrightPastel = 12
    End Enum

    Public Enum ChartElementType
        [Nothing] = 0
        Title = 1
        PlottingArea = 2
        Axis = 3
        TickMarks = 4
        Gridlines = 5
        StripLines = 6
        AxisLabelImage = 7
        AxisLabels = 8
        AxisTitle = 9
        ScrollBarThumbTracker = 10
        ScrollBarSmallDecrement = 11
        ScrollBarSmallIncrement = 12
        ScrollBarLargeDecrement = 13
        ScrollBarLargeIncrement = 14
        ScrollBarZoomReset = 15
        DataPoint = 16
        DataPointLabel = 17
        LegendArea = 18
        LegendTitle = 19
        LegendHeader = 20
        LegendItem = 21
        Annotation = 22
    End Enum

    Public Enum ScrollBarButtonType
        ThumbTracker = 0
        SmallDecrement = 1
        SmallIncrement = 2
        LargeDecrement = 3
        LargeIncrement = 4
        ZoomReset = 5
    End Enum

    <Flags>
    Public Enum AreaAlignmentStyles
        None = 0
        Position = 1
        PlotPosition = 2
        AxesView = 4
        Cursor = 8
        All = 15
    End Enum

    <Flags>
    Public Enum AreaAlignmentOrientations
        None = 0
        Vertical = 1
        Horizontal = 2
        All = 3
    End Enum

End Namespace
