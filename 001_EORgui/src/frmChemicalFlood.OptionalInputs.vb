' The "Calculate Optional Data" and "Clear All" buttons of frmChemicalFlood's optional data, and
' the "Clear All" of its field and injection data, in the way frmPolymer's buttons work.
Partial Friend Class frmChemicalFlood
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills each empty optional box that a correlation serves from the depth and API gravity
    ''' (FluidDefaults); boxes already filled are used as they are.
    ''' </summary>
    Private Sub btnOptional_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptional.Click
        Dim depthFt, apiGrav, p, t, sg, gor As Double
        For Each box As DevComponents.DotNetBar.Controls.TextBoxX In New DevComponents.DotNetBar.Controls.TextBoxX() {txtDEPTH, txtAPI}
            If box.Text = "" Then
                MsgBox("Please input a value for " & If(box Is txtDEPTH, lblDEPTH.Text, lblAPI.Text), MsgBoxStyle.Critical, "Please input a value")
                ControlSetFocus(box)
                Exit Sub
            End If
        Next
        depthFt = Double.Parse(txtDEPTH.Text, styles, curC)
        apiGrav = Double.Parse(txtAPI.Text, styles, curC)
        If txtPFORM.Text = "" Then txtPFORM.Text = Format(PressureFromDepth(depthFt), "0.00")
        p = Double.Parse(txtPFORM.Text, styles, curC)
        If txtTEMP.Text = "" Then txtTEMP.Text = Format(TemperatureFromDepth(depthFt), "0.00")
        t = Double.Parse(txtTEMP.Text, styles, curC)
        If txtSGG.Text = "" Then txtSGG.Text = Format(0.8, "0.00")
        sg = Double.Parse(txtSGG.Text, styles, curC)
        If txtRS.Text = "" Then txtRS.Text = Format(SolutionGOR(apiGrav, t, p, sg), "0.00")
        gor = Double.Parse(txtRS.Text, styles, curC)
        If txtBOI.Text = "" Then txtBOI.Text = Format(OilFVF(apiGrav, t, sg, gor), "0.000000")
        If txtBWF.Text = "" Then txtBWF.Text = Format(WaterFVF(t, p), "0.000000")
        If txtVISO.Text = "" Then txtVISO.Text = Format(OilViscosity(apiGrav, t, gor), "0.000000")
        If txtVISW.Text = "" Then txtVISW.Text = Format(WaterViscosity(t), "0.000000")
    End Sub

    Private Sub btnClearOptional_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearOptional.Click
        For Each ctl As Object In grpOptResData.Controls
            If TypeOf ctl Is TextBox Then CType(ctl, TextBox).Text = ""
        Next
    End Sub

    Private Sub btnClearAllProd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearAllProd.Click
        For Each ctl As Object In grpOptResData2.Controls
            If TypeOf ctl Is TextBox Then CType(ctl, TextBox).Text = ""
        Next
    End Sub

End Class
