' The document count of the main window: these tools tell it when they open and close, as
' the other tools do in their Load and FormClosed.

Partial Friend Class frmCGMPreds

    ''' <summary>
    ''' Shown is raised only the first time the form is displayed, so each open of this tool adds
    ''' exactly one document to the main window's count.
    ''' </summary>
    Private Sub frmCGMPreds_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        RaiseEvent DocumentCountIncrease(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Undoes the increase from the Shown handler above, so the main window's count returns to its
    ''' earlier value once this tool closes.
    ''' </summary>
    Private Sub frmCGMPreds_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        RaiseEvent DocumentCountDecrease(Me, EventArgs.Empty)
    End Sub

End Class

Partial Friend Class frmDPRecPreds

    ''' <summary>
    ''' Uses the same pairing as frmCGMPreds: one increase on the first Shown, one decrease on
    ''' FormClosed.
    ''' </summary>
    Private Sub frmDPRecPreds_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        RaiseEvent DocumentCountIncrease(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Without this decrease, the main window's count stays one too high after the tool closes.
    ''' </summary>
    Private Sub frmDPRecPreds_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        RaiseEvent DocumentCountDecrease(Me, EventArgs.Empty)
    End Sub

End Class

Partial Friend Class frmHConing

    ''' <summary>
    ''' Counted when first shown; the matching decrease is in the FormClosed handler below.
    ''' </summary>
    Private Sub frmHConing_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        RaiseEvent DocumentCountIncrease(Me, EventArgs.Empty)
    End Sub

    Private Sub frmHConing_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        RaiseEvent DocumentCountDecrease(Me, EventArgs.Empty)
    End Sub

End Class

Partial Friend Class frmWConing

    ''' <summary>
    ''' Counted when first shown, then released on close, as with the other tools here.
    ''' </summary>
    Private Sub frmWConing_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        RaiseEvent DocumentCountIncrease(Me, EventArgs.Empty)
    End Sub

    Private Sub frmWConing_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        RaiseEvent DocumentCountDecrease(Me, EventArgs.Empty)
    End Sub

End Class

Partial Friend Class frmLayerAssist

    ''' <summary>
    ''' Counted when first shown; the matching decrease is raised on FormClosed below.
    ''' </summary>
    Private Sub frmLayerAssist_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        RaiseEvent DocumentCountIncrease(Me, EventArgs.Empty)
    End Sub

    Private Sub frmLayerAssist_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        RaiseEvent DocumentCountDecrease(Me, EventArgs.Empty)
    End Sub

End Class
Partial Friend Class frmConvert

    ''' <summary>
    ''' Counted when first shown; the matching decrease is raised on FormClosed below.
    ''' </summary>
    Private Sub frmConvert_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        RaiseEvent DocumentCountIncrease(Me, EventArgs.Empty)
    End Sub

    Private Sub frmConvert_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        RaiseEvent DocumentCountDecrease(Me, EventArgs.Empty)
    End Sub

End Class
