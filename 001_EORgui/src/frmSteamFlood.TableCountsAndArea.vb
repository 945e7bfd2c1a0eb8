' Keeps the form's entry controls in step with the user's choices. When focus leaves the surface
' grid, its entries are copied into the DELS array. Each count combo first calls its grid's Init
' routine, then its GridFill routine. The well and surface count combos also switch groups of
' inputs off at index 0 and on otherwise. The area combo rescales the number already in txtArea
' from the previous unit to the new one, and keeps OldArea as the state each later change converts
' from.
Partial Friend Class frmSteamFlood
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface
    Public Function FilePathAndOrName(ByVal pFilePathAndOrName As DocumentInterface.FilePathAndOrNameEnum) As String Implements DocumentInterface.FilePathAndOrName
    End Function
    Public ReadOnly Property IsDocumentSaved() As Boolean Implements DocumentInterface.IsDocumentSaved
        Get
        End Get
    End Property


#Region " Windows Form Designer generated code "
#End Region

    Private Sub TabChange_gridSurface()
        ' To store user entered values into array variables
        Dim Ai As Integer
        For Ai = 1 To gridSurface.Rows.Count - 1
            ' Rows are read from 1 to the last row in column 0. A value not above zero leaves DELS
            ' at that index unchanged, so an earlier entry stays in place.
            If CDbl(gridSurface.Item(Ai, 0)) > 0 Then
                DELS(Ai) = Double.Parse(CStr(gridSurface.Item(Ai, 0)))
            End If
        Next
    End Sub

    ''' <summary>
    ''' DELS only picks up grid edits once focus moves off the grid; edits still in the grid are not
    ''' yet in the array.
    ''' </summary>
    Private Sub gridSurface_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridSurface.Leave
        TabChange_gridSurface()
    End Sub


    Private Sub cboNVT_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboNVT.SelectedIndexChanged
        ' On every selection change, Init runs before GridFill, in that order.
        Call Init_gridViscosity()
        Call GridFill_gridViscosity()
    End Sub

    Private Sub cboNST_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboNST.SelectedIndexChanged
        Call Init_gridSteam()   ' 28AUG2008
        Call GridFill_gridSteam()   ' 28AUG2008
    End Sub

    Private Sub cboNWELL_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboNWELL.SelectedIndexChanged
        Call Init_gridWellbore()
        Call GridFill_gridWellbore()

        ' Index 0 hides TabControlPanel11 and disables the twenty wellbore text boxes. Any other
        ' index shows the panel and enables the same twenty boxes, so both branches must list the
        ' same controls.
        If cboNWELL.SelectedIndex = 0 Then
            TabControlPanel11.Visible = False
            txtAKCEM.Enabled = False
            txtAKE.Enabled = False
            txtAKHA.Enabled = False
            txtAKINS.Enabled = False
            txtXCOEF.Enabled = False
            txtEPSTO.Enabled = False
            txtEPSCI.Enabled = False
            txtUTOL.Enabled = False
            txtRH.Enabled = False
            txtRCO.Enabled = False
            txtRCI.Enabled = False
            txtRINS.Enabled = False
            txtRTO.Enabled = False
            txtRTI.Enabled = False
            txtEPSR.Enabled = False
            txtRHOAN.Enabled = False
            txtUMUAN.Enabled = False
            txtCAN.Enabled = False
            txtTEANN.Enabled = False
            txtGGRAD.Enabled = False
        Else
            TabControlPanel11.Visible = True
            txtAKCEM.Enabled = True
            txtAKE.Enabled = True
            txtAKHA.Enabled = True
            txtAKINS.Enabled = True
            txtXCOEF.Enabled = True
            txtEPSTO.Enabled = True
            txtEPSCI.Enabled = True
            txtUTOL.Enabled = True
            txtRH.Enabled = True
            txtRCO.Enabled = True
            txtRCI.Enabled = True
            txtRINS.Enabled = True
            txtRTO.Enabled = True
            txtRTI.Enabled = True
            txtEPSR.Enabled = True
            txtRHOAN.Enabled = True
            txtUMUAN.Enabled = True
            txtCAN.Enabled = True
            txtTEANN.Enabled = True
            txtGGRAD.Enabled = True
        End If
    End Sub

    Private Sub cboNSURF_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboNSURF.SelectedIndexChanged
        Init_gridSurface()
        Call GridFill_gridSurface()

        ' Index 0 disables three surface combos and six text boxes, and any other index enables
        ' the same nine controls. Each branch must name the same set, or a control would stay
        ' stuck in one state.
        If cboNSURF.SelectedIndex = 0 Then
            cboITYPE.Enabled = False
            cboIPSUR.Enabled = False
            cboDELPC.Enabled = False
            txtRSURI.Enabled = False
            txtEPSC.Enabled = False
            txtUSURF.Enabled = False
            txtTGRG1.Enabled = False
            txtBEAND.Enabled = False
            txtDELPC.Enabled = False
        Else
            cboITYPE.Enabled = True
            cboIPSUR.Enabled = True
            cboDELPC.Enabled = True
            txtRSURI.Enabled = True
            txtEPSC.Enabled = True
            txtUSURF.Enabled = True
            txtTGRG1.Enabled = True
            txtBEAND.Enabled = True
            txtDELPC.Enabled = True
        End If
    End Sub

    Private Sub cboArea_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboArea.SelectedIndexChanged
        ' Conversion happens only when the box holds text and the unit index actually differs from
        ' OldArea. Reselecting the same unit leaves the number as it is. Parsing uses styles and
        ' curC.
        If (txtArea.Text <> "") And (OldArea <> cboArea.SelectedIndex) Then
            ' Index 1 is the unit reached by multiplying by acrestofeet2 from index 0, or by
            ' metre2tofeet2 from index 2. Each reverse direction divides by the same factor.
            If cboArea.SelectedIndex = 0 Then
                If OldArea = 1 Then
                    txtArea.Text = CStr((Double.Parse(txtArea.Text, styles, curC)) / acrestofeet2)
                ElseIf OldArea = 2 Then
                    ' From index 2, the text 10000 becomes 2.4710538146716484 in index 0. Going
                    ' back to index 2 divides by this same literal, so a round trip returns the
                    ' start value up to rounding.
                    txtArea.Text = CStr((Double.Parse(txtArea.Text, styles, curC)) * 0.00024710538146716484)
                End If
            ElseIf cboArea.SelectedIndex = 1 Then
                If OldArea = 0 Then
                    txtArea.Text = CStr((Double.Parse(txtArea.Text, styles, curC)) * acrestofeet2)
                ElseIf OldArea = 2 Then
                    txtArea.Text = CStr((Double.Parse(txtArea.Text, styles, curC)) * metre2tofeet2)
                End If
            ElseIf cboArea.SelectedIndex = 2 Then
                If OldArea = 0 Then
                    txtArea.Text = CStr((Double.Parse(txtArea.Text, styles, curC)) / 0.00024710538146716484)
                ElseIf OldArea = 1 Then
                    txtArea.Text = CStr((Double.Parse(txtArea.Text, styles, curC)) / metre2tofeet2)
                End If
            End If
        End If
        ' Recorded on every change, an empty box included, so the next change converts from the
        ' unit the text is now in.
        OldArea = cboArea.SelectedIndex
    End Sub
End Class
