' Two combo-box handlers react to a change of selection by passing the new selected index to a
' chart routine, so the chosen entry decides what that routine is given.
Imports System.Math
Imports alglib
Imports DevComponents.DotNetBar
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid


Partial Friend Class frmLayeredFracFlow
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface


    ' =================================================
    ' ============== PREDICTION CHART 2 ===============
    ' =================================================

    Private Sub cboPredictionChart2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPredictionChart2.SelectedIndexChanged
        ' The form-level layer, history-point and period counts are read at the moment of the
        ' change and passed with the index.
        chartPredWelge_AddXY(NoLayers, NoHistoryPoints, NumCalcPeriods, cboPredictionChart2.SelectedIndex)
    End Sub

    ' =================================================
    ' ================= PSEUDO PLT ====================
    ' =================================================


    Private Sub cboPseudoPLT_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPseudoPLT.SelectedIndexChanged
        ' Only the selected index is passed here, with no counts.
        chartPLT_AddXY(cboPseudoPLT.SelectedIndex)
    End Sub

End Class
