' Keeps six numeric text boxes in step with the unit chosen in each one's paired list box, and
' copies a picture of the form to the clipboard. Each list handler rescales its box only when the
' new index differs from the one saved in its OLD field, then saves the new index. The handlers
' therefore rely on those fields naming the unit the text currently uses. The Uo lists serve the
' boxes ending in 4 and the Co lists those ending in 5. Temperatures go through DegCtoDegF or
' DegFtoDegC, and the other values through a fixed factor.
Imports System.Math
Imports System.Object
Partial Public Class frmPVT
    Inherits System.Windows.Forms.Form

    Private Sub lstUoResT_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstUoResT.SelectedIndexChanged
        ' Converts only when the box has text and the unit really changed, so reselecting the same
        ' unit never converts twice. With an empty box only the stored index follows the list.
        If txtResT4.Text <> "" And OLDlstUoResT <> lstUoResT.SelectedIndex Then
            If lstUoResT.SelectedIndex = 0 Then
                ' ParseCurC reads the text with curC and gives 0 for text that isn't numeric.
                txtResT4.Text = DegCtoDegF(ParseCurC(txtResT4.Text))
            ElseIf lstUoResT.SelectedIndex = 1 Then
                txtResT4.Text = DegFtoDegC(ParseCurC(txtResT4.Text))
            End If
        End If
        ' The index is saved after any conversion, so the field names the unit the text is now in
        ' and the next change is compared against it.
        OLDlstUoResT = lstUoResT.SelectedIndex
    End Sub
    Private Sub lstUoGOR_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstUoGOR.SelectedIndexChanged
        If txtGOR4.Text <> "" And OLDlstUoGOR <> lstUoGOR.SelectedIndex Then
            If lstUoGOR.SelectedIndex = 0 Then
                ' Index 0 multiplies and index 1 divides by the same factor, so the two directions
                ' undo each other: 10 becomes 56.14583653707997, and switching back returns about
                ' 10. The Double is written back through implicit string conversion, so the box
                ' shows all its digits.
                txtGOR4.Text = ParseCurC(txtGOR4.Text) * 5.614583653707997
            ElseIf lstUoGOR.SelectedIndex = 1 Then
                txtGOR4.Text = ParseCurC(txtGOR4.Text) / 5.614583653707997
            End If
        End If
        OLDlstUoGOR = lstUoGOR.SelectedIndex
    End Sub
    Private Sub lstUoPb_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstUoPb.SelectedIndexChanged
        If txtPb4.Text <> "" And OLDlstUoPb <> lstUoPb.SelectedIndex Then
            If lstUoPb.SelectedIndex = 0 Then
                ' Same pattern with a different factor: 2 at index 0 becomes about 29.0076, and
                ' index 1 divides it back. Any index other than 0 or 1 leaves the text unchanged,
                ' but that index is still saved below.
                txtPb4.Text = ParseCurC(txtPb4.Text) * 14.503795425705976
            ElseIf lstUoPb.SelectedIndex = 1 Then
                txtPb4.Text = ParseCurC(txtPb4.Text) / 14.503795425705976
            End If
        End If
        OLDlstUoPb = lstUoPb.SelectedIndex
    End Sub

    ''' <summary>
    ''' Same factor and direction rule as the lstUoPb handler, applied to the second group of boxes.
    ''' </summary>
    Private Sub lstCoResP_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstCoResP.SelectedIndexChanged
        If txtResP5.Text <> "" And OLDlstCoResP <> lstCoResP.SelectedIndex Then
            If lstCoResP.SelectedIndex = 0 Then
                txtResP5.Text = ParseCurC(txtResP5.Text) * 14.503795425705976
            ElseIf lstCoResP.SelectedIndex = 1 Then
                txtResP5.Text = ParseCurC(txtResP5.Text) / 14.503795425705976
            End If
        End If
        OLDlstCoResP = lstCoResP.SelectedIndex
    End Sub
    Private Sub lstCoResT_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstCoResT.SelectedIndexChanged
        If txtResT5.Text <> "" And OLDlstCoResT <> lstCoResT.SelectedIndex Then
            If lstCoResT.SelectedIndex = 0 Then
                txtResT5.Text = DegCtoDegF(ParseCurC(txtResT5.Text))
            ElseIf lstCoResT.SelectedIndex = 1 Then
                txtResT5.Text = DegFtoDegC(ParseCurC(txtResT5.Text))
            End If
        End If
        OLDlstCoResT = lstCoResT.SelectedIndex
    End Sub
    Private Sub lstCoGOR_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstCoGOR.SelectedIndexChanged
        If txtGOR5.Text <> "" And OLDlstCoGOR <> lstCoGOR.SelectedIndex Then
            If lstCoGOR.SelectedIndex = 0 Then
                txtGOR5.Text = ParseCurC(txtGOR5.Text) * 5.614583653707997
            ElseIf lstCoGOR.SelectedIndex = 1 Then
                txtGOR5.Text = ParseCurC(txtGOR5.Text) / 5.614583653707997
            End If
        End If
        OLDlstCoGOR = lstCoGOR.SelectedIndex
    End Sub
    Private Sub btnScreen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnScreen.Click
        ' The Bitmap from captureForm, given this form and area.clientRectangle, goes to the
        ' clipboard as it is returned.
        Dim img As Bitmap = captureForm(Me, area.clientRectangle)
        ' SetImage keeps the image on the clipboard after the application exits.
        Clipboard.SetImage(img)
        ' The confirmation appears only after the clipboard call returns, and its caption is the
        ' form's title.
        MessageBox.Show("Active Screen Successfully Captured to Clipboard", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
