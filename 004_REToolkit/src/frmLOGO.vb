''' <summary>
''' Declares an empty public class that defines no members or behavior.
''' </summary>
Public Class frmLOGO
End Class
