''' <summary>
''' Preselects a fluid type from the shared gradient on load and keeps the shared type string
''' matched to whichever of the three radio buttons is checked.
''' </summary>
Public Class frmRegressFluidType

    Private Sub frmRegressFluidType_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' For example, a gradient of 0.3 gives Oil, while exactly 0.4 falls through to Water.
        If SharedPVTGradient < 0.2 Then
            rdoFluidG.Checked = True
            rdoFluidO.Checked = False
            rdoFluidW.Checked = False
            SharedPVTType = "Gas"
        ElseIf SharedPVTGradient >= 0.2 And SharedPVTGradient < 0.4 Then
            rdoFluidG.Checked = False
            rdoFluidO.Checked = True
            rdoFluidW.Checked = False
            SharedPVTType = "Oil"
        Else
            rdoFluidG.Checked = False
            rdoFluidO.Checked = False
            rdoFluidW.Checked = True
            SharedPVTType = "Water"
        End If
    End Sub

    ''' <summary>
    ''' Any of the three events runs this, so it reads current states rather than the sender; if
    ''' none is checked, the shared type stays as it was.
    ''' </summary>
    Private Sub rdoFluid_Click(sender As System.Object, e As System.EventArgs) Handles rdoFluidO.CheckedChanged, rdoFluidW.CheckedChanged, rdoFluidG.CheckedChanged
        If rdoFluidG.Checked = True Then
            SharedPVTType = "Gas"
            rdoFluidO.Checked = False
            rdoFluidW.Checked = False
        ElseIf rdoFluidO.Checked = True Then
            SharedPVTType = "Oil"
            rdoFluidG.Checked = False
            rdoFluidW.Checked = False
        ElseIf rdoFluidW.Checked = True Then
            SharedPVTType = "Water"
            rdoFluidG.Checked = False
            rdoFluidO.Checked = False
        End If
    End Sub

End Class
