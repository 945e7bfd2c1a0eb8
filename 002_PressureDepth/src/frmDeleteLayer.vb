''' <summary>
''' Loads LayerName(1) through LayerName(NoLayers) into the up-down list and starts on the first, so
''' at least one layer must exist; on OK it sets delLayer to the 1-based layer number, so the third
''' entry gives 3.
''' </summary>
Public Class frmDeleteLayer

    Private Sub frmDeleteLayer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        With updnLayerDelete
            For i As Integer = 1 To NoLayers
                .Items.Add(LayerName(i))
            Next i
        End With

        updnLayerDelete.SelectedIndex = 0

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        delLayer = updnLayerDelete.SelectedIndex + 1

    End Sub


End Class
