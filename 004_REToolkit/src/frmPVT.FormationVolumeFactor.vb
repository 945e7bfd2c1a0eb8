' Runs a set of oil formation volume factor correlations on the inputs typed into the form and
' compares the results. The handler reads and validates the text boxes into shared fields,
' converting metric entries to field units, and corrects the gas gravity for separator conditions
' when both separator values are given. It then calls BoCalc once per correlation, keeping results
' in CalcBo. Each correlation's inputs are checked against its own ranges, with the outcome
' recorded in CalcBoSuccess and CalcBoString. Rows ticked in gridBoCorrelation receive their
' value, with out-of-range rows highlighted. AVEVAR then averages the ticked values and gives
' their spread.
Partial Friend Class frmPVT
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

#Region "Private Members"

#End Region

#Region "Controls"

#End Region

#Region "User Interface Events"


    ''' <summary>
    ''' Inputs are read into shared fields in a fixed order. The method exits at the first missing
    ''' required value, so any field read before that point already holds its new value while the
    ''' results grid and averages are left untouched.
    ''' </summary>
    Private Sub btnCalculateFVF_Click(sender As System.Object, e As System.EventArgs) Handles btnCalculateFVF.Click

        Dim i As Integer
        Dim arrayCount As Integer
        Dim boundary As C1.Win.C1FlexGrid.CellRange
        Dim colortyp As C1.Win.C1FlexGrid.CellStyle
        Dim ColorSet As Color
        Dim responseMsg As String
        ' Adding the two MsgBoxStyle values combines a critical icon with a single OK button for
        ' every missing-input prompt below.
        Dim MsgBox_style2 As MsgBoxStyle = MsgBoxStyle.Critical + MsgBoxStyle.OkOnly
        Dim MsgBox_title2 As String = "Please input a value"

        'grab values for API gravity and gas gravity
        If txtAPIGravity3.Text <> "" Then
            ' Val parses only the leading numeric part of the text, so non-numeric entries such as
            ' "abc" become 0 rather than raising an error; only an empty box is treated as
            ' missing.
            APIGravity = Val(txtAPIGravity3.Text)
        Else
            responseMsg = "Please input a value for API Gravity"
            MsgBox(responseMsg, MsgBox_style2, MsgBox_title2)
            ControlSetFocus(txtAPIGravity3)
            Exit Sub
        End If

        If txtGasGravity3.Text <> "" Then
            GasGravityO = Val(txtGasGravity3.Text)
        Else
            responseMsg = "Please input a value for Gas Gravity"
            MsgBox(responseMsg, MsgBox_style2, MsgBox_title2)
            ControlSetFocus(txtGasGravity3)
            Exit Sub
        End If

        'grab values for separator conditions
        If txtSepP3.Text <> "" Then
            ' In metric mode, pressures are entered in bar and scaled by bartopsi, so all later
            ' range limits and BoCalc calls see one unit system.
            If AppUnits = "Metric" Then
                SepP = Val(txtSepP3.Text) * bartopsi
            Else
                SepP = Val(txtSepP3.Text)
            End If
        Else
            ' Separator pressure is optional; a blank box gives 0, which later turns off the
            ' separator gas gravity correction.
            SepP = 0
        End If

        If txtSepT3.Text <> "" Then
            If AppUnits = "Metric" Then
                ' Metric temperatures pass through DegCtoDegF, so the temperature limits in the
                ' range checks below are compared against the converted value.
                SepT = DegCtoDegF(Val(txtSepT3.Text))
            Else
                SepT = Val(txtSepT3.Text)
            End If
        Else
            SepT = 0
        End If

        'grab values for reservoir conditions
        If txtResP3.Text <> "" Then
            If AppUnits = "Metric" Then
                ResP = Val(txtResP3.Text) * bartopsi
            Else
                ResP = Val(txtResP3.Text)
            End If
        Else
            responseMsg = "Please input a value for Reservoir Pressure"
            MsgBox(responseMsg, MsgBox_style2, MsgBox_title2)
            ControlSetFocus(txtResP3)
            Exit Sub
        End If

        If txtResT3.Text <> "" Then
            If AppUnits = "Metric" Then
                ResT = DegCtoDegF(Val(txtResT3.Text))
            Else
                ResT = Val(txtResT3.Text)
            End If
        Else
            responseMsg = "Please input a value for Reservoir Temperature"
            MsgBox(responseMsg, MsgBox_style2, MsgBox_title2)
            ControlSetFocus(txtResT3)
            Exit Sub
        End If

        'grab values for solution GOR
        If txtGOR3.Text <> "" Then
            If AppUnits = "Metric" Then
                ' Metric solution GOR is multiplied by this fixed factor before use, so the GOR
                ' limits below apply to the converted figure.
                GOR = Val(txtGOR3.Text) * 5.614583653707997
            Else
                GOR = Val(txtGOR3.Text)
            End If
        Else
            responseMsg = "Please input a value for Solution GOR"
            MsgBox(responseMsg, MsgBox_style2, MsgBox_title2)
            ControlSetFocus(txtGOR3)
            Exit Sub
        End If

        'grab value for Bubblepoint pressure
        If chkUndersaturated.Checked = True Then
            ' A bubblepoint pressure is required only when the undersaturated box is ticked;
            ' otherwise no value is read from txtPb3.
            If txtPb3.Text <> "" Then
                If AppUnits = "Metric" Then
                    Pb = Val(txtPb3.Text) * bartopsi
                Else
                    Pb = Val(txtPb3.Text)
                End If
            Else
                responseMsg = "Please input a value for Bubblepoint Pressure"
                MsgBox(responseMsg, MsgBox_style2, MsgBox_title2)
                ControlSetFocus(txtPb3)
                Exit Sub
            End If
        Else
            ' A zero bubblepoint lies below the lower Pb bound of every correlation that tests Pb.
            ' Such a correlation is flagged on the bubblepoint range if all of its earlier checks
            ' pass.
            Pb = 0
        End If

        ' ReDim without Preserve creates fresh arrays, which clears the flags and messages from
        ' any earlier click. Index 0 is never used; the correlations occupy indices 1 to 13.
        ReDim CalcBo(13)
        ReDim ArrayBo(13)
        ReDim CalcBoSuccess(14)
        ReDim CalcBoString(14)

        'need to calculate separator GG if supplied.
        If SepP > 0 And SepT > 0 Then
            ' Both separator values must be positive for the correction to apply. The factor uses
            ' the base-10 log of (SepP + 14.7) / 114.7. For example, SepP = 100 gives log10(1) =
            ' 0, so the gravity stays unchanged whatever the API and temperature. Every range
            ' check below tests this adjusted gravity.
            GasGravityO = GasGravityO * (1 + 0.00005912 * APIGravity * SepT * Math.Log((SepP + 14.7) / 114.7) / Math.Log(10))
        End If

        'Standing
        CalcBo(1) = BoCalc(APIGravity, GasGravityO, ResP, ResT, Pb, GOR, "Standing")
        ' Each correlation follows the same pattern. The value is always computed, the entry is
        ' marked successful, and then an ElseIf chain stops at the first failing limit. As a
        ' result, only one reason is stored, and CalcBoString is set only when a check fails.
        CalcBoSuccess(1) = True
        If ResT < 100 Or ResT > 258 Then
            CalcBoSuccess(1) = False
            CalcBoString(1) = "Outwith Temperature range"
        ElseIf APIGravity < 16.5 Or APIGravity > 63.8 Then
            CalcBoSuccess(1) = False
            CalcBoString(1) = "Outwith API range"
        ElseIf GasGravityO < 0.59 Or GasGravityO > 0.95 Then
            CalcBoSuccess(1) = False
            CalcBoString(1) = "Outwith gas gravity range"
        ElseIf GOR < 20 Or GOR > 1425 Then
            CalcBoSuccess(1) = False
            CalcBoString(1) = "Outwith GOR range"
        ElseIf Pb < 130 Or Pb > 7000 Then
            CalcBoSuccess(1) = False
            CalcBoString(1) = "Outwith Bubblepoint Pressure range"
        End If

        'Vazquez and Beggs
        CalcBo(2) = BoCalc(APIGravity, GasGravityO, ResP, ResT, Pb, GOR, "Vasquez-Beggs")
        ' This correlation has no range checks, so it is always marked successful.
        CalcBoSuccess(2) = True

        'Glaso
        CalcBo(3) = BoCalc(APIGravity, GasGravityO, ResP, ResT, Pb, GOR, "Glaso")
        CalcBoSuccess(3) = True
        If ResT < 80 Or ResT > 280 Then
            CalcBoSuccess(3) = False
            CalcBoString(3) = "Outwith Temperature range"
        ElseIf APIGravity < 22.3 Or APIGravity > 48.1 Then
            CalcBoSuccess(3) = False
            CalcBoString(3) = "Outwith API range"
        ElseIf GasGravityO < 0.65 Or GasGravityO > 1.276 Then
            CalcBoSuccess(3) = False
            CalcBoString(3) = "Outwith gas gravity range"
        ElseIf GOR < 90 Or GOR > 2637 Then
            CalcBoSuccess(3) = False
            CalcBoString(3) = "Outwith GOR range"
        ElseIf Pb < 150 Or Pb > 6641 Then
            CalcBoSuccess(3) = False
            CalcBoString(3) = "Outwith Bubblepoint Pressure range"
        End If

        'Al_Marhoun
        CalcBo(4) = BoCalc(APIGravity, GasGravityO, ResP, ResT, Pb, GOR, "Al-Marhoun")
        CalcBoSuccess(4) = True
        If ResT < 74 Or ResT > 240 Then
            CalcBoSuccess(4) = False
            CalcBoString(4) = "Outwith Temperature range"
        ElseIf APIGravity < 19.4 Or APIGravity > 44.6 Then
            CalcBoSuccess(4) = False
            CalcBoString(4) = "Outwith API range"
        ElseIf GasGravityO < 0.752 Or GasGravityO > 1.367 Then
            CalcBoSuccess(4) = False
            CalcBoString(4) = "Outwith gas gravity range"
        ElseIf GOR < 26 Or GOR > 1602 Then
            CalcBoSuccess(4) = False
            CalcBoString(4) = "Outwith GOR range"
        ElseIf Pb < 130 Or Pb > 3573 Then
            CalcBoSuccess(4) = False
            CalcBoString(4) = "Outwith Bubblepoint Pressure range"
        ElseIf CalcBo(4) < 1.032 Or CalcBo(4) > 1.997 Then
            CalcBoSuccess(4) = False
            CalcBoString(4) = "Outwith Oil FVF"
        End If

        'McCain
        CalcBo(5) = BoCalc(APIGravity, GasGravityO, ResP, ResT, Pb, GOR, "McCain")
        ' The same always-successful handling applies here as for index 2.
        CalcBoSuccess(5) = True
        'correlation has no published range of applicability; therefore always calculate

        'Dokla_Osman
        CalcBo(6) = BoCalc(APIGravity, GasGravityO, ResP, ResT, Pb, GOR, "Dokla-Osman")
        CalcBoSuccess(6) = True
        If ResT < 190 Or ResT > 295 Then
            CalcBoSuccess(6) = False
            CalcBoString(6) = "Outwith Temperature range"
        ElseIf APIGravity < 28.2 Or APIGravity > 40.3 Then
            CalcBoSuccess(6) = False
            CalcBoString(6) = "Outwith API range"
        ElseIf GasGravityO < 0.798 Or GasGravityO > 1.29 Then
            CalcBoSuccess(6) = False
            CalcBoString(6) = "Outwith gas gravity range"
        ElseIf GOR < 181 Or GOR > 2217 Then
            CalcBoSuccess(6) = False
            CalcBoString(6) = "Outwith GOR range"
        ElseIf Pb < 590 Or Pb > 4640 Then
            CalcBoSuccess(6) = False
            CalcBoString(6) = "Outwith Bubblepoint Pressure range"
        End If

        'Farshad
        CalcBo(7) = BoCalc(APIGravity, GasGravityO, ResP, ResT, Pb, GOR, "Farshad")
        CalcBoSuccess(7) = True
        If ResT < 114 Or ResT > 288 Then
            CalcBoSuccess(7) = False
            CalcBoString(7) = "Outwith Temperature range"
        ElseIf APIGravity < 16.3 Or APIGravity > 45 Then
            CalcBoSuccess(7) = False
            CalcBoString(7) = "Outwith API range"
        ElseIf GasGravityO < 0.5781 Or GasGravityO > 0.8519 Then
            CalcBoSuccess(7) = False
            CalcBoString(7) = "Outwith gas gravity range"
        ElseIf GOR < 66 Or GOR > 1230 Then
            CalcBoSuccess(7) = False
            CalcBoString(7) = "Outwith GOR range"
        ElseIf Pb < 1574 Or Pb > 6523 Then
            CalcBoSuccess(7) = False
            CalcBoString(7) = "Outwith Bubblepoint Pressure range"
        End If

        'De Ghetto
        CalcBo(8) = BoCalc(APIGravity, GasGravityO, ResP, ResT, Pb, GOR, "DeGhetto")
        CalcBoSuccess(8) = True
        If ResT < 100 Or ResT > 258 Then
            CalcBoSuccess(8) = False
            CalcBoString(8) = "Outwith Temperature range"
        ElseIf APIGravity < 16.5 Or APIGravity > 63.8 Then
            CalcBoSuccess(8) = False
            CalcBoString(8) = "Outwith API range"
        ElseIf GasGravityO < 0.59 Or GasGravityO > 0.95 Then
            CalcBoSuccess(8) = False
            CalcBoString(8) = "Outwith gas gravity range"
        ElseIf GOR < 0 Or GOR > 2890 Then
            ' The lower GOR bound is 0, so only a negative GOR fails this check.
            CalcBoSuccess(8) = False
            CalcBoString(8) = "Outwith GOR range"
        ElseIf Pb < 130 Or Pb > 7000 Then
            CalcBoSuccess(8) = False
            CalcBoString(8) = "Outwith Bubblepoint Pressure range"
        End If

        'AlMeHaiDeB
        CalcBo(9) = BoCalc(APIGravity, GasGravityO, ResP, ResT, Pb, GOR, "Almehaideb")
        CalcBoSuccess(9) = True
        If ResT < 190 Or ResT > 306 Then
            CalcBoSuccess(9) = False
            CalcBoString(9) = "Outwith Temperature range"
        ElseIf APIGravity < 30.9 Or APIGravity > 48.6 Then
            CalcBoSuccess(9) = False
            CalcBoString(9) = "Outwith API range"
        ElseIf GasGravityO < 0.746 Or GasGravityO > 1.116 Then
            CalcBoSuccess(9) = False
            CalcBoString(9) = "Outwith gas gravity range"
        ElseIf GOR < 128 Or GOR > 3871 Then
            CalcBoSuccess(9) = False
            CalcBoString(9) = "Outwith GOR range"
        ElseIf Pb < 501 Or Pb > 4822 Then
            CalcBoSuccess(9) = False
            CalcBoString(9) = "Outwith Bubblepoint Pressure range"
        End If

        'Hanafy_Macary
        CalcBo(10) = BoCalc(APIGravity, GasGravityO, ResP, ResT, Pb, GOR, "Hanafy-Macary")
        CalcBoSuccess(10) = True
        'correlation has no published range of applicability; therefore always calculate

        'Petrosky
        CalcBo(11) = BoCalc(APIGravity, GasGravityO, ResP, ResT, Pb, GOR, "Petrosky")
        CalcBoSuccess(11) = True
        If ResT < 114 Or ResT > 288 Then
            CalcBoSuccess(11) = False
            CalcBoString(11) = "Outwith Temperature range"
        ElseIf APIGravity < 16.3 Or APIGravity > 45 Then
            CalcBoSuccess(11) = False
            CalcBoString(11) = "Outwith API range"
        ElseIf GasGravityO < 0.5781 Or GasGravityO > 0.8519 Then
            CalcBoSuccess(11) = False
            CalcBoString(11) = "Outwith gas gravity range"
        ElseIf GOR < 217 Or GOR > 1406 Then
            CalcBoSuccess(11) = False
            CalcBoString(11) = "Outwith GOR range"
        ElseIf Pb < 1574 Or Pb > 6523 Then
            CalcBoSuccess(11) = False
            CalcBoString(11) = "Outwith Bubblepoint Pressure range"
        ElseIf CalcBo(11) < 1.1178 Or CalcBo(11) > 1.6229 Then
            CalcBoSuccess(11) = False
            CalcBoString(11) = "Outwith Oil FVF"
        End If

        'Al Shammasi - All Crude Oils
        CalcBo(12) = BoCalc(APIGravity, GasGravityO, ResP, ResT, Pb, GOR, "Al-Shammasi")
        CalcBoSuccess(12) = True
        If ResT < 74 Or ResT > 342 Then
            CalcBoSuccess(12) = False
            CalcBoString(12) = "Outwith Temperature range"
        ElseIf APIGravity < 6 Or APIGravity > 63.7 Then
            CalcBoSuccess(12) = False
            CalcBoString(12) = "Outwith API range"
        ElseIf GasGravityO < 0.51 Or GasGravityO > 3.44 Then
            CalcBoSuccess(12) = False
            CalcBoString(12) = "Outwith gas gravity range"
        ElseIf GOR < 6 Or GOR > 3298.6 Then
            CalcBoSuccess(12) = False
            CalcBoString(12) = "Outwith GOR range"
        ElseIf Pb < 31.7 Or Pb > 7127 Then
            CalcBoSuccess(12) = False
            CalcBoString(12) = "Outwith Bubblepoint Pressure range"
        ElseIf CalcBo(12) < 1.02 Or CalcBo(12) > 2.916 Then
            CalcBoSuccess(12) = False
            CalcBoString(12) = "Outwith Oil FVF"
        End If

        'Dindoruck-Christman
        CalcBo(13) = BoCalc(APIGravity, GasGravityO, ResP, ResT, Pb, GOR, "Dindoruk-Christman")
        CalcBoSuccess(13) = True
        If ResT < 117 Or ResT > 276 Then
            CalcBoSuccess(13) = False
            CalcBoString(13) = "Outwith Temperature range"
        ElseIf APIGravity < 14.7 Or APIGravity > 40 Then
            CalcBoSuccess(13) = False
            CalcBoString(13) = "Outwith API range"
        ElseIf GasGravityO < 0.6017 Or GasGravityO > 1.027 Then
            CalcBoSuccess(13) = False
            CalcBoString(13) = "Outwith gas gravity range"
        ElseIf GOR < 133 Or GOR > 3050 Then
            CalcBoSuccess(13) = False
            CalcBoString(13) = "Outwith GOR range"
        ElseIf Pb < 926 Or Pb > 12230 Then
            CalcBoSuccess(13) = False
            CalcBoString(13) = "Outwith Bubblepoint Pressure range"
        ElseIf CalcBo(13) < 1.084 Or CalcBo(13) > 2.738 Then
            CalcBoSuccess(13) = False
            CalcBoString(13) = "Outwith Oil FVF"
        End If

        ' Init_BoCorrelation is called before any cells are written, and the tick boxes it leaves
        ' in column 0 decide which rows are filled.
        Init_BoCorrelation()
        arrayCount = 0
        colortyp = gridBoCorrelation.Styles.Add("MyStyle")
        colortyp.BackColor = Color.Orange
        ' Grid row i corresponds to CalcBo index i. Column 0 is the selection box, column 4 holds
        ' the computed value, and column 5 holds the out-of-range reason.
        For i = 1 To 13
            If gridBoCorrelation.Item(i, 0) = True Then
                arrayCount = arrayCount + 1
                ' Selected values are packed contiguously from index 1. For example, if rows 1, 3
                ' and 5 are ticked, ArrayBo(1..3) holds CalcBo(1), CalcBo(3) and CalcBo(5), and
                ' arrayCount ends at 3.
                ArrayBo(arrayCount) = CalcBo(i)

                boundary = gridBoCorrelation.GetCellRange(i, 4)

                ' An out-of-range result is still shown and still counted in the average; it is
                ' only coloured orange and given its reason text in column 5.
                If CalcBoSuccess(i) = False Then
                    boundary.Style = gridBoCorrelation.Styles("MyStyle")
                    gridBoCorrelation.Item(i, 5) = CalcBoString(i)
                End If
                gridBoCorrelation.Item(i, 4) = CalcBo(i)
            End If
        Next
        ' Column 5 is resized so the reason messages can be read in full.
        gridBoCorrelation.AutoSizeCols(5)

        ' AVEVAR works on the first arrayCount packed entries and returns the mean in Boavg and
        ' the variance in Bovar. The standard deviation shown below is the square root of Bovar.
        Call AVEVAR(ArrayBo, arrayCount, Boavg, Bovar)
        If AppUnits = "Metric" Then
            ' Only the units label changes with AppUnits; ChrW(179) is the superscript 3 in the
            ' cubic-metre units. The numbers use the same N4 format in both branches.
            txtAvgBo.Text = Format(Boavg, "N4") & " Rm" & ChrW(179) & "/sm" & ChrW(179)
            txtStdBo.Text = Format(Math.Sqrt(Bovar), "N4")
        Else
            txtAvgBo.Text = Format(Boavg, "N4") & " rb/stb"
            txtStdBo.Text = Format(Math.Sqrt(Bovar), "N4")
        End If

    End Sub


#End Region

End Class
