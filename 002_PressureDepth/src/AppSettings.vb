' Exposes chart appearance settings as annotated properties that a PropertyGrid can show and edit,
' grouped by Category and labelled by DisplayName. Every getter reads a value not declared in this
' class. Every setter first writes that value and then passes the stored variable to the matching
' frmMain method, so that method always receives the new value. Line styles and gradient types are
' kept as integer indices, and the string arrays here translate between those indices and the
' names shown in the grid. The two fonts are the exception: they live in instance fields.
Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Drawing

''' <summary>
''' A new instance takes the legend and axis fonts from the outer settings once, when it is
''' constructed. Every other property reads the outer settings afresh on each get, so separate
''' instances see the same values for everything except the fonts.
''' </summary>
Public Class AppSettings

  ''' <summary>
  ''' Loop counter shared by all style and gradient setters. Because it is a field and not a local,
  ''' each lookup leaves it one past its loop bound, at 6 or 8.
  ''' </summary>
  Dim n As Integer

  ''' <summary>
  ''' Built from LegendFont and LegendFontSize when the instance is created. The pgLegendFont setter
  ''' replaces only this field and the chart's font and writes nothing back to those two settings,
  ''' so a later AppSettings instance starts from the old values again.
  ''' </summary>
  Dim Legendfnt As Font = New Font(LegendFont, LegendFontSize)
  ''' <summary>
  ''' Same pattern for axis text: built from AxisFont and AxisFontSize at construction, and changed
  ''' afterwards only through pgAxisFont.
  ''' </summary>
  Dim Axisfnt As Font = New Font(AxisFont, AxisFontSize)

  ''' <summary>
  ''' Each name's position is the gradient number stored in ChartChartBackGradientType or
  ''' ChartBackGradientType and handed to frmMain, so "TopBottom" is 2 and "VerticalCenter" is 7.
  ''' The gradient setters loop 0 To 7, so this array and those bounds must change together.
  ''' </summary>
  Dim GradientStyle() As String = New String() {"None", "LeftRight", "TopBottom", "Center", "DiagonalLeft", _
                                                "DiagonalRight", _
                                                "HorizontalCenter", "VerticalCenter"}

  ''' <summary>
  ''' Each name's position is the line-style number kept for axes, grids and the border: "NotSet" is
  ''' 0, "Dash" 1 and "Solid" 5. The style setters scan 0 To 5, which covers exactly these six
  ''' entries.
  ''' </summary>
  Dim LineStyle() As String = New String() {"NotSet", "Dash", "DashDot", _
                                            "DashDotDot", "Dot", "Solid"}

  Dim TitleAlignment() As String = New String() {"Left", "Center", "Right"}

  Dim TitleSkinStyle() As String = New String() {"None", "Emboss", "Raised", _
                                                 "Sunken", "FrameThin1", "FrameThin2", "FrameThin3", _
                                                 "FrameThin4", "FrameThin5", "FrameThin6", _
                                                 "FrameTitle1", "FrameTitle2", "FrameTitle3", _
                                                 "FrameTitle4", "FrameTitle5", "FrameTitle6", _
                                                 "FrameTitle7", "FrameTitle8"}

  Dim gChartAxisXLineStyle As String

