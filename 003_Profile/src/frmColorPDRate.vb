''' <summary>
''' Lets the user pick the PD Rate colour: loading copies the saved setting into Shared_Variables,
''' and OK opens a colour dialog seeded from it, writing an accepted choice to both.
''' </summary>
Public Class frmColorPDRate
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As System.Windows.Forms.CreateParams = MyBase.CreateParams
            ' ORs in one extra class-style bit, keeping the bits the base class already set.
            cp.ClassStyle = (cp.ClassStyle Or &H20000)
            Return cp
        End Get
    End Property

    Private Sub frmColorPDRate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Shared_Variables.SelectPDRateColor = My.Settings.PDRateColor
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The colour is picked here and kept for the PD Rate series of the actual profile chart.
        Using dlg As New ColorDialog With {.Color = Shared_Variables.SelectPDRateColor}
            ' On Cancel, neither the shared value nor the saved setting changes.
            If dlg.ShowDialog(Me) = DialogResult.OK Then
                Shared_Variables.SelectPDRateColor = dlg.Color
                My.Settings.PDRateColor = dlg.Color
            End If
        End Using
    End Sub
End Class
