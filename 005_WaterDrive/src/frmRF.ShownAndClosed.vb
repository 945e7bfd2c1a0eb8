' WaterDrive's piece of frmRF (the form is 003's, linked): the document count events that
' WaterDrive's main window subscribes to when it opens the form, and the number styles that 003
' keeps in its own shared module.
Partial Public Class frmRF

    Public Event DocumentCountIncrease(ByVal sender As Object, ByVal e As EventArgs)
    Public Event DocumentCountDecrease(ByVal sender As Object, ByVal e As EventArgs)

    Private Shared ReadOnly AllNumberStyles As Globalization.NumberStyles = Globalization.NumberStyles.AllowLeadingWhite Or Globalization.NumberStyles.AllowTrailingWhite Or Globalization.NumberStyles.AllowLeadingSign Or Globalization.NumberStyles.AllowTrailingSign Or Globalization.NumberStyles.AllowDecimalPoint Or Globalization.NumberStyles.AllowThousands Or Globalization.NumberStyles.AllowExponent

    Private Sub frmRF_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        RaiseEvent DocumentCountIncrease(Me, EventArgs.Empty)
    End Sub

    Private Sub frmRF_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        RaiseEvent DocumentCountDecrease(Me, EventArgs.Empty)
    End Sub

End Class