#Region " Legend Section "

  <Category("Change Legend") _
  , Description("Set Legend Font") _
  , DisplayName("Legend Font")> _
  Public Property pgLegendFont() As Font

    Get
      pgLegendFont = Legendfnt
    End Get
    Set(ByVal value As Font)
      Legendfnt = value
      frmMain.setLegendFont(Legendfnt)
    End Set

  End Property

  ''' <summary>
  ''' The converter named in the attribute supplies the choices the grid lists. Whatever string
  ''' arrives is stored in LegendType unchanged and then passed on, with no check here that it is
  ''' one of those choices.
  ''' </summary>
  <Category("Change Legend") _
   , Description("Set Legend Type (either Row, Column or Table)") _
   , DisplayName("Type") _
   , TypeConverterAttribute(GetType(gLegendType))> _
  Public Property pgLegendType() As String

    Get
      pgLegendType = LegendType
    End Get
    Set(ByVal value As String)
      LegendType = value
      frmMain.setLegendType(LegendType)
    End Set

  End Property

  <Category("Change Legend") _
  , Description("Set Legend Position") _
  , DisplayName("Position") _
  , TypeConverterAttribute(GetType(gLegendDock))> _
  Public Property pgLegendDock() As String

    Get
      pgLegendDock = LegendDock
    End Get
    Set(ByVal value As String)
      LegendDock = value
      frmMain.setLegendPosition(LegendDock)
    End Set

  End Property

  <Category("Change Legend") _
  , Description("Set Legend Alignment") _
  , DisplayName("Alignment") _
  , TypeConverterAttribute(GetType(gLegendAlign))> _
  Public Property pgLegendAlign() As String

    Get
      pgLegendAlign = LegendAlign
    End Get
    Set(ByVal value As String)
      LegendAlign = value
      frmMain.setLegendAlignment(LegendAlign)
    End Set

  End Property

  <Category("Change Legend") _
  , Description("Set Legend Placement") _
  , DisplayName("Placement") _
  , TypeConverterAttribute(GetType(gLegendPlace))> _
  Public Property pgLegendPlace() As String

    Get
      pgLegendPlace = LegendPlace
    End Get
    Set(ByVal value As String)
      LegendPlace = value
      frmMain.setLegendPlace(LegendPlace)
    End Set

  End Property

#End Region

#Region " Change Axis Format "
  ''' <summary>
  ''' The grid's font editor hands back a Font object, which is kept in Axisfnt and given to
  ''' setAxisFont. AxisFont and AxisFontSize stay as they were.
  ''' </summary>
  <Category("Change Axis Format") _
  , Description("Set Axis Font") _
  , DisplayName("Axis Font")> _
  Public Property pgAxisFont() As Font

    Get
      pgAxisFont = Axisfnt
    End Get
    Set(ByVal value As Font)
      Axisfnt = value
      frmMain.setAxisFont(Axisfnt)
    End Set

  End Property

  ''' <summary>
  ''' Reuses the decimals converter. The chosen string is kept in AxisUnits, which the getter
  ''' returns, so the grid shows the last value set.
  ''' </summary>
  <Category("Change Axis Format") _
  , Description("Set Axis Decimal Places") _
  , DisplayName("Decimal Places") _
  , TypeConverterAttribute(GetType(gSeriesDecimals))> _
  Public Property pgAxisDecimals() As String

    Get
      pgAxisDecimals = AxisUnits
    End Get
    Set(ByVal value As String)
      AxisUnits = value
      frmMain.setAxisDPs(AxisUnits)
    End Set

  End Property

  <Category("Change Axis Format") _
, Description("Select colour for Axis Labels") _
, DisplayName("Axis Label Colour")> _
  Public Property pgChartAxisLabelColor() As Color

    Get
      pgChartAxisLabelColor = ChartAxisLabelColor
    End Get
    Set(ByVal value As Color)
      ChartAxisLabelColor = value
      frmMain.setAxisLabelColor(ChartAxisLabelColor)
    End Set

  End Property

  <Category("Change Axis Format") _
  , Description("Select colour for X Axis") _
  , DisplayName("X Axis Colour")> _
  Public Property pgChartXAxisColor() As Color

    Get
      pgChartXAxisColor = ChartAxisXLineColor
    End Get
    Set(ByVal value As Color)
      ChartAxisXLineColor = value
      frmMain.setXAxisColor(ChartAxisXLineColor)
    End Set

  End Property

  <Category("Change Axis Format") _
  , Description("Set X Axis Style") _
  , DisplayName("X Axis Style") _
  , TypeConverterAttribute(GetType(gLineStyle))> _
  Public Property pgXAxisStyle() As String

    Get
      ' Turns the stored index back into its name, so ChartAxisXLineStyle = 4 shows as "Dot". A
      ' stored index outside 0 to 5 would make this getter throw IndexOutOfRangeException.
      pgXAxisStyle = LineStyle(ChartAxisXLineStyle)
    End Get
    Set(ByVal value As String)
      ' Linear search for the chosen name: "DashDot" matches at n = 2, so 2 is stored and sent to
      ' setXAxisStyle. The names are distinct, so at most one match fires. A name not in LineStyle
      ' leaves the setting unchanged and frmMain is not called.
      For n = 0 To 5
        If value = LineStyle(n) Then
          ChartAxisXLineStyle = n
          frmMain.setXAxisStyle(ChartAxisXLineStyle)
        End If
      Next n
    End Set

  End Property

  ''' <summary>
  ''' Width is offered through the same converter as decimal places. The string is assigned straight
  ''' to ChartAxisXLineWidth, and that variable is what setXAxisWidth receives.
  ''' </summary>
  <Category("Change Axis Format") _
  , Description("Set X Axis Width") _
  , DisplayName("X Axis Width") _
  , TypeConverterAttribute(GetType(gSeriesDecimals))> _
  Public Property pgXAxisWidth() As String

    Get
      pgXAxisWidth = ChartAxisXLineWidth
    End Get
    Set(ByVal value As String)
      ChartAxisXLineWidth = value
      frmMain.setXAxisWidth(ChartAxisXLineWidth)
    End Set

  End Property

  <Category("Change Axis Format") _
    , Description("Select colour for X Grid") _
    , DisplayName("X Grid Colour")> _
  Public Property pgXGridColor() As Color

    Get
      pgXGridColor = ChartAxisXMajorGridLineColor
    End Get
    Set(ByVal value As Color)
      ChartAxisXMajorGridLineColor = value
      frmMain.setXAxisGridColor(ChartAxisXMajorGridLineColor)
    End Set

  End Property

  <Category("Change Axis Format") _
 , Description("Set X Grid Style") _
 , DisplayName("X Grid Style") _
 , TypeConverterAttribute(GetType(gLineStyle))> _
  Public Property pgXGridStyle() As String

    Get
      pgXGridStyle = LineStyle(ChartAxisXMajorGridLineStyle)
    End Get
    Set(ByVal value As String)
      ' Same lookup as the X axis style: a matching name stores its index in
      ' ChartAxisXMajorGridLineStyle and calls setXGridStyle, while no match changes nothing.
      For n = 0 To 5
        If value = LineStyle(n) Then
          ChartAxisXMajorGridLineStyle = n
          frmMain.setXGridStyle(ChartAxisXMajorGridLineStyle)
        End If
      Next n
    End Set

  End Property

  <Category("Change Axis Format") _
 , Description("Set X Grid Width") _
 , DisplayName("X Grid Width") _
 , TypeConverterAttribute(GetType(gSeriesDecimals))> _
  Public Property pgXGridWidth() As String

    Get
      pgXGridWidth = ChartAxisXMajorGridLineWidth
    End Get
    Set(ByVal value As String)
      ChartAxisXMajorGridLineWidth = value
      frmMain.setXGridWidth(ChartAxisXMajorGridLineWidth)
    End Set

  End Property

  <Category("Change Axis Format") _
 , Description("Select colour for Y Axis") _
 , DisplayName("Y Axis Colour")> _
  Public Property pgChartYAxisColor() As Color

    Get
      pgChartYAxisColor = ChartAxisYLineColor
    End Get
    Set(ByVal value As Color)
      ChartAxisYLineColor = value
      frmMain.setYAxisColor(ChartAxisYLineColor)
    End Set

  End Property

  <Category("Change Axis Format") _
, Description("Set Y Axis Style") _
, DisplayName("Y Axis Style") _
, TypeConverterAttribute(GetType(gLineStyle))> _
  Public Property pgYAxisStyle() As String

    Get
      pgYAxisStyle = LineStyle(ChartAxisYLineStyle)
    End Get
    Set(ByVal value As String)
      ' Y axis style follows the same index lookup, so "Solid" stores 5 in ChartAxisYLineStyle
      ' before setYAxisStyle is called.
      For n = 0 To 5
        If value = LineStyle(n) Then
          ChartAxisYLineStyle = n
          frmMain.setYAxisStyle(ChartAxisYLineStyle)
        End If
      Next n
    End Set

  End Property

  <Category("Change Axis Format") _
    , Description("Set Y Axis Width") _
    , DisplayName("Y Axis Width") _
    , TypeConverterAttribute(GetType(gSeriesDecimals))> _
  Public Property pgYAxisWidth() As String

    Get
      pgYAxisWidth = ChartAxisYLineWidth
    End Get
    Set(ByVal value As String)
      ChartAxisYLineWidth = value
      frmMain.setYAxisWidth(ChartAxisYLineWidth)
    End Set

  End Property

  <Category("Change Axis Format") _
    , Description("Select colour for Y Grid") _
    , DisplayName("Y Grid Colour")> _
  Public Property pgYGridColor() As Color

    Get
      pgYGridColor = ChartAxisYMajorGridLineColor
    End Get
    Set(ByVal value As Color)
      ChartAxisYMajorGridLineColor = value
      frmMain.setYAxisGridColor(ChartAxisYMajorGridLineColor)
    End Set

  End Property

  <Category("Change Axis Format") _
 , Description("Set Y Grid Style") _
 , DisplayName("Y Grid Style") _
 , TypeConverterAttribute(GetType(gLineStyle))> _
  Public Property pgyGridStyle() As String

    Get
      pgyGridStyle = LineStyle(ChartAxisYMajorGridLineStyle)
    End Get
    Set(ByVal value As String)
      ' Y grid lookup: "DashDotDot" stores 3 in ChartAxisYMajorGridLineStyle, and an unknown name
      ' leaves it untouched.
      For n = 0 To 5
        If value = LineStyle(n) Then
          ChartAxisYMajorGridLineStyle = n
          frmMain.setYGridStyle(ChartAxisYMajorGridLineStyle)
        End If
      Next n
    End Set

  End Property

  <Category("Change Axis Format") _
 , Description("Set Y Grid Width") _
 , DisplayName("Y Grid Width") _
 , TypeConverterAttribute(GetType(gSeriesDecimals))> _
  Public Property pgYGridWidth() As String

    Get
      pgYGridWidth = ChartAxisYMajorGridLineWidth
    End Get
    Set(ByVal value As String)
      ChartAxisYMajorGridLineWidth = value
      frmMain.setYGridWidth(ChartAxisYMajorGridLineWidth)
    End Set

  End Property

#End Region

#Region " Change Chart Area "

  <Category("Change Chart Area") _
, Description("Set Chart Area to Transparent ?") _
, DisplayName("Transparent Chart Area ?")> _
  Public Property pgChartTransparent() As Boolean

    Get
      pgChartTransparent = Transparent
    End Get
    Set(ByVal value As Boolean)
      ' Stored first so that setChartTransparent receives the new flag, and the getter reports the
      ' same value afterwards.
      Transparent = value
      frmMain.setChartTransparent(Transparent)
    End Set

  End Property

  <Category("Change Chart Area") _
, Description("Set Chart Area Back Colour") _
, DisplayName("Back Colour")> _
  Public Property pgChartChartBackColor() As Color

    Get
      pgChartChartBackColor = ChartChartBackColor
    End Get
    Set(ByVal value As Color)
      ChartChartBackColor = value
      frmMain.setChartBackColor(ChartChartBackColor)
    End Set

  End Property

  ''' <summary>
  ''' Shown as "Fore Colour", but the value read and written is ChartBackGradientEndColor, and it
  ''' goes to setChartGradForeColor. Look for that name when tracing this setting.
  ''' </summary>
  <Category("Change Chart Area") _
, Description("Set Chart Area Fore Colour") _
, DisplayName("Fore Colour")> _
  Public Property pgChartBackGradientEndColor() As Color

    Get
      pgChartBackGradientEndColor = ChartBackGradientEndColor
    End Get
    Set(ByVal value As Color)
      ChartBackGradientEndColor = value
      frmMain.setChartGradForeColor(ChartBackGradientEndColor)
    End Set

  End Property

  <Category("Change Chart Area") _
,  Description("Set Chart Area Gradient Style") _
,  DisplayName("Gradient Style") _
, TypeConverterAttribute(GetType(gGradient))> _
  Public Property pgChartChartBackGradientType() As String

    Get
      ' With ChartChartBackGradientType = 3 the grid shows "Center". Stored values must stay
      ' within 0 to 7 for this lookup to succeed.
      pgChartChartBackGradientType = GradientStyle(ChartChartBackGradientType)
    End Get
    Set(ByVal value As String)
      ' Choosing "DiagonalLeft" stores 4 and calls setChartBackStyle with 4. The upper bound 7 is
      ' the last GradientStyle index.
      For n = 0 To 7
        If value = GradientStyle(n) Then
          ChartChartBackGradientType = n
          frmMain.setChartBackStyle(ChartChartBackGradientType)
        End If
      Next n
    End Set

  End Property

  <Category("Change Chart Area") _
, Description("Set Chart Area Shadow Depth") _
, DisplayName("Shadow Depth") _
, TypeConverterAttribute(GetType(ShadowDepth))> _
  Public Property pgChartShadowOffset() As String

    Get
      ' The offset is kept as the string the ShadowDepth converter supplied and passed to
      ' setChartShadow as is.
      pgChartShadowOffset = ChartShadowOffset
    End Get
    Set(ByVal value As String)
      ChartShadowOffset = value
      frmMain.setChartShadow(ChartShadowOffset)
    End Set

  End Property

#End Region

#Region "Change Chart Border"

  <Category("Change Chart Border") _
   , Description("Set Chart Area Border Colour") _
   , DisplayName("Border Colour")> _
  Public Property pgChartBorderColor() As Color

    Get
      pgChartBorderColor = ChartBorderColor
    End Get
    Set(ByVal value As Color)
      ChartBorderColor = value
      frmMain.setChartBorderColor(ChartBorderColor)
    End Set

  End Property

  <Category("Change Chart Border") _
, Description("Set Chart Area Border Style") _
, DisplayName("Border Style") _
, TypeConverterAttribute(GetType(gLineStyle))> _
  Public Property pgChartBorderStyle() As String

    Get
      pgChartBorderStyle = LineStyle(ChartBorderStyle)
    End Get
    Set(ByVal value As String)
      ' The border uses the same six LineStyle names, so "Dot" stores 4 in ChartBorderStyle.
      For n = 0 To 5
        If value = LineStyle(n) Then
          ChartBorderStyle = n
          frmMain.setChartBorderStyle(ChartBorderStyle)
        End If
      Next n
    End Set

  End Property

  <Category("Change Chart Border") _
, Description("Set Chart Area Border Width") _
, DisplayName("Border Width") _
, TypeConverterAttribute(GetType(gSeriesDecimals))> _
  Public Property pgChartBorderWidth() As String

    Get
      pgChartBorderWidth = ChartBorderWidth
    End Get
    Set(ByVal value As String)
      ' As with the axis widths, the string goes straight into ChartBorderWidth before
      ' setChartBorderWidth is called.
      ChartBorderWidth = value
      frmMain.setChartBorderWidth(ChartBorderWidth)
    End Set

  End Property

  ''' <summary>
  ''' Labelled "Border Back Colour", this property writes ChartBackColor, which is distinct from the
  ''' ChartChartBackColor behind the chart-area "Back Colour".
  ''' </summary>
  <Category("Change Chart Border") _
, Description("Set Chart Border Back Colour") _
, DisplayName("Border Back Colour")> _
  Public Property pgChartBackColor() As Color

    Get
      pgChartBackColor = ChartBackColor
    End Get
    Set(ByVal value As Color)
      ChartBackColor = value
      frmMain.setChartBorderBackColor(ChartBackColor)
    End Set

  End Property

  ''' <summary>
  ''' "Border Fore Colour" maps to BackGradientEndColor, the border counterpart of
  ''' ChartBackGradientEndColor in the chart-area section.
  ''' </summary>
  <Category("Change Chart Border") _
, Description("Set Chart Border Fore Colour") _
, DisplayName("Border Fore Colour")> _
  Public Property pgBackGradientEndColor() As Color

    Get
      pgBackGradientEndColor = BackGradientEndColor
    End Get
    Set(ByVal value As Color)
      BackGradientEndColor = value
      frmMain.setChartBorderForeColor(BackGradientEndColor)
    End Set

  End Property

  <Category("Change Chart Border") _
    , Description("Set Chart Border Gradient Type") _
    , DisplayName("Border Gradient Type") _
    , TypeConverterAttribute(GetType(gGradient))> _
  Public Property pgChartBackGradientType() As String

    Get
      pgChartBackGradientType = GradientStyle(ChartBackGradientType)
    End Get
    Set(ByVal value As String)
      ' Mirrors the chart-area gradient lookup but stores into ChartBackGradientType and calls
      ' setChartBorderBackStyle, so "HorizontalCenter" gives 6.
      For n = 0 To 7
        If value = GradientStyle(n) Then
          ChartBackGradientType = n
          frmMain.setChartBorderBackStyle(ChartBackGradientType)
        End If
      Next n
    End Set

  End Property

#End Region

End Class
