Partial Class frmHomoFracFlow
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the form is disposed even if the components throw.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

    Dim RelPermInput As Integer = 1
    ''' <summary>
    ''' Bounds are upper indexes, so each table holds 1001 values, indexes 0 to 1000.
    ''' </summary>
    Dim Sw(1000) As Double, krw(1000) As Double, kro(1000) As Double, fw(1000) As Double
    Dim NoSegPoints As Integer = 200

End Class
