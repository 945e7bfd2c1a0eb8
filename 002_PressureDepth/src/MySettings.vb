' Stores the application's per-user preferences: units, axis titles, fonts and sizes, line
' thicknesses, tolerances, marker sizes and styles, legend layout, chart colours and display
' toggles. Each is a typed property over the string-keyed store of ApplicationSettingsBase. Every
' property reads or writes the base indexer under a key spelled exactly like the property, then
' casts the stored object to the declared type. On first read, the base class converts the
' DefaultSettingValueAttribute text into that type. One synchronized instance is created when the
' class is first used and is exposed through Default. The module at the end routes My.Settings to
' that same instance, so all callers share one set of values, and saving goes through the Save
' override.
Option Strict On
Option Explicit On


Namespace My

<Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "10.0.0.0"), _
 Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
Partial Friend NotInheritable Class MySettings
    Inherits Global.System.Configuration.ApplicationSettingsBase

    ''' <summary>
    ''' Synchronized marks the instance so the base class serializes concurrent access to its
    ''' indexer and Save. The CType back to MySettings depends on the returned object being of this
    ''' class. Because this is a Shared field initializer, the instance exists before Default is
    ''' first read.
    ''' </summary>
    Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    ''' <summary>
    ''' Becomes True once AutoSaveSettings has been attached to Shutdown. Default tests it both
    ''' outside and inside the lock.
    ''' </summary>
    Private Shared addedHandler As Boolean

    ''' <summary>
    ''' Lock target used only while attaching the shutdown handler, so two threads reading Default
    ''' for the first time cannot both attach it.
    ''' </summary>
    Private Shared addedHandlerLockObject As New Object

    ''' <summary>
    ''' Runs when the application raises Shutdown. It is attached lazily by Default rather than in a
    ''' constructor, so settings never read through Default are never hooked for saving.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        ' The application-level switch decides whether anything is written at exit; when it is
        ' False, unsaved changes made during the session are lost.
        If My.Application.SaveMySettingsOnExit Then
            ' My.Settings resolves to the same shared instance, so this call runs the overriding
            ' Save below, including its reassignment pass, not just the base save.
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region

    ''' <summary>
    ''' Single access point for the shared instance. In a Windows Forms build, its first read also
    ''' registers the exit save, so code that reaches the settings only through this property still
    ''' gets auto-save.
    ''' </summary>
    Public Shared ReadOnly Property [Default]() As MySettings
        Get

#If _MyType = "WindowsForms" Then
                   ' Double-checked test: after the first call, the unlocked check lets every
                   ' later read skip the lock entirely.
                   If Not addedHandler Then
                        SyncLock addedHandlerLockObject
                            ' Rechecked under the lock because another thread may have attached
                            ' the handler between the outer test and acquiring the lock; without
                            ' this, Save could run twice at shutdown.
                            If Not addedHandler Then
                                ' The handler is attached before the flag is set, so a thread that
                                ' sees True can rely on the handler already being in place.
                                AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                                addedHandler = True
                            End If
                        End SyncLock
                    End If
