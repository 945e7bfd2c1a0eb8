Partial Friend Class frmSteamFlood
    Inherits System.Windows.Forms.Form

#Region "Variable Declaration"

    'Locale Variable

    'Hold Input Data

#End Region

#Region "Subroutines From Original Code"

    'From the original EORGUI programming code

    Public Function SDINT(ByRef xarg() As Double, ByRef yarg() As Double, ByRef n As Double, ByRef xval As Double, ByRef j As Double, ByRef jerr As Double)

        'j is a working integer that ranges between 1 and n
        Dim slope As Double
        jerr = 0
        Dim i As Double
        Dim direction As Double = 1

        ' A first x at or above the last marks a descending table. Multiplying by direction = -1 flips
        ' every comparison below, so one loop serves both orders. The arrays are read from index
        ' 1, and index 0 is never used.
        If xarg(1) >= xarg(n) Then
            direction = -1
        End If

        ' j is ByRef, so the caller gets back the index where the search stopped.
        For i = 1 To n
            j = i
            If ((direction * xarg(j) - direction * xval) < 0) Then
                If j >= n Then jerr = 1
            ElseIf ((direction * xarg(j) - direction * xval) = 0) Then
                SDINT = yarg(j)
                Exit Function
            ElseIf ((direction * xarg(j) - direction * xval) > 0) Then
                ' When xval lies before the first table entry, the result is held at yarg(1) and
                ' jerr is set to 1.
                If j <= 1 Then jerr = 1
                If j <= 1 Then
                    SDINT = yarg(j)
                    Exit Function
                Else
                    ' Linear step between entries j-1 and j. For x = {1,2,4}, y = {10,20,40} and
                    ' xval = 3, the search stops at j = 3, slope = (40-20)/(4-2) = 10 and the result
                    ' is 40 - 10*(4-3) = 30.
                    slope = (yarg(j) - yarg(j - 1)) / (xarg(j) - xarg(j - 1))
                    SDINT = yarg(j) - slope * (xarg(j) - xval)
                    Exit Function
                End If
            End If
        Next
    End Function

    Public Function TODINT(ByVal xarg As Double, ByVal yarg As Double, ByVal nx As Double, ByVal ny As Double, ByVal xs() As Double, ByVal ys() As Double, ByVal f(,) As Double, ByRef intValue As Double)

        'p and q are working integers that ranges between 1 and nx and 1 and ny respectively
        'jx and jy are determined so that xarg is between xjx-1 and
        'xjx and yarg is between yjy-1 and yjy. If xarg and yarg lie outside of these limits,
        'jx and jy specify the closest grid block to the point. jx ranges between 1 and nx and jy ranges between 1 and ny
        Dim p As Double
        Dim q As Double
        Dim jx As Double
        Dim jy As Double
        Dim xSign As Double
        Dim ySign As Double
        Dim xFrac As Double
        Dim yFrac As Double

        'determine whether x values are ascending or descending
        xSign = (xs(2) - xs(1)) / Math.Abs(xs(2) - xs(1))
        ySign = (ys(2) - ys(1)) / Math.Abs(ys(2) - ys(1))
        For p = 1 To nx
            jx = p
            ' jx is the first column whose x lies strictly past xarg in table order. An xarg equal
            ' to a grid point moves on to the next point, and then xFrac = 0 at xs(jx-1). If xarg is
            ' past every entry, no branch runs and intValue keeps the value it came in with.
            If (xarg - xs(jx)) * xSign < 0 Then
                For q = 1 To ny
                    jy = q
                    'determine whether y values are ascending or descending
                    If (yarg - ys(jy)) * ySign < 0 Then
                        p = jx
                        q = jy
                        ' The edge branches handle a point on the first or last row or column.
                        ' They use one-dimensional interpolation along that edge, so they never
                        ' index 0 or nx+1.
                        If p <= 1 Then
                            intValue = f(1, 1)
                            If q <= 1 Then Exit Function
                            'y is between closest data points and x is equal to smallest x in table
                            yFrac = (yarg - ys(jy - 1)) / (ys(jy) - ys(jy - 1))
                            intValue = f(1, jy - 1) + yFrac * (f(1, jy) - f(1, jy - 1))
                            Exit Function
                        ElseIf q <= 1 Then
                            'x is between closest data points and y is equal to smallest y in table
                            xFrac = (xarg - xs(jx - 1)) / (xs(jx) - xs(jx - 1))
                            intValue = f(jx - 1, 1) + xFrac * (f(jx, 1) - f(jx - 1, 1))
                            Exit Function
                        ElseIf p > nx Then
                            intValue = f(nx, ny)
                            If q >= ny Then Exit Function
                            'y is between closest data points and x is equal to largest x in table
                            yFrac = (yarg - ys(jy - 1)) / (ys(jy) - ys(jy - 1))
                            intValue = f(nx, jy - 1) + yFrac * (f(nx, jy) - f(nx, jy - 1))
                            Exit Function
                        ElseIf q > ny Then
                            'x is between closest data points and y is equal to largest y in table
                            xFrac = (xarg - xs(jx - 1)) / (xs(jx) - xs(jx - 1))
                            intValue = f(jx - 1, ny) + xFrac * (f(jx, ny) - f(jx - 1, ny))
                            Exit Function
                        Else
                            'both x is between closest data points and y is  between closest data points
                            xFrac = (xarg - xs(jx - 1)) / (xs(jx) - xs(jx - 1))
                            yFrac = (yarg - ys(jy - 1)) / (ys(jy) - ys(jy - 1))
                            ' Bilinear blend of the four surrounding corners. With xFrac = 0.5, yFrac =
                            ' 0.25 and corners f(jx-1,jy-1) = 0, f(jx-1,jy) = 10, f(jx,jy-1) = 20,
                            ' f(jx,jy) = 30, the result is 0 + 1.25 + 7.5 + 3.75 = 12.5.
                            intValue = (1 - xFrac) * (1 - yFrac) * f(jx - 1, jy - 1) + yFrac * (1 - xFrac) * f(jx - 1, jy) + xFrac * (1 - yFrac) * f(jx, jy - 1) + xFrac * yFrac * f(jx, jy)
                            Exit Function
                        End If
                    End If
                Next
            End If
        Next
    End Function

