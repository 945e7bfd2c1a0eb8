''' <summary>
''' Drop-down lists for the chart property grid (AppSettings) that the shared gVisualStyle.vb does
''' not hold: Y2 series type, series label position and angle, and the chart title's alignment and
''' border skin style. The lists match the name tables that AppSettings matches the chosen text
''' against.
''' </summary>
Public Class gY2Series : Inherits System.ComponentModel.StringConverter
    ''' <summary>
    ''' Returning True makes the property grid offer a drop-down of the values below.
    ''' GetStandardValuesExclusive is not overridden, so it keeps the base False and a value typed
    ''' into the grid is still accepted.
    ''' </summary>
    Public Overrides Function GetStandardValuesSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' These names must stay spelled as AppSettings' table spells them, or a choice from this list
    ''' no longer matches and has no effect.
    ''' </summary>
    Public Overrides Function GetStandardValues(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        Dim stringArray() As String = {"Cumulative Volumes", "Recovery factor", "Wellcount"}
        Return New System.ComponentModel.TypeConverter.StandardValuesCollection(stringArray)
    End Function
End Class
Public Class gSeriesPosition : Inherits System.ComponentModel.StringConverter
    Public Overrides Function GetStandardValuesSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' A new position must be added in the same spelling to the table AppSettings matches against,
    ''' and to no other list.
    ''' </summary>
    Public Overrides Function GetStandardValues(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        ' The values the series' LabelStyle custom property takes.
        Dim stringArray() As String = {"Auto", "Top", "Bottom", "Right", "Left", "TopLeft", "TopRight", "BottomLeft", "BottomRight", "Center"}
        Return New System.ComponentModel.TypeConverter.StandardValuesCollection(stringArray)
    End Function
End Class
Public Class gSeriesAngles : Inherits System.ComponentModel.StringConverter
    Public Overrides Function GetStandardValuesSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return True
    End Function
    Public Overrides Function GetStandardValues(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        ' Label angles in degrees, held as text; AppSettings converts the choice with CInt.
        Dim stringArray() As String = {-90, -45, 0, 45, 90}
        ' The Integer literals above are stored as their text, so the list shows "-90" through
        ' "90", and CInt on the chosen text gives back the same number, e.g. "-45" to -45.
        Return New System.ComponentModel.TypeConverter.StandardValuesCollection(stringArray)
    End Function
End Class
Public Class gTitleAlignment : Inherits System.ComponentModel.StringConverter
    Public Overrides Function GetStandardValuesSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return True
    End Function
    Public Overrides Function GetStandardValues(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        ' Three entries, in the order the drop-down shows them.
        Dim stringArray() As String = {"Left", "Center", "Right"}
        Return New System.ComponentModel.TypeConverter.StandardValuesCollection(stringArray)
    End Function
End Class
Public Class gTitleSkinStyle : Inherits System.ComponentModel.StringConverter
    Public Overrides Function GetStandardValuesSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return True
    End Function
    Public Overrides Function GetStandardValues(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        ' Eighteen names: None, the three bevels, FrameThin1 to 6 and FrameTitle1 to 8; the
        ' drop-down keeps this order.
        Dim stringArray() As String = {"None", "Emboss", "Raised", "Sunken", "FrameThin1", "FrameThin2", "FrameThin3", "FrameThin4", "FrameThin5", "FrameThin6", "FrameTitle1", "FrameTitle2", "FrameTitle3", "FrameTitle4", "FrameTitle5", "FrameTitle6", "FrameTitle7", "FrameTitle8"}
        Return New System.ComponentModel.TypeConverter.StandardValuesCollection(stringArray)
    End Function
End Class
