''' <summary>
''' Supplies the fixed list of visual-style names that a property grid shows as a drop-down for a
''' string property.
''' </summary>
Public Class gVisualStyle : Inherits System.ComponentModel.StringConverter
    'This a dummy class to force set the standard values for property grid.
    Public Overrides Function GetStandardValuesSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        ' Returning True makes the grid show a drop-down. The list is not exclusive, because
        ' GetStandardValuesExclusive is not overridden, so a typed value outside it is still
        ' accepted.
        Return True
    End Function
    Public Overrides Function GetStandardValues(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        ' The context is ignored, so every property using this converter gets the same list,
        ' rebuilt on each call.
        Dim stringArray() As String = {"Black", "Blue", "Silver"}
        Return New System.ComponentModel.TypeConverter.StandardValuesCollection(stringArray)
    End Function
End Class
Public Class gMarkerStyle : Inherits System.ComponentModel.StringConverter
    'This a dummy class to force set the standard values for property grid.
    Public Overrides Function GetStandardValuesSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return True
    End Function
    Public Overrides Function GetStandardValues(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        ' These are display names, spaces included. Any code that maps a choice to a marker must
        ' match this exact text.
        Dim stringArray() As String = {"Square", "Circle", "Diamond", "Triangle", "Cross", "4 point star", "5 point star", "6 point star", "10 point star"}
        Return New System.ComponentModel.TypeConverter.StandardValuesCollection(stringArray)
    End Function
End Class
Public Class gGradient : Inherits System.ComponentModel.StringConverter
    'This a dummy class to force set the standard values for property grid.
    Public Overrides Function GetStandardValuesSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return True
    End Function
    Public Overrides Function GetStandardValues(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        ' The list order sets the drop-down order. Keep names and positions stable if a stored
        ' gradient choice is matched by name or index.
        Dim stringArray() As String = {"None", "LeftRight", "TopBottom", "Center", "DiagonalLeft", "DiagonalRight", "HorizontalCenter", "VerticalCenter"}
        Return New System.ComponentModel.TypeConverter.StandardValuesCollection(stringArray)
    End Function
End Class
Public Class ShadowDepth : Inherits System.ComponentModel.StringConverter
    'This a dummy class to force set the standard values for property grid.
    Public Overrides Function GetStandardValuesSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return True
    End Function
    Public Overrides Function GetStandardValues(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        ' The array is typed as String, so each integer is held as its text ("0" to "10"). The
        ' chosen shadow depth must be parsed back to a number before use.
        Dim stringArray() As String = {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10}
        Return New System.ComponentModel.TypeConverter.StandardValuesCollection(stringArray)
    End Function
End Class
Public Class gSeriesDecimals : Inherits System.ComponentModel.StringConverter
    'This a dummy class to force set the standard values for property grid.
    Public Overrides Function GetStandardValuesSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return True
    End Function
    Public Overrides Function GetStandardValues(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        ' This offers 0 to 5 decimal places as text, so the value must be parsed before use as a
        ' count.
        Dim stringArray() As String = {0, 1, 2, 3, 4, 5}
        Return New System.ComponentModel.TypeConverter.StandardValuesCollection(stringArray)
    End Function
End Class
Public Class gLegendType : Inherits System.ComponentModel.StringConverter
    'This a dummy class to force set the standard values for property grid.
    Public Overrides Function GetStandardValuesSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return True
    End Function
    Public Overrides Function GetStandardValues(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        ' The grid shows these three layout names in this order.
        Dim stringArray() As String = {"Row", "Column", "Table"}
        Return New System.ComponentModel.TypeConverter.StandardValuesCollection(stringArray)
    End Function
End Class
Public Class gLegendDock : Inherits System.ComponentModel.StringConverter
    'This a dummy class to force set the standard values for property grid.
    Public Overrides Function GetStandardValuesSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return True
    End Function
    Public Overrides Function GetStandardValues(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        Dim stringArray() As String = {"Top", "Bottom", "Left", "Right"}
        Return New System.ComponentModel.TypeConverter.StandardValuesCollection(stringArray)
    End Function
End Class
Public Class gLegendAlign : Inherits System.ComponentModel.StringConverter
    'This a dummy class to force set the standard values for property grid.
    Public Overrides Function GetStandardValuesSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return True
    End Function
    Public Overrides Function GetStandardValues(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        Dim stringArray() As String = {"Near", "Center", "Far"}
        Return New System.ComponentModel.TypeConverter.StandardValuesCollection(stringArray)
    End Function
End Class
Public Class gLegendPlace : Inherits System.ComponentModel.StringConverter
    'This a dummy class to force set the standard values for property grid.
    Public Overrides Function GetStandardValuesSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return True
    End Function
    Public Overrides Function GetStandardValues(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        Dim stringArray() As String = {"Inside", "Outside"}
        Return New System.ComponentModel.TypeConverter.StandardValuesCollection(stringArray)
    End Function
End Class
Public Class gLineStyle : Inherits System.ComponentModel.StringConverter
    'This a dummy class to force set the standard values for property grid.
    Public Overrides Function GetStandardValuesSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return True
    End Function
    Public Overrides Function GetStandardValues(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        ' The positions run from 0 for NotSet to 5 for Solid. Reordering changes which style sits
        ' at each index.
        Dim stringArray() As String = {"NotSet", "Dash", "DashDot", "DashDotDot", "Dot", "Solid"}
        Return New System.ComponentModel.TypeConverter.StandardValuesCollection(stringArray)
    End Function
End Class