#End Region

#Region "cboDELPC Subroutine"

    Private Sub cboDELPC_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDELPC.SelectedIndexChanged
        ' Only the item at index 1 shows txtDELPC. Both Enabled and Visible are switched, so a
        ' hidden box cannot keep focus.
        If cboDELPC.SelectedIndex = 1 Then
            lblDELPC.Enabled = True
            txtDELPC.Enabled = True
            lblDELPC.Visible = True
            txtDELPC.Visible = True
            Exit Sub
        Else
            lblDELPC.Enabled = False
            txtDELPC.Enabled = False
            lblDELPC.Visible = False
            txtDELPC.Visible = False
            Exit Sub
        End If
    End Sub

    Private Sub cboISTAB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboISTAB.SelectedIndexChanged
        ' The viscosity and steam tabs are shown only for the item at index 2.
        If cboISTAB.SelectedIndex = 2 Then
            TabViscosity.Visible = True
            TabSteam.Visible = True
        Else
            TabViscosity.Visible = False
            TabSteam.Visible = False
        End If
    End Sub

#End Region

#Region "Buttons Clear All & Default Subroutines"

    Private Sub btnClearAll1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearAll1.Click
        ' Only direct children of the panel are visited, and only those that are TextBox are
        ' blanked. Combo boxes and controls inside nested containers keep their values.
        For Each ctrl As Object In TabControlPanel6.Controls
            If TypeOf (ctrl) Is System.Windows.Forms.TextBox Then
                Dim tb As TextBox = CType(ctrl, System.Windows.Forms.TextBox)
                tb.Text = ""
            End If
        Next

    End Sub

    Private Sub btnResetDefaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset1.Click

        Dim msgTitle As String
        Dim msgDflt As String
        Dim msgStyle As MsgBoxStyle
        msgStyle = MsgBoxStyle.Critical
        msgDflt = "Please input a value"

        ' SWR must already be dimensioned to at least index 1, or this assignment throws.
        SWR(1) = 0.2
        txtSWR1.Text = Format(SWR(1), "0.00")

        SGI = 0
        txtSGI.Text = Format(SGI, "0.00")

        SST = 0.5
        txtSST.Text = Format(SST, "0.00")

        SGW = 1
        txtSGW.Text = Format(SGW, "0.00")

        SGG = 0.8
        txtSGG.Text = Format(SGG, "0.00")

    End Sub

