''' <summary>
''' Fills two fluid lists from PVTName and, on OK, stores both picks in SelectGradient1 and
''' SelectGradient2.
''' </summary>
Public Class frmIntersectGrad

    Private Sub IntersectGrad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim n As Integer = 1

        For n = 1 To NoPVTFluids
            Me.cboFluid1.Items.Add(PVTName(n))
            Me.cboFluid2.Items.Add(PVTName(n))
        Next

        Me.cboFluid1.SelectedIndex = 0
        Me.cboFluid2.SelectedIndex = 0
    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Adding 1 maps zero-based list positions to PVTName's 1-based numbering: the first entry
        ' gives 1.
        SelectGradient1 = Me.cboFluid1.SelectedIndex + 1
        SelectGradient2 = Me.cboFluid2.SelectedIndex + 1
    End Sub
End Class
