' Estimates bubble-point pressure with fourteen named correlations and shows the ones the user
' ticks, with their average and spread. The click handler reads the inputs, converting metric
' entries to psi and °F, and stores them in variables declared outside this method. It passes them
' to PbCalc once per correlation and checks each against its own input ranges. Each result, pass
' flag and message go into CalcPb, CalcPbSuccess and CalcPbString at the index of that
' correlation's grid row. Ticked rows are then copied into ArrayPb, written to the grid and handed
' to AVEVAR.
Imports System.Drawing
Imports System.Windows.Forms

Partial Friend Class frmPVT
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

#Region "Public variables"

    'miscelenous

#End Region

#Region "Bubble Point"

#Region "Bubble Point Correlations"

    Private Sub btnCalculatePb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculatePb.Click

        Dim Style_MyStyle As C1.Win.C1FlexGrid.CellStyle
        Dim Red As System.Drawing.Color
        Dim i, Count As Integer
        Dim rangeCalc As C1.Win.C1FlexGrid.CellRange
        Dim MsgText, MsgTitle As String
        Dim MsgStyle As MsgBoxStyle
        ' Every missing-input warning uses this critical, OK-only style and the same title; only
        ' the text changes.
        MsgStyle = vbCritical + vbOKOnly
        MsgTitle = "Please input a value"

        ' API gravity, gas gravity, reservoir temperature and GOR are required: an empty box shows
        ' a message, moves focus there and ends the handler before anything is computed. Val turns
        ' non-numeric text into 0 rather than failing, so only an empty box is caught.
        If txtAPIGravity1.Text <> "" Then
            APIGravity = Val(txtAPIGravity1.Text)
        Else
            MsgText = "Please input a value for API Gravity"
            MsgBox(MsgText, MsgStyle, MsgTitle)
            Call ControlSetFocus(txtAPIGravity1)
            Exit Sub
        End If

        If txtGasGravity1.Text <> "" Then
            GasGravityO = Val(txtGasGravity1.Text)
        Else
            MsgText = "Please input a value for Gas Gravity"
            MsgBox(MsgText, MsgStyle, MsgTitle)
            Call ControlSetFocus(txtGasGravity1)
            Exit Sub
        End If

        ' Separator pressure is optional. Metric input is in bar and is scaled to psi with
        ' bartopsi, because the correction below and PbCalc work in field units.
        If txtSepP1.Text <> "" Then
            If AppUnits = "Metric" Then
                SepP = Val(txtSepP1.Text) * bartopsi
            Else
                SepP = Val(txtSepP1.Text)
            End If
        Else
            ' Zero marks "no separator pressure" and turns off the gas gravity correction below.
            SepP = 0
        End If

        ' Separator temperature is optional too. Metric input is converted from °C to °F, and an
        ' empty box gives 0, which also skips the correction.
        If txtSepT1.Text <> "" Then
            If AppUnits = "Metric" Then
                SepT = DegCtoDegF(Val(txtSepT1.Text))
            Else
                SepT = Val(txtSepT1.Text)
            End If
        Else
            SepT = 0
        End If

        ' Reservoir temperature is required, and metric input is converted to °F so that it can be
        ' compared with the °F ranges below.
        If txtResT1.Text <> "" Then
            If AppUnits = "Metric" Then
                ResT = DegCtoDegF(Val(txtResT1.Text))
            Else
                ResT = Val(txtResT1.Text)
            End If
        Else
            MsgText = "Please input a value for Reservoir Temperature"
            MsgBox(MsgText, MsgStyle, MsgTitle)
            Call ControlSetFocus(txtResT1)
            Exit Sub
        End If
        If txtGOR1.Text <> "" Then
            If AppUnits = "Metric" Then
                ' Metric GOR is multiplied by a fixed factor so that GOR is always held in field
                ' units for PbCalc and for the GOR range checks.
                GOR = Val(txtGOR1.Text) * 5.614583653707997
            Else
                GOR = Val(txtGOR1.Text)
            End If
        Else
            MsgText = "Please input a value for Solution GOR"
            MsgBox(MsgText, MsgStyle, MsgTitle)
            Call ControlSetFocus(txtGOR1)
            Exit Sub
        End If

        ' ReDim clears all four arrays and sizes them 0 to 14. Index 0 is unused, and index i
        ' of the Calc arrays matches grid row i. ArrayPb is packed from index 1 with the ticked rows.
        ReDim CalcPb(14), ArrayPb(14), CalcPbSuccess(14), CalcPbString(14)

        ' The gravity correction runs only when both separator values are positive. With And, both
        ' sides are evaluated, but there are no side effects.
        If (SepP > 0 And SepT > 0) Then
            ' Scales gas gravity by the base-10 log of (SepP + 14.7)/114.7, found as
            ' Log(x)/Log(10). Example: SepP = 100 gives a ratio of 1, a log of 0 and an unchanged
            ' gravity. The corrected value replaces GasGravityO, so every correlation and every
            ' gravity range check below uses it.
            GasGravityO = GasGravityO * (1 + 0.00005912 * APIGravity * SepT * Math.Log((SepP + 14.7) / 114.7) / Math.Log(10))
        End If
            'Standing
        CalcPb(1) = PbCalc(APIGravity, GasGravityO, ResT, GOR, "Standing")
        ' Each correlation is marked as passing first and is failed only by its range checks. The
        ' ElseIf chain records just the first failure in the order temperature, API, gas gravity,
        ' GOR. Example: ResT = 90 with API = 70 reports only the temperature message.
        CalcPbSuccess(1) = True
        If ResT < 100 Or ResT > 258 Then
            CalcPbSuccess(1) = False
            CalcPbString(1) = "Outwith Temperature range"
        ElseIf APIGravity < 16.5 Or APIGravity > 63.8 Then
            CalcPbSuccess(1) = False
            CalcPbString(1) = "Outwith API range"
        ElseIf GasGravityO < 0.59 Or GasGravityO > 0.95 Then
            CalcPbSuccess(1) = False
            CalcPbString(1) = "Outwith gas gravity range"
        ElseIf GOR < 20 Or GOR > 1425 Then
            CalcPbSuccess(1) = False
            CalcPbString(1) = "Outwith GOR range"
        End If
            'Lasater
            CalcPb(2) = PbCalc(APIGravity, GasGravityO, ResT, GOR, "Lasater")
            CalcPbSuccess(2) = True
            If ResT < 82 Or ResT > 272 Then
                CalcPbSuccess(2) = False
                CalcPbString(2) = "Outwith Temperature range"
            ElseIf APIGravity < 17.9 Or APIGravity > 51.1 Then
                CalcPbSuccess(2) = False
                CalcPbString(2) = "Outwith API range"
            ElseIf GasGravityO < 0.574 Or GasGravityO > 1.223 Then
                CalcPbSuccess(2) = False
                CalcPbString(2) = "Outwith gas gravity range"
            ElseIf GOR < 3 Or GOR > 2905 Then
                CalcPbSuccess(2) = False
                CalcPbString(2) = "Outwith GOR range"
            End If
            'Vasquez-Beggs
            CalcPb(3) = PbCalc(APIGravity, GasGravityO, ResT, GOR, "Vasquez-Beggs")
            ' Vasquez-Beggs has no range checks, so its flag stays True whatever the inputs are.
            CalcPbSuccess(3) = True
            'Glaso
            CalcPb(4) = PbCalc(APIGravity, GasGravityO, ResT, GOR, "Glaso")
            CalcPbSuccess(4) = True
            If ResT < 80 Or ResT > 280 Then
                CalcPbSuccess(4) = False
                CalcPbString(4) = "Outwith Temperature range"
            ElseIf APIGravity < 22.3 Or APIGravity > 48.1 Then
                CalcPbSuccess(4) = False
                CalcPbString(4) = "Outwith API range"
            ElseIf GasGravityO < 0.65 Or GasGravityO > 1.276 Then
                CalcPbSuccess(4) = False
                CalcPbString(4) = "Outwith gas gravity range"
            ElseIf GOR < 90 Or GOR > 2637 Then
                CalcPbSuccess(4) = False
                CalcPbString(4) = "Outwith GOR range"
            End If
            'Al-Marhoun
            CalcPb(5) = PbCalc(APIGravity, GasGravityO, ResT, GOR, "Al-Marhoun")
            CalcPbSuccess(5) = True
            If ResT < 74 Or ResT > 240 Then
                CalcPbSuccess(5) = False
                CalcPbString(5) = "Outwith Temperature range"
            ElseIf APIGravity < 19.4 Or APIGravity > 44.6 Then
                CalcPbSuccess(5) = False
                CalcPbString(5) = "Outwith API range"
            ElseIf GasGravityO < 0.752 Or GasGravityO > 1.367 Then
                CalcPbSuccess(5) = False
                CalcPbString(5) = "Outwith gas gravity range"
            ElseIf GOR < 26 Or GOR > 1602 Then
                CalcPbSuccess(5) = False
                CalcPbString(5) = "Outwith GOR range"
            End If
            'McCain
            CalcPb(6) = PbCalc(APIGravity, GasGravityO, ResT, GOR, "McCain")
            ' McCain has no range checks either, so it always passes.
            CalcPbSuccess(6) = True
            'Dokla-Osman
            CalcPb(7) = PbCalc(APIGravity, GasGravityO, ResT, GOR, "Dokla-Osman")
            CalcPbSuccess(7) = True
            If ResT < 190 Or ResT > 295 Then
                CalcPbSuccess(7) = False
                CalcPbString(7) = "Outwith Temperature range"
            ElseIf APIGravity < 28.2 Or APIGravity > 40.3 Then
                CalcPbSuccess(7) = False
                CalcPbString(7) = "Outwith API range"
            ElseIf GasGravityO < 0.798 Or GasGravityO > 1.29 Then
                CalcPbSuccess(7) = False
                CalcPbString(7) = "Outwith gas gravity range"
            ElseIf GOR < 181 Or GOR > 2217 Then
                CalcPbSuccess(7) = False
                CalcPbString(7) = "Outwith GOR range"
            End If
            'Farshad
            CalcPb(8) = PbCalc(APIGravity, GasGravityO, ResT, GOR, "Farshad")
            CalcPbSuccess(8) = True
            If ResT < 114 Or ResT > 288 Then
                CalcPbSuccess(8) = False
                CalcPbString(8) = "Outwith Temperature range"
            ElseIf APIGravity < 16.3 Or APIGravity > 45 Then
                CalcPbSuccess(8) = False
                CalcPbString(8) = "Outwith API range"
            ElseIf GasGravityO < 0.5781 Or GasGravityO > 0.8519 Then
                CalcPbSuccess(8) = False
                CalcPbString(8) = "Outwith gas gravity range"
            ElseIf GOR < 66 Or GOR > 1230 Then
                CalcPbSuccess(8) = False
                CalcPbString(8) = "Outwith GOR range"
            End If
            'DeGhetto
            CalcPb(9) = PbCalc(APIGravity, GasGravityO, ResT, GOR, "DeGhetto")
            CalcPbSuccess(9) = True
            ' DeGhetto uses the same temperature, API and gas gravity limits as Standing, but a
            ' wider GOR range starting at 0.
            If ResT < 100 Or ResT > 258 Then
                CalcPbSuccess(9) = False
                CalcPbString(9) = "Outwith Temperature range"
            ElseIf APIGravity < 16.5 Or APIGravity > 63.8 Then
                CalcPbSuccess(9) = False
                CalcPbString(9) = "Outwith API range"
            ElseIf GasGravityO < 0.59 Or GasGravityO > 0.95 Then
                CalcPbSuccess(9) = False
                CalcPbString(9) = "Outwith gas gravity range"
            ElseIf GOR < 0 Or GOR > 2890 Then
                CalcPbSuccess(9) = False
                CalcPbString(9) = "Outwith GOR range"
            End If
            'Almehaideb
            CalcPb(10) = PbCalc(APIGravity, GasGravityO, ResT, GOR, "Almehaideb")
            CalcPbSuccess(10) = True
            If ResT < 190 Or ResT > 306 Then
                CalcPbSuccess(10) = False
                CalcPbString(10) = "Outwith Temperature range"
            ElseIf APIGravity < 30.9 Or APIGravity > 48.6 Then
                CalcPbSuccess(10) = False
                CalcPbString(10) = "Outwith API range"
            ElseIf GasGravityO < 0.746 Or GasGravityO > 1.116 Then
                CalcPbSuccess(10) = False
                CalcPbString(10) = "Outwith gas gravity range"
            ElseIf GOR < 128 Or GOR > 3871 Then
                CalcPbSuccess(10) = False
                CalcPbString(10) = "Outwith GOR range"
            End If
            'Hanafy-Macary
            CalcPb(11) = PbCalc(APIGravity, GasGravityO, ResT, GOR, "Hanafy-Macary")
            ' Hanafy-Macary is never flagged, because no range check follows it.
            CalcPbSuccess(11) = True
            'Petrosky
            CalcPb(12) = PbCalc(APIGravity, GasGravityO, ResT, GOR, "Petrosky")
            CalcPbSuccess(12) = True
            ' Petrosky shares Farshad's temperature, API and gravity limits but has a narrower GOR
            ' window of 217 to 1406.
            If ResT < 114 Or ResT > 288 Then
                CalcPbSuccess(12) = False
                CalcPbString(12) = "Outwith Temperature range"
            ElseIf APIGravity < 16.3 Or APIGravity > 45 Then
                CalcPbSuccess(12) = False
                CalcPbString(12) = "Outwith API range"
            ElseIf GasGravityO < 0.5781 Or GasGravityO > 0.8519 Then
                CalcPbSuccess(12) = False
                CalcPbString(12) = "Outwith gas gravity range"
            ElseIf GOR < 217 Or GOR > 1406 Then
                CalcPbSuccess(12) = False
                CalcPbString(12) = "Outwith GOR range"
            End If
            'Al-Shammasi
            CalcPb(13) = PbCalc(APIGravity, GasGravityO, ResT, GOR, "Al-Shammasi")
            CalcPbSuccess(13) = True
            If ResT < 74 Or ResT > 342 Then
                CalcPbSuccess(13) = False
                CalcPbString(13) = "Outwith Temperature range"
            ElseIf APIGravity < 6 Or APIGravity > 63.7 Then
                CalcPbSuccess(13) = False
                CalcPbString(13) = "Outwith API range"
            ElseIf GasGravityO < 0.51 Or GasGravityO > 3.44 Then
                CalcPbSuccess(13) = False
                CalcPbString(13) = "Outwith gas gravity range"
            ElseIf GOR < 6 Or GOR > 3298.6 Then
                CalcPbSuccess(13) = False
                CalcPbString(13) = "Outwith GOR range"
            End If
            'Dindoruk-Christman
            CalcPb(14) = PbCalc(APIGravity, GasGravityO, ResT, GOR, "Dindoruk-Christman")
            CalcPbSuccess(14) = True
            If ResT < 117 Or ResT > 276 Then
                CalcPbSuccess(14) = False
                CalcPbString(14) = "Outwith Temperature range"
            ElseIf APIGravity < 14.7 Or APIGravity > 40 Then
                CalcPbSuccess(14) = False
                CalcPbString(14) = "Outwith API range"
            ElseIf GasGravityO < 0.6017 Or GasGravityO > 1.027 Then
                CalcPbSuccess(14) = False
                CalcPbString(14) = "Outwith gas gravity range"
            ElseIf GOR < 133 Or GOR > 3050 Then
                CalcPbSuccess(14) = False
                CalcPbString(14) = "Outwith GOR range"
            End If

        Init_PbCorrelation(gridPbCorrelation)

        'check if row has been selected and output results on the grid
        Count = 0
        ' The orange style marks the pressure cell of any ticked correlation whose inputs were out
        ' of range.
        Style_MyStyle = gridPbCorrelation.Styles.Add("MyStyle")
        Style_MyStyle.BackColor = System.Drawing.Color.Orange
        For i = 1 To 14
            ' Column 0 holds the tick that chooses a correlation. Unticked rows are skipped, so
            ' their column 4 and 5 cells are not written on this click.
            If gridPbCorrelation(i, 0) = True Then
                Count = Count + 1
                ' Out-of-range results are still added to ArrayPb, so they count in the average.
                ' Only the colour and the message in column 5 mark them.
                ArrayPb(Count) = CalcPb(i)
                rangeCalc = gridPbCorrelation.GetCellRange(i, 4)
                If CalcPbSuccess(i) = False Then
                    rangeCalc.Style = gridPbCorrelation.Styles("MyStyle")
                    gridPbCorrelation(i, 5) = CalcPbString(i)
                End If
                ' Results are held in psi and converted to bar only for display, which leaves
                ' CalcPb and ArrayPb in field units.
                If AppUnits = "Metric" Then
                    gridPbCorrelation(i, 4) = CalcPb(i) * psitobar
                Else
                    gridPbCorrelation(i, 4) = CalcPb(i)
                End If
            End If
        Next i
        ' Resizes the message column so that the longest "Outwith" text fits.
        gridPbCorrelation.AutoSizeCols(5)

        ' ArrayPb holds the selected rows from index 1, and Count is the number of them.
        Call AVEVAR(ArrayPb, Count, Pbavg, Pbvar)
        ' Pbavg and Pbvar are in psi units, so both are scaled with psitobar for metric display.
        ' The standard deviation is the square root of the variance. It is converted after the
        ' root, because scaling the variance would need the square of the factor.
        If AppUnits = "Metric" Then
            txtAvgPb.Text = Format(Pbavg * psitobar, "N2") & " bar"
            txtStdPb.Text = Format(Math.Sqrt(Pbvar) * psitobar, "N2")
        Else
            ' "N2" formats the values with two decimals and group separators. Only the average box
            ' shows a unit suffix.
            txtAvgPb.Text = Format(Pbavg, "N2") & " psi"
            txtStdPb.Text = Format(Math.Sqrt(Pbvar), "N2")
        End If

    End Sub

#End Region
#End Region

End Class
