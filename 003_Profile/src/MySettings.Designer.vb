Option Strict On
Option Explicit On


Namespace My

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "10.0.0.0"),  _
 Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
Partial Friend NotInheritable Class MySettings
    Inherits Global.System.Configuration.ApplicationSettingsBase
    
    Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
    
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            ' Mono writes a setting that was never assigned as an empty value, which the next
            ' start reads back as an empty font name or colour: each is assigned before saving.
            For Each p As Global.System.Configuration.SettingsProperty In My.Settings.Properties
                My.Settings(p.Name) = My.Settings(p.Name)
            Next
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
    
    Public Shared ReadOnly Property [Default]() As MySettings
        Get
            
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
            Return defaultInstance
        End Get
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("Field")>  _
    Public Property ProfileType() As String
        Get
            Return CType(Me("ProfileType"),String)
        End Get
        Set
            Me("ProfileType") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("Oilfield")>  _
    Public Property ProfileUnits() As String
        Get
            Return CType(Me("ProfileUnits"),String)
        End Get
        Set
            Me("ProfileUnits") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("Monthly")>  _
    Public Property ProfileFrequency() As String
        Get
            Return CType(Me("ProfileFrequency"),String)
        End Get
        Set
            Me("ProfileFrequency") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("Oil")>  _
    Public Property FieldType() As String
        Get
            Return CType(Me("FieldType"),String)
        End Get
        Set
            Me("FieldType") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("0.05")>  _
    Public Property GlobalQaQi() As Double
        Get
            Return CType(Me("GlobalQaQi"),Double)
        End Get
        Set
            Me("GlobalQaQi") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
    Public Property ChartCumulatives() As Boolean
        Get
            Return CType(Me("ChartCumulatives"),Boolean)
        End Get
        Set
            Me("ChartCumulatives") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
    Public Property SeriesLabels() As Boolean
        Get
            Return CType(Me("SeriesLabels"),Boolean)
        End Get
        Set
            Me("SeriesLabels") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("Microsoft Sans Serif")>  _
    Public Property SeriesFont() As String
        Get
            Return CType(Me("SeriesFont"),String)
        End Get
        Set
            Me("SeriesFont") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("Top")>  _
    Public Property SeriesPosition() As String
        Get
            Return CType(Me("SeriesPosition"),String)
        End Get
        Set
            Me("SeriesPosition") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("Verdana")>  _
    Public Property ReportFont() As String
        Get
            Return CType(Me("ReportFont"),String)
        End Get
        Set
            Me("ReportFont") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("CalendarAnnual")>  _
    Public Property CalcFrequency() As String
        Get
            Return CType(Me("CalcFrequency"),String)
        End Get
        Set
            Me("CalcFrequency") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("Oil")>  _
    Public Property DispChart() As String
        Get
            Return CType(Me("DispChart"),String)
        End Get
        Set
            Me("DispChart") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("Microsoft Sans Serif")>  _
    Public Property AxisFont() As String
        Get
            Return CType(Me("AxisFont"),String)
        End Get
        Set
            Me("AxisFont") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("Outside")>  _
    Public Property LegendPlace() As String
        Get
            Return CType(Me("LegendPlace"),String)
        End Get
        Set
            Me("LegendPlace") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("Center")>  _
    Public Property LegendAlign() As String
        Get
            Return CType(Me("LegendAlign"),String)
        End Get
        Set
            Me("LegendAlign") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("Bottom")>  _
    Public Property LegendDock() As String
        Get
            Return CType(Me("LegendDock"),String)
        End Get
        Set
            Me("LegendDock") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("Row")>  _
    Public Property LegendType() As String
        Get
            Return CType(Me("LegendType"),String)
        End Get
        Set
            Me("LegendType") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("Microsoft Sans Serif")>  _
    Public Property LegendFont() As String
        Get
            Return CType(Me("LegendFont"),String)
        End Get
        Set
            Me("LegendFont") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("Linear")>  _
    Public Property ActualYAxisUnits() As String
        Get
            Return CType(Me("ActualYAxisUnits"),String)
        End Get
        Set
            Me("ActualYAxisUnits") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("Microsoft Sans Serif")>  _
    Public Property TitleFont() As String
        Get
            Return CType(Me("TitleFont"),String)
        End Get
        Set
            Me("TitleFont") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("Green")>  _
    Public Property OilColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("OilColor"),Global.System.Drawing.Color)
        End Get
        Set
            Me("OilColor") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("255, 51, 0")>  _
    Public Property GasColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("GasColor"),Global.System.Drawing.Color)
        End Get
        Set
            Me("GasColor") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("Blue")>  _
    Public Property WaterProdColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("WaterProdColor"),Global.System.Drawing.Color)
        End Get
        Set
            Me("WaterProdColor") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("153, 0, 153")>  _
    Public Property LiquidColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("LiquidColor"),Global.System.Drawing.Color)
        End Get
        Set
            Me("LiquidColor") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("0, 204, 255")>  _
    Public Property WaterInjColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("WaterInjColor"),Global.System.Drawing.Color)
        End Get
        Set
            Me("WaterInjColor") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("255, 204, 204")>  _
    Public Property GasInjColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("GasInjColor"),Global.System.Drawing.Color)
        End Get
        Set
            Me("GasInjColor") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("255, 153, 51")>  _
    Public Property GasCompColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("GasCompColor"),Global.System.Drawing.Color)
        End Get
        Set
            Me("GasCompColor") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("Yellow")>  _
    Public Property GasSalesColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("GasSalesColor"),Global.System.Drawing.Color)
        End Get
        Set
            Me("GasSalesColor") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("AntiqueWhite")>  _
    Public Property SeriesEndColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("SeriesEndColor"),Global.System.Drawing.Color)
        End Get
        Set
            Me("SeriesEndColor") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
    Public Property SeriesBorderColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("SeriesBorderColor"),Global.System.Drawing.Color)
        End Get
        Set
            Me("SeriesBorderColor") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
    Public Property SeriesBackGradientType() As Integer
        Get
            Return CType(Me("SeriesBackGradientType"),Integer)
        End Get
        Set
            Me("SeriesBackGradientType") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
    Public Property SeriesShadowOffset() As Integer
        Get
            Return CType(Me("SeriesShadowOffset"),Integer)
        End Get
        Set
            Me("SeriesShadowOffset") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("153, 51, 102")>  _
    Public Property SeriesFontColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("SeriesFontColor"),Global.System.Drawing.Color)
        End Get
        Set
            Me("SeriesFontColor") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("-45")>  _
    Public Property SeriesAngle() As Integer
        Get
            Return CType(Me("SeriesAngle"),Integer)
        End Get
        Set
            Me("SeriesAngle") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
    Public Property SeriesDecimals() As Integer
        Get
            Return CType(Me("SeriesDecimals"),Integer)
        End Get
        Set
            Me("SeriesDecimals") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
    Public Property WSSeriesLabels() As Boolean
        Get
            Return CType(Me("WSSeriesLabels"),Boolean)
        End Get
        Set
            Me("WSSeriesLabels") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("9.75")>  _
    Public Property ReportFontSize() As Double
        Get
            Return CType(Me("ReportFontSize"),Double)
        End Get
        Set
            Me("ReportFontSize") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("8")>  _
    Public Property SeriesFontSize() As Double
        Get
            Return CType(Me("SeriesFontSize"),Double)
        End Get
        Set
            Me("SeriesFontSize") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("50")>  _
    Public Property MDIncrement() As Double
        Get
            Return CType(Me("MDIncrement"),Double)
        End Get
        Set
            Me("MDIncrement") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("9")>  _
    Public Property AxisFontSize() As Double
        Get
            Return CType(Me("AxisFontSize"),Double)
        End Get
        Set
            Me("AxisFontSize") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property Transparent() As Boolean
        Get
            Return CType(Me("Transparent"),Boolean)
        End Get
        Set
            Me("Transparent") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("AntiqueWhite")>  _
    Public Property BackColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("BackColor"),Global.System.Drawing.Color)
        End Get
        Set
            Me("BackColor") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("White")>  _
    Public Property ChartBackColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("ChartBackColor"),Global.System.Drawing.Color)
        End Get
        Set
            Me("ChartBackColor") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("White")>  _
    Public Property BackSecondaryColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("BackSecondaryColor"),Global.System.Drawing.Color)
        End Get
        Set
            Me("BackSecondaryColor") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("White")>  _
    Public Property ChartBackGradientEndColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("ChartBackGradientEndColor"),Global.System.Drawing.Color)
        End Get
        Set
            Me("ChartBackGradientEndColor") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
    Public Property BackGradientStyle() As Integer
        Get
            Return CType(Me("BackGradientStyle"),Integer)
        End Get
        Set
            Me("BackGradientStyle") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
    Public Property ChartBackGradientType() As Integer
        Get
            Return CType(Me("ChartBackGradientType"),Integer)
        End Get
        Set
            Me("ChartBackGradientType") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
    Public Property BorderColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("BorderColor"),Global.System.Drawing.Color)
        End Get
        Set
            Me("BorderColor") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
    Public Property BorderStyle() As Integer
        Get
            Return CType(Me("BorderStyle"),Integer)
        End Get
        Set
            Me("BorderStyle") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
    Public Property BorderWidth() As Integer
        Get
            Return CType(Me("BorderWidth"),Integer)
        End Get
        Set
            Me("BorderWidth") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
    Public Property ShadowOffset() As Integer
        Get
            Return CType(Me("ShadowOffset"),Integer)
        End Get
        Set
            Me("ShadowOffset") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("0, 0, 0, 35")>  _
    Public Property LabelColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("LabelColor"),Global.System.Drawing.Color)
        End Get
        Set
            Me("LabelColor") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("102, 0, 51")>  _
    Public Property AxisLabelColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("AxisLabelColor"),Global.System.Drawing.Color)
        End Get
        Set
            Me("AxisLabelColor") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
    Public Property XAxisColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("XAxisColor"),Global.System.Drawing.Color)
        End Get
        Set
            Me("XAxisColor") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
    Public Property XAxisStyle() As Integer
        Get
            Return CType(Me("XAxisStyle"),Integer)
        End Get
        Set
            Me("XAxisStyle") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
    Public Property XAxisWidth() As Integer
        Get
            Return CType(Me("XAxisWidth"),Integer)
        End Get
        Set
            Me("XAxisWidth") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
    Public Property YAxisColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("YAxisColor"),Global.System.Drawing.Color)
        End Get
        Set
            Me("YAxisColor") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
    Public Property YAxisStyle() As Integer
        Get
            Return CType(Me("YAxisStyle"),Integer)
        End Get
        Set
            Me("YAxisStyle") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
    Public Property YAxisWidth() As Integer
        Get
            Return CType(Me("YAxisWidth"),Integer)
        End Get
        Set
            Me("YAxisWidth") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("Silver")>  _
    Public Property XGridColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("XGridColor"),Global.System.Drawing.Color)
        End Get
        Set
            Me("XGridColor") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("4")>  _
    Public Property XGridStyle() As Integer
        Get
            Return CType(Me("XGridStyle"),Integer)
        End Get
        Set
            Me("XGridStyle") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
    Public Property XGridWidth() As Integer
        Get
            Return CType(Me("XGridWidth"),Integer)
        End Get
        Set
            Me("XGridWidth") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("Silver")>  _
    Public Property YGridColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("YGridColor"),Global.System.Drawing.Color)
        End Get
        Set
            Me("YGridColor") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("4")>  _
    Public Property YGridStyle() As Integer
        Get
            Return CType(Me("YGridStyle"),Integer)
        End Get
        Set
            Me("YGridStyle") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
    Public Property BackColorTransparent() As Boolean
        Get
            Return CType(Me("BackColorTransparent"),Boolean)
        End Get
        Set
            Me("BackColorTransparent") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
    Public Property TitleAlignment() As Integer
        Get
            Return CType(Me("TitleAlignment"),Integer)
        End Get
        Set
            Me("TitleAlignment") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
    Public Property TitleFontColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("TitleFontColor"),Global.System.Drawing.Color)
        End Get
        Set
            Me("TitleFontColor") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
    Public Property TitleFontSize() As Decimal
        Get
            Return CType(Me("TitleFontSize"),Decimal)
        End Get
        Set
            Me("TitleFontSize") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("0, 0, 0, 35")>  _
    Public Property TitleColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("TitleColor"),Global.System.Drawing.Color)
        End Get
        Set
            Me("TitleColor") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
    Public Property AxisUnits() As Integer
        Get
            Return CType(Me("AxisUnits"),Integer)
        End Get
        Set
            Me("AxisUnits") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("0, 0, 0, 150")>  _
    Public Property PDRateColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("PDRateColor"),Global.System.Drawing.Color)
        End Get
        Set
            Me("PDRateColor") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("8")>  _
    Public Property LegendFontSize() As Double
        Get
            Return CType(Me("LegendFontSize"),Double)
        End Get
        Set
            Me("LegendFontSize") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("8")>  _
    Public Property MarkerSize() As Integer
        Get
            Return CType(Me("MarkerSize"),Integer)
        End Get
        Set
            Me("MarkerSize") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
    Public Property YGridWidth() As Integer
        Get
            Return CType(Me("YGridWidth"),Integer)
        End Get
        Set
            Me("YGridWidth") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property DisplayTitle() As Boolean
        Get
            Return CType(Me("DisplayTitle"),Boolean)
        End Get
        Set
            Me("DisplayTitle") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
    Public Property SkinGradient() As Integer
        Get
            Return CType(Me("SkinGradient"),Integer)
        End Get
        Set
            Me("SkinGradient") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("0, 0, 0, 29")>  _
    Public Property SkinEndColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("SkinEndColor"),Global.System.Drawing.Color)
        End Get
        Set
            Me("SkinEndColor") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("Silver")>  _
    Public Property SkinStartColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("SkinStartColor"),Global.System.Drawing.Color)
        End Get
        Set
            Me("SkinStartColor") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
    Public Property SkinStyle() As Integer
        Get
            Return CType(Me("SkinStyle"),Integer)
        End Get
        Set
            Me("SkinStyle") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
    Public Property TitleBorderWidth() As Integer
        Get
            Return CType(Me("TitleBorderWidth"),Integer)
        End Get
        Set
            Me("TitleBorderWidth") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
    Public Property TitleBorderColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("TitleBorderColor"),Global.System.Drawing.Color)
        End Get
        Set
            Me("TitleBorderColor") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("White")>  _
    Public Property TitleBackColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("TitleBackColor"),Global.System.Drawing.Color)
        End Get
        Set
            Me("TitleBackColor") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("White")>  _
    Public Property ResultBoxColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("ResultBoxColor"),Global.System.Drawing.Color)
        End Get
        Set
            Me("ResultBoxColor") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("Silver")>  _
    Public Property SeriesLabelColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("SeriesLabelColor"),Global.System.Drawing.Color)
        End Get
        Set
            Me("SeriesLabelColor") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property RecentDocuments() As Global.System.Collections.Specialized.StringCollection
        Get
            Return CType(Me("RecentDocuments"),Global.System.Collections.Specialized.StringCollection)
        End Get
        Set
            Me("RecentDocuments") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("Windows7")>  _
    Public Property UserVisualStyle() As String
        Get
            Return CType(Me("UserVisualStyle"),String)
        End Get
        Set
            Me("UserVisualStyle") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
    Public Property DecimalPlaces() As Integer
        Get
            Return CType(Me("DecimalPlaces"),Integer)
        End Get
        Set
            Me("DecimalPlaces") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("")>  _
    Public Property TitleText() As String
        Get
            Return CType(Me("TitleText"),String)
        End Get
        Set
            Me("TitleText") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
    Public Property Y2SeriesNumber() As Integer
        Get
            Return CType(Me("Y2SeriesNumber"),Integer)
        End Get
        Set
            Me("Y2SeriesNumber") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("Firebrick")>  _
    Public Property WellSeriesColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("WellSeriesColor"),Global.System.Drawing.Color)
        End Get
        Set
            Me("WellSeriesColor") = value
        End Set
    End Property
End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.Profile.My.MySettings
            Get
                Return Global.Profile.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