#End Region

#Region "Buttons Clear All & Default Subroutines 2"

    Private Sub btnClearAll2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearAll2.Click
        For Each ctrl As Object In TabControlPanel7.Controls
            If TypeOf (ctrl) Is System.Windows.Forms.TextBox Then
                Dim tb As TextBox = CType(ctrl, System.Windows.Forms.TextBox)
                tb.Text = ""
            End If
        Next

    End Sub

    Private Sub btnReset2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset2.Click

        Dim msgTitle As String
        Dim msgDflt As String
        Dim msgStyle As MsgBoxStyle
        msgStyle = MsgBoxStyle.Critical
        msgDflt = "Please input a value"

        KRWROI = 0.2
        txtKRWROI.Text = Format(KRWROI, "0.00")

        KRWROT = 0.00215
        ' Five decimals are needed here, because 0.00215 formatted with "0.00" would show as 0.00.
        txtKRWROT.Text = Format(KRWROT, "0.00000")

        KROCWI = 1
        txtKROCWI.Text = Format(KROCWI, "0.00")

        KRGROI = 1
        txtKRGROI.Text = Format(KRGROI, "0.00")

        NWI = 2
        txtNWI.Text = Format(NWI, "0.00")

        NOW = 2
        txtNOW.Text = Format(NOW, "0.00")

        NOG = 2
        txtNOG.Text = Format(NOG, "0.00")

        NG = 2
        txtNG.Text = Format(NG, "0.00")

    End Sub
#End Region

#Region "Buttons Clear All & Default Subroutines 3"

    Private Sub btnClearAll3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearAll3.Click
        For Each ctrl As Object In TabControlPanel10.Controls
            If TypeOf (ctrl) Is System.Windows.Forms.TextBox Then
                Dim tb As TextBox = CType(ctrl, System.Windows.Forms.TextBox)
                tb.Text = ""
            End If
        Next

    End Sub

    Private Sub btnReset3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset3.Click

        AKCEM = 0.5
        txtAKCEM.Text = Format(AKCEM, "0.00")

        AKE = 1
        txtAKE.Text = Format(AKE, "0.00")

        AKHA = 0.1
        txtAKHA.Text = Format(AKHA, "0.00")

        AKINS = 0.04
        txtAKINS.Text = Format(AKINS, "0.00")

        EPSTO = 0.9
        txtEPSTO.Text = Format(EPSTO, "0.00")

        EPSCI = 0.4
        txtEPSCI.Text = Format(EPSCI, "0.00")

        UTOL = 0.01
        txtUTOL.Text = Format(UTOL, "0.00")

        RH = 0.25
        txtRH.Text = Format(RH, "0.00")

        RCI = 0.2655
        txtRCI.Text = Format(RCI, "0.0000")
        ' The outer radius is the inner radius plus a fixed wall thickness: 0.2655 + 0.026 =
        ' 0.2915.
        RCO = RCI + 0.026
        txtRCO.Text = Format(RCO, "0.0000")

        RTI = 0.102
        txtRTI.Text = Format(RTI, "0.0000")
        ' Same rule for the tubing: 0.102 + 0.015 = 0.117.
        RTO = RTI + 0.015
        txtRTO.Text = Format(RTO, "0.0000")

        RINS = 0.102
        txtRINS.Text = Format(RINS, "0.0000")

        EPSR = 0.0008
        txtEPSR.Text = Format(EPSR, "0.0000")

        RHOAN = 0.1
        txtRHOAN.Text = Format(RHOAN, "0.00")

        UMUAN = 0.05
        txtUMUAN.Text = Format(UMUAN, "0.00")

        CAN = 0.2
        txtCAN.Text = Format(CAN, "0.00")
    End Sub

