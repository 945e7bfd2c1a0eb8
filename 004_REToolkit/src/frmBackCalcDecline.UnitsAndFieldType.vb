' REToolkit's piece of frmBackCalcDecline (the form is 003's, linked): the unit system and field
' type that 003 keeps in its own shared module. REToolkit's units are SharedModule.AppUnits; its
' side bar opens the tool for oil wells.
Partial Public Class frmBackCalcDecline

    Private ReadOnly Property ProfileUnits As String
        Get
            Return AppUnits
        End Get
    End Property

    Private ReadOnly FieldType As String = "Oil"

End Class
