Option Strict On
Option Explicit On


Namespace My

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "14.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared addedHandler As Boolean

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.SettingsBase.Synchronized(New MySettings()), MySettings)

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Private Shared Sub AutoSaveSettings(sender As Global.System.Object, e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                ' Mono writes a setting that was never assigned as an empty value, which the next
                ' start reads back as an empty font name or colour: each is assigned before saving.
                For Each p As Global.System.Configuration.SettingsProperty In My.Settings.Properties
                    My.Settings(p.Name) = My.Settings(p.Name)
                Next
                My.Settings.Save()
            End If
        End Sub

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.DefaultSettingValueAttribute("Oilfield")> _
        <Global.System.Configuration.UserScopedSettingAttribute()> _
        Public Property AppUnits() As String
            Get
                Return CType(Me("AppUnits"), String)
            End Get
            Set(value As String)
                Me("AppUnits") = value
            End Set
        End Property

        <Global.System.Configuration.DefaultSettingValueAttribute("Verdana")> _
        <Global.System.Configuration.UserScopedSettingAttribute()> _
        Public Property ReportFont() As String
            Get
                Return CType(Me("ReportFont"), String)
            End Get
            Set(value As String)
                Me("ReportFont") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("Thistle")> _
        Public Property ResultBoxColor() As Drawing.Color
            Get
                Return CType(Me("ResultBoxColor"), Drawing.Color)
            End Get
            Set(value As Drawing.Color)
                Me("ResultBoxColor") = value
            End Set
        End Property

        <Global.System.Configuration.DefaultSettingValueAttribute("Microsoft Sans Serif")> _
        <Global.System.Configuration.UserScopedSettingAttribute()> _
        Public Property AxisFont() As String
            Get
                Return CType(Me("AxisFont"), String)
            End Get
            Set(value As String)
                Me("AxisFont") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("8.25")> _
        Public Property AxisFontSize() As Double
            Get
                Return CType(Me("AxisFontSize"), Double)
            End Get
            Set(value As Double)
                Me("AxisFontSize") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("Outside")> _
        Public Property LegendPlace() As String
            Get
                Return CType(Me("LegendPlace"), String)
            End Get
            Set(value As String)
                Me("LegendPlace") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("Center")> _
        Public Property LegendAlign() As String
            Get
                Return CType(Me("LegendAlign"), String)
            End Get
            Set(value As String)
                Me("LegendAlign") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("Bottom")> _
        Public Property LegendDock() As String
            Get
                Return CType(Me("LegendDock"), String)
            End Get
            Set(value As String)
                Me("LegendDock") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("Row")> _
        Public Property LegendType() As String
            Get
                Return CType(Me("LegendType"), String)
            End Get
            Set(value As String)
                Me("LegendType") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("9.75")> _
        Public Property ReportFontSize() As Double
            Get
                Return CType(Me("ReportFontSize"), Double)
            End Get
            Set(value As Double)
                Me("ReportFontSize") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Transparent() As Boolean
            Get
                Return CType(Me("Transparent"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Transparent") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property YGridWidth() As Integer
            Get
                Return CType(Me("YGridWidth"), Integer)
            End Get
            Set(value As Integer)
                Me("YGridWidth") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("4")> _
        Public Property YGridStyle() As Integer
            Get
                Return CType(Me("YGridStyle"), Integer)
            End Get
            Set(value As Integer)
                Me("YGridStyle") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("Silver")> _
        Public Property YGridColor() As Drawing.Color
            Get
                Return CType(Me("YGridColor"), Drawing.Color)
            End Get
            Set(value As Drawing.Color)
                Me("YGridColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property XGridWidth() As Integer
            Get
                Return CType(Me("XGridWidth"), Integer)
            End Get
            Set(value As Integer)
                Me("XGridWidth") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("4")> _
        Public Property XGridStyle() As Integer
            Get
                Return CType(Me("XGridStyle"), Integer)
            End Get
            Set(value As Integer)
                Me("XGridStyle") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("Silver")> _
        Public Property XGridColor() As Drawing.Color
            Get
                Return CType(Me("XGridColor"), Drawing.Color)
            End Get
            Set(value As Drawing.Color)
                Me("XGridColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property YAxisWidth() As Integer
            Get
                Return CType(Me("YAxisWidth"), Integer)
            End Get
            Set(value As Integer)
                Me("YAxisWidth") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("5")> _
        Public Property YAxisStyle() As Integer
            Get
                Return CType(Me("YAxisStyle"), Integer)
            End Get
            Set(value As Integer)
                Me("YAxisStyle") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
        Public Property YAxisColor() As Drawing.Color
            Get
                Return CType(Me("YAxisColor"), Drawing.Color)
            End Get
            Set(value As Drawing.Color)
                Me("YAxisColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property XAxisWidth() As Integer
            Get
                Return CType(Me("XAxisWidth"), Integer)
            End Get
            Set(value As Integer)
                Me("XAxisWidth") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("5")> _
        Public Property XAxisStyle() As Integer
            Get
                Return CType(Me("XAxisStyle"), Integer)
            End Get
            Set(value As Integer)
                Me("XAxisStyle") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
        Public Property XAxisColor() As Drawing.Color
            Get
                Return CType(Me("XAxisColor"), Drawing.Color)
            End Get
            Set(value As Drawing.Color)
                Me("XAxisColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("Firebrick")> _
        Public Property AxisLabelColor() As Drawing.Color
            Get
                Return CType(Me("AxisLabelColor"), Drawing.Color)
            End Get
            Set(value As Drawing.Color)
                Me("AxisLabelColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("Firebrick")> _
        Public Property LabelColor() As Drawing.Color
            Get
                Return CType(Me("LabelColor"), Drawing.Color)
            End Get
            Set(value As Drawing.Color)
                Me("LabelColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("2")> _
        Public Property ShadowOffset() As Integer
            Get
                Return CType(Me("ShadowOffset"), Integer)
            End Get
            Set(value As Integer)
                Me("ShadowOffset") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property BorderWidth() As Integer
            Get
                Return CType(Me("BorderWidth"), Integer)
            End Get
            Set(value As Integer)
                Me("BorderWidth") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("5")> _
        Public Property BorderStyle() As Integer
            Get
                Return CType(Me("BorderStyle"), Integer)
            End Get
            Set(value As Integer)
                Me("BorderStyle") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
        Public Property BorderColor() As Drawing.Color
            Get
                Return CType(Me("BorderColor"), Drawing.Color)
            End Get
            Set(value As Drawing.Color)
                Me("BorderColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("3")> _
        Public Property BackGradientType() As Integer
            Get
                Return CType(Me("BackGradientType"), Integer)
            End Get
            Set(value As Integer)
                Me("BackGradientType") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("White")> _
        Public Property ChartBackGradientEndColor() As Drawing.Color
            Get
                Return CType(Me("ChartBackGradientEndColor"), Drawing.Color)
            End Get
            Set(value As Drawing.Color)
                Me("ChartBackGradientEndColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("AntiqueWhite")> _
        Public Property BackGradientEndColor() As Drawing.Color
            Get
                Return CType(Me("BackGradientEndColor"), Drawing.Color)
            End Get
            Set(value As Drawing.Color)
                Me("BackGradientEndColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("White")> _
        Public Property ChartBackColor() As Drawing.Color
            Get
                Return CType(Me("ChartBackColor"), Drawing.Color)
            End Get
            Set(value As Drawing.Color)
                Me("ChartBackColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property ChartBackGradientType() As Integer
            Get
                Return CType(Me("ChartBackGradientType"), Integer)
            End Get
            Set(value As Integer)
                Me("ChartBackGradientType") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("White")> _
        Public Property BackColor() As Drawing.Color
            Get
                Return CType(Me("BackColor"), Drawing.Color)
            End Get
            Set(value As Drawing.Color)
                Me("BackColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("Microsoft Sans Serif")> _
        Public Property LegendFont() As String
            Get
                Return CType(Me("LegendFont"), String)
            End Get
            Set(value As String)
                Me("LegendFont") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("8")> _
        Public Property LegendFontSize() As Double
            Get
                Return CType(Me("LegendFontSize"), Double)
            End Get
            Set(value As Double)
                Me("LegendFontSize") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("Lime")> _
        Public Property ColorOilRate() As Drawing.Color
            Get
                Return CType(Me("ColorOilRate"), Drawing.Color)
            End Get
            Set(value As Drawing.Color)
                Me("ColorOilRate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("Blue")> _
        Public Property ColorWaterRate() As Drawing.Color
            Get
                Return CType(Me("ColorWaterRate"), Drawing.Color)
            End Get
            Set(value As Drawing.Color)
                Me("ColorWaterRate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("Fuchsia")> _
        Public Property ColorLiquidRate() As Drawing.Color
            Get
                Return CType(Me("ColorLiquidRate"), Drawing.Color)
            End Get
            Set(value As Drawing.Color)
                Me("ColorLiquidRate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("Cyan")> _
        Public Property ColorWatInjRate() As Drawing.Color
            Get
                Return CType(Me("ColorWatInjRate"), Drawing.Color)
            End Get
            Set(value As Drawing.Color)
                Me("ColorWatInjRate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
        Public Property ColorCum() As Drawing.Color
            Get
                Return CType(Me("ColorCum"), Drawing.Color)
            End Get
            Set(value As Drawing.Color)
                Me("ColorCum") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("Yellow")> _
        Public Property ColorCO2Rate() As Drawing.Color
            Get
                Return CType(Me("ColorCO2Rate"), Drawing.Color)
            End Get
            Set(value As Drawing.Color)
                Me("ColorCO2Rate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("192, 255, 255")> _
        Public Property ColorCO2InjRate() As Drawing.Color
            Get
                Return CType(Me("ColorCO2InjRate"), Drawing.Color)
            End Get
            Set(value As Drawing.Color)
                Me("ColorCO2InjRate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("192, 192, 255")> _
        Public Property ColorPolymerRate() As Drawing.Color
            Get
                Return CType(Me("ColorPolymerRate"), Drawing.Color)
            End Get
            Set(value As Drawing.Color)
                Me("ColorPolymerRate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("255, 192, 255")> _
        Public Property ColorSurfactantRate() As Drawing.Color
            Get
                Return CType(Me("ColorSurfactantRate"), Drawing.Color)
            End Get
            Set(value As Drawing.Color)
                Me("ColorSurfactantRate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("192, 192, 255")> _
        Public Property ColorSteamRate() As Drawing.Color
            Get
                Return CType(Me("ColorSteamRate"), Drawing.Color)
            End Get
            Set(value As Drawing.Color)
                Me("ColorSteamRate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property SeriesShadowOffset() As Integer
            Get
                Return CType(Me("SeriesShadowOffset"), Integer)
            End Get
            Set(value As Integer)
                Me("SeriesShadowOffset") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("7")> _
        Public Property SeriesBackGradientType() As Integer
            Get
                Return CType(Me("SeriesBackGradientType"), Integer)
            End Get
            Set(value As Integer)
                Me("SeriesBackGradientType") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("AntiqueWhite")> _
        Public Property SeriesEndColor() As Drawing.Color
            Get
                Return CType(Me("SeriesEndColor"), Drawing.Color)
            End Get
            Set(value As Drawing.Color)
                Me("SeriesEndColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
        Public Property SeriesBorderColor() As Drawing.Color
            Get
                Return CType(Me("SeriesBorderColor"), Drawing.Color)
            End Get
            Set(value As Drawing.Color)
                Me("SeriesBorderColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()>
        <Global.System.Configuration.DefaultSettingValueAttribute("2")>
        Public Property AxisUnits() As Integer
            Get
                Return CType(Me("AxisUnits"), Integer)
            End Get
            Set(value As Integer)
                Me("AxisUnits") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("Blue")> _
        Public Property VisualStyle() As String
            Get
                Return CType(Me("VisualStyle"), String)
            End Get
            Set(value As String)
                Me("VisualStyle") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.EORgui.My.MySettings
            Get
                Return Global.EORgui.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