#End If
            ' Always the same object, whether or not the Windows Forms block was compiled in.
            Return defaultInstance
        End Get
    End Property

    ''' <summary>
    ''' Integer unit code with default 0, converted from the attribute text "0" on first read.
    ''' PressureUnits and TemperatureUnits follow the same pattern; nothing in this class maps the
    ''' codes to units.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("0")> _
    Public Property DepthUnits() As Integer
        Get
            ' The indexer key must match an entry in Properties. A misspelt key makes the base
            ' class throw SettingsPropertyNotFoundException instead of returning a default. CType
            ' then unboxes the stored Integer.
            Return CType(Me("DepthUnits"), Integer)
        End Get
        Set(ByVal value As Integer)
            ' Writing through the indexer makes the base class raise SettingChanging, then
            ' PropertyChanged, so any listeners see every assignment, including ones that keep the
            ' same value.
            Me("DepthUnits") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("0")> _
    Public Property PressureUnits() As Integer
        Get
            Return CType(Me("PressureUnits"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("PressureUnits") = value
        End Set
    End Property

    ''' <summary>
    ''' The default title text carries its own unit label. No code here updates this text when
    ''' PressureUnits changes, so the two can disagree unless the caller sets both.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("PRESSURE [ psi ]")> _
    Public Property PressureAxisTitle() As String
        Get
            Return CType(Me("PressureAxisTitle"), String)
        End Get
        Set(ByVal value As String)
            Me("PressureAxisTitle") = value
        End Set
    End Property

    ''' <summary>
    ''' Same arrangement as the pressure title: the stored text and DepthUnits are independent
    ''' settings.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("DEPTH [ ft tvdss ]")> _
    Public Property DepthAxisTitle() As String
        Get
            Return CType(Me("DepthAxisTitle"), String)
        End Get
        Set(ByVal value As String)
            Me("DepthAxisTitle") = value
        End Set
    End Property

    ''' <summary>
    ''' Free text with default "Right". The store accepts any string, so the code that interprets it
    ''' decides what happens with unexpected text.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Right")> _
    Public Property DisplayLayerPosition() As String
        Get
            Return CType(Me("DisplayLayerPosition"), String)
        End Get
        Set(ByVal value As String)
            Me("DisplayLayerPosition") = value
        End Set
    End Property

    ''' <summary>
    ''' Only the family name is stored; the size lives separately in PVTFontSize. A caller building
    ''' a font combines the two values, for example this name with size 9 from the default.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Microsoft Sans Serif")> _
    Public Property PVTFont() As String
        Get
            Return CType(Me("PVTFont"), String)
        End Get
        Set(ByVal value As String)
            Me("PVTFont") = value
        End Set
    End Property

    ''' <summary>
    ''' Family name paired with IntersectFontSize, whose default is 8.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Microsoft Sans Serif")> _
    Public Property IntersectFont() As String
        Get
            Return CType(Me("IntersectFont"), String)
        End Get
        Set(ByVal value As String)
            Me("IntersectFont") = value
        End Set
    End Property

    ''' <summary>
    ''' The key string and the property name are the stored identifier. Renaming either one,
    ''' including correcting its spelling, changes the key, and values saved under the old key are
    ''' no longer loaded.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("False")> _
    Public Property SeperateLogChart() As Boolean
        Get
            ' The default text "False" converts to Boolean False on first run. Afterwards,
            ' whatever value was last saved is returned.
            Return CType(Me("SeperateLogChart"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me("SeperateLogChart") = value
        End Set
    End Property

    ''' <summary>
    ''' A Single, so fractional sizes such as 9.5 round-trip through the store unchanged.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("9")> _
    Public Property PVTFontSize() As Single
        Get
            Return CType(Me("PVTFontSize"), Single)
        End Get
        Set(ByVal value As Single)
            Me("PVTFontSize") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("8")> _
    Public Property IntersectFontSize() As Single
        Get
            Return CType(Me("IntersectFontSize"), Single)
        End Get
        Set(ByVal value As Single)
            Me("IntersectFontSize") = value
        End Set
    End Property

    ''' <summary>
    ''' Line thickness for logs, default 1. PVTLineThickness and LayerLineThickness (default 2) are
    ''' separate keys and do not follow one another.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("1")> _
    Public Property LogsLineThickness() As Single
        Get
            Return CType(Me("LogsLineThickness"), Single)
        End Get
        Set(ByVal value As Single)
            Me("LogsLineThickness") = value
        End Set
    End Property

    ''' <summary>
    ''' Single tolerance with default 0.5. PVTRangeTol and LayerXRangeTol default to 0, so the three
    ''' tolerances start at different values.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("0.5")> _
    Public Property LogsXRangeTol() As Single
        Get
            Return CType(Me("LogsXRangeTol"), Single)
        End Get
        Set(ByVal value As Single)
            Me("LogsXRangeTol") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("1")> _
    Public Property PVTLineThickness() As Single
        Get
            Return CType(Me("PVTLineThickness"), Single)
        End Get
        Set(ByVal value As Single)
            Me("PVTLineThickness") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("0")> _
    Public Property PVTRangeTol() As Single
        Get
            Return CType(Me("PVTRangeTol"), Single)
        End Get
        Set(ByVal value As Single)
            Me("PVTRangeTol") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("0")> _
    Public Property LayerXRangeTol() As Single
        Get
            Return CType(Me("LayerXRangeTol"), Single)
        End Get
        Set(ByVal value As Single)
            Me("LayerXRangeTol") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("2")> _
    Public Property LayerLineThickness() As Single
        Get
            Return CType(Me("LayerLineThickness"), Single)
        End Get
        Set(ByVal value As Single)
            Me("LayerLineThickness") = value
        End Set
    End Property

    ''' <summary>
    ''' Default 15, which is larger than MarkerSize's default of 10. Each is stored and read on its
    ''' own.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("15")> _
    Public Property IntersectMarkerSize() As Single
        Get
            Return CType(Me("IntersectMarkerSize"), Single)
        End Get
        Set(ByVal value As Single)
            Me("IntersectMarkerSize") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("10")> _
    Public Property MarkerSize() As Single
        Get
            Return CType(Me("MarkerSize"), Single)
        End Get
        Set(ByVal value As Single)
            Me("MarkerSize") = value
        End Set
    End Property

    ''' <summary>
    ''' Family name used with LabelFontSize, which is stored as text rather than a number.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Microsoft Sans Serif")> _
    Public Property LabelFont() As String
        Get
            Return CType(Me("LabelFont"), String)
        End Get
        Set(ByVal value As String)
            Me("LabelFont") = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the other font sizes, this one is a String, so the default "8" comes back as text. A
    ''' caller needing a number must convert it, and non-numeric text such as "" will fail that
    ''' conversion.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("8")> _
    Public Property LabelFontSize() As String
        Get
            Return CType(Me("LabelFontSize"), String)
        End Get
        Set(ByVal value As String)
            Me("LabelFontSize") = value
        End Set
    End Property

    ''' <summary>
    ''' Single with default 1. Nothing in this class interprets it.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("1")> _
    Public Property AxisUnits() As Single
        Get
            Return CType(Me("AxisUnits"), Single)
        End Get
        Set(ByVal value As Single)
            Me("AxisUnits") = value
        End Set
    End Property

    ''' <summary>
    ''' Default 30. This is the only numbered width setting in the class.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("30")> _
    Public Property LogAreaWidth1() As Single
        Get
            Return CType(Me("LogAreaWidth1"), Single)
        End Get
        Set(ByVal value As Single)
            Me("LogAreaWidth1") = value
        End Set
    End Property

    ''' <summary>
    ''' Carries no DefaultSettingValueAttribute, so before any value is saved the store may hold
    ''' Nothing. VB's CType turns Nothing into 0 for a Single rather than throwing.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property NumSepLogAreas() As Single
        Get
            Return CType(Me("NumSepLogAreas"), Single)
        End Get
        Set(ByVal value As Single)
            Me("NumSepLogAreas") = value
        End Set
    End Property

    ''' <summary>
    ''' Boolean default "True", so the link starts enabled for a new user.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("True")> _
    Public Property LinkPDMobility() As Boolean
        Get
            Return CType(Me("LinkPDMobility"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me("LinkPDMobility") = value
        End Set
    End Property

    ''' <summary>
    ''' MinMarkerSize starts at 5 and MaxMarkerSize at 20, with MarkerSize's default of 10 between
    ''' them. The three are independent keys, and any ordering between them is kept by the code that
    ''' sets them.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("5")> _
    Public Property MinMarkerSize() As Single
        Get
            Return CType(Me("MinMarkerSize"), Single)
        End Get
        Set(ByVal value As Single)
            Me("MinMarkerSize") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("20")> _
    Public Property MaxMarkerSize() As Single
        Get
            Return CType(Me("MaxMarkerSize"), Single)
        End Get
        Set(ByVal value As Single)
            Me("MaxMarkerSize") = value
        End Set
    End Property

    ''' <summary>
    ''' Report font family and its separate Single size, default 10.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Verdana")> _
    Public Property ReportFont() As String
        Get
            Return CType(Me("ReportFont"), String)
        End Get
        Set(ByVal value As String)
            Me("ReportFont") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("10")> _
    Public Property ReportFontSize() As Single
        Get
            Return CType(Me("ReportFontSize"), Single)
        End Get
        Set(ByVal value As Single)
            Me("ReportFontSize") = value
        End Set
    End Property

    ''' <summary>
    ''' The marker style is stored as a Single (default 1 here, 2 for series 2). A caller mapping it
    ''' to a style value must convert, for example truncating 1.0 to 1.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("1")> _
    Public Property Series1MarkerStyle() As Single
        Get
            Return CType(Me("Series1MarkerStyle"), Single)
        End Get
        Set(ByVal value As Single)
            Me("Series1MarkerStyle") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("2")> _
    Public Property Series2MarkerStyle() As Single
        Get
            Return CType(Me("Series2MarkerStyle"), Single)
        End Get
        Set(ByVal value As Single)
            Me("Series2MarkerStyle") = value
        End Set
    End Property

    ''' <summary>
    ''' Colour settings store their defaults as colour names. The base class turns "DeepSkyBlue"
    ''' into a Color through Color's type converter, and saved colours are written back through the
    ''' same converter.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("DeepSkyBlue")> _
    Public Property Series1MarkerColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("Series1MarkerColor"), Global.System.Drawing.Color)
        End Get
        Set(ByVal value As Global.System.Drawing.Color)
            Me("Series1MarkerColor") = value
        End Set
    End Property

    ''' <summary>
    ''' Default "Firebrick", so the two series start in different colours. Nothing here stops them
    ''' from being set to the same colour.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Firebrick")> _
    Public Property Series2MarkerColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("Series2MarkerColor"), Global.System.Drawing.Color)
        End Get
        Set(ByVal value As Global.System.Drawing.Color)
            Me("Series2MarkerColor") = value
        End Set
    End Property

    ''' <summary>
    ''' The four legend settings store plain words ("Column", "Top", "Far", "Inside"). They are
    ''' checked only when the consuming code parses them.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Column")> _
    Public Property LegendType() As String
        Get
            Return CType(Me("LegendType"), String)
        End Get
        Set(ByVal value As String)
            Me("LegendType") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Top")> _
    Public Property LegendDock() As String
        Get
            Return CType(Me("LegendDock"), String)
        End Get
        Set(ByVal value As String)
            Me("LegendDock") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Far")> _
    Public Property LegendAlign() As String
        Get
            Return CType(Me("LegendAlign"), String)
        End Get
        Set(ByVal value As String)
            Me("LegendAlign") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Inside")> _
    Public Property LegendPlace() As String
        Get
            Return CType(Me("LegendPlace"), String)
        End Get
        Set(ByVal value As String)
            Me("LegendPlace") = value
        End Set
    End Property

    ''' <summary>
    ''' Legend family name; its size is the Single LegendFontSize below, default 8.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Microsoft Sans Serif")> _
    Public Property LegendFont() As String
        Get
            Return CType(Me("LegendFont"), String)
        End Get
        Set(ByVal value As String)
            Me("LegendFont") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("8")> _
    Public Property LegendFontSize() As Single
        Get
            Return CType(Me("LegendFontSize"), Single)
        End Get
        Set(ByVal value As Single)
            Me("LegendFontSize") = value
        End Set
    End Property

    ''' <summary>
    ''' Default "Arial", with its size held separately in AxisFontSize (default 10).
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Arial")> _
    Public Property AxisFont() As String
        Get
            Return CType(Me("AxisFont"), String)
        End Get
        Set(ByVal value As String)
            Me("AxisFont") = value
        End Set
    End Property

    ''' <summary>
    ''' Separate from BackColorTransparent further down. Both default to False and are stored under
    ''' different keys.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("False")> _
    Public Property Transparent() As Boolean
        Get
            Return CType(Me("Transparent"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me("Transparent") = value
        End Set
    End Property

    ''' <summary>
    ''' This key ends in "1". BackGradientEndColor near the end is a different key with the same
    ''' default White, so setting one leaves the other unchanged.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("White")> _
    Public Property BackGradientEndColor1() As Global.System.Drawing.Color
        Get
            Return CType(Me("BackGradientEndColor1"), Global.System.Drawing.Color)
        End Get
        Set(ByVal value As Global.System.Drawing.Color)
            Me("BackGradientEndColor1") = value
        End Set
    End Property

    ''' <summary>
    ''' Default Silver, while BackColor defaults to White, so the two backgrounds start out
    ''' distinct.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Silver")> _
    Public Property ChartBackColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("ChartBackColor"), Global.System.Drawing.Color)
        End Get
        Set(ByVal value As Global.System.Drawing.Color)
            Me("ChartBackColor") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("White")> _
    Public Property BackColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("BackColor"), Global.System.Drawing.Color)
        End Get
        Set(ByVal value As Global.System.Drawing.Color)
            Me("BackColor") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("10")> _
    Public Property AxisFontSize() As Single
        Get
            Return CType(Me("AxisFontSize"), Single)
        End Get
        Set(ByVal value As Single)
            Me("AxisFontSize") = value
        End Set
    End Property

    ''' <summary>
    ''' Gradient type codes are Singles defaulting to 3, with ChartBackGradientType stored
    ''' separately. Nothing in this class defines what the codes select.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("3")> _
    Public Property BackGradientType() As Single
        Get
            Return CType(Me("BackGradientType"), Single)
        End Get
        Set(ByVal value As Single)
            Me("BackGradientType") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("3")> _
    Public Property ChartBackGradientType() As Single
        Get
            Return CType(Me("ChartBackGradientType"), Single)
        End Get
        Set(ByVal value As Single)
            Me("ChartBackGradientType") = value
        End Set
    End Property

    ''' <summary>
    ''' Grid and axis widths default to 1. Grid styles default to 4 and axis styles to 5, each held
    ''' per axis so X and Y can differ.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("1")> _
    Public Property YGridWidth() As Single
        Get
            Return CType(Me("YGridWidth"), Single)
        End Get
        Set(ByVal value As Single)
            Me("YGridWidth") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("4")> _
    Public Property YGridStyle() As Single
        Get
            Return CType(Me("YGridStyle"), Single)
        End Get
        Set(ByVal value As Single)
            Me("YGridStyle") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("1")> _
    Public Property XGridWidth() As Single
        Get
            Return CType(Me("XGridWidth"), Single)
        End Get
        Set(ByVal value As Single)
            Me("XGridWidth") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("4")> _
    Public Property XGridStyle() As Single
        Get
            Return CType(Me("XGridStyle"), Single)
        End Get
        Set(ByVal value As Single)
            Me("XGridStyle") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("1")> _
    Public Property YAxisWidth() As Single
        Get
            Return CType(Me("YAxisWidth"), Single)
        End Get
        Set(ByVal value As Single)
            Me("YAxisWidth") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("5")> _
    Public Property YAxisStyle() As Single
        Get
            Return CType(Me("YAxisStyle"), Single)
        End Get
        Set(ByVal value As Single)
            Me("YAxisStyle") = value
        End Set
    End Property

    ''' <summary>
    ''' Axis lines default to Black and grid lines to Silver, which is how the defaults separate
    ''' axes from grid.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
    Public Property YAxisColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("YAxisColor"), Global.System.Drawing.Color)
        End Get
        Set(ByVal value As Global.System.Drawing.Color)
            Me("YAxisColor") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("1")> _
    Public Property XAxisWidth() As Single
        Get
            Return CType(Me("XAxisWidth"), Single)
        End Get
        Set(ByVal value As Single)
            Me("XAxisWidth") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Silver")> _
    Public Property XGridColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("XGridColor"), Global.System.Drawing.Color)
        End Get
        Set(ByVal value As Global.System.Drawing.Color)
            Me("XGridColor") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("5")> _
    Public Property XAxisStyle() As Single
        Get
            Return CType(Me("XAxisStyle"), Single)
        End Get
        Set(ByVal value As Single)
            Me("XAxisStyle") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
    Public Property XAxisColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("XAxisColor"), Global.System.Drawing.Color)
        End Get
        Set(ByVal value As Global.System.Drawing.Color)
            Me("XAxisColor") = value
        End Set
    End Property

    ''' <summary>
    ''' Default Firebrick, distinct from LabelColor, which defaults to Black.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Firebrick")> _
    Public Property AxisLabelColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("AxisLabelColor"), Global.System.Drawing.Color)
        End Get
        Set(ByVal value As Global.System.Drawing.Color)
            Me("AxisLabelColor") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
    Public Property LabelColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("LabelColor"), Global.System.Drawing.Color)
        End Get
        Set(ByVal value As Global.System.Drawing.Color)
            Me("LabelColor") = value
        End Set
    End Property

    ''' <summary>
    ''' Single offset with default 4. The meaning of its unit is left to the consumer.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("4")> _
    Public Property ShadowOffset() As Single
        Get
            Return CType(Me("ShadowOffset"), Single)
        End Get
        Set(ByVal value As Single)
            Me("ShadowOffset") = value
        End Set
    End Property

    ''' <summary>
    ''' Border width 1, style code 5 and colour Black form the border defaults; each can be changed
    ''' on its own.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("1")> _
    Public Property BorderWidth() As Single
        Get
            Return CType(Me("BorderWidth"), Single)
        End Get
        Set(ByVal value As Single)
            Me("BorderWidth") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("5")> _
    Public Property BorderStyle() As Single
        Get
            Return CType(Me("BorderStyle"), Single)
        End Get
        Set(ByVal value As Single)
            Me("BorderStyle") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
    Public Property BorderColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("BorderColor"), Global.System.Drawing.Color)
        End Get
        Set(ByVal value As Global.System.Drawing.Color)
            Me("BorderColor") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Silver")> _
    Public Property YGridColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("YGridColor"), Global.System.Drawing.Color)
        End Get
        Set(ByVal value As Global.System.Drawing.Color)
            Me("YGridColor") = value
        End Set
    End Property

    ''' <summary>
    ''' Independent of Transparent; both keys are saved and restored separately.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("False")> _
    Public Property BackColorTransparent() As Boolean
        Get
            Return CType(Me("BackColorTransparent"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me("BackColorTransparent") = value
        End Set
    End Property

    ''' <summary>
    ''' Label visibility is separate from DisplayLayers. Hiding layers leaves this flag unchanged,
    ''' so labels reappear with their stored setting.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("True")> _
    Public Property DisplayLayerLabels() As Boolean
        Get
            Return CType(Me("DisplayLayerLabels"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me("DisplayLayerLabels") = value
        End Set
    End Property

    ''' <summary>
    ''' Has no default attribute, and CType passes a stored Nothing through unchanged, so this
    ''' getter can return Nothing until a collection has been assigned.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property RecentDocuments() As Global.System.Collections.Specialized.StringCollection
        Get
            Return CType(Me("RecentDocuments"), Global.System.Collections.Specialized.StringCollection)
        End Get
        Set(ByVal value As Global.System.Collections.Specialized.StringCollection)
            Me("RecentDocuments") = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as the word "Blue" by default; the visual style code interprets it.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Blue")> _
    Public Property UserVisualStyle() As String
        Get
            Return CType(Me("UserVisualStyle"), String)
        End Get
        Set(ByVal value As String)
            Me("UserVisualStyle") = value
        End Set
    End Property

    ''' <summary>
    ''' The display toggles all default to True, so a new user starts with every element shown.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("True")> _
    Public Property DisplayLayers() As Boolean
        Get
            Return CType(Me("DisplayLayers"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me("DisplayLayers") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("True")> _
    Public Property DisplayGradients() As Boolean
        Get
            Return CType(Me("DisplayGradients"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me("DisplayGradients") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("True")> _
    Public Property DisplayIntersections() As Boolean
        Get
            Return CType(Me("DisplayIntersections"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me("DisplayIntersections") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("True")> _
    Public Property DisplayLogs() As Boolean
        Get
            Return CType(Me("DisplayLogs"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me("DisplayLogs") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("True")> _
    Public Property DisplayPVTLabels() As Boolean
        Get
            Return CType(Me("DisplayPVTLabels"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me("DisplayPVTLabels") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("True")> _
    Public Property DisplayIntersectLabels() As Boolean
        Get
            Return CType(Me("DisplayIntersectLabels"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me("DisplayIntersectLabels") = value
        End Set
    End Property

    ''' <summary>
    ''' Integer code with default 0, following the same pattern as DepthUnits and PressureUnits.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("0")> _
    Public Property TemperatureUnits() As Integer
        Get
            Return CType(Me("TemperatureUnits"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("TemperatureUnits") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("White")> _
    Public Property BackGradientEndColor() As Global.System.Drawing.Color
        Get
            Return CType(Me("BackGradientEndColor"), Global.System.Drawing.Color)
        End Get
        Set(ByVal value As Global.System.Drawing.Color)
            Me("BackGradientEndColor") = value
        End Set
    End Property

    ''' <summary>
    ''' Integer with default 1, unlike the unit codes, which start at 0.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("1")> _
    Public Property TVDSS() As Integer
        Get
            Return CType(Me("TVDSS"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("TVDSS") = value
        End Set
    End Property

    ''' <summary>
    ''' Mono's settings file provider writes a setting that was read but never assigned as an
    ''' empty value, which the next start reads back as "" (fonts then fail). Each value is
    ''' assigned back before it is saved.
    ''' </summary>
    Public Overrides Sub Save()
        ' Properties lists each SettingsProperty known to this settings class, so the loop covers
        ' every setting without naming any of them.
        For Each p As Global.System.Configuration.SettingsProperty In Me.Properties
            ' Reading loads the stored or default value; writing it back marks it as assigned.
            ' Each assignment also raises SettingChanging and PropertyChanged, so listeners fire
            ' once per setting on every Save, and a handler that cancels SettingChanging stops
            ' that write.
            Me(p.Name) = Me(p.Name)
        Next p
        ' Runs after the loop so the provider writes the reassigned values, not the earlier state.
        MyBase.Save()
    End Sub
End Class

    ''' <summary>
    ''' HideModuleName lets callers write My.Settings instead of naming this module.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        ''' <summary>
        ''' The property is Friend, so it is reachable only inside this assembly.
        ''' </summary>
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.PressureDepth.My.MySettings
            Get
                ' Goes through Default rather than the field, so the first use of My.Settings also
                ' registers the exit save in a Windows Forms build.
                Return Global.PressureDepth.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
