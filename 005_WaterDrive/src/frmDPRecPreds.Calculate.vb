' Handles the Calculate button for the form. It reads viscosities, relative permeabilities,
' reservoir properties, volume factors, oil in place, initial rate and a date range from the
' form's controls into form fields, and shows the mobility ratio as soon as its four inputs are
' known. It then builds monthly period arrays that run from the start date through the end date.
' Next it calls Calculate_Simple and then Calculate_Modified with the period count, and only after
' both return does it enable the Excel and PDF export buttons.
Partial Friend Class frmDPRecPreds
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

#Region "Variable declarations"
#End Region
    ''' <summary>
    ''' Checks inputs in a fixed order and stops at the first empty or non-numeric one. Values parsed before that
    ''' point stay in the form fields. The user must click Calculate again after filling the gap.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

#Region "Parameter setup"
        ' This style (an OK button with a critical icon) is used only on the MsgBox paths for the
        ' dates and the date order. The numeric inputs are prompted for with InputBox instead.
        Dim lSts As MsgBoxStyle = MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical
        Dim lTitle As String = "Please input a value"
        Dim lMessage As String
        ' lValue only receives TryParse's result. Each field is then set by a second Parse call
        ' with the same styles and culture, so that call parses the text TryParse just accepted.
        Dim lValue As Double

        If Double.TryParse(Me.txtUo.Text, styles, curC, lValue) Then
            ' Text that is empty or not a number is treated as missing and prompted for.
            Muo = Double.Parse(Me.txtUo.Text, styles, curC)
        Else
            lMessage = "Please input a value for " & Me.lblUo.Text
            ' The reply is written straight into the text box and is not checked here. Cancelling
            ' InputBox returns an empty string, which empties the box, so the next click prompts
            ' again.
            Me.txtUo.Text = InputBox(lMessage, lTitle)
            ControlSetFocus(txtUo)
            Exit Sub
        End If
        If Double.TryParse(Me.txtUw.Text, styles, curC, lValue) Then
            Muw = Double.Parse(Me.txtUw.Text, styles, curC)
        Else
            lMessage = "Please input a value for " & Me.lblUw.Text
            Me.txtUw.Text = InputBox(lMessage, lTitle)
            ControlSetFocus(txtUw)
            Exit Sub
        End If
        If Double.TryParse(Me.txtkro.Text, styles, curC, lValue) Then
            kroep = Double.Parse(Me.txtkro.Text, styles, curC)
        Else
            lMessage = "Please input a value for " & Me.lblkro.Text
            Me.txtkro.Text = InputBox(lMessage, lTitle)
            ControlSetFocus(txtkro)
            Exit Sub
        End If
        If Double.TryParse(Me.txtkrw.Text, styles, curC, lValue) Then
            krwep = Double.Parse(Me.txtkrw.Text, styles, curC)
        Else
            lMessage = "Please input a value for " & Me.lblkrw.Text
            Me.txtkrw.Text = InputBox(lMessage, lTitle)
            ControlSetFocus(txtkrw)
            Exit Sub
        End If

        ' This is the mobility ratio, (krw/μw)/(kro/μo). For example, krw 0.3, μw 0.5, kro 0.8 and
        ' μo 2 give 0.6/0.4 = 1.5. It is computed before the remaining inputs are checked, so it
        ' is shown even if a later input stops the click. A zero denominator yields Infinity or
        ' NaN rather than an exception.
        Mobility = (krwep / Muw) / (kroep / Muo)
        Me.txtMobility.Text = Format(Mobility, "N6")

        If Double.TryParse(Me.txtDykstra.Text, styles, curC, lValue) Then
            Dykstra = Double.Parse(Me.txtDykstra.Text, styles, curC)
        Else
            lMessage = "Please input a value for " & Me.lblDykstra.Text
            Me.txtDykstra.Text = InputBox(lMessage, lTitle)
            ControlSetFocus(txtDykstra)
            Exit Sub

        End If
        If Double.TryParse(Me.txtPorosity.Text, styles, curC, lValue) Then
            Porosity = Double.Parse(Me.txtPorosity.Text, styles, curC)
        Else
            lMessage = "Please input a value for " & Me.lblPorosity.Text
            Me.txtPorosity.Text = InputBox(lMessage, lTitle)
            ControlSetFocus(txtPorosity)
            Exit Sub
        End If
        If Double.TryParse(Me.txtSor.Text, styles, curC, lValue) Then
            Sor = Double.Parse(Me.txtSor.Text, styles, curC)
        Else
            lMessage = "Please input a value for " & Me.lblSor.Text
            Me.txtSor.Text = InputBox(lMessage, lTitle)
            ControlSetFocus(txtSor)
            Exit Sub
        End If
        If Double.TryParse(Me.txtSwc.Text, styles, curC, lValue) Then
            Swc = Double.Parse(Me.txtSwc.Text, styles, curC)
        Else
            lMessage = "Please input a value for " & Me.lblSwc.Text
            Me.txtSwc.Text = InputBox(lMessage, lTitle)
            ControlSetFocus(txtSwc)
            Exit Sub
        End If
        If Double.TryParse(Me.txtSg.Text, styles, curC, lValue) Then
            Sg = Double.Parse(Me.txtSg.Text, styles, curC)
        Else
            lMessage = "Please input a value for " & Me.lblSg.Text
            Me.txtSg.Text = InputBox(lMessage, lTitle)
            ControlSetFocus(txtSg)
            Exit Sub
        End If
        'Bo
        If Double.TryParse(Me.txtBo.Text, styles, curC, lValue) Then
            Bo = Double.Parse(Me.txtBo.Text, styles, curC)
        Else
            lMessage = "Please input a value for " & Me.lblBo.Text
            Me.txtBo.Text = InputBox(lMessage, lTitle)
            ControlSetFocus(txtBo)
            Exit Sub
        End If
        'Bw
        If Double.TryParse(Me.txtBw.Text, styles, curC, lValue) Then
            Bw = Double.Parse(Me.txtBw.Text, styles, curC)
        Else
            lMessage = "Please input a value for " & Me.lblBw.Text
            Me.txtBw.Text = InputBox(lMessage, lTitle)
            ControlSetFocus(txtBw)
            Exit Sub
        End If
        'STOOIP
        If Double.TryParse(Me.txtSTOOIP.Text, styles, curC, lValue) Then
            ' STOOIP is entered in millions and stored in full units, so an input of 2.5 becomes
            ' 2,500,000.
            STOOIP = Double.Parse(Me.txtSTOOIP.Text, styles, curC) * 1000000
        Else
            lMessage = "Please input a value for " & Me.lblSTOOIP.Text
            Me.txtSTOOIP.Text = InputBox(lMessage, lTitle)
            ControlSetFocus(txtSTOOIP)
            Exit Sub
        End If

        'Initial Rate
        If Double.TryParse(Me.txtQi.Text, styles, curC, lValue) Then
            ' The initial rate is entered in thousands and stored in full units, so an input of
            ' 1.2 becomes 1,200.
            Qi = Double.Parse(Me.txtQi.Text, styles, curC) * 1000
        Else
            lMessage = "Please input a value for " & Me.lblQi.Text
            Me.txtQi.Text = InputBox(lMessage, lTitle)
            ControlSetFocus(txtQi)
            Exit Sub
        End If
        ' The picker's text must be non-empty and readable as a date. StartDate is set to one day
        ' after the value FindEOPM returns for the chosen date.
        If Me.dtSStartDate.Text.Length > 0 And IsDate(Me.dtSStartDate.Text) Then
            StartDate = DateAdd(DateInterval.Day, 1, FindEOPM(Me.dtSStartDate.Value))
        Else
            lMessage = "Please input a value for " & Me.lblSStartDate.Text
            MsgBox(lMessage, lSts, lTitle)
            ControlSetFocus(dtSStartDate)
            Exit Sub
        End If
        If Me.dtSEndDate.Text.Length > 0 And IsDate(Me.dtSEndDate.Text) Then
            ' EndDate is the value FindEOCM returns for the chosen end date. The period loop below
            ' stops against this value.
            EndDate = FindEOCM(Me.dtSEndDate.Value)
        Else
            lMessage = "Please input a value for " & Me.lblSEndDate.Text
            MsgBox(lMessage, lSts, lTitle)
            ControlSetFocus(dtSEndDate)
            Exit Sub
        End If

        ' The combo's index is stored as is, which gives -1 when nothing is selected.
        ReportFrequency = Me.cboReport.SelectedIndex

        ' Equal dates are rejected too, so at least some span is required before any arrays are
        ' built.
        If StartDate >= EndDate Then
            lMessage = "Please input an End Date that is later than the Start Date"
            MsgBox(lMessage, lSts, lTitle)
            ControlSetFocus(dtSEndDate)
            Exit Sub
        End If

        Dim i As Integer

        ' The upper bound is the whole-month difference plus one, and index 0 is left unused
        ' because filling starts at 1. For example, a start of Jan 1 and an end of Mar 31 give a
        ' difference of 2 and an upper bound of 3, so indexes 1–3 hold January, February and
        ' March.
        ReDim CalcDates(DateDiff(DateInterval.Month, StartDate, EndDate) + 1)
        ReDim CalcDays(DateDiff(DateInterval.Month, StartDate, EndDate) + 1)
        With Me
            .CalcDates(1) = StartDate
            Do
                i = i + 1
                ' Each date is offset from StartDate itself rather than from the previous entry.
                ' This keeps month arithmetic from drifting after short months.
                .CalcDates(i) = DateAdd(DateInterval.Month, i - 1, .StartDate)
                ' The day count runs inclusively from the period date to the FindEOCM result. The
                ' +1 counts both ends, so a period starting Jan 1 and ending Jan 31 gives 31.
                .CalcDays(i) = (DateDiff(DateInterval.Day, .CalcDates(i), FindEOCM(.CalcDates(i))) + 1)
            Loop While .CalcDates(i) < DateAdd(DateInterval.Day, 1, FindEOPM(.EndDate))
            ' The period count comes from the array's upper bound, not from the loop counter i.
            .NumCalcPeriods = .CalcDays.GetUpperBound(0)
        End With
#End Region
        ' The simple method runs before the modified one. Both get the same period count and rely
        ' on the fields set above.
        Calculate_Simple(Me.NumCalcPeriods)

        Calculate_Modified(Me.NumCalcPeriods)
        ' The export buttons are enabled only here, so any click that stops at validation leaves
        ' them in their previous state.
        Me.btnExcel.Enabled = True
        Me.btnPDF.Enabled = True

    End Sub
End Class
