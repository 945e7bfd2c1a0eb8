' Supplies fixed lists of text choices for string properties: each class is a StringConverter
' whose GetStandardValuesSupported returns True and whose GetStandardValues returns a list built
' from a literal array. When a property names one of these classes in a TypeConverter attribute, a
' property grid shows those entries as a drop-down. GetStandardValuesExclusive is not overridden,
' so the base answer of False lets a user type text that is not in a list. The classes share no
' state and need no call order, and every call builds a new array.
Option Explicit On
Option Strict On
Imports System.ComponentModel

#Region " gVisualStyle "
''' <summary>
''' Offers three visual style names; the context argument is ignored, so every property using this
''' converter gets the same list.
''' </summary>
Public Class gVisualStyle
    Inherits StringConverter

    Public Overrides Function GetStandardValuesSupported(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function

    Public Overrides Function GetStandardValues(ByVal context As ITypeDescriptorContext) As TypeConverter.StandardValuesCollection

        ' A Visual Basic array bound is the last index, so (2) gives three slots, 0 to 2; adding a
        ' name needs the bound raised, or the new assignment throws IndexOutOfRangeException.
        Dim strVStyle(2) As String

        strVStyle(0) = "Black"
        strVStyle(1) = "Blue"
        strVStyle(2) = "Silver"

        ' Because the array is local and rebuilt on each call, one returned collection never
        ' affects the next.
        Return New TypeConverter.StandardValuesCollection(strVStyle)

    End Function
End Class
#End Region
#Region " gGradient "
Public Class gGradient
    Inherits StringConverter

    Public Overrides Function GetStandardValuesSupported(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function

    Public Overrides Function GetStandardValues(ByVal context As ITypeDescriptorContext) As TypeConverter.StandardValuesCollection

        ' Bound 7 holds the eight gradient names, index 0 to 7.
        Dim strGradient(7) As String

        strGradient(0) = "None"
        strGradient(1) = "LeftRight"
        strGradient(2) = "TopBottom"
        strGradient(3) = "Center"
        strGradient(4) = "DiagonalLeft"
        strGradient(5) = "DiagonalRight"
        strGradient(6) = "HorizontalCenter"
        strGradient(7) = "VerticalCenter"
        Return New TypeConverter.StandardValuesCollection(strGradient)

    End Function

End Class
#End Region
#Region " ShadowDepth "

Public Class ShadowDepth
    Inherits StringConverter
    Public Overrides Function GetStandardValuesSupported(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
    Public Overrides Function GetStandardValues(ByVal context As ITypeDescriptorContext) As TypeConverter.StandardValuesCollection
        ' Entries are strings because the base is StringConverter: CStr(3) gives "3", so the
        ' property receives text, and bound 10 covers the eleven depths 0 through 10.
        Dim strShadowDepth(10) As String
        strShadowDepth(0) = CStr(0)
        strShadowDepth(1) = CStr(1)
        strShadowDepth(2) = CStr(2)
        strShadowDepth(3) = CStr(3)
        strShadowDepth(4) = CStr(4)
        strShadowDepth(5) = CStr(5)
        strShadowDepth(6) = CStr(6)
        strShadowDepth(7) = CStr(7)
        strShadowDepth(8) = CStr(8)
        strShadowDepth(9) = CStr(9)
        strShadowDepth(10) = CStr(10)
        Return New TypeConverter.StandardValuesCollection(strShadowDepth)

    End Function

End Class

#End Region
#Region " gSeriesDecimals "

Public Class gSeriesDecimals
    Inherits StringConverter
    Public Overrides Function GetStandardValuesSupported(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
    Public Overrides Function GetStandardValues(ByVal context As ITypeDescriptorContext) As TypeConverter.StandardValuesCollection
        ' Bound 5 gives six decimal counts, "0" to "5", also as text.
        Dim strDec(5) As String
        strDec(0) = CStr(0)
        strDec(1) = CStr(1)
        strDec(2) = CStr(2)
        strDec(3) = CStr(3)
        strDec(4) = CStr(4)
        strDec(5) = CStr(5)
        Return New TypeConverter.StandardValuesCollection(strDec)

    End Function

End Class

#End Region
#Region " Legend Type "

Public Class gLegendType
    Inherits StringConverter
    Public Overrides Function GetStandardValuesSupported(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
    Public Overrides Function GetStandardValues(ByVal context As ITypeDescriptorContext) As TypeConverter.StandardValuesCollection
        Dim strType(2) As String
        strType(0) = "Row"
        strType(1) = "Column"
        strType(2) = "Table"

        Return New TypeConverter.StandardValuesCollection(strType)

    End Function

End Class
#End Region
#Region " Legend Dock "

Public Class gLegendDock
    Inherits StringConverter
    Public Overrides Function GetStandardValuesSupported(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
    Public Overrides Function GetStandardValues(ByVal context As ITypeDescriptorContext) As TypeConverter.StandardValuesCollection
        ' Bound 3 gives the four dock sides, index 0 to 3.
        Dim strDock(3) As String
        strDock(0) = "Top"
        strDock(1) = "Bottom"
        strDock(2) = "Left"
        strDock(3) = "Right"

        Return New TypeConverter.StandardValuesCollection(strDock)

    End Function

End Class
#End Region
#Region " Legend Align "

Public Class gLegendAlign
    Inherits StringConverter
    Public Overrides Function GetStandardValuesSupported(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
    Public Overrides Function GetStandardValues(ByVal context As ITypeDescriptorContext) As TypeConverter.StandardValuesCollection
        ' Bound 2 gives the three alignment names.
        Dim strAlign(2) As String
        strAlign(0) = "Near"
        strAlign(1) = "Center"
        strAlign(2) = "Far"

        Return New TypeConverter.StandardValuesCollection(strAlign)

    End Function

End Class
#End Region
#Region " Legend Place "

Public Class gLegendPlace
    Inherits StringConverter
    Public Overrides Function GetStandardValuesSupported(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
    Public Overrides Function GetStandardValues(ByVal context As ITypeDescriptorContext) As TypeConverter.StandardValuesCollection
        ' Bound 1 gives only two entries, index 0 and 1.
        Dim strPlace(1) As String
        strPlace(0) = "Inside"
        strPlace(1) = "Outside"

        Return New TypeConverter.StandardValuesCollection(strPlace)

    End Function

End Class
#End Region
