' Fills blank input boxes on the infill form with default or computed values and copies the
' profile grid to the clipboard. Each reset handler first requires one or two mandatory inputs,
' then walks the remaining boxes in a fixed order, writing a value to the shared form field and
' echoing it, formatted, into the box. The order matters because later formulas read fields set by
' earlier steps. A box that already holds text is left alone, and its field keeps whatever value
' it held before, which later formulas then use.
Option Strict Off
Option Explicit On

Imports EORGateway
Imports C1.Win.C1FlexGrid
Imports DevComponents.DotNetBar
Imports C1.Win.C1Command
Imports EORInfill
Imports System.Math
Partial Friend Class frmInfill
	Inherits System.Windows.Forms.Form
	Implements DocumentInterface

    Private Sub btnResetDefaults1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnResetDefaults1.Click
        Dim msgstr As String
        Dim msgstyle As MsgBoxStyle = MsgBoxStyle.Critical
        Dim msgtitle As String = "Please input a value"
        Dim A, B, C, MB, Y As Double

        ' VTOP and APIV feed most of the formulas below, so the handler stops if either is empty.
        ' Text that does not parse makes Double.Parse throw.
        If txtVTOP.Text <> "" Then
            VTOP = Double.Parse(txtVTOP.Text, styles, curC)
        Else
            msgstr = "Please input a value for " & lblVTOP.Text
            MsgBox(msgstr, msgstyle, msgtitle)
            ControlSetFocus(txtVTOP)
            Exit Sub
        End If
        If txtAPI.Text <> "" Then
            APIV = Double.Parse(txtAPI.Text, styles, curC)
        Else
            msgstr = "Please input a value for " & lblAPI.Text
            MsgBox(msgstr, msgstyle, msgtitle)
            ControlSetFocus(txtAPI)
            Exit Sub
        End If
        If txtVRESP.Text = "" Then
            ' For example, VTOP = 1000 gives VRESP = 15 + 433 = 448 and VTEMP = 60 + 17 = 77.
            VRESP = 15 + VTOP * 0.433
            txtVRESP.Text = Format(VRESP, "0.00")
        End If
        If txtVTEMP.Text = "" Then
            VTEMP = 60 + VTOP * 0.017
            txtVTEMP.Text = Format(VTEMP, "0.00")
        End If
        If txtVREFP.Text = "" Then
            VREFP = VRESP
            txtVREFP.Text = Format(VREFP, "0.00")
        End If
        If txtVCROC.Text = "" Then
            VCROC = 0.000003
            txtVCROC.Text = Format(VCROC, "0.00E00")
        End If
        If txtDENWST.Text = "" Then
            DENWST = 62.4
            txtDENWST.Text = Format(DENWST, "0.00")
        End If

        ' This must come after the VTEMP and VRESP steps. With VTEMP = 77 and VRESP = 448, BWI = 1
        ' + 0.00204 + 0.000289 - 0.00149 ≈ 1.0008.
        If txtBWI.Text = "" Then
            BWI = 1 + 0.00012 * (VTEMP - 60) + 0.000001 * (VTEMP - 60) ^ 2 - 0.00000333 * VRESP 'A = 0.00012, B = 0.000001, C = -0.00000333
            txtBWI.Text = Format(BWI, "0.0000")
        End If
        If txtCMPWTR.Text = "" Then
            CMPWTR = 3.0E-06
            txtCMPWTR.Text = Format(CMPWTR, "0.00E00")
        End If
        If txtVISWTR.Text = "" Then
            ' This is a base-10 log of the temperature. VTEMP = 77 gives about -1.439 × 1.8865 +
            ' 3.74486 ≈ 1.0302.
            VISWTR = (-1.439) * Log10(VTEMP) + 3.74486
            txtVISWTR.Text = Format(VISWTR, "0.0000")
        End If
        If txtSGGV.Text = "" Then
            ' Dividing by Log(10) makes this a base-10 log, and Log(64.7 / 114.7) is negative. So
            ' SGGV falls below 0.8 when APIV * VTEMP is positive.
            SGGV = 0.8 * (1 + 0.00005912 * APIV * VTEMP * Log(64.7 / 114.7) / Log(10))
            txtSGGV.Text = Format(SGGV, "0.0000")
        End If
        ' Y applies the same correction factor to whatever SGGV now holds. When SGGV was itself
        ' defaulted just above, the factor is therefore applied twice.
        If txtGORV.Text = "" Then
            ' Dividing by Log(10) makes this a base-10 log, as in the line above.
            Y = SGGV * (1 + 0.00005912 * APIV * VTEMP * Log(64.7 / 114.7) / Log(10))
            ' The test is strictly greater than, so APIV = 30 takes the second coefficient set.
            ' The same split is used for BOI below.
            If APIV > 30 Then 'Cases
                A = 0.0178
                B = 1.187
                C = 23.931
            Else
                A = 0.0362
                B = 1.0937
                C = 25.724
            End If
            ' The +460 shifts VTEMP before it divides. The result depends on VRESP, so that step
            ' must run first.
            GORV = A * Y * VRESP ^ B * Exp(C * APIV / (VTEMP + 460))
            txtGORV.Text = Format(GORV, "0.00")
        End If
        ' BOI reads GORV, so it has to follow the GORV step. When txtGORV was not blank, the prior
        ' GORV value is used.
        If txtBOI.Text = "" Then
            Y = SGGV * (1 + (0.00005912 * APIV * VTEMP * Log(64.7 / 114.7) / Log(10)))
            If APIV > 30 Then 'Cases
                A = 0.000467
                B = 0.000011
                C = 0.000000001337
            Else
                A = 0.0004677
                B = 0.00001751
                C = -0.00000001811
            End If
            BOI = 1 + A * GORV + B * (VTEMP - 60) * (APIV / Y) + C * GORV * (VTEMP - 60) * (APIV / Y)
            txtBOI.Text = Format(BOI, "0.0000")
        End If
        If txtCMPOIL.Text = "" Then
            CMPOIL = 3.0E-06
            txtCMPOIL.Text = Format(CMPOIL, "0.00E00")
        End If
        If txtVISOIL.Text = "" Then
            ' MB comes from APIV and VTEMP only. The outer 10^(...) - 1 keeps MB above zero
            ' whenever the exponent is positive.
            MB = 10 ^ (10 ^ (3.0324 - 0.02023 * APIV) / (VTEMP ^ 1.163)) - 1
            ' Both exponents depend on GORV, so a larger GORV lowers the leading factor and
            ' changes the power applied to MB.
            VISOIL = 10.715 / ((GORV + 100) ^ 0.515) * MB ^ (5.44 / ((GORV + 150) ^ 0.338))
            txtVISOIL.Text = Format(VISOIL, "0.0000")
        End If
        If txtVXNO.Text = "" Then
            VXNO = 2
            txtVXNO.Text = Format(VXNO, "0.00")
        End If
        If txtVXNW.Text = "" Then
            VXNW = 2
            txtVXNW.Text = Format(VXNW, "0.00")
        End If
        If txtXKROE.Text = "" Then
            VXKROE = 0.8
            txtXKROE.Text = Format(VXKROE, "0.00")
        End If
        If txtXKRWE.Text = "" Then
            VXKRWE = 0.2
            txtXKRWE.Text = Format(VXKRWE, "0.00")
        End If
        If txtVSWC.Text = "" Then
            VSWC = 0.2
            txtVSWC.Text = Format(VSWC, "0.00")
        End If
        If txtVSORW.Text = "" Then
            VSORW = 0.25
            txtVSORW.Text = Format(VSORW, "0.00")
        End If
    End Sub

    Private Sub btnResetDefaults2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnResetDefaults2.Click
        Dim msgstr As String
        Dim msgstyle As MsgBoxStyle = MsgBoxStyle.Critical
        Dim msgtitle As String = "Please input a value"

        ' The area is always stored in VAREA in acres, whatever unit the combo shows. Any other
        ' SelectedIndex, such as -1, leaves VAREA unchanged without a message.
        If txtArea.Text <> "" Then
            If cboArea.SelectedIndex = 0 Then 'acres
                VAREA = Double.Parse(txtArea.Text, styles, curC)
            ElseIf cboArea.SelectedIndex = 1 Then 'ft^2
                VAREA = Double.Parse(txtArea.Text, styles, curC) / acrestofeet2
            ElseIf cboArea.SelectedIndex = 2 Then 'm^2
                ' Square metres are first converted to square feet with metre2tofeet2, then to
                ' acres the same way as index 1.
                VAREA = Double.Parse(txtArea.Text, styles, curC) * metre2tofeet2 / acrestofeet2
            End If
        Else
            msgstr = "Please input a value for " & lblArea.Text
            MsgBox(msgstr, msgstyle, msgtitle)
            ControlSetFocus(txtArea)
            Exit Sub
        End If
        If txtVANIS.Text = "" Then
            VANIS = 1.0
            txtVANIS.Text = Format(VANIS, "0.00")
        End If
        If txtNUMTUB.Text = "" Then
            ' The thresholds are inclusive upper bounds. VANIS = 1.0 (the default) gives 12, VANIS
            ' = 3 gives 10, VANIS = 10 gives 8, and VANIS = 10.5 gives 6.
            If VANIS <= 2 Then
                NUMTUB = 12
            ElseIf VANIS <= 4 Then
                NUMTUB = 10
            ElseIf VANIS <= 10 Then
                NUMTUB = 8
            Else
                NUMTUB = 6
            End If
            txtNUMTUB.Text = CStr(NUMTUB)
        End If
        If txtNX.Text = "" Then
            NX = 15
            txtNX.Text = CStr(NX)
        End If
        If txtVKZKH.Text = "" Then
            VKZKH = 0
            txtVKZKH.Text = CStr(VKZKH)
        End If
        If txtVDBWLS.Text = "" Then
            ' This uses the acre value of VAREA. For example, VAREA = 40 gives Sqrt(871200) ≈
            ' 933.38.
            VDBWLS = Sqrt(21780 * VAREA)
            txtVDBWLS.Text = Format(VDBWLS, "0.00")
        End If
    End Sub


    Private Sub ctmnuCopyProfile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmnuCopyProfile.Click
        Dim i As Integer
        Dim temp As String = ""
        Try
            ' The header row is built from exactly 18 columns, 0 to 17. Line breaks inside header
            ' captions become spaces so each header stays on one tab-separated line.
            temp = gridProfiles(0, 0).Replace(vbNewLine, " ") & vbTab & gridProfiles(0, 1).Replace(vbNewLine, " ") & vbTab & _
                    gridProfiles(0, 2).Replace(vbNewLine, " ") & vbTab & gridProfiles(0, 3).Replace(vbNewLine, " ") & vbTab & _
                    gridProfiles(0, 4).Replace(vbNewLine, " ") & vbTab & gridProfiles(0, 5).Replace(vbNewLine, " ") & vbTab & _
                    gridProfiles(0, 6).Replace(vbNewLine, " ") & vbTab & gridProfiles(0, 7).Replace(vbNewLine, " ") & vbTab & _
                    gridProfiles(0, 8).Replace(vbNewLine, " ") & vbTab & gridProfiles(0, 9).Replace(vbNewLine, " ") & vbTab & _
                    gridProfiles(0, 10).Replace(vbNewLine, " ") & vbTab & gridProfiles(0, 11).Replace(vbNewLine, " ") & vbTab & _
                    gridProfiles(0, 12).Replace(vbNewLine, " ") & vbTab & gridProfiles(0, 13).Replace(vbNewLine, " ") & vbTab & _
                    gridProfiles(0, 14).Replace(vbNewLine, " ") & vbTab & gridProfiles(0, 15).Replace(vbNewLine, " ") & vbTab & _
                    gridProfiles(0, 16).Replace(vbNewLine, " ") & vbTab & gridProfiles(0, 17).Replace(vbNewLine, " ") & vbNewLine
            ' The header's trailing line break is also turned into a space and then added back, so
            ' the header ends with a space before the newline.
            temp = temp.Replace(vbNewLine, " ") & vbNewLine
            ' Data rows start at 1 and reuse the same 18 columns. Unlike the header, their cell
            ' text is not stripped of line breaks.
            For i = 1 To gridProfiles.Rows.Count - 1
                temp = temp & (gridProfiles(i, 0) & vbTab & gridProfiles(i, 1) & vbTab & gridProfiles(i, 2) & vbTab & gridProfiles(i, 3) & vbTab & _
                        gridProfiles(i, 4) & vbTab & gridProfiles(i, 5) & vbTab & gridProfiles(i, 6) & vbTab & gridProfiles(i, 7) & vbTab & _
                        gridProfiles(i, 8) & vbTab & gridProfiles(i, 9) & vbTab & gridProfiles(i, 10) & vbTab & gridProfiles(i, 11) & vbTab & _
                        gridProfiles(i, 12) & vbTab & gridProfiles(i, 13) & vbTab & gridProfiles(i, 14) & vbTab & gridProfiles(i, 15) & vbTab & _
                        gridProfiles(i, 16) & vbTab & gridProfiles(i, 17) & vbNewLine)
            Next i
            ' Passing True asks the clipboard to keep the text after the application exits.
            Clipboard.SetDataObject(temp, True)
            MessageBox.Show("Grid data copied to clipboard successfully", APP_NAME)
        Catch ex As Exception
            ' Any failure while reading cells or setting the clipboard is reported in a box titled
            ' with the form's caption, and nothing is copied.
            MessageBox.Show(ex.Message, Me.Text)
        Finally

        End Try
    End Sub

End Class
