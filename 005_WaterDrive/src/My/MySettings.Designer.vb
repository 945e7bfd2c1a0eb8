Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "14.0.0.0"),  _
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
         Global.System.Configuration.DefaultSettingValueAttribute("Oilfield")>  _
        Public Property AppUnits() As String
            Get
                Return CType(Me("AppUnits"),String)
            End Get
            Set
                Me("AppUnits") = value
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
         Global.System.Configuration.DefaultSettingValueAttribute("Thistle")>  _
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
         Global.System.Configuration.DefaultSettingValueAttribute("8.25")>  _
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
         Global.System.Configuration.DefaultSettingValueAttribute("White")>  _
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
         Global.System.Configuration.DefaultSettingValueAttribute("LightSkyBlue")>  _
        Public Property BackGradientEndColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("BackGradientEndColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("BackGradientEndColor") = value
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
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property BackGradientType() As Integer
            Get
                Return CType(Me("BackGradientType"),Integer)
            End Get
            Set
                Me("BackGradientType") = value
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
         Global.System.Configuration.DefaultSettingValueAttribute("4")>  _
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
         Global.System.Configuration.DefaultSettingValueAttribute("Firebrick")>  _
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
         Global.System.Configuration.DefaultSettingValueAttribute("Firebrick")>  _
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
         Global.System.Configuration.DefaultSettingValueAttribute("Chartreuse")>  _
        Public Property ColorSC() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorSC"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorSC") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("OliveDrab")>  _
        Public Property ColorBJ() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorBJ"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorBJ") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Crimson")>  _
        Public Property ColorAct() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorAct"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorAct") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DispSC() As Boolean
            Get
                Return CType(Me("DispSC"),Boolean)
            End Get
            Set
                Me("DispSC") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DispBJ() As Boolean
            Get
                Return CType(Me("DispBJ"),Boolean)
            End Get
            Set
                Me("DispBJ") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Chartreuse")>  _
        Public Property ColorPa() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorPa"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorPa") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("OliveDrab")>  _
        Public Property ColorOR() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorOR"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorOR") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DispPA() As Boolean
            Get
                Return CType(Me("DispPA"),Boolean)
            End Get
            Set
                Me("DispPA") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DispOR() As Boolean
            Get
                Return CType(Me("DispOR"),Boolean)
            End Get
            Set
                Me("DispOR") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("6")>  _
        Public Property SeriesBackGradientType() As String
            Get
                Return CType(Me("SeriesBackGradientType"),String)
            End Get
            Set
                Me("SeriesBackGradientType") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ColorCapacity() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorCapacity"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorCapacity") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Red")>  _
        Public Property ColorDiffuseY2() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorDiffuseY2"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorDiffuseY2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("IndianRed")>  _
        Public Property ColorDiffuseY1() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorDiffuseY1"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorDiffuseY1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Red")>  _
        Public Property ColorDykstra() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorDykstra"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorDykstra") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Blue")>  _
        Public Property Colorfw() As Global.System.Drawing.Color
            Get
                Return CType(Me("Colorfw"),Global.System.Drawing.Color)
            End Get
            Set
                Me("Colorfw") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Red")>  _
        Public Property ColorGOR() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorGOR"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorGOR") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Violet")>  _
        Public Property ColorHLiquidRate() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorHLiquidRate"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorHLiquidRate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Green")>  _
        Public Property ColorHOilRate() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorHOilRate"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorHOilRate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Green")>  _
        Public Property ColorHRate() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorHRate"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorHRate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Cyan")>  _
        Public Property ColorHWatercut() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorHWatercut"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorHWatercut") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Green")>  _
        Public Property Colorkro() As Global.System.Drawing.Color
            Get
                Return CType(Me("Colorkro"),Global.System.Drawing.Color)
            End Get
            Set
                Me("Colorkro") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Blue")>  _
        Public Property Colorkrw() As Global.System.Drawing.Color
            Get
                Return CType(Me("Colorkrw"),Global.System.Drawing.Color)
            End Get
            Set
                Me("Colorkrw") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Blue")>  _
        Public Property ColorLayer() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorLayer"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorLayer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Red")>  _
        Public Property ColorLorenz() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorLorenz"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorLorenz") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ColorLorenzSL() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorLorenzSL"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorLorenzSL") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Red")>  _
        Public Property ColorOilcut() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorOilcut"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorOilcut") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("255, 128, 0")>  _
        Public Property ColorPerm() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorPerm"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorPerm") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("255, 128, 255")>  _
        Public Property ColorPLiquidRate() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorPLiquidRate"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorPLiquidRate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("128, 255, 128")>  _
        Public Property ColorPOilRate() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorPOilRate"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorPOilRate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("255, 192, 128")>  _
        Public Property ColorPoly() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorPoly"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorPoly") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Lime")>  _
        Public Property ColorPoro() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorPoro"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorPoro") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("128, 255, 128")>  _
        Public Property ColorPRate() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorPRate"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorPRate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("192, 255, 255")>  _
        Public Property ColorPWatercut() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorPWatercut"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorPWatercut") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("255, 192, 128")>  _
        Public Property ColorSegY2() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorSegY2"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorSegY2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("255, 224, 192")>  _
        Public Property ColorSegY1() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorSegY1"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorSegY1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Red")>  _
        Public Property ColorWelgeSL() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorWelgeSL"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorWelgeSL") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Violet")>  _
        Public Property ColorLiquidCum() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorLiquidCum"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorLiquidCum") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Violet")>  _
        Public Property ColorLiquidRate() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorLiquidRate"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorLiquidRate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Green")>  _
        Public Property ColorOilCum() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorOilCum"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorOilCum") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("192, 255, 192")>  _
        Public Property ColorOilRate() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorOilRate"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorOilRate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("128, 255, 255")>  _
        Public Property ColorWOR() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorWOR"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorWOR") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Red")>  _
        Public Property ColorWSL() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorWSL"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorWSL") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Blue")>  _
        Public Property ColorWaterCum() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorWaterCum"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorWaterCum") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Cyan")>  _
        Public Property ColorWatercut() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorWatercut"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorWatercut") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("DodgerBlue")>  _
        Public Property ColorWaterRate() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorWaterRate"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorWaterRate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Cyan")>  _
        Public Property ColorWatInjCum() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorWatInjCum"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorWatInjCum") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("192, 255, 255")>  _
        Public Property ColorWatInjRate() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorWatInjRate"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorWatInjRate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DispHGOR() As Boolean
            Get
                Return CType(Me("DispHGOR"),Boolean)
            End Get
            Set
                Me("DispHGOR") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DispHLiquidRate() As Boolean
            Get
                Return CType(Me("DispHLiquidRate"),Boolean)
            End Get
            Set
                Me("DispHLiquidRate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DispHOilRate() As Boolean
            Get
                Return CType(Me("DispHOilRate"),Boolean)
            End Get
            Set
                Me("DispHOilRate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DispHRate() As Boolean
            Get
                Return CType(Me("DispHRate"),Boolean)
            End Get
            Set
                Me("DispHRate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DispHWatercut() As Boolean
            Get
                Return CType(Me("DispHWatercut"),Boolean)
            End Get
            Set
                Me("DispHWatercut") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DispPLiquidRate() As Boolean
            Get
                Return CType(Me("DispPLiquidRate"),Boolean)
            End Get
            Set
                Me("DispPLiquidRate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DispPOilRate() As Boolean
            Get
                Return CType(Me("DispPOilRate"),Boolean)
            End Get
            Set
                Me("DispPOilRate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DispPRate() As Boolean
            Get
                Return CType(Me("DispPRate"),Boolean)
            End Get
            Set
                Me("DispPRate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DispPWatercut() As Boolean
            Get
                Return CType(Me("DispPWatercut"),Boolean)
            End Get
            Set
                Me("DispPWatercut") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DispWLiquidRate() As Boolean
            Get
                Return CType(Me("DispWLiquidRate"),Boolean)
            End Get
            Set
                Me("DispWLiquidRate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DispWOilRate() As Boolean
            Get
                Return CType(Me("DispWOilRate"),Boolean)
            End Get
            Set
                Me("DispWOilRate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DispWWatercut() As Boolean
            Get
                Return CType(Me("DispWWatercut"),Boolean)
            End Get
            Set
                Me("DispWWatercut") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DispY2Axis() As Boolean
            Get
                Return CType(Me("DispY2Axis"),Boolean)
            End Get
            Set
                Me("DispY2Axis") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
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
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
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
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MarkerStyle() As Integer
            Get
                Return CType(Me("MarkerStyle"),Integer)
            End Get
            Set
                Me("MarkerStyle") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("MediumSeaGreen")>  _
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
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MarkerAct() As Integer
            Get
                Return CType(Me("MarkerAct"),Integer)
            End Get
            Set
                Me("MarkerAct") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MarkerBJ() As Integer
            Get
                Return CType(Me("MarkerBJ"),Integer)
            End Get
            Set
                Me("MarkerBJ") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property MarkerCapacity() As Integer
            Get
                Return CType(Me("MarkerCapacity"),Integer)
            End Get
            Set
                Me("MarkerCapacity") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MarkerDiffuseY2() As Integer
            Get
                Return CType(Me("MarkerDiffuseY2"),Integer)
            End Get
            Set
                Me("MarkerDiffuseY2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MarkerDiffuseY1() As Integer
            Get
                Return CType(Me("MarkerDiffuseY1"),Integer)
            End Get
            Set
                Me("MarkerDiffuseY1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MarkerDykstra() As Integer
            Get
                Return CType(Me("MarkerDykstra"),Integer)
            End Get
            Set
                Me("MarkerDykstra") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property Markerfw() As Integer
            Get
                Return CType(Me("Markerfw"),Integer)
            End Get
            Set
                Me("Markerfw") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MarkerHliquidRate() As Integer
            Get
                Return CType(Me("MarkerHliquidRate"),Integer)
            End Get
            Set
                Me("MarkerHliquidRate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MarkerHOilRate() As Integer
            Get
                Return CType(Me("MarkerHOilRate"),Integer)
            End Get
            Set
                Me("MarkerHOilRate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MarkerHRate() As Integer
            Get
                Return CType(Me("MarkerHRate"),Integer)
            End Get
            Set
                Me("MarkerHRate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MarkerHWatercut() As Integer
            Get
                Return CType(Me("MarkerHWatercut"),Integer)
            End Get
            Set
                Me("MarkerHWatercut") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property Markerkro() As Integer
            Get
                Return CType(Me("Markerkro"),Integer)
            End Get
            Set
                Me("Markerkro") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property Markerkrw() As Integer
            Get
                Return CType(Me("Markerkrw"),Integer)
            End Get
            Set
                Me("Markerkrw") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MarkerLayer() As Integer
            Get
                Return CType(Me("MarkerLayer"),Integer)
            End Get
            Set
                Me("MarkerLayer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MarkerLorenz() As Integer
            Get
                Return CType(Me("MarkerLorenz"),Integer)
            End Get
            Set
                Me("MarkerLorenz") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MarkerLorenzSL() As Integer
            Get
                Return CType(Me("MarkerLorenzSL"),Integer)
            End Get
            Set
                Me("MarkerLorenzSL") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property MarkerOR() As Integer
            Get
                Return CType(Me("MarkerOR"),Integer)
            End Get
            Set
                Me("MarkerOR") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property MarkerPa() As Integer
            Get
                Return CType(Me("MarkerPa"),Integer)
            End Get
            Set
                Me("MarkerPa") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MarkerPerm() As Integer
            Get
                Return CType(Me("MarkerPerm"),Integer)
            End Get
            Set
                Me("MarkerPerm") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MarkerPLiquidRate() As Integer
            Get
                Return CType(Me("MarkerPLiquidRate"),Integer)
            End Get
            Set
                Me("MarkerPLiquidRate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MarkerPOilRate() As Integer
            Get
                Return CType(Me("MarkerPOilRate"),Integer)
            End Get
            Set
                Me("MarkerPOilRate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MarkerPoly() As Integer
            Get
                Return CType(Me("MarkerPoly"),Integer)
            End Get
            Set
                Me("MarkerPoly") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MarkerPoro() As Integer
            Get
                Return CType(Me("MarkerPoro"),Integer)
            End Get
            Set
                Me("MarkerPoro") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MarkerPRate() As Integer
            Get
                Return CType(Me("MarkerPRate"),Integer)
            End Get
            Set
                Me("MarkerPRate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MarkerPWatercut() As Integer
            Get
                Return CType(Me("MarkerPWatercut"),Integer)
            End Get
            Set
                Me("MarkerPWatercut") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MarkerSC() As Integer
            Get
                Return CType(Me("MarkerSC"),Integer)
            End Get
            Set
                Me("MarkerSC") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MarkerSegY2() As Integer
            Get
                Return CType(Me("MarkerSegY2"),Integer)
            End Get
            Set
                Me("MarkerSegY2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MarkerSegY1() As Integer
            Get
                Return CType(Me("MarkerSegY1"),Integer)
            End Get
            Set
                Me("MarkerSegY1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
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
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MarkerWelgeSL() As Integer
            Get
                Return CType(Me("MarkerWelgeSL"),Integer)
            End Get
            Set
                Me("MarkerWelgeSL") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MarkerLiquidCum() As Integer
            Get
                Return CType(Me("MarkerLiquidCum"),Integer)
            End Get
            Set
                Me("MarkerLiquidCum") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MarkerLiquidRate() As Integer
            Get
                Return CType(Me("MarkerLiquidRate"),Integer)
            End Get
            Set
                Me("MarkerLiquidRate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MarkerOilCum() As Integer
            Get
                Return CType(Me("MarkerOilCum"),Integer)
            End Get
            Set
                Me("MarkerOilCum") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MarkerOilRate() As Integer
            Get
                Return CType(Me("MarkerOilRate"),Integer)
            End Get
            Set
                Me("MarkerOilRate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MarkerWOR() As Integer
            Get
                Return CType(Me("MarkerWOR"),Integer)
            End Get
            Set
                Me("MarkerWOR") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MarkerWSL() As Integer
            Get
                Return CType(Me("MarkerWSL"),Integer)
            End Get
            Set
                Me("MarkerWSL") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MarkerWaterCum() As Integer
            Get
                Return CType(Me("MarkerWaterCum"),Integer)
            End Get
            Set
                Me("MarkerWaterCum") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MarkerWatercut() As Integer
            Get
                Return CType(Me("MarkerWatercut"),Integer)
            End Get
            Set
                Me("MarkerWatercut") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MarkerWaterRate() As Integer
            Get
                Return CType(Me("MarkerWaterRate"),Integer)
            End Get
            Set
                Me("MarkerWaterRate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MarkerWatInjCum() As Integer
            Get
                Return CType(Me("MarkerWatInjCum"),Integer)
            End Get
            Set
                Me("MarkerWatInjCum") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MarkerWatInjRate() As Integer
            Get
                Return CType(Me("MarkerWatInjRate"),Integer)
            End Get
            Set
                Me("MarkerWatInjRate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Firebrick")>  _
        Public Property ColorLog() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorLog"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorLog") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Windows7")>  _
        Public Property VisualStyle() As String
            Get
                Return CType(Me("VisualStyle"),String)
            End Get
            Set
                Me("VisualStyle") = value
            End Set
        End Property
    End Class
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.WaterDrive.My.MySettings
            Get
                Return Global.WaterDrive.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
