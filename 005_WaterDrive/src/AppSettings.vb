' Exposes the application's chart and report display options as annotated properties for a
' property grid, which takes each label, group and help text from the DisplayName, Category and
' Description attributes. The result-box colour and the series colour and marker properties read
' fields on _Shared, and on set they write back to _Shared and copy the value into My.Settings.
' The legend, axis, chart-area and chart-border properties write to _Shared and then call a
' matching frmMain method, so the change reaches the chart at once. Marker, line and gradient
' choices are stored in _Shared as integer indices and shown as names from the private string
' arrays; setters turn a chosen name back into its index with a linear search. The three font
' properties keep their own Font fields, seeded from _Shared font names and sizes when the object
' is built, so _Shared must hold those values before an instance is created.
Imports System.ComponentModel
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing

''' <summary>
''' Apart from the three fonts, this class keeps no copy of any setting: each getter reads _Shared
''' when it is called, so two AppSettings instances always report the same values for those
''' properties.
''' </summary>
Public Class AppSettings
    ''' <summary>
    ''' Built once per instance from the shared report font name and size. pgReportFont replaces
    ''' this field but never writes back to _Shared, so a new AppSettings instance starts again from
    ''' the _Shared values, not from the last font chosen.
    ''' </summary>
    Private Reportfnt As New Font(_Shared.ReportFont, _Shared.ReportFontSize)
    ''' <summary>
    ''' Seeded the same way as Reportfnt, from the shared legend font name and size. Changes made
    ''' through pgLegendFont stay in this field and go to frmMain, not to _Shared.
    ''' </summary>
    Private Legendfnt As New Font(_Shared.LegendFont, _Shared.LegendFontSize)
    ''' <summary>
    ''' Seeded from the shared axis font name and size when the instance is built. pgAxisFont
    ''' replaces it and passes it on to frmMain, leaving _Shared untouched.
    ''' </summary>
    Private Axisfnt As New Font(_Shared.AxisFont, _Shared.AxisFontSize)

    ''' <summary>
    ''' Class-level loop counter reused by every setter that searches a name array. No getter reads
    ''' it; after a search finishes it holds one past the last index tried, for example 9 after a
    ''' marker search or 6 after a line-style search.
    ''' </summary>
    Private n As Integer

    ''' <summary>
    ''' A VB array bound is the highest index, so New String(7) holds eight names at indices 0 to 7,
    ''' and the initializer must list exactly eight or the code will not compile. The names and
    ''' positions match the charting library's GradientStyle members, for example "Center" at index
    ''' 3. The chart-area and border gradient setters loop 0 To 7 over this array, so the bound and
    ''' both loops must change together.
    ''' </summary>
    Private GradientStyle As String() = New String(7) {"None", "LeftRight", _
                                  "TopBottom", "Center", "DiagonalLeft", _
                                  "DiagonalRight", "HorizontalCenter", "VerticalCenter"}

    ''' <summary>
    ''' Six names at indices 0 to 5, in the same order as the charting library's ChartDashStyle
    ''' members: NotSet 0, Dash 1, DashDot 2, DashDotDot 3, Dot 4, Solid 5. The axis, grid and
    ''' border style properties store these indices, and each of their setters loops 0 To 5, so
    ''' adding a name means changing the bound and those loops together.
    ''' </summary>
    Private LineStyle As String() = New String(5) {"NotSet", "Dash", "DashDot", _
                                  "DashDotDot", "Dot", "Solid"}

    Private TitleAlignment As String() = New String(2) {"Left", "Center", "Right"}

    Private TitleSkinStyle As String() = New String(17) {"None", "Emboss", "Raised", "Sunken", "FrameThin1", _
                                  "FrameThin2", "FrameThin3", "FrameThin4", "FrameThin5", "FrameThin6", _
                                  "FrameTitle1", "FrameTitle2", "FrameTitle3", "FrameTitle4", "FrameTitle5", _
                                  "FrameTitle6", "FrameTitle7", "FrameTitle8"}

    ''' <summary>
    ''' Nine names at indices 0 to 8, for example "Diamond" at 2 and "10 point star" at 8. Every
    ''' marker getter indexes this array with a stored integer, so an index outside 0 to 8 from
    ''' _Shared or My.Settings throws IndexOutOfRangeException when the grid reads the property.
    ''' Every marker setter loops 0 To 8, so the bound and those loops must change together.
    ''' </summary>
    Private MarkerStyle As String() = New String(8) {"Square", "Circle", "Diamond", _
                                  "Triangle", "Cross", "4 point star", _
                                  "5 point star", "6 point star", "10 point star"}

    Private gChartAxisXLineStyle As String

    ''' <summary>
    ''' The attributes give the grid its label, group heading and help line. The setter writes
    ''' _Shared first and then copies from it into My.Settings, so the value in use and the stored
    ''' user setting agree. Assigning to My.Settings changes only the in-memory setting; it reaches
    ''' disk only when My.Settings.Save runs.
    ''' </summary>
    <DisplayName("Result Boxes"), Category("Application Options"), _
       Description("Select colour for Result Boxes")> _
    Public Property pgResultBoxColor() As Color
        Get
            ' Reads _Shared on every call, so a change made elsewhere in the program shows up the
            ' next time the grid asks for the value.
            Return _Shared.SelectResultBoxColor
        End Get
        Set(ByVal value As Color)
            _Shared.SelectResultBoxColor = value
            My.Settings.ResultBoxColor = _Shared.SelectResultBoxColor
        End Set
    End Property

    ''' <summary>
    ''' Unlike the colour properties, this one returns the instance field rather than a _Shared
    ''' value, and the setter saves nothing to My.Settings. The new font goes straight to
    ''' frmMain.setReportFont so the report can use it.
    ''' </summary>
    <DisplayName("Report Font"), Category("Application Options"), _
       Description("Set Report Font")> _
Public Property pgReportFont() As Font
        Get
            Return Reportfnt
        End Get
        Set(ByVal value As Font)
            ' System.Drawing.Font is immutable, so a font change arrives as a whole new Font
            ' object that replaces the field rather than editing the old one.
            Reportfnt = value
            frmMain.setReportFont(Reportfnt)
        End Set
    End Property
    ''' <summary>
    ''' First of the series colour properties. Each follows the same two-step setter: store in
    ''' _Shared, then mirror into the matching My.Settings entry, so the colour is used for later
    ''' drawing and carried into the next session once settings are saved.
    ''' </summary>
    <DisplayName("Oil Rate Series"), Category("Production and Injection Series Settings"), _
        Description("Select colour for Oil Production Rate Series")> _
    Public Property pgColorOilRate() As Color
        Get
            Return _Shared.SelectColorOilRate
        End Get
        Set(ByVal value As Color)
            ' _Shared is updated before My.Settings because the second line copies from _Shared;
            ' swapping the two lines would store the previous colour in My.Settings.
            _Shared.SelectColorOilRate = value
            My.Settings.ColorOilRate = _Shared.SelectColorOilRate
        End Set
    End Property
    ''' <summary>
    ''' Same pattern as the oil rate colour, paired with My.Settings.ColorWaterRate.
    ''' </summary>
    <DisplayName("Water Rate Series"), Category("Production and Injection Series Settings"), _
        Description("Select colour for Water Production Rate Series")> _
    Public Property pgColorWaterRate() As Color
        Get
            Return _Shared.SelectColorWaterRate
        End Get
        Set(ByVal value As Color)
            _Shared.SelectColorWaterRate = value
            My.Settings.ColorWaterRate = _Shared.SelectColorWaterRate
        End Set
    End Property
    ''' <summary>
    ''' Liquid rate colour, stored in _Shared.SelectColorLiquidRate and mirrored into
    ''' My.Settings.ColorLiquidRate.
    ''' </summary>
    <DisplayName("Liquid Rate Series"), Category("Production and Injection Series Settings"), _
        Description("Select colour for Liquid Production Rate Series")> _
    Public Property pgColorLiquidRate() As Color
        Get
            Return _Shared.SelectColorLiquidRate
        End Get
        Set(ByVal value As Color)
            _Shared.SelectColorLiquidRate = value
            My.Settings.ColorLiquidRate = _Shared.SelectColorLiquidRate
        End Set
    End Property
    ''' <summary>
    ''' Water injection rate colour. The _Shared field and the My.Settings entry use the same
    ''' WatInjRate suffix, which keeps the pairing easy to check.
    ''' </summary>
    <DisplayName("Water Injection Rate Series"), Category("Production and Injection Series Settings"), _
        Description("Select colour for Water Injection Rate Series")> _
    Public Property pgColorWatInjRate() As Color
        Get
            Return _Shared.SelectColorWatInjRate
        End Get
        Set(ByVal value As Color)
            _Shared.SelectColorWatInjRate = value
            My.Settings.ColorWatInjRate = _Shared.SelectColorWatInjRate
        End Set
    End Property
    ''' <summary>
    ''' Capacity series colour. The setter does not call frmMain, so the new colour is only held in
    ''' _Shared and My.Settings when it is set.
    ''' </summary>
    <DisplayName("Facilities Capacity Series"), Category("Production and Injection Series Settings"), _
        Description("Select colour for Facilities Capacity Series")> _
    Public Property pgColorCapacity() As Color
        Get
            Return _Shared.SelectColorCapacity
        End Get
        Set(ByVal value As Color)
            _Shared.SelectColorCapacity = value
            My.Settings.ColorCapacity = _Shared.SelectColorCapacity
        End Set
    End Property
    ''' <summary>
    ''' Historical rates colour, written to _Shared.SelectColorHRate and copied into
    ''' My.Settings.ColorHRate.
    ''' </summary>
    <DisplayName("Historical Rates Series"), Category("Production and Injection Series Settings"), _
        Description("Select colour for Historical Rates Series")> _
    Public Property pgColorHRate() As Color
        Get
            Return _Shared.SelectColorHRate
        End Get
        Set(ByVal value As Color)
            _Shared.SelectColorHRate = value
            My.Settings.ColorHRate = _Shared.SelectColorHRate
        End Set
    End Property
    ''' <summary>
    ''' Cumulative series colours start here and follow the rate colours' pattern; the marker
    ''' property for the same series appears further down under the same display name.
    ''' </summary>
    <DisplayName("Oil Cumulative"), Category("Production and Injection Series Settings"), _
        Description("Select colour for Oil Cumulative Production Series")> _
        Public Property pgColorOilCum() As Color
        Get
            Return _Shared.SelectColorOilCum
        End Get
        Set(ByVal value As Color)
            _Shared.SelectColorOilCum = value
            My.Settings.ColorOilCum = _Shared.SelectColorOilCum
        End Set
    End Property
    ''' <summary>
    ''' Water cumulative colour; the setter keeps _Shared.SelectColorWaterCum and
    ''' My.Settings.ColorWaterCum in step.
    ''' </summary>
    <DisplayName("Water Cumulative"), Category("Production and Injection Series Settings"), _
        Description("Select colour for Water Cumulative Production Series")> _
        Public Property pgColorWaterCum() As Color
        Get
            Return _Shared.SelectColorWaterCum
        End Get
        Set(ByVal value As Color)
            _Shared.SelectColorWaterCum = value
            My.Settings.ColorWaterCum = _Shared.SelectColorWaterCum
        End Set
    End Property
    ''' <summary>
    ''' Liquid cumulative colour, mirrored into My.Settings.ColorLiquidCum.
    ''' </summary>
    <DisplayName("Liquid Cumulative"), Category("Production and Injection Series Settings"), _
        Description("Select colour for Liquid Cumulative Production Series")> _
    Public Property pgColorLiquidCum() As Color
        Get
            Return _Shared.SelectColorLiquidCum
        End Get
        Set(ByVal value As Color)
            _Shared.SelectColorLiquidCum = value
            My.Settings.ColorLiquidCum = _Shared.SelectColorLiquidCum
        End Set
    End Property
    ''' <summary>
    ''' Water injection cumulative colour, mirrored into My.Settings.ColorWatInjCum.
    ''' </summary>
    <DisplayName("Water Injection Cumulative"), Category("Production and Injection Series Settings"), _
        Description("Select colour for Water Cumulative Injection Series")> _
        Public Property pgColorWatInjCum() As Color
        Get
            Return _Shared.SelectColorWatInjCum
        End Get
        Set(ByVal value As Color)
            _Shared.SelectColorWatInjCum = value
            My.Settings.ColorWatInjCum = _Shared.SelectColorWatInjCum
        End Set
    End Property
    ''' <summary>
    ''' Watercut series colour, stored in _Shared.SelectColorWatercut and mirrored into
    ''' My.Settings.ColorWatercut.
    ''' </summary>
    <DisplayName("Watercut"), Category("Production and Injection Series Settings"), _
        Description("Select colour for Watercut Series")> _
    Public Property pgColorWatercut() As Color
        Get
            Return _Shared.SelectColorWatercut
        End Get
        Set(ByVal value As Color)
            _Shared.SelectColorWatercut = value
            My.Settings.ColorWatercut = _Shared.SelectColorWatercut
        End Set
    End Property
    ''' <summary>
    ''' Water oil ratio colour, backed by _Shared.SelectColorWOR and saved to My.Settings.ColorWOR.
    ''' </summary>
    <DisplayName("Water Oil Ratio"), Category("Production and Injection Series Settings"), _
    Description("Select colour for Watercut Series")> _
    Public Property pgColorWOR() As Color
        Get
            Return _Shared.SelectColorWOR
        End Get
        Set(ByVal value As Color)
            _Shared.SelectColorWOR = value
            My.Settings.ColorWOR = _Shared.SelectColorWOR
        End Set
    End Property
    ''' <summary>
    ''' Marker properties present a name but store an integer. The getter turns the stored index
    ''' into its name, for example 1 into "Circle". The setter searches MarkerStyle for the chosen
    ''' name and saves that name's position. The TypeConverter attribute names the type that
    ''' supplies the choices the grid offers.
    ''' </summary>
    <DisplayName("Oil Rate Marker"), Category("Production and Injection Series Settings"), _
        Description("Set Oil Production Rate Series Marker Style"), TypeConverter(GetType(gMarkerStyle))> _
    Public Property pgMarkerOilRate() As String
        Get
            ' Throws IndexOutOfRangeException if _Shared.SelectMarkerOilRate is not between 0 and
            ' 8.
            Return MarkerStyle(_Shared.SelectMarkerOilRate)
        End Get
        Set(ByVal value As String)
            ' The search checks all nine entries and has no Exit For. The names are distinct, so
            ' at most one matches. If nothing matches, including the case where value is Nothing
            ' (VB compares Nothing as an empty string, and no name is empty), both _Shared and
            ' My.Settings keep their old values.
            For n = 0 To 8
                ' VB's = operator compares strings under the project's Option Compare setting, so
                ' whether "circle" matches "Circle" depends on that setting.
                If value = MarkerStyle(n) Then
                    ' Example: choosing "Triangle" matches when n is 3, so 3 is stored here and
                    ' then copied into My.Settings.MarkerOilRate.
                    _Shared.SelectMarkerOilRate = n
                    My.Settings.MarkerOilRate = _Shared.SelectMarkerOilRate
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' Same name-to-index mapping as the oil rate marker. Choosing "Square" stores 0 in
    ''' _Shared.SelectMarkerWaterRate and My.Settings.MarkerWaterRate.
    ''' </summary>
    <DisplayName("Water Rate Marker"), Category("Production and Injection Series Settings"), _
         Description("Set Water Production Rate Series Marker Style"), TypeConverter(GetType(gMarkerStyle))> _
    Public Property pgMarkerWaterRate() As String
        Get
            Return MarkerStyle(_Shared.SelectMarkerWaterRate)
        End Get
        Set(ByVal value As String)
            ' Linear search over indices 0 to 8; an unmatched name leaves the stored marker as it
            ' was.
            For n = 0 To 8
                If value = MarkerStyle(n) Then
                    _Shared.SelectMarkerWaterRate = n
                    My.Settings.MarkerWaterRate = _Shared.SelectMarkerWaterRate
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' Liquid rate marker. Choosing "Cross" finds a match at n = 4, so 4 is stored.
    ''' </summary>
    <DisplayName("Liquid Rate Marker"), Category("Production and Injection Series Settings"), _
         Description("Set Liquid Production Rate Series Marker Style"), TypeConverter(GetType(gMarkerStyle))> _
    Public Property pgMarkerLiquidRate() As String
        Get
            Return MarkerStyle(_Shared.SelectMarkerLiquidRate)
        End Get
        Set(ByVal value As String)
            For n = 0 To 8
                If value = MarkerStyle(n) Then
                    _Shared.SelectMarkerLiquidRate = n
                    My.Settings.MarkerLiquidRate = _Shared.SelectMarkerLiquidRate
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' Water injection rate marker. Choosing "4 point star" matches at index 5, which is written to
    ''' _Shared and then to My.Settings.MarkerWatInjRate.
    ''' </summary>
    <DisplayName("Water Injection Marker"), Category("Production and Injection Series Settings"), _
         Description("Set Water Injection Rate Series Marker Style"), TypeConverter(GetType(gMarkerStyle))> _
    Public Property pgMarkerWatInjRate() As String
        Get
            Return MarkerStyle(_Shared.SelectMarkerWatInjRate)
        End Get
        Set(ByVal value As String)
            For n = 0 To 8
                If value = MarkerStyle(n) Then
                    _Shared.SelectMarkerWatInjRate = n
                    My.Settings.MarkerWatInjRate = _Shared.SelectMarkerWatInjRate
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' Capacity marker. The getter returns MarkerStyle at the stored index, so a stored 6 displays
    ''' as "5 point star".
    ''' </summary>
    <DisplayName("Facilities Capacity Marker"), Category("Production and Injection Series Settings"), _
         Description("Set Facilities Capacity Series Marker Style"), TypeConverter(GetType(gMarkerStyle))> _
    Public Property pgMarkerCapacity() As String
        Get
            Return MarkerStyle(_Shared.SelectMarkerCapacity)
        End Get
        Set(ByVal value As String)
            For n = 0 To 8
                If value = MarkerStyle(n) Then
                    _Shared.SelectMarkerCapacity = n
                    My.Settings.MarkerCapacity = _Shared.SelectMarkerCapacity
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' Historical rates marker, indexed into MarkerStyle in the same way; a stored 7 is shown as "6
    ''' point star".
    ''' </summary>
    <DisplayName("Historical Rates Marker"), Category("Production and Injection Series Settings"), _
         Description("Set Historical Rates Series Marker Style"), TypeConverter(GetType(gMarkerStyle))> _
    Public Property pgMarkerHRate() As String
        Get
            Return MarkerStyle(_Shared.SelectMarkerHRate)
        End Get
        Set(ByVal value As String)
            For n = 0 To 8
                If value = MarkerStyle(n) Then
                    _Shared.SelectMarkerHRate = n
                    My.Settings.MarkerHRate = _Shared.SelectMarkerHRate
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' Oil cumulative marker. It shares its display name with the colour property of the same
    ''' series, and the grid tells the two apart by value type and editor. Choosing "10 point star"
    ''' stores 8.
    ''' </summary>
    <DisplayName("Oil Cumulative"), Category("Production and Injection Series Settings"), _
         Description("Set Oil Cumulative Production Series Marker Style"), TypeConverter(GetType(gMarkerStyle))> _
    Public Property pgMarkerOilCum() As String
        Get
            Return MarkerStyle(_Shared.SelectMarkerOilCum)
        End Get
        Set(ByVal value As String)
            For n = 0 To 8
                If value = MarkerStyle(n) Then
                    _Shared.SelectMarkerOilCum = n
                    My.Settings.MarkerOilCum = _Shared.SelectMarkerOilCum
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' Water cumulative marker; "Diamond" maps to 2 in _Shared.SelectMarkerWaterCum.
    ''' </summary>
    <DisplayName("Water Cumulative"), Category("Production and Injection Series Settings"), _
         Description("Set Water Cumulative Production Series Marker Style"), TypeConverter(GetType(gMarkerStyle))> _
    Public Property pgMarkerWaterCum() As String
        Get
            Return MarkerStyle(_Shared.SelectMarkerWaterCum)
        End Get
        Set(ByVal value As String)
            For n = 0 To 8
                If value = MarkerStyle(n) Then
                    _Shared.SelectMarkerWaterCum = n
                    My.Settings.MarkerWaterCum = _Shared.SelectMarkerWaterCum
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' Liquid cumulative marker; the setter writes only when the chosen name matches one of the
    ''' nine MarkerStyle entries.
    ''' </summary>
    <DisplayName("Liquid Cumulative"), Category("Production and Injection Series Settings"), _
        Description("Set Liquid Cumulative Production Series Marker Style"), TypeConverter(GetType(gMarkerStyle))> _
    Public Property pgMarkerLiquidCum() As String
        Get
            Return MarkerStyle(_Shared.SelectMarkerLiquidCum)
        End Get
        Set(ByVal value As String)
            For n = 0 To 8
                If value = MarkerStyle(n) Then
                    _Shared.SelectMarkerLiquidCum = n
                    My.Settings.MarkerLiquidCum = _Shared.SelectMarkerLiquidCum
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' Water injection cumulative marker, saved as an index to My.Settings.MarkerWatInjCum.
    ''' </summary>
    <DisplayName("Water Injection Cumulative"), Category("Production and Injection Series Settings"), _
        Description("Set Water Injection Cumulative Series Marker Style"), TypeConverter(GetType(gMarkerStyle))> _
    Public Property pgMarkerWatInjCum() As String
        Get
            Return MarkerStyle(_Shared.SelectMarkerWatInjCum)
        End Get
        Set(ByVal value As String)
            For n = 0 To 8
                If value = MarkerStyle(n) Then
                    _Shared.SelectMarkerWatInjCum = n
                    My.Settings.MarkerWatInjCum = _Shared.SelectMarkerWatInjCum
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' Watercut marker. Choosing "Circle" stores 1 in both _Shared.SelectMarkerWatercut and
    ''' My.Settings.MarkerWatercut.
    ''' </summary>
    <DisplayName("Watercut"), Category("Production and Injection Series Settings"), _
         Description("Set Watercut Series Marker Style"), TypeConverter(GetType(gMarkerStyle))> _
    Public Property pgMarkerWatercut() As String
        Get
            Return MarkerStyle(_Shared.SelectMarkerWatercut)
        End Get
        Set(ByVal value As String)
            For n = 0 To 8
                If value = MarkerStyle(n) Then
                    _Shared.SelectMarkerWatercut = n
                    My.Settings.MarkerWatercut = _Shared.SelectMarkerWatercut
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' Water oil ratio marker, the last of the production and injection series entries, with the
    ''' same search over indices 0 to 8.
    ''' </summary>
    <DisplayName("Water Oil Ratio"), Category("Production and Injection Series Settings"), _
        Description("Set Water Oil Ratio Series Marker Style"), TypeConverter(GetType(gMarkerStyle))> _
    Public Property pgMarkerWOR() As String
        Get
            Return MarkerStyle(_Shared.SelectMarkerWOR)
        End Get
        Set(ByVal value As String)
            For n = 0 To 8
                If value = MarkerStyle(n) Then
                    _Shared.SelectMarkerWOR = n
                    My.Settings.MarkerWOR = _Shared.SelectMarkerWOR
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' The fractional flow category starts here. Its colour and marker properties work like the
    ''' production ones: values go into _Shared and are mirrored into My.Settings, with no call to
    ''' frmMain.
    ''' </summary>
    <DisplayName("Kro Series"), Category("Fractional Flow Settings"), _
        Description("Select colour for Oil Relative Permeability [Kro] Series")> _
    Public Property pgColorkro() As Color
        Get
            Return _Shared.SelectColorkro
        End Get
        Set(ByVal value As Color)
            _Shared.SelectColorkro = value
            My.Settings.Colorkro = _Shared.SelectColorkro
        End Set
    End Property
    ''' <summary>
    ''' Krw series colour, paired with My.Settings.Colorkrw.
    ''' </summary>
    <DisplayName("Krw Series"), Category("Fractional Flow Settings"), _
        Description("Select colour for Water Relative Permeability [Krw] Series")> _
    Public Property pgColorkrw() As Color
        Get
            Return _Shared.SelectColorkrw
        End Get
        Set(ByVal value As Color)
            _Shared.SelectColorkrw = value
            My.Settings.Colorkrw = _Shared.SelectColorkrw
        End Set
    End Property
    ''' <summary>
    ''' fw series colour, paired with My.Settings.Colorfw.
    ''' </summary>
    <DisplayName("fw Series"), Category("Fractional Flow Settings"), _
        Description("Select colour for Fractional Flow [fw] Series")> _
    Public Property pgColorfw() As Color
        Get
            Return _Shared.SelectColorfw
        End Get
        Set(ByVal value As Color)
            _Shared.SelectColorfw = value
            My.Settings.Colorfw = _Shared.SelectColorfw
        End Set
    End Property
    ''' <summary>
    ''' Welge straight line colour, stored in _Shared.SelectColorWelgeSL and
    ''' My.Settings.ColorWelgeSL.
    ''' </summary>
    <DisplayName("Welge Straight Line"), Category("Fractional Flow Settings"), _
        Description("Select colour for Welge Straight Tangent Line Series")> _
    Public Property pgColorWelgeSL() As Color
        Get
            Return _Shared.SelectColorWelgeSL
        End Get
        Set(ByVal value As Color)
            _Shared.SelectColorWelgeSL = value
            My.Settings.ColorWelgeSL = _Shared.SelectColorWelgeSL
        End Set
    End Property
    ''' <summary>
    ''' Kro marker. Example: the name "Triangle" is found at n = 3, and 3 becomes
    ''' _Shared.SelectMarkerkro.
    ''' </summary>
    <DisplayName("Kro Series Marker"), Category("Fractional Flow Settings"), _
        Description("Set Oil Relative Permeability [Kro] Series Marker Style"), TypeConverter(GetType(gMarkerStyle))> _
    Public Property pgMarkerkro() As String
        Get
            Return MarkerStyle(_Shared.SelectMarkerkro)
        End Get
        Set(ByVal value As String)
            For n = 0 To 8
                If value = MarkerStyle(n) Then
                    _Shared.SelectMarkerkro = n
                    My.Settings.Markerkro = _Shared.SelectMarkerkro
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' Krw marker. A stored index of 0 reads back as "Square".
    ''' </summary>
    <DisplayName("Krw Series Marker"), Category("Fractional Flow Settings"), _
        Description("Set Water Relative Permeability [Krw] Series Marker Style"), TypeConverter(GetType(gMarkerStyle))> _
    Public Property pgMarkerkrw() As String
        Get
            Return MarkerStyle(_Shared.SelectMarkerkrw)
        End Get
        Set(ByVal value As String)
            For n = 0 To 8
                If value = MarkerStyle(n) Then
                    _Shared.SelectMarkerkrw = n
                    My.Settings.Markerkrw = _Shared.SelectMarkerkrw
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' fw marker. Choosing "Cross" stores 4 in _Shared.SelectMarkerfw and My.Settings.Markerfw.
    ''' </summary>
    <DisplayName("fw Series Marker"), Category("Fractional Flow Settings"), _
        Description("Set Fractional Flow [fw] Series Marker Style"), TypeConverter(GetType(gMarkerStyle))> _
    Public Property pgMarkerfw() As String
        Get
            Return MarkerStyle(_Shared.SelectMarkerfw)
        End Get
        Set(ByVal value As String)
            For n = 0 To 8
                If value = MarkerStyle(n) Then
                    _Shared.SelectMarkerfw = n
                    My.Settings.Markerfw = _Shared.SelectMarkerfw
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' Welge straight line marker, using the same nine-name lookup.
    ''' </summary>
    <DisplayName("Welge Straight Line Marker"), Category("Fractional Flow Settings"), _
        Description("Set Welge Straight Tangent Line Series Marker Style"), TypeConverter(GetType(gMarkerStyle))> _
    Public Property pgMarkerWelgeSL() As String
        Get
            Return MarkerStyle(_Shared.SelectMarkerWelgeSL)
        End Get
        Set(ByVal value As String)
            For n = 0 To 8
                If value = MarkerStyle(n) Then
                    _Shared.SelectMarkerWelgeSL = n
                    My.Settings.MarkerWelgeSL = _Shared.SelectMarkerWelgeSL
                End If
            Next
        End Set
    End Property

    ''' <summary>
    ''' The single-layer category sets colours for the Y1 and Y2 axes of the diffuse and segregated
    ''' plots. The property name says Rate, but the backing field is SelectColorDiffuseY1.
    ''' </summary>
    <DisplayName("Diffuse Y1 Axis"), Category("Single Layer Fractional Flow Settings"), _
        Description("Select colour for Diffuse Y1 Axis")> _
    Public Property pgColorDiffuseRate() As Color
        Get
            Return _Shared.SelectColorDiffuseY1
        End Get
        Set(ByVal value As Color)
            _Shared.SelectColorDiffuseY1 = value
            My.Settings.ColorDiffuseY1 = _Shared.SelectColorDiffuseY1
        End Set
    End Property
    ''' <summary>
    ''' Diffuse Y2 colour, backed by _Shared.SelectColorDiffuseY2 and My.Settings.ColorDiffuseY2.
    ''' </summary>
    <DisplayName("Diffuse Y2 Axis"), Category("Single Layer Fractional Flow Settings"), _
         Description("Select colour for Diffuse Y2 Axis")> _
     Public Property pgColorDiffuseCum() As Color
        Get
            Return _Shared.SelectColorDiffuseY2
        End Get
        Set(ByVal value As Color)
            _Shared.SelectColorDiffuseY2 = value
            My.Settings.ColorDiffuseY2 = _Shared.SelectColorDiffuseY2
        End Set
    End Property
    ''' <summary>
    ''' Segregated Y1 colour, backed by _Shared.SelectColorSegY1.
    ''' </summary>
    <DisplayName("Segregated Y1 Axis"), Category("Single Layer Fractional Flow Settings"), _
         Description("Select colour for Segregated Y1 Axis")> _
     Public Property pgColorSegRate() As Color
        Get
            Return _Shared.SelectColorSegY1
        End Get
        Set(ByVal value As Color)
            _Shared.SelectColorSegY1 = value
            My.Settings.ColorSegY1 = _Shared.SelectColorSegY1
        End Set
    End Property
    ''' <summary>
    ''' Segregated Y2 colour, backed by _Shared.SelectColorSegY2 and My.Settings.ColorSegY2.
    ''' </summary>
    <DisplayName("Segregated Y2 Axis"), Category("Single Layer Fractional Flow Settings"), _
        Description("Select colour for Segregated Y2 Axis")> _
     Public Property pgColorSegCum() As Color
        Get
            Return _Shared.SelectColorSegY2
        End Get
        Set(ByVal value As Color)
            _Shared.SelectColorSegY2 = value
            My.Settings.ColorSegY2 = _Shared.SelectColorSegY2
        End Set
    End Property
    ''' <summary>
    ''' Diffuse Y1 marker. Choosing "5 point star" matches at index 6, which is stored in both
    ''' places.
    ''' </summary>
    <DisplayName("Diffuse Y1 Marker"), Category("Single Layer Fractional Flow Settings"), _
        Description("Set Diffuse Y1 Axis Marker Style"), TypeConverter(GetType(gMarkerStyle))> _
    Public Property pgMarkerDiffuseRate() As String
        Get
            Return MarkerStyle(_Shared.SelectMarkerDiffuseY1)
        End Get
        Set(ByVal value As String)
            For n = 0 To 8
                If value = MarkerStyle(n) Then
                    _Shared.SelectMarkerDiffuseY1 = n
                    My.Settings.MarkerDiffuseY1 = _Shared.SelectMarkerDiffuseY1
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' Diffuse Y2 marker. Its property name has no Marker prefix, but it behaves like the other
    ''' marker properties and stores the index in SelectMarkerDiffuseY2.
    ''' </summary>
    <DisplayName("Diffuse Y2 Marker"), Category("Single Layer Fractional Flow Settings"), _
        Description("Set Diffuse Y2 Axis Marker Style"), TypeConverter(GetType(gMarkerStyle))> _
     Public Property pgDiffuseCum() As String
        Get
            Return MarkerStyle(_Shared.SelectMarkerDiffuseY2)
        End Get
        Set(ByVal value As String)
            For n = 0 To 8
                If value = MarkerStyle(n) Then
                    _Shared.SelectMarkerDiffuseY2 = n
                    My.Settings.MarkerDiffuseY2 = _Shared.SelectMarkerDiffuseY2
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' Segregated Y1 marker; a stored 2 is shown as "Diamond".
    ''' </summary>
    <DisplayName("Segregated Y1 Marker"), Category("Single Layer Fractional Flow Settings"), _
        Description("Set Segregated Y1 Axis Marker Style"), TypeConverter(GetType(gMarkerStyle))> _
     Public Property pgMarkerSegRate() As String
        Get
            Return MarkerStyle(_Shared.SelectMarkerSegY1)
        End Get
        Set(ByVal value As String)
            For n = 0 To 8
                If value = MarkerStyle(n) Then
                    _Shared.SelectMarkerSegY1 = n
                    My.Settings.MarkerSegY1 = _Shared.SelectMarkerSegY1
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' Segregated Y2 marker, the last single-layer property, with the same 0 to 8 search.
    ''' </summary>
    <DisplayName("Segregated Y2 Marker"), Category("Single Layer Fractional Flow Settings"), _
        Description("Set Segregated Y2 Axis Marker Style"), TypeConverter(GetType(gMarkerStyle))> _
    Public Property pgMarkerSegCum() As String
        Get
            Return MarkerStyle(_Shared.SelectMarkerSegY2)
        End Get
        Set(ByVal value As String)
            For n = 0 To 8
                If value = MarkerStyle(n) Then
                    _Shared.SelectMarkerSegY2 = n
                    My.Settings.MarkerSegY2 = _Shared.SelectMarkerSegY2
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' Multi-layer model colours: the per-layer fw series and the polynomial fit. Both are stored
    ''' in _Shared and mirrored into My.Settings.
    ''' </summary>
    <DisplayName("Layer fw"), Category("Multi Layer Fractional Flow Model"), _
        Description("Select colour for Layer Fractional Flow [fw] Series")> _
    Public Property pgColorLayer() As Color
        Get
            Return _Shared.SelectColorLayer
        End Get
        Set(ByVal value As Color)
            _Shared.SelectColorLayer = value
            My.Settings.ColorLayer = _Shared.SelectColorLayer
        End Set
    End Property
    ''' <summary>
    ''' Polynomial fit colour, backed by _Shared.SelectColorPoly and My.Settings.ColorPoly.
    ''' </summary>
    <DisplayName("Polynomial Fit"), Category("Multi Layer Fractional Flow Model"), _
        Description("Select colour for Polynomial Fitted Series")> _
    Public Property pgColorPoly() As Color
        Get
            Return _Shared.SelectColorPoly
        End Get
        Set(ByVal value As Color)
            _Shared.SelectColorPoly = value
            My.Settings.ColorPoly = _Shared.SelectColorPoly
        End Set
    End Property
    ''' <summary>
    ''' Layer fw marker. Choosing "Circle" stores 1 in _Shared.SelectMarkerLayer.
    ''' </summary>
    <DisplayName("Layer fw"), Category("Multi Layer Fractional Flow Model"), _
        Description("Set Layer Fractional Flow [fw] Marker Style"), TypeConverter(GetType(gMarkerStyle))> _
    Public Property pgMarkerLayer() As String
        Get
            Return MarkerStyle(_Shared.SelectMarkerLayer)
        End Get
        Set(ByVal value As String)
            For n = 0 To 8
                If value = MarkerStyle(n) Then
                    _Shared.SelectMarkerLayer = n
                    My.Settings.MarkerLayer = _Shared.SelectMarkerLayer
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' Polynomial fit marker; an unrecognised name leaves _Shared.SelectMarkerPoly unchanged.
    ''' </summary>
    <DisplayName("Polynomial Fit"), Category("Multi Layer Fractional Flow Model"), _
         Description("Set Polynomial Fit Marker Style"), TypeConverter(GetType(gMarkerStyle))> _
    Public Property pgMarkerPoly() As String
        Get
            Return MarkerStyle(_Shared.SelectMarkerPoly)
        End Get
        Set(ByVal value As String)
            For n = 0 To 8
                If value = MarkerStyle(n) Then
                    _Shared.SelectMarkerPoly = n
                    My.Settings.MarkerPoly = _Shared.SelectMarkerPoly
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' The reverse Welge group holds historical and prediction series for oil rate, liquid rate and
    ''' watercut, each with a colour and a marker.
    ''' </summary>
    <DisplayName("Historical Oil Rate"), Category("Reverse Welge"), _
        Description("Select colour for Historical Oil Rate Series")> _
   Public Property pgColorHOilRate() As Color
        Get
            Return _Shared.SelectColorHOilRate
        End Get
        Set(ByVal value As Color)
            _Shared.SelectColorHOilRate = value
            My.Settings.ColorHOilRate = _Shared.SelectColorHOilRate
        End Set
    End Property
    ''' <summary>
    ''' Historical liquid rate colour, mirrored into My.Settings.ColorHLiquidRate.
    ''' </summary>
    <DisplayName("Historical Liquid Rate"), Category("Reverse Welge"), _
        Description("Select colour for Historical Liquid Rate Series")> _
    Public Property pgColorHLiquidRate() As Color
        Get
            Return _Shared.SelectColorHLiquidRate
        End Get
        Set(ByVal value As Color)
            _Shared.SelectColorHLiquidRate = value
            My.Settings.ColorHLiquidRate = _Shared.SelectColorHLiquidRate
        End Set
    End Property
    ''' <summary>
    ''' Historical watercut colour, mirrored into My.Settings.ColorHWatercut.
    ''' </summary>
    <DisplayName("Historical Watercut"), Category("Reverse Welge"), _
        Description("Select colour for Historical Watercut Series")> _
    Public Property pgColorHWatercut() As Color
        Get
            Return _Shared.SelectColorHWatercut
        End Get
        Set(ByVal value As Color)
            _Shared.SelectColorHWatercut = value
            My.Settings.ColorHWatercut = _Shared.SelectColorHWatercut
        End Set
    End Property
    ''' <summary>
    ''' Prediction oil rate colour, kept separate from the historical colour so the two series can
    ''' be told apart.
    ''' </summary>
    <DisplayName("Prediction Oil Rate"), Category("Reverse Welge"), _
        Description("Select colour for Prediction Oil Rate Series")> _
    Public Property pgColorPOilRate() As Color
        Get
            Return _Shared.SelectColorPOilRate
        End Get
        Set(ByVal value As Color)
            _Shared.SelectColorPOilRate = value
            My.Settings.ColorPOilRate = _Shared.SelectColorPOilRate
        End Set
    End Property
    ''' <summary>
    ''' Prediction liquid rate colour, backed by _Shared.SelectColorPLiquidRate.
    ''' </summary>
    <DisplayName("Prediction Liquid Rate"), Category("Reverse Welge"), _
        Description("Select colour for Prediction Liquid Rate Series")> _
     Public Property pgColorPLiquidRate() As Color
        Get
            Return _Shared.SelectColorPLiquidRate
        End Get
        Set(ByVal value As Color)
            _Shared.SelectColorPLiquidRate = value
            My.Settings.ColorPLiquidRate = _Shared.SelectColorPLiquidRate
        End Set
    End Property
    ''' <summary>
    ''' Prediction watercut colour, backed by _Shared.SelectColorPWatercut.
    ''' </summary>
    <DisplayName("Prediction Watercut"), Category("Reverse Welge"), _
         Description("Select colour for Prediction Watercut Series")> _
    Public Property pgColorPWatercut() As Color
        Get
            Return _Shared.SelectColorPWatercut
        End Get
        Set(ByVal value As Color)
            _Shared.SelectColorPWatercut = value
            My.Settings.ColorPWatercut = _Shared.SelectColorPWatercut
        End Set
    End Property
    ''' <summary>
    ''' Historical oil rate marker. Choosing "Square" stores 0.
    ''' </summary>
    <DisplayName("Historical Oil Rate"), Category("Reverse Welge"), _
         Description("Set Historical Oil Rate Marker Style"), TypeConverter(GetType(gMarkerStyle))> _
    Public Property pgMarkerHOilRate() As String
        Get
            Return MarkerStyle(_Shared.SelectMarkerHOilRate)
        End Get
        Set(ByVal value As String)
            For n = 0 To 8
                If value = MarkerStyle(n) Then
                    _Shared.SelectMarkerHOilRate = n
                    My.Settings.MarkerHOilRate = _Shared.SelectMarkerHOilRate
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' Historical liquid rate marker. The index is copied into My.Settings.MarkerHliquidRate, whose
    ''' lower-case l differs from the _Shared field's name; VB identifiers are case-insensitive, so
    ''' this still refers to the same setting.
    ''' </summary>
    <DisplayName("Historical Liquid Rate"), Category("Reverse Welge"), _
         Description("Set Historical Liquid Rate Marker Style"), TypeConverter(GetType(gMarkerStyle))> _
    Public Property pgMarkerHLiquidRate() As String
        Get
            Return MarkerStyle(_Shared.SelectMarkerHLiquidRate)
        End Get
        Set(ByVal value As String)
            For n = 0 To 8
                If value = MarkerStyle(n) Then
                    _Shared.SelectMarkerHLiquidRate = n
                    My.Settings.MarkerHliquidRate = _Shared.SelectMarkerHLiquidRate
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' Historical watercut marker; a stored 5 is shown as "4 point star".
    ''' </summary>
    <DisplayName("Historical Watercut"), Category("Reverse Welge"), _
         Description("Set Historical Watercut Marker Style"), TypeConverter(GetType(gMarkerStyle))> _
    Public Property pgMarkerHWatercut() As String
        Get
            Return MarkerStyle(_Shared.SelectMarkerHWatercut)
        End Get
        Set(ByVal value As String)
            For n = 0 To 8
                If value = MarkerStyle(n) Then
                    _Shared.SelectMarkerHWatercut = n
                    My.Settings.MarkerHWatercut = _Shared.SelectMarkerHWatercut
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' Prediction oil rate marker, with the same name-to-index search.
    ''' </summary>
    <DisplayName("Prediction Oil Rate"), Category("Reverse Welge"), _
        Description("Set Prediction Oil Rate Marker Style"), TypeConverter(GetType(gMarkerStyle))> _
    Public Property pgMarkerPOilRate() As String
        Get
            Return MarkerStyle(_Shared.SelectMarkerPOilRate)
        End Get
        Set(ByVal value As String)
            For n = 0 To 8
                If value = MarkerStyle(n) Then
                    _Shared.SelectMarkerPOilRate = n
                    My.Settings.MarkerPOilRate = _Shared.SelectMarkerPOilRate
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' Prediction liquid rate marker. Choosing "6 point star" stores 7.
    ''' </summary>
    <DisplayName("Prediction Liquid Rate"), Category("Reverse Welge"), _
        Description("Set Prediction Liquid Rate Marker Style"), TypeConverter(GetType(gMarkerStyle))> _
    Public Property pgMarkerPLiquidRate() As String
        Get
            Return MarkerStyle(_Shared.SelectMarkerPLiquidRate)
        End Get
        Set(ByVal value As String)
            For n = 0 To 8
                If value = MarkerStyle(n) Then
                    _Shared.SelectMarkerPLiquidRate = n
                    My.Settings.MarkerPLiquidRate = _Shared.SelectMarkerPLiquidRate
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' Prediction watercut marker, the last of the reverse Welge properties.
    ''' </summary>
    <DisplayName("Prediction Watercut"), Category("Reverse Welge"), _
        Description("Set Prediction Watercut Marker Style"), TypeConverter(GetType(gMarkerStyle))> _
    Public Property pgMarkerPWatercut() As String
        Get
            Return MarkerStyle(_Shared.SelectMarkerPWatercut)
        End Get
        Set(ByVal value As String)
            For n = 0 To 8
                If value = MarkerStyle(n) Then
                    _Shared.SelectMarkerPWatercut = n
                    My.Settings.MarkerPWatercut = _Shared.SelectMarkerPWatercut
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' The heterogeneity group covers porosity, permeability, Lorenz data and its straight line,
    ''' and Dykstra Parsons data. All are stored in _Shared and My.Settings in the same way.
    ''' </summary>
    <DisplayName("Porosity"), Category("Heterogeneity Coefficients"), _
        Description("Select colour for Porosity Series")> _
    Public Property pgColorPoro() As Color
        Get
            Return _Shared.SelectColorPoro
        End Get
        Set(ByVal value As Color)
            _Shared.SelectColorPoro = value
            My.Settings.ColorPoro = _Shared.SelectColorPoro
        End Set
    End Property
    ''' <summary>
    ''' Permeability colour, backed by _Shared.SelectColorPerm.
    ''' </summary>
    <DisplayName("Permeability"), Category("Heterogeneity Coefficients"), _
        Description("Select colour for Permeability Series")> _
    Public Property pgColorPerm() As Color
        Get
            Return _Shared.SelectColorPerm
        End Get
        Set(ByVal value As Color)
            _Shared.SelectColorPerm = value
            My.Settings.ColorPerm = _Shared.SelectColorPerm
        End Set
    End Property
    ''' <summary>
    ''' Lorenz data colour, backed by _Shared.SelectColorLorenz.
    ''' </summary>
    <DisplayName("Lorenz Data"), Category("Heterogeneity Coefficients"), _
        Description("Select colour for Lorenz Data Series")> _
    Public Property pgColorLorenz() As Color
        Get
            Return _Shared.SelectColorLorenz
        End Get
        Set(ByVal value As Color)
            _Shared.SelectColorLorenz = value
            My.Settings.ColorLorenz = _Shared.SelectColorLorenz
        End Set
    End Property
    ''' <summary>
    ''' Lorenz straight line colour, kept apart from the Lorenz data colour so the line and the
    ''' points can differ.
    ''' </summary>
    <DisplayName("Lorenz Straight Line"), Category("Heterogeneity Coefficients"), _
        Description("Select colour for Lorenz Straight Line Series")> _
    Public Property pgColorLorenzSL() As Color
        Get
            Return _Shared.SelectColorLorenzSL
        End Get
        Set(ByVal value As Color)
            _Shared.SelectColorLorenzSL = value
            My.Settings.ColorLorenzSL = _Shared.SelectColorLorenzSL
        End Set
    End Property
    ''' <summary>
    ''' Dykstra Parsons data colour, mirrored into My.Settings.ColorDykstra.
    ''' </summary>
    <DisplayName("Dykstra Parsons Data"), Category("Heterogeneity Coefficients"), _
        Description("Select colour for Dykstra Parsons Data Series")> _
    Public Property pgColorDykstra() As Color
        Get
            Return _Shared.SelectColorDykstra
        End Get
        Set(ByVal value As Color)
            _Shared.SelectColorDykstra = value
            My.Settings.ColorDykstra = _Shared.SelectColorDykstra
        End Set
    End Property
    ''' <summary>
    ''' Porosity marker. Choosing "Diamond" stores 2.
    ''' </summary>
    <DisplayName("Porosity"), Category("Heterogeneity Coefficients"), _
        Description("Set Porosity Marker Style"), TypeConverter(GetType(gMarkerStyle))> _
    Public Property pgMarkerPoro() As String
        Get
            Return MarkerStyle(_Shared.SelectMarkerPoro)
        End Get
        Set(ByVal value As String)
            For n = 0 To 8
                If value = MarkerStyle(n) Then
                    _Shared.SelectMarkerPoro = n
                    My.Settings.MarkerPoro = _Shared.SelectMarkerPoro
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' Permeability marker; a stored 8 is shown as "10 point star".
    ''' </summary>
    <DisplayName("Permeability"), Category("Heterogeneity Coefficients"), _
        Description("Set Permeability Marker Style"), TypeConverter(GetType(gMarkerStyle))> _
    Public Property pgMarkerPerm() As String
        Get
            Return MarkerStyle(_Shared.SelectMarkerPerm)
        End Get
        Set(ByVal value As String)
            For n = 0 To 8
                If value = MarkerStyle(n) Then
                    _Shared.SelectMarkerPerm = n
                    My.Settings.MarkerPerm = _Shared.SelectMarkerPerm
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' Lorenz data marker, with the same nine-name search.
    ''' </summary>
    <DisplayName("Lorenz Data"), Category("Heterogeneity Coefficients"), _
        Description("Set Lorenz Data Marker Style"), TypeConverter(GetType(gMarkerStyle))> _
    Public Property pgMarkerLorenz() As String
        Get
            Return MarkerStyle(_Shared.SelectMarkerLorenz)
        End Get
        Set(ByVal value As String)
            For n = 0 To 8
                If value = MarkerStyle(n) Then
                    _Shared.SelectMarkerLorenz = n
                    My.Settings.MarkerLorenz = _Shared.SelectMarkerLorenz
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' Lorenz straight line marker, stored in _Shared.SelectMarkerLorenzSL.
    ''' </summary>
    <DisplayName("Lorenz Straight Line"), Category("Heterogeneity Coefficients"), _
        Description("Set Lorenz Straight Line Marker Style"), TypeConverter(GetType(gMarkerStyle))> _
    Public Property pgMarkerLorenzSL() As String
        Get
            Return MarkerStyle(_Shared.SelectMarkerLorenzSL)
        End Get
        Set(ByVal value As String)
            For n = 0 To 8
                If value = MarkerStyle(n) Then
                    _Shared.SelectMarkerLorenzSL = n
                    My.Settings.MarkerLorenzSL = _Shared.SelectMarkerLorenzSL
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' Dykstra Parsons marker, the last heterogeneity property.
    ''' </summary>
    <DisplayName("Dykstra Parsons"), Category("Heterogeneity Coefficients"), _
         Description("Set Dykstra Parsons Marker Style"), TypeConverter(GetType(gMarkerStyle))> _
    Public Property pgMarkerDykstra() As String
        Get
            Return MarkerStyle(_Shared.SelectMarkerDykstra)
        End Get
        Set(ByVal value As String)
            For n = 0 To 8
                If value = MarkerStyle(n) Then
                    _Shared.SelectMarkerDykstra = n
                    My.Settings.MarkerDykstra = _Shared.SelectMarkerDykstra
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' Water coning series colours for actual data and two correlations, each saved to My.Settings
    ''' like the other series colours.
    ''' </summary>
    <DisplayName("Actual Data"), Category("Water Coning Series"), _
        Description("Select colour for Actual Data Series")> _
    Public Property pgColorAct() As Color
        Get
            Return _Shared.SelectColorAct
        End Get
        Set(ByVal value As Color)
            _Shared.SelectColorAct = value
            My.Settings.ColorAct = _Shared.SelectColorAct
        End Set
    End Property
    ''' <summary>
    ''' Correlation 1 colour, backed by _Shared.SelectColorSC.
    ''' </summary>
    <DisplayName("Correlation 1"), Category("Water Coning Series"), _
        Description("Select colour for Correlation 1 Series")> _
    Public Property pgColorSC() As Color
        Get
            Return _Shared.SelectColorSC
        End Get
        Set(ByVal value As Color)
            _Shared.SelectColorSC = value
            My.Settings.ColorSC = _Shared.SelectColorSC
        End Set
    End Property
    ''' <summary>
    ''' Correlation 2 colour, backed by _Shared.SelectColorBJ.
    ''' </summary>
    <DisplayName("Correlation 2"), Category("Water Coning Series"), _
        Description("Select colour for Correlation 2 Series")> _
    Public Property pgColorBJ() As Color
        Get
            Return _Shared.SelectColorBJ
        End Get
        Set(ByVal value As Color)
            _Shared.SelectColorBJ = value
            My.Settings.ColorBJ = _Shared.SelectColorBJ
        End Set
    End Property
    ''' <summary>
    ''' Actual data marker. Choosing "Triangle" stores 3.
    ''' </summary>
    <DisplayName("Actual Data"), Category("Water Coning Series"), _
        Description("Set Actual Data Marker Style"), TypeConverter(GetType(gMarkerStyle))> _
     Public Property pgMarkerAct() As String
        Get
            Return MarkerStyle(_Shared.SelectMarkerAct)
        End Get
        Set(ByVal value As String)
            For n = 0 To 8
                If value = MarkerStyle(n) Then
                    _Shared.SelectMarkerAct = n
                    My.Settings.MarkerAct = _Shared.SelectMarkerAct
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' Correlation 1 marker, stored in _Shared.SelectMarkerSC.
    ''' </summary>
    <DisplayName("Correlation 1"), Category("Water Coning Series"), _
         Description("Set Correlation 1 Marker Style"), TypeConverter(GetType(gMarkerStyle))> _
    Public Property pgMarkerSC() As String
        Get
            Return MarkerStyle(_Shared.SelectMarkerSC)
        End Get
        Set(ByVal value As String)
            For n = 0 To 8
                If value = MarkerStyle(n) Then
                    _Shared.SelectMarkerSC = n
                    My.Settings.MarkerSC = _Shared.SelectMarkerSC
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' Correlation 2 marker, the last property that writes to My.Settings. The legend, axis and
    ''' chart properties below call frmMain instead.
    ''' </summary>
    <DisplayName("Correlation 2"), Category("Water Coning Series"), _
         Description("Set Correlation 2 Marker Style"), TypeConverter(GetType(gMarkerStyle))> _
    Public Property pgMarkerBJ() As String
        Get
            Return MarkerStyle(_Shared.SelectMarkerBJ)
        End Get
        Set(ByVal value As String)
            For n = 0 To 8
                If value = MarkerStyle(n) Then
                    _Shared.SelectMarkerBJ = n
                    My.Settings.MarkerBJ = _Shared.SelectMarkerBJ
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' Legend font. Like the report font, it is held in an instance field and passed to
    ''' frmMain.setLegendFont; it is not written to _Shared or My.Settings.
    ''' </summary>
    <DisplayName("Legend Font"), Category("Change Legend"), _
         Description("Set Legend Font")> _
     Public Property pgLegendFont() As Font
        Get
            Return Legendfnt
        End Get
        Set(ByVal value As Font)
            Legendfnt = value
            frmMain.setLegendFont(Legendfnt)
        End Set
    End Property
    ''' <summary>
    ''' The legend properties keep their value as text. The setter stores the string exactly as
    ''' received, with no check in this class, and passes it to frmMain. The converter named in the
    ''' attribute decides which strings the grid offers.
    ''' </summary>
    <DisplayName("Type"), Category("Change Legend"), _
         Description("Set Legend Type (either Row, Column or Table)"), _
        TypeConverter(GetType(gLegendType))> Public Property pgLegendType() As String
        Get
            Return _Shared.LegendType
        End Get
        Set(ByVal value As String)
            _Shared.LegendType = value
            frmMain.setLegendType(_Shared.LegendType)
        End Set
    End Property
    ''' <summary>
    ''' Legend position, stored as a string in _Shared.LegendDock and then applied through
    ''' frmMain.setLegendPosition.
    ''' </summary>
    <DisplayName("Position"), Category("Change Legend"), _
         Description("Set Legend Position"), _
    TypeConverter(GetType(gLegendDock))> Public Property pgLegendDock() As String
        Get
            Return _Shared.LegendDock
        End Get
        Set(ByVal value As String)
            _Shared.LegendDock = value
            frmMain.setLegendPosition(_Shared.LegendDock)
        End Set
    End Property
    ''' <summary>
    ''' Legend alignment, stored as a string in _Shared.LegendAlign and then passed to
    ''' frmMain.setLegendAlignment.
    ''' </summary>
    <DisplayName("Alignment"), Category("Change Legend"), _
         Description("Set Legend Alignment"), _
        TypeConverter(GetType(gLegendAlign))> Public Property pgLegendAlign() As String
        Get
            Return _Shared.LegendAlign
        End Get
        Set(ByVal value As String)
            _Shared.LegendAlign = value
            frmMain.setLegendAlignment(_Shared.LegendAlign)
        End Set
    End Property
    ''' <summary>
    ''' Legend placement, stored as a string and applied through frmMain.setLegendPlace.
    ''' </summary>
    <DisplayName("Placement"), Category("Change Legend"), _
         Description("Set Legend Placement"), _
        TypeConverter(GetType(gLegendPlace))> Public Property pgLegendPlace() As String
        Get
            Return _Shared.LegendPlace
        End Get
        Set(ByVal value As String)
            _Shared.LegendPlace = value
            frmMain.setLegendPlace(_Shared.LegendPlace)
        End Set
    End Property
    ''' <summary>
    ''' Axis font. The new Font replaces Axisfnt and is handed to frmMain.setAxisFont; _Shared keeps
    ''' its original axis font name and size.
    ''' </summary>
    <DisplayName("Axis Font"), Category("Change Axis Format"), _
         Description("Set Axis Font")> _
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
    ''' Axis decimal places are held in _Shared.AxisUnits as the string the grid supplies, then
    ''' passed to frmMain.setAxisDPs.
    ''' </summary>
    <DisplayName("Decimal Places"), Category("Change Axis Format"), _
         Description("Set Axis Decimal Places"), _
        TypeConverter(GetType(gSeriesDecimals))> Public Property pgAxisDecimals() As String
        Get
            Return _Shared.AxisUnits
        End Get
        Set(ByVal value As String)
            _Shared.AxisUnits = value
            frmMain.setAxisDPs(_Shared.AxisUnits)
        End Set
    End Property
    ''' <summary>
    ''' Axis label colour. The axis and chart colours from here on are applied through frmMain at
    ''' once and are not copied into My.Settings.
    ''' </summary>
    <DisplayName("Axis Label Colour"), Category("Change Axis Format"), _
        Description("Select colour for Axis Labels")> _
    Public Property pgChartAxisLabelColor() As Color
        Get
            Return _Shared.ChartAxisLabelColor
        End Get
        Set(ByVal value As Color)
            _Shared.ChartAxisLabelColor = value
            frmMain.setAxisLabelColor(_Shared.ChartAxisLabelColor)
        End Set
    End Property
    ''' <summary>
    ''' X axis line colour, stored in _Shared.ChartAxisXLineColor before frmMain.setXAxisColor is
    ''' called.
    ''' </summary>
    <DisplayName("X Axis Colour"), Category("Change Axis Format"), _
         Description("Select colour for X Axis")> _
     Public Property pgChartXAxisColor() As Color
        Get
            Return _Shared.ChartAxisXLineColor
        End Get
        Set(ByVal value As Color)
            _Shared.ChartAxisXLineColor = value
            frmMain.setXAxisColor(_Shared.ChartAxisXLineColor)
        End Set
    End Property
    ''' <summary>
    ''' X axis style uses LineStyle instead of MarkerStyle. The getter maps the stored index to its
    ''' name, so 1 reads as "Dash".
    ''' </summary>
    <DisplayName("X Axis Style"), Category("Change Axis Format"), _
         Description("Set X Axis Style"), _
        TypeConverter(GetType(gLineStyle))> Public Property pgXAxisStyle() As String
        Get
            Return LineStyle(_Shared.ChartAxisXLineStyle)
        End Get
        Set(ByVal value As String)
            ' Searches the six LineStyle names. On a match, the index is stored and
            ' frmMain.setXAxisStyle is called inside the loop, so the chart is updated only when a
            ' name matches.
            For n = 0 To 5
                If value = LineStyle(n) Then
                    _Shared.ChartAxisXLineStyle = n
                    frmMain.setXAxisStyle(_Shared.ChartAxisXLineStyle)
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' X axis width is handled as a string, with no range check in this class. It is stored in
    ''' _Shared and then passed to frmMain.setXAxisWidth.
    ''' </summary>
    <DisplayName("X Axis Width"), Category("Change Axis Format"), _
          Description("Set X Axis Width"), _
          TypeConverter(GetType(gSeriesDecimals))> Public Property pgXAxisWidth() As String
        Get
            Return _Shared.ChartAxisXLineWidth
        End Get
        Set(ByVal value As String)
            _Shared.ChartAxisXLineWidth = value
            frmMain.setXAxisWidth(_Shared.ChartAxisXLineWidth)
        End Set
    End Property
    ''' <summary>
    ''' X major grid line colour, applied through frmMain.setXAxisGridColor.
    ''' </summary>
    <DisplayName("X Grid Colour"), Category("Change Axis Format"), _
         Description("Select colour for X Grid")> _
     Public Property pgXGridColor() As Color
        Get
            Return _Shared.ChartAxisXMajorGridLineColor
        End Get
        Set(ByVal value As Color)
            _Shared.ChartAxisXMajorGridLineColor = value
            frmMain.setXAxisGridColor(_Shared.ChartAxisXMajorGridLineColor)
        End Set
    End Property
    ''' <summary>
    ''' X grid style. Choosing "Dot" stores 4 in _Shared.ChartAxisXMajorGridLineStyle.
    ''' </summary>
    <DisplayName("X Grid Style"), Category("Change Axis Format"), _
         Description("Set X Grid Style"), _
        TypeConverter(GetType(gLineStyle))> Public Property pgXGridStyle() As String
        Get
            Return LineStyle(_Shared.ChartAxisXMajorGridLineStyle)
        End Get
        Set(ByVal value As String)
            For n = 0 To 5
                If value = LineStyle(n) Then
                    _Shared.ChartAxisXMajorGridLineStyle = n
                    frmMain.setXGridStyle(_Shared.ChartAxisXMajorGridLineStyle)
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' X grid width, passed through as a string in the same way as the axis width.
    ''' </summary>
    <DisplayName("X Grid Width"), Category("Change Axis Format"), _
         Description("Set X Grid Width"), _
        TypeConverter(GetType(gSeriesDecimals))> Public Property pgXGridWidth() As String
        Get
            Return _Shared.ChartAxisXMajorGridLineWidth
        End Get
        Set(ByVal value As String)
            _Shared.ChartAxisXMajorGridLineWidth = value
            frmMain.setXGridWidth(_Shared.ChartAxisXMajorGridLineWidth)
        End Set
    End Property
    ''' <summary>
    ''' Y axis line colour, stored in _Shared.ChartAxisYLineColor and applied through frmMain.
    ''' </summary>
    <DisplayName("Y Axis Colour"), Category("Change Axis Format"), _
         Description("Select colour for Y Axis")> _
     Public Property pgChartYAxisColor() As Color
        Get
            Return _Shared.ChartAxisYLineColor
        End Get
        Set(ByVal value As Color)
            _Shared.ChartAxisYLineColor = value
            frmMain.setYAxisColor(_Shared.ChartAxisYLineColor)
        End Set
    End Property
    ''' <summary>
    ''' Y axis style. Choosing "Solid" matches at n = 5, the last LineStyle index.
    ''' </summary>
    <DisplayName("Y Axis Style"), Category("Change Axis Format"), _
         Description("Set Y Axis Style"), _
        TypeConverter(GetType(gLineStyle))> Public Property pgYAxisStyle() As String
        Get
            Return LineStyle(_Shared.ChartAxisYLineStyle)
        End Get
        Set(ByVal value As String)
            For n = 0 To 5
                If value = LineStyle(n) Then
                    _Shared.ChartAxisYLineStyle = n
                    frmMain.setYAxisStyle(_Shared.ChartAxisYLineStyle)
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' Y axis width, kept as a string and passed to frmMain.setYAxisWidth.
    ''' </summary>
    <DisplayName("Y Axis Width"), Category("Change Axis Format"), _
         Description("Set Y Axis Width"), _
        TypeConverter(GetType(gSeriesDecimals))> Public Property pgYAxisWidth() As String
        Get
            Return _Shared.ChartAxisYLineWidth
        End Get
        Set(ByVal value As String)
            _Shared.ChartAxisYLineWidth = value
            frmMain.setYAxisWidth(_Shared.ChartAxisYLineWidth)
        End Set
    End Property
    ''' <summary>
    ''' Y major grid line colour, applied through frmMain.setYAxisGridColor.
    ''' </summary>
    <DisplayName("Y Grid Colour"), Category("Change Axis Format"), _
         Description("Select colour for Y Grid")> _
     Public Property pgYGridColor() As Color
        Get
            Return _Shared.ChartAxisYMajorGridLineColor
        End Get
        Set(ByVal value As Color)
            _Shared.ChartAxisYMajorGridLineColor = value
            frmMain.setYAxisGridColor(_Shared.ChartAxisYMajorGridLineColor)
        End Set
    End Property
    ''' <summary>
    ''' Y grid style. Choosing "DashDot" stores 2; an unknown name changes nothing and makes no
    ''' frmMain call.
    ''' </summary>
    <DisplayName("Y Grid Style"), Category("Change Axis Format"), _
        Description("Set Y Grid Style"), TypeConverter(GetType(gLineStyle))> _
    Public Property pgyGridStyle() As String
        Get
            Return LineStyle(_Shared.ChartAxisYMajorGridLineStyle)
        End Get
        Set(ByVal value As String)
            For n = 0 To 5
                If value = LineStyle(n) Then
                    _Shared.ChartAxisYMajorGridLineStyle = n
                    frmMain.setYGridStyle(_Shared.ChartAxisYMajorGridLineStyle)
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' Y grid width, the last axis-format property, passed through as a string.
    ''' </summary>
    <DisplayName("Y Grid Width"), Category("Change Axis Format"), _
         Description("Set Y Grid Width"), _
        TypeConverter(GetType(gSeriesDecimals))> Public Property pgYGridWidth() As String
        Get
            Return _Shared.ChartAxisYMajorGridLineWidth
        End Get
        Set(ByVal value As String)
            _Shared.ChartAxisYMajorGridLineWidth = value
            frmMain.setYGridWidth(_Shared.ChartAxisYMajorGridLineWidth)
        End Set
    End Property
    ''' <summary>
    ''' The only Boolean option. It is stored in _Shared.Transparent and passed to
    ''' frmMain.setChartTransparent.
    ''' </summary>
    <DisplayName("Transparent Chart Area ?"), Category("Change Chart Area"), _
         Description("Set Chart Area to Transparent ?")> _
    Public Property pgChartTransparent() As Boolean
        Get
            Return _Shared.Transparent
        End Get
        Set(ByVal value As Boolean)
            _Shared.Transparent = value
            frmMain.setChartTransparent(_Shared.Transparent)
        End Set
    End Property
    ''' <summary>
    ''' Chart area back colour, the starting colour of the area fill.
    ''' </summary>
    <DisplayName("Back Colour"), Category("Change Chart Area"), _
         Description("Set Chart Area Back Colour")> _
     Public Property pgChartChartBackColor() As Color
        Get
            Return _Shared.ChartChartBackColor
        End Get
        Set(ByVal value As Color)
            _Shared.ChartChartBackColor = value
            frmMain.setChartBackColor(_Shared.ChartChartBackColor)
        End Set
    End Property
    ''' <summary>
    ''' Shown as Fore Colour, but stored as the chart area gradient end colour and applied through
    ''' frmMain.setChartGradForeColor.
    ''' </summary>
    <DisplayName("Fore Colour"), Category("Change Chart Area"), _
         Description("Set Chart Area Fore Colour")> _
     Public Property pgChartChartBackGradientEndColor() As Color
        Get
            Return _Shared.ChartChartBackGradientEndColor
        End Get
        Set(ByVal value As Color)
            _Shared.ChartChartBackGradientEndColor = value
            frmMain.setChartGradForeColor(_Shared.ChartChartBackGradientEndColor)
        End Set
    End Property
    ''' <summary>
    ''' Chart area gradient. The getter maps the stored index through GradientStyle, so 0 reads as
    ''' "None".
    ''' </summary>
    <DisplayName("Gradient Style"), Category("Change Chart Area"), _
         Description("Set Chart Area Gradient Style"), _
        TypeConverter(GetType(gGradient))> Public Property pgChartChartBackGradientType() As String
        Get
            Return GradientStyle(_Shared.ChartChartBackGradientType)
        End Get
        Set(ByVal value As String)
            ' Searches all eight gradient names. Choosing "DiagonalRight" matches at n = 5, so 5
            ' is stored and frmMain.setChartBackStyle is called with it.
            For n = 0 To 7
                If value = GradientStyle(n) Then
                    _Shared.ChartChartBackGradientType = n
                    frmMain.setChartBackStyle(_Shared.ChartChartBackGradientType)
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' Chart area shadow depth, held as the string chosen through the ShadowDepth converter and
    ''' passed to frmMain.setChartShadow.
    ''' </summary>
    <DisplayName("Shadow Depth"), Category("Change Chart Area"), _
        Description("Set Chart Area Shadow Depth"), _
        TypeConverter(GetType(ShadowDepth))> Public Property pgChartShadowOffset() As String
        Get
            Return _Shared.ChartShadowOffset
        End Get
        Set(ByVal value As String)
            _Shared.ChartShadowOffset = value
            frmMain.setChartShadow(_Shared.ChartShadowOffset)
        End Set
    End Property
    ''' <summary>
    ''' Series shadow depth uses the same converter as the chart area shadow but a separate _Shared
    ''' field and frmMain call.
    ''' </summary>
    <DisplayName("Series Shadow Depth"), Category("Change Chart Area"), _
         Description("Set Chart Series Shadow Depth"), _
        TypeConverter(GetType(ShadowDepth))> Public Property pgSeriesShadowOffset() As String
        Get
            Return _Shared.SeriesShadowOffset
        End Get
        Set(ByVal value As String)
            _Shared.SeriesShadowOffset = value
            frmMain.setSeriesShadow(_Shared.SeriesShadowOffset)
        End Set
    End Property
    ''' <summary>
    ''' Chart border colour, applied through frmMain.setChartBorderColor. The border group below
    ''' mirrors the chart area group, with style, width, back and fore colours, and a gradient.
    ''' </summary>
    <DisplayName("Border Colour"), Category("Change Chart Border"), _
         Description("Set Chart Area Border Colour")> _
    Public Property pgChartBorderColor() As Color
        Get
            Return _Shared.ChartBorderColor
        End Get
        Set(ByVal value As Color)
            _Shared.ChartBorderColor = value
            frmMain.setChartBorderColor(_Shared.ChartBorderColor)
        End Set
    End Property
    ''' <summary>
    ''' Border style reuses LineStyle. Choosing "DashDotDot" stores 3 in _Shared.ChartBorderStyle.
    ''' </summary>
    <DisplayName("Border Style"), Category("Change Chart Border"), _
         Description("Set Chart Area Border Style"), _
         TypeConverter(GetType(gLineStyle))> Public Property pgChartBorderStyle() As String
        Get
            Return LineStyle(_Shared.ChartBorderStyle)
        End Get
        Set(ByVal value As String)
            For n = 0 To 5
                If value = LineStyle(n) Then
                    _Shared.ChartBorderStyle = n
                    frmMain.setChartBorderStyle(_Shared.ChartBorderStyle)
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' Border width, held as a string and passed to frmMain.setChartBorderWidth without a range
    ''' check here.
    ''' </summary>
    <DisplayName("Border Width"), Category("Change Chart Border"), _
        Description("Set Chart Area Border Width"), _
        TypeConverter(GetType(gSeriesDecimals))> Public Property pgChartBorderWidth() As String
        Get
            Return _Shared.ChartBorderWidth
        End Get
        Set(ByVal value As String)
            _Shared.ChartBorderWidth = value
            frmMain.setChartBorderWidth(_Shared.ChartBorderWidth)
        End Set
    End Property
    ''' <summary>
    ''' Border back colour is held in _Shared.ChartBackColor, a different field from the chart
    ''' area's ChartChartBackColor.
    ''' </summary>
    <DisplayName("Border Back Colour"), Category("Change Chart Border"), _
         Description("Set Chart Border Back Colour")> _
     Public Property pgChartBackColor() As Color
        Get
            Return _Shared.ChartBackColor
        End Get
        Set(ByVal value As Color)
            _Shared.ChartBackColor = value
            frmMain.setChartBorderBackColor(_Shared.ChartBackColor)
        End Set
    End Property
    ''' <summary>
    ''' Border fore colour is stored as the border gradient end colour,
    ''' _Shared.ChartBackGradientEndColor.
    ''' </summary>
    <DisplayName("Border Fore Colour"), Category("Change Chart Border"), _
         Description("Set Chart Border Fore Colour")> _
     Public Property pgChartBackGradientEndColor() As Color
        Get
            Return _Shared.ChartBackGradientEndColor
        End Get
        Set(ByVal value As Color)
            _Shared.ChartBackGradientEndColor = value
            frmMain.setChartBorderForeColor(_Shared.ChartBackGradientEndColor)
        End Set
    End Property
    ''' <summary>
    ''' Border gradient, indexed through GradientStyle like the chart area gradient but stored in
    ''' _Shared.ChartBackGradientType.
    ''' </summary>
    <DisplayName("Border Gradient Type"), Category("Change Chart Border"), _
         Description("Set Chart Border Gradient Type"), _
        TypeConverter(GetType(gGradient))> Public Property pgChartBackGradientType() As String
        Get
            Return GradientStyle(_Shared.ChartBackGradientType)
        End Get
        Set(ByVal value As String)
            ' Example: choosing "VerticalCenter" matches at n = 7, the last index, so 7 is stored
            ' and passed to frmMain.setChartBorderBackStyle.
            For n = 0 To 7
                If value = GradientStyle(n) Then
                    _Shared.ChartBackGradientType = n
                    frmMain.setChartBorderBackStyle(_Shared.ChartBackGradientType)
                End If
            Next
        End Set
    End Property


End Class
