''' <summary>
''' Lists IntersectName(1) through IntersectName(NoIntersects) in the drop-down and preselects the
''' first, so at least one intersect must exist; on OK it stores the 1-based choice in DelIntersect,
''' so picking the second entry gives 2.
''' </summary>
Public Class frmDeleteIntersect

    Private Sub frmDeleteIntersect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        For i As Integer = 1 To NoIntersects
            cboDelIntersect.Items.Add(IntersectName(i))
        Next i

        cboDelIntersect.SelectedIndex = 0

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        DelIntersect = cboDelIntersect.SelectedIndex + 1

    End Sub

End Class
