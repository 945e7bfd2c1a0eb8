' Handles the Y-axis scale buttons and resets the form to an empty state. Two button sets, a plain
' one and an E one, each hold a linear and a log button. A click on either set switches all four
' buttons together, stores the choice in YAxisType, then reruns btnCalculate_Click so the results
' are redrawn. FileNew runs from btnNew. It disables export, zeroes NoPoints, calls Init_RelPerms,
' and clears the dates, status text and text boxes. It also hides every result chart and grid.
Partial Friend Class frmDPRecPreds
    Inherits System.Windows.Forms.Form

    Private Sub btnYAxisLinear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnYAxisLinear.Click, btnYAxisLog.Click

        ' The branch depends on the checked state at the time of the click. If neither button is
        ' checked, the flags and YAxisType stay as they are, but the calculation still reruns.
        If Me.btnYAxisLinear.Checked = True Then
            Me.btnYAxisLinear.Checked = False
            Me.btnYAxisLinearE.Checked = False
            Me.btnYAxisLog.Checked = True
            Me.btnYAxisLogE.Checked = True
            Me.YAxisType = "Log"
        ElseIf Me.btnYAxisLog.Checked = True Then
            Me.btnYAxisLinear.Checked = True
            Me.btnYAxisLinearE.Checked = True
            Me.btnYAxisLog.Checked = False
            Me.btnYAxisLogE.Checked = False
            Me.YAxisType = "Linear"
        End If
        ' The handler is called directly, with btnCalculate as sender, so the results use the
        ' YAxisType just set.
        btnCalculate_Click(Me.btnCalculate, New System.EventArgs)

    End Sub

    ''' <summary>
    ''' Sets the same four flags as the plain-button handler, so both button sets show the same axis
    ''' type.
    ''' </summary>
    Private Sub btnYAxisLinearE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnYAxisLinearE.Click, btnYAxisLogE.Click

        If Me.btnYAxisLinearE.Checked = True Then

            Me.btnYAxisLinearE.Checked = False
            Me.btnYAxisLinear.Checked = False
            Me.btnYAxisLogE.Checked = True
            Me.btnYAxisLog.Checked = True
            Me.YAxisType = "Log"

        ElseIf Me.btnYAxisLogE.Checked = True Then

            Me.btnYAxisLinearE.Checked = True
            Me.btnYAxisLinear.Checked = True
            Me.btnYAxisLogE.Checked = False
            Me.btnYAxisLog.Checked = False
            Me.YAxisType = "Linear"

        End If
        btnCalculate_Click(Me.btnCalculate, New System.EventArgs)

    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Call FileNew()
    End Sub

    Private Sub FileNew()
        Me.btnExcel.Enabled = False
        Me.btnPDF.Enabled = False

        NoPoints = 0

        Call Init_RelPerms()

        dtSStartDate.IsEmpty = True
        dtSEndDate.IsEmpty = True

        StatusBarPanel1.Text = ""
        StatusBarPanel2.Text = ""

        Dim o As Object
        Dim textBox As TextBox

        ' Only direct TextBox children of each container are cleared. Text boxes nested in inner
        ' containers are not reached by these loops.
        For Each o In grpMobility.Controls
            If TypeOf o Is TextBox Then
                textBox = CType(o, TextBox)
                textBox.Text = ""
            End If
        Next

        For Each o In PanelEx1.Controls
            If TypeOf o Is TextBox Then
                textBox = CType(o, TextBox)
                textBox.Text = ""
            End If
        Next

        For Each o In TabControlPanel20.Controls
            If TypeOf o Is TextBox Then
                textBox = CType(o, TextBox)
                textBox.Text = ""
            End If
        Next

        chartSWORRecovery.Visible = False
        gridSWORRecovery.Visible = False

        chartSimpleProfile.Visible = False
        gridSimpleProfile.Visible = False
        txtBreakthoughTime.Text = ""

        chartEWORRecovery.Visible = False
        gridEWORRecovery.Visible = False

        chartExtendedProfile.Visible = False
        gridExtendedProfile.Visible = False
        txtBreakthoughTime3.Text = ""

    End Sub
End Class
