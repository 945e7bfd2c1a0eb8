' Estimates solution gas-oil ratio at the bubble point from user-entered PVT data by running
' fourteen named correlations through GORCalc. Inputs are read from text boxes into class-level
' fields and converted from metric to field units when AppUnits is "Metric". Required values are
' checked before any result array is resized. Each correlation's result is stored at a fixed index
' that matches its row in gridRsCorrelation, along with a success flag and an out-of-range reason.
' Ticked rows are written to the grid and packed into ArrayGOR for AVEVAR, whose outputs fill the
' summary text boxes in the display units.
Imports System.Math

Partial Friend Class frmPVT
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' Reads and validates the inputs, computes all fourteen correlations, then shows the ticked
    ''' ones and their spread. A missing required input ends the handler before the arrays are
    ''' resized or the grid is touched, so earlier results stay on screen.
    ''' </summary>
    Private Sub btnCalculateGOR_Click(sender As System.Object, e As System.EventArgs) Handles btnCalculateGOR.Click
        Dim MsgStyle As MsgBoxStyle
        Dim MsgText As String
        Dim MsgTitle As String

        Dim i As Integer
        Dim NoCorrelation As Integer
        Dim CorrCellRange As C1.Win.C1FlexGrid.CellRange
        Dim CorrCellColor As Color
        Dim myStyle As C1.Win.C1FlexGrid.CellStyle

        ' One critical, OK-only style and one title serve every required-field prompt; only the
        ' message text differs.
        MsgStyle = vbCritical + vbOKOnly
        MsgTitle = "Please input a value"
        ' API gravity and gas gravity are required. Val turns text with no leading number into 0,
        ' so non-empty but non-numeric input passes this check as zero.
        If txtAPIGravity2.Text <> "" Then
            APIGravity = Val(txtAPIGravity2.Text)
        Else

            MsgText = "Please input a value for API Gravity"

            MsgBox(MsgText, MsgStyle, MsgTitle)
            ControlSetFocus(txtAPIGravity2)
            Exit Sub
        End If
        If txtGasGravity2.Text <> "" Then
            ' GasGravityO is reloaded from the text box on every click. The separator correction
            ' below is therefore applied to the raw entry and does not compound across repeated
            ' clicks.
            GasGravityO = Val(txtGasGravity2.Text)
        Else

            MsgText = "Please input a value for Gas Gravity"

            MsgBox(MsgText, MsgStyle, MsgTitle)
            ControlSetFocus(txtGasGravity2)
            Exit Sub
        End If
        ' Separator pressure and temperature are optional. Leaving either blank sets it to 0,
        ' which skips the gas gravity correction below.
        If txtSepP2.Text <> "" Then
            If AppUnits = "Metric" Then
                ' All calculations run in field units, so metric pressures are scaled with
                ' bartopsi and metric temperatures pass through DegCtoDegF before use.
                SepP = Val(txtSepP2.Text) * bartopsi
            Else
                SepP = Val(txtSepP2.Text)
            End If
        Else
            SepP = 0
        End If
        If txtSepT2.Text <> "" Then
            If AppUnits = "Metric" Then
                SepT = DegCtoDegF(Val(txtSepT2.Text))
            Else
                SepT = Val(txtSepT2.Text)
            End If

        Else
            SepT = 0
        End If

        ' Reservoir temperature and bubblepoint pressure are passed to every correlation, so both
        ' are required.
        If txtResT2.Text <> "" Then
            If AppUnits = "Metric" Then
                ResT = DegCtoDegF(Val(txtResT2.Text))
            Else
                ResT = Val(txtResT2.Text)
            End If

        Else
            MsgText = "Please input a value for Reservoir Temperature"

            MsgBox(MsgText, MsgStyle, MsgTitle)
            ControlSetFocus(txtResT2)
            Exit Sub
        End If
        If txtPb2.Text <> "" Then
            If AppUnits = "Metric" Then
                Pb = Val(txtPb2.Text) * bartopsi
            Else
                Pb = Val(txtPb2.Text)
            End If

        Else
            MsgText = "Please input a value for Bubblepoint Pressure"

            MsgBox(MsgText, MsgStyle, MsgTitle)
            ControlSetFocus(txtPb2)
            Exit Sub
        End If

        ' ReDim without Preserve clears old values, so flags and messages from an earlier run
        ' cannot linger. Each array spans indices 0 to 14; index 0 is unused and 1 to 14 match the
        ' grid rows.
        ReDim CalcGOR(14)
        ReDim ArrayGOR(14)
        ReDim CalcGORSuccess(14)
        ReDim CalcGORString(14)

        'Obtain gas-oil ratios from user-input PVT data
        'Calculations are performed in field units
        'Standing Correlation
        If SepP > 0 And SepT > 0 Then
            ' The correction applies only when both separator values are positive. Log(x)/Log(10)
            ' is the base-10 log, and the ratio equals 1 at SepP = 100, so the factor is exactly 1
            ' there and the gravity is unchanged. Lower separator pressures make the log negative
            ' and reduce the gravity. The adjusted value feeds every correlation and every gas
            ' gravity range check below.
            GasGravityO = GasGravityO * (1 + 0.00005912 * APIGravity * SepT * Log((SepP + 14.7) / (114.7)) / Log(10.0))
        End If

        ' Each correlation block follows the same pattern: compute, assume success, then walk an
        ' ElseIf chain in the order temperature, API, gas gravity, bubblepoint pressure. Only the
        ' first failing check is recorded. Bounds are inclusive, so ResT = 258 passes here while
        ' 258.1 fails with the temperature message.
        CalcGOR(1) = GORCalc(APIGravity, GasGravityO, ResT, Pb, "Standing")
        CalcGORSuccess(1) = True
        If ResT < 100 Or ResT > 258 Then
            CalcGORSuccess(1) = False
            CalcGORString(1) = "Outwith Temperature range"
        ElseIf APIGravity < 16.5 Or APIGravity > 63.8 Then
            CalcGORSuccess(1) = False
            CalcGORString(1) = "Outwith API range"
        ElseIf GasGravityO < 0.59 Or GasGravityO > 0.95 Then
            CalcGORSuccess(1) = False
            CalcGORString(1) = "Outwith gas gravity range"
        ElseIf Pb < 130 Or Pb > 7000 Then
            CalcGORSuccess(1) = False
            CalcGORString(1) = "Outwith Bubblepoint Pressure range"
        End If
        'Lasater Correlation
        CalcGOR(2) = GORCalc(APIGravity, GasGravityO, ResT, Pb, "Lasater")
        CalcGORSuccess(2) = True
        If ResT < 82 Or ResT > 272 Then
            CalcGORSuccess(2) = False
            CalcGORString(2) = "Outwith Temperature range"
        ElseIf APIGravity < 17.9 Or APIGravity > 51.1 Then
            CalcGORSuccess(2) = False
            CalcGORString(2) = "Outwith API range"
        ElseIf GasGravityO < 0.574 Or GasGravityO > 1.223 Then
            CalcGORSuccess(2) = False
            CalcGORString(2) = "Outwith gas gravity range"
        ElseIf Pb < 48 Or Pb > 5780 Then
            CalcGORSuccess(2) = False
            CalcGORString(2) = "Outwith Bubblepoint Pressure range"
        End If
        'Vasquez-Beggs Correlation
        CalcGOR(3) = GORCalc(APIGravity, GasGravityO, ResT, Pb, "Vasquez-Beggs")
        ' Vasquez-Beggs, McCain and Hanafy-Macary have no range checks. Their flags stay True and
        ' their message entries stay empty.
        CalcGORSuccess(3) = True
        CalcGOR(4) = GORCalc(APIGravity, GasGravityO, ResT, Pb, "Glaso")
        CalcGORSuccess(4) = True
        If ResT < 80 Or ResT > 280 Then
            CalcGORSuccess(4) = False
            CalcGORString(4) = "Outwith Temperature range"
        ElseIf APIGravity < 22.3 Or APIGravity > 48.1 Then
            CalcGORSuccess(4) = False
            CalcGORString(4) = "Outwith API range"
        ElseIf GasGravityO < 0.65 Or GasGravityO > 1.276 Then
            CalcGORSuccess(4) = False
            CalcGORString(4) = "Outwith gas gravity range"
        ElseIf Pb < 150 Or Pb > 6641 Then
            CalcGORSuccess(4) = False
            CalcGORString(4) = "Outwith Bubblepoint Pressure range"
        End If
        'Al-Marhoun
        CalcGOR(5) = GORCalc(APIGravity, GasGravityO, ResT, Pb, "Al-Marhoun")
        CalcGORSuccess(5) = True
        If ResT < 74 Or ResT > 240 Then
            CalcGORSuccess(5) = False
            CalcGORString(5) = "Outwith Temperature range"
        ElseIf APIGravity < 19.4 Or APIGravity > 44.6 Then
            CalcGORSuccess(5) = False
            CalcGORString(5) = "Outwith API range"
        ElseIf GasGravityO < 0.752 Or GasGravityO > 1.367 Then
            CalcGORSuccess(5) = False
            CalcGORString(5) = "Outwith gas gravity range"
        ElseIf Pb < 130 Or Pb > 3573 Then
            CalcGORSuccess(5) = False
            CalcGORString(5) = "Outwith Bubblepoint Pressure range"
        End If
        'McCain Correlation
        CalcGOR(6) = GORCalc(APIGravity, GasGravityO, ResT, Pb, "McCain")
        CalcGORSuccess(6) = True
        'Dokla-Osman Correlation
        CalcGOR(7) = GORCalc(APIGravity, GasGravityO, ResT, Pb, "Dokla-Osman")
        CalcGORSuccess(7) = True
        If ResT < 190 Or ResT > 295 Then
            CalcGORSuccess(7) = False
            CalcGORString(7) = "Outwith Temperature range"
        ElseIf APIGravity < 28.2 Or APIGravity > 40.3 Then
            CalcGORSuccess(7) = False
            CalcGORString(7) = "Outwith API range"
        ElseIf GasGravityO < 0.798 Or GasGravityO > 1.29 Then
            CalcGORSuccess(7) = False
            CalcGORString(7) = "Outwith gas gravity range"
        ElseIf Pb < 590 Or Pb > 4640 Then
            CalcGORSuccess(7) = False
            CalcGORString(7) = "Outwith Bubblepoint Pressure range"
        End If
        'Farshad Correlation
        CalcGOR(8) = GORCalc(APIGravity, GasGravityO, ResT, Pb, "Farshad")
        CalcGORSuccess(8) = True
        If ResT < 114 Or ResT > 288 Then
            CalcGORSuccess(8) = False
            CalcGORString(8) = "Outwith Temperature range"
        ElseIf APIGravity < 16.3 Or APIGravity > 45 Then
            CalcGORSuccess(8) = False
            CalcGORString(8) = "Outwith API range"
        ElseIf GasGravityO < 0.5781 Or GasGravityO > 0.8519 Then
            CalcGORSuccess(8) = False
            CalcGORString(8) = "Outwith gas gravity range"
        ElseIf Pb < 1574 Or Pb > 6523 Then
            CalcGORSuccess(8) = False
            CalcGORString(8) = "Outwith Bubblepoint Pressure range"
        End If
        'DeGhetto Correlation
        CalcGOR(9) = GORCalc(APIGravity, GasGravityO, ResT, Pb, "DeGhetto")
        CalcGORSuccess(9) = True
        ' DeGhetto is checked against exactly the same limits as Standing at index 1.
        If ResT < 100 Or ResT > 258 Then
            CalcGORSuccess(9) = False
            CalcGORString(9) = "Outwith Temperature range"
        ElseIf APIGravity < 16.5 Or APIGravity > 63.8 Then
            CalcGORSuccess(9) = False
            CalcGORString(9) = "Outwith API range"
        ElseIf GasGravityO < 0.59 Or GasGravityO > 0.95 Then
            CalcGORSuccess(9) = False
            CalcGORString(9) = "Outwith gas gravity range"
        ElseIf Pb < 130 Or Pb > 7000 Then
            CalcGORSuccess(9) = False
            CalcGORString(9) = "Outwith Bubblepoint Pressure range"
        End If
        'Almehaideb Correlation
        CalcGOR(10) = GORCalc(APIGravity, GasGravityO, ResT, Pb, "Almehaideb")
        CalcGORSuccess(10) = True
        If ResT < 190 Or ResT > 306 Then
            CalcGORSuccess(10) = False
            CalcGORString(10) = "Outwith Temperature range"
        ElseIf APIGravity < 30.9 Or APIGravity > 48.6 Then
            CalcGORSuccess(10) = False
            CalcGORString(10) = "Outwith API range"
        ElseIf GasGravityO < 0.746 Or GasGravityO > 1.116 Then
            CalcGORSuccess(10) = False
            CalcGORString(10) = "Outwith gas gravity range"
        ElseIf Pb < 501 Or Pb > 4822 Then
            CalcGORSuccess(10) = False
            CalcGORString(10) = "Outwith Bubblepoint Pressure range"
        End If
        'Hanafy-Macary Correlation
        CalcGOR(11) = GORCalc(APIGravity, GasGravityO, ResT, Pb, "Hanafy-Macary")
        CalcGORSuccess(11) = True
        'Petrosky-Farshad Correlation
        CalcGOR(12) = GORCalc(APIGravity, GasGravityO, ResT, Pb, "Petrosky")
        CalcGORSuccess(12) = True
        ' Petrosky at index 12 is checked against the same limits as Farshad at index 8.
        If ResT < 114 Or ResT > 288 Then
            CalcGORSuccess(12) = False
            CalcGORString(12) = "Outwith Temperature range"
        ElseIf APIGravity < 16.3 Or APIGravity > 45 Then
            CalcGORSuccess(12) = False
            CalcGORString(12) = "Outwith API range"
        ElseIf GasGravityO < 0.5781 Or GasGravityO > 0.8519 Then
            CalcGORSuccess(12) = False
            CalcGORString(12) = "Outwith gas gravity range"
        ElseIf Pb < 1574 Or Pb > 6523 Then
            CalcGORSuccess(12) = False
            CalcGORString(12) = "Outwith Bubblepoint Pressure range"
        End If
        'Al-Shammasi Correlation
        CalcGOR(13) = GORCalc(APIGravity, GasGravityO, ResT, Pb, "Al-Shammasi")
        CalcGORSuccess(13) = True
        ' Al-Shammasi has the widest limits of the set, so most inputs that fail elsewhere still
        ' pass here.
        If ResT < 74 Or ResT > 342 Then
            CalcGORSuccess(13) = False
            CalcGORString(13) = "Outwith Temperature range"
        ElseIf APIGravity < 6 Or APIGravity > 63.7 Then
            CalcGORSuccess(13) = False
            CalcGORString(13) = "Outwith API range"
        ElseIf GasGravityO < 0.51 Or GasGravityO > 3.44 Then
            CalcGORSuccess(13) = False
            CalcGORString(13) = "Outwith gas gravity range"
        ElseIf Pb < 31.7 Or Pb > 7127 Then
            CalcGORSuccess(13) = False
            CalcGORString(13) = "Outwith Bubblepoint Pressure range"
        End If
        'Dindoruk-Christman Correlation
        CalcGOR(14) = GORCalc(APIGravity, GasGravityO, ResT, Pb, "Dindoruk-Christman")
        CalcGORSuccess(14) = True
        If ResT < 117 Or ResT > 276 Then
            CalcGORSuccess(14) = False
            CalcGORString(14) = "Outwith Temperature range"
        ElseIf APIGravity < 14.7 Or APIGravity > 40 Then
            CalcGORSuccess(14) = False
            CalcGORString(14) = "Outwith API range"
        ElseIf GasGravityO < 0.6017 Or GasGravityO > 1.027 Then
            CalcGORSuccess(14) = False
            CalcGORString(14) = "Outwith gas gravity range"
        ElseIf Pb < 926 Or Pb > 12230 Then
            CalcGORSuccess(14) = False
            CalcGORString(14) = "Outwith Bubblepoint Pressure range"
        End If
        ' Init_PbCorrelation runs on the grid before any style or cell is written. For row i,
        ' results go to column 4 and out-of-range reasons to column 5.
        Init_PbCorrelation(gridRsCorrelation)
        NoCorrelation = 0
        ' The orange style is applied only to the result cell of ticked rows whose correlation
        ' failed a range check.
        myStyle = gridRsCorrelation.Styles.Add("MyStyle")
        myStyle.BackColor = Color.Orange
        For i = 1 To 14
            ' Only rows ticked in column 0 are counted and copied into ArrayGOR, packed from
            ' index 1 as AVEVAR reads it.
            If gridRsCorrelation.Item(i, 0) = True Then
                NoCorrelation = NoCorrelation + 1
                ArrayGOR(NoCorrelation) = CalcGOR(i)
                CorrCellRange = gridRsCorrelation.GetCellRange(i, 4)
                ' A correlation that fails its range check is still copied into ArrayGOR and still
                ' counts toward the average. The flag only colours the cell and writes the reason.
                If CalcGORSuccess(i) = False Then
                    CorrCellRange.Style = gridRsCorrelation.Styles("MyStyle")
                    gridRsCorrelation.Item(i, 5) = CalcGORString(i)
                End If
                If AppUnits = "Metric" Then
                    ' The stored values stay in scf/stb. Only the displayed number is divided by
                    ' this factor to show sm³/sm³, the same factor the summary boxes use below.
                    gridRsCorrelation.Item(i, 4) = CalcGOR(i) / 5.614583653707997
                Else
                    gridRsCorrelation.Item(i, 4) = CalcGOR(i)
                End If
            End If
        Next
        ' Column 5 holds the variable-length reason strings, so it is sized after all rows are
        ' written.
        gridRsCorrelation.AutoSizeCols(5)
        ' AVEVAR receives ArrayGOR and the count of packed entries and fills GORavg and GORvar in
        ' field units. If no rows are ticked, the count passed is 0.
        AVEVAR(ArrayGOR, NoCorrelation, GORavg, GORvar)
        If AppUnits = "Metric" Then
            txtAvgGOR.Text = Format((GORavg / 5.614583653707997), "N2") + " sm³/sm³"
            ' The displayed spread is the square root of GORvar. Dividing every value by a
            ' constant divides that root by the same constant, so the metric figure uses the same
            ' factor as the average.
            txtStdGOR.Text = Format((Sqrt(GORvar) / 5.614583653707997), "N2")
        Else
            txtAvgGOR.Text = Format(GORavg, "N2") + " scf/stb"
            ' The field-unit branch shows the unscaled values, with the unit label added only to
            ' the average.
            txtStdGOR.Text = Format(Sqrt(GORvar), "N2")
        End If

    End Sub


End Class