#End Region

#Region "Wellbore Tab Clear All & Default Subroutines 4"

    Private Sub btnReset4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset4.Click

        Dim msgTitle As String
        Dim msgDflt As String
        Dim msgStyle As MsgBoxStyle
        Dim x As Integer
        Dim NZ As Integer
        msgStyle = MsgBoxStyle.Critical
        msgDflt = "Please input a value"

        Dim depthVal As Double
        If Not txtDepth.Text = "" AndAlso Double.TryParse(txtDepth.Text, styles, curC, depthVal) Then
            ' Text that is empty or not a number in the form's culture and styles goes to the
            ' prompt below.
            DEPTH = depthVal
        Else
            msgTitle = "Please input a value for " & lblDepth.Text
            MsgBox(msgTitle, msgStyle, msgDflt)
            _Shared.ControlSetFocus(txtDepth)
            Exit Sub
        End If

        ' ReDim drops earlier segment values and allows indices 0 to 20, so NWELL must not exceed
        ' 20.
        ReDim DELZ(20)

        NWELL = Double.Parse(cboNWELL.Text, styles, curC)

        ' An NWELL of zero or less leaves DELZ all zero and does not refill the grid.
        If NWELL > 0 Then
            For x = 1 To NWELL
                ' Depth is split into equal segments. For DEPTH = 1000 and NWELL = 4, each DELZ is
                ' 250.
                DELZ(x) = DEPTH / NWELL
            Next
            GridFill_gridWellbore()
        End If

    End Sub

#End Region

#Region "Buttons Clear All & Default Subroutines 5"

    Private Sub btnClearAll5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearAll5.Click

        For Each ctrl As Object In TabControlPanel12.Controls
            If TypeOf (ctrl) Is System.Windows.Forms.TextBox Then
                Dim tb As TextBox = CType(ctrl, System.Windows.Forms.TextBox)
                tb.Text = ""
            End If
        Next

    End Sub

    Private Sub btnReset5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset5.Click

        RSURI = 0.102
        txtRSURI.Text = Format(RSURI, "0.0000")

        EPSC = 0.0008
        txtEPSC.Text = Format(EPSC, "0.0000")

        USURF = 0.5
        txtUSURF.Text = Format(USURF, "0.00")

        ' TGRG must already be dimensioned to at least index 1.
        TGRG(1) = 70
        txtTGRG1.Text = Format(TGRG(1), "0.00")

        BEAND = 0.75
        txtBEAND.Text = Format(BEAND, "0.00")

        ' As with DELZ, this resets all segments and caps NSURF at 20.
        ReDim DELS(20)

        NSURF = Double.Parse(cboNSURF.Text, styles, curC)

        If NSURF > 0 Then
            For i As Integer = 1 To NSURF
                ' A fixed total line length of 500 is split evenly. For NSURF = 5, each DELS is
                ' 100.
                DELS(i) = 500 / NSURF
            Next
            GridFill_gridSurface()
        End If
    End Sub

#End Region

#Region "Clear All and Default Subroutines 6"

    Private Sub btnClearAll6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearAll6.Click

        For Each ctrl As Object In TabControlPanel4.Controls
            If TypeOf (ctrl) Is System.Windows.Forms.TextBox Then
                Dim tb As TextBox = CType(ctrl, System.Windows.Forms.TextBox)
                tb.Text = ""
            End If
        Next

    End Sub

    Private Sub btnReset6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset6.Click

        TIMAX = 7300
        txtTIMAX.Text = Format(TIMAX, "0.0")

        ' The step count of 60 used here matches NTS below, so NTS * TIMINC = TIMAX. Changing one
        ' of them means changing the other. 7300 / 60 is 121.666..., which is shown as 121.67.
        TIMINC = TIMAX / 60
        txtTIMINC.Text = Format(TIMINC, "0.00")

        NTS = 60
        txtNTS.Text = Format(NTS, "0")

    End Sub
#End Region


End Class
