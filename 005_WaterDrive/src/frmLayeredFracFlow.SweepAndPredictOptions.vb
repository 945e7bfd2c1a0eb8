' Keeps the prediction options consistent: two checkboxes each enable their own label and list,
' the history sweep-method list copies its index to the prediction list and reruns the STOOIP text
' handler, and choosing a month sets the prediction start date.
Imports C1.Win.C1FlexGrid
Imports DevComponents.DotNetBar
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Globalization


Partial Class frmLayeredFracFlow
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

#Region " Set All Style and Themes "

    Private Sub chkPArealSweep_CheckedChanged(sender As Object, e As EventArgs) Handles chkPArealSweep.Click
        Select Case chkPArealSweep.Checked
            Case True
                lblPMethod.Enabled = True
                lstPEaMethod.Enabled = True
            Case Else
                Select Case chkPArealSweep.Checked
                    Case False
                        lblPMethod.Enabled = False
                        lstPEaMethod.Enabled = False
                End Select
        End Select
    End Sub

    Private Sub lstHEaMethod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstHEaMethod.SelectedIndexChanged
        ' Assumes both lists hold the same items in the same order; the STOOIP handler is then
        ' called directly with its textbox as sender.
        lstPEaMethod.SelectedIndex = lstHEaMethod.SelectedIndex
        Call txtSTOOIPInter_TextChanged(txtSTOOIPInter, New System.EventArgs())
    End Sub

#End Region

    Private Sub chkPredfromHist_CheckedChanged(sender As Object, e As EventArgs) Handles chkPredfromHist.CheckedChanged
        Select Case chkPredfromHist.Checked
            Case True
                lblPredictFrom.Enabled = True
                lstPredictFrom.Enabled = True
            Case Else
                Select Case chkPredfromHist.Checked
                    Case False
                        lblPredictFrom.Enabled = False
                        lstPredictFrom.Enabled = False
                End Select
        End Select
    End Sub

    Private Sub lstPredictFrom_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstPredictFrom.SelectedIndexChanged
        ' -1 means no selection, so the date stays unchanged.
        If lstPredictFrom.SelectedIndex = -1 Then
            Exit Sub
        Else
            ' Items must read like Mar-2015 in current-culture abbreviations, giving 1 March 2015;
            ' other text makes ParseExact throw FormatException.
            dtSStartDate.Value = Date.ParseExact(CStr(lstPredictFrom.SelectedItem), "MMM-yyyy", CultureInfo.CurrentCulture)
        End If
    End Sub

End Class
