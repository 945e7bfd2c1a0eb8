' Stand-in for the outside DevComponents DotNetBar library (not available here).
' Written from this project's callers: the style objects that the designer code fills in
' (BackgroundStyle, Border, Style, StyleMouseOver, ColorScheme, BackgroundColorBlend, ...).
' Their settings are accepted and kept; the controls read a few of them (colours, text alignment) to paint.

Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>Box style of a control: borders, corners, padding, colours and text alignment.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class ElementStyle
        Public Property [Class] As String = ""
        Public Property CornerType As eCornerType = eCornerType.Inherited
        Public Property CornerDiameter As Integer
        Public Property PaddingLeft As Integer
        Public Property PaddingRight As Integer
        Public Property PaddingTop As Integer
        Public Property PaddingBottom As Integer
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderTop As eStyleBorderType
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property BorderTopWidth As Integer
        Public Property BorderBottomWidth As Integer
        Public Property BorderColorSchemePart As eColorSchemePart
        Public Property BorderTopColorSchemePart As eColorSchemePart
        Public Property BackColor As Color = Color.Empty
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BackColorGradientAngle As Integer
        Public Property TextColorSchemePart As eColorSchemePart
        Public Property TextAlignment As eStyleTextAlignment
        Public Property TextLineAlignment As eStyleTextAlignment
    End Class

    ''' <summary>A colour given either directly or as a part of the colour scheme.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class StyleColor
        Public Property Color As Color = Color.Empty
        Public Property ColorSchemePart As eColorSchemePart
    End Class

    ''' <summary>Style of a panel (PanelEx, TabControlPanel, NavigationPanePanel): colours, border, gradient, text.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class PanelStyle
        Public ReadOnly Property BackColor1 As New StyleColor
        Public ReadOnly Property BackColor2 As New StyleColor
        Public ReadOnly Property BorderColor As New StyleColor
        Public ReadOnly Property ForeColor As New StyleColor
        Public Property Border As eBorderType
        Public Property BorderSide As eBorderSide = eBorderSide.All
        Public Property BorderWidth As Integer = 1
        Public Property GradientAngle As Integer
        Public Property Alignment As StringAlignment = StringAlignment.Near
        Public Property MarginLeft As Integer
        Public Property WordWrap As Boolean
    End Class

    ''' <summary>One stop of a gradient: a colour at a position (0 to 1).</summary>
    Public Class BackgroundColorBlend
        Public Sub New(color As Color, position As Single)
            Me.Color = color
            Me.Position = position
        End Sub
        Public Property Color As Color
        Public Property Position As Single
    End Class

    Public Class BackgroundColorBlendCollection
        Inherits System.Collections.ObjectModel.Collection(Of BackgroundColorBlend)
        Public Sub AddRange(blends As BackgroundColorBlend())
            For Each b In blends
                Add(b)
            Next
        End Sub
    End Class

    ''' <summary>Colours of a tab strip.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class TabColorScheme
        Public Property TabBackground As Color = Color.Empty
        Public ReadOnly Property TabItemBackgroundColorBlend As New BackgroundColorBlendCollection
        Public ReadOnly Property TabItemHotBackgroundColorBlend As New BackgroundColorBlendCollection
        Public ReadOnly Property TabItemSelectedBackgroundColorBlend As New BackgroundColorBlendCollection
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Metro.ColorTables

    ''' <summary>The two base colours a Metro colour table is made from.</summary>
    Public Class MetroColorGeneratorParameters
        Public Sub New(canvasColor As Color, baseColor As Color)
            Me.CanvasColor = canvasColor
            Me.BaseColor = baseColor
        End Sub
        Friend ReadOnly Property CanvasColor As Color
        Friend ReadOnly Property BaseColor As Color
    End Class

End Namespace
