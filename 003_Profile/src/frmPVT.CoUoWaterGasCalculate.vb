' Handles the calculate buttons and unit-list changes on the PVT form for oil compressibility, oil
' viscosity, water properties and gas. Each oil and water calculate handler reads its text boxes
' into form-level variables shared with other handlers (APIGravity, ResP, ResT, GOR and others).
' Values entered in the alternate unit of a paired list are converted to psi and °F. A handler
' stops with a message at the first required box found empty, in the order the boxes are checked.
' The oil handlers run six named correlations, show the checked ones in a grid and summarise them
' through AVEVAR, while the water handler fills labels directly. The unit-list handlers rewrite an
' entered value when its unit is switched, remembering the last index in an OLD field.
Imports System.Math
Imports System.Windows.Forms.DataVisualization.Charting
Imports C1.C1Pdf

Partial Public Class frmPVT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every correlation is fed the same converted inputs, so all of them see psi, °F and the base
    ''' GOR unit whatever the user picked in the lists.
    ''' </summary>
    Private Sub btnCalculateCo_Click(sender As Object, e As EventArgs) Handles btnCalculateCo.Click

        Dim style As MsgBoxStyle = vbOKOnly + vbCritical
        Dim Title As String = "Please input a value"
        Dim msg As String
        Dim TmpVal As Double

        ' Only empty text is rejected here, except API gravity, which must also parse. Other text
        ' that Double.TryParse cannot read leaves the target at 0, and the calculation goes on.
        If txtAPIGravity5.Text <> "" Then
            ' A value that fails to parse gets the same message and focus as an empty box, so API
            ' gravity is the one input here that cannot silently become 0.
            If Not Double.TryParse(txtAPIGravity5.Text, AllNumberStyles, curC, APIGravity) Then
                msg = "Please input a value for API Gravity"
                MsgBox(msg, style, Title)
                ControlSetFocus(txtAPIGravity5)
                Exit Sub
            End If
        Else
            msg = "Please input a value for API Gravity"
            MsgBox(msg, style, Title)
            ControlSetFocus(txtAPIGravity5)
            Exit Sub
        End If
        If txtGasGravity5.Text <> "" Then
            ' GasGravityO is read again from the text box on each click, so the separator
            ' correction below is applied once to the entered value and never compounds over
            ' repeated clicks.
            Double.TryParse(txtGasGravity5.Text, AllNumberStyles, curC, GasGravityO)
        Else
            msg = "Please input a value for Gas Gravity"
            MsgBox(msg, style, Title)
            ControlSetFocus(txtGasGravity5)
            Exit Sub
        End If
        ' Separator pressure and temperature are optional. When blank, their variables are set
        ' to 0 in this handler.
        If txtSepP5.Text <> "" Then
            ' TmpVal is shared by all the fields, but TryParse sets it to 0 when parsing fails, so
            ' a value from an earlier field never leaks into this one.
            Double.TryParse(txtSepP5.Text, AllNumberStyles, curC, TmpVal)
            ' Index 1 means bar and is scaled to psi; any other index is taken as psi. For
            ' example, 10 bar becomes about 145.04.
            If lstCoSepP.SelectedIndex = 1 Then
                SepP = TmpVal * 14.503795425705976
            Else
                SepP = TmpVal
            End If
        Else
            SepP = 0
        End If
        If txtSepT5.Text <> "" Then
            Double.TryParse(txtSepT5.Text, AllNumberStyles, curC, TmpVal)
            If lstCoSepT.SelectedIndex = 1 Then
                ' Index 1 means °C and is converted with DegCtoDegF; otherwise the text is already
                ' in °F.
                SepT = DegCtoDegF(TmpVal)
            Else
                SepT = TmpVal
            End If
        Else
            SepT = 0
        End If
        If txtResP5.Text <> "" Then
            Double.TryParse(txtResP5.Text, AllNumberStyles, curC, TmpVal)
            If lstCoResP.SelectedIndex = 1 Then
                ResP = TmpVal * 14.503795425705976
            Else
                ResP = TmpVal
            End If
        Else
            msg = "Please input a value for Reservoir Pressure"
            MsgBox(msg, style, Title)
            ControlSetFocus(txtResP5)
            Exit Sub
        End If
        If txtResT5.Text <> "" Then
            Double.TryParse(txtResT5.Text, AllNumberStyles, curC, TmpVal)
            If lstCoResT.SelectedIndex = 1 Then
                ResT = DegCtoDegF(TmpVal)
            Else
                ResT = TmpVal
            End If
        Else
            msg = "Please input a value for Reservoir Temperature"
            MsgBox(msg, style, Title)
            ControlSetFocus(txtResT5)
            Exit Sub
        End If
        If txtGOR5.Text <> "" Then
            Double.TryParse(txtGOR5.Text, AllNumberStyles, curC, TmpVal)
            If lstCoGOR.SelectedIndex = 1 Then
                ' Index 1 scales the entry by a fixed factor into the base GOR unit; any other
                ' index is used as entered.
                GOR = TmpVal * 5.614583653707997
            Else
                GOR = TmpVal
            End If
        Else
            msg = "Please input a value for Solution GOR"
            MsgBox(msg, style, Title)
            ControlSetFocus(txtGOR5)
            Exit Sub
        End If

        ' ReDim clears both arrays on each click; slots 1 to 6 hold the correlations and slot 0 is
        ' left unused.
        ReDim CalcCo(7), ArrayCo(7)

        ' Gravity is scaled by 1 + 0.00005912·API·SepT·log10((SepP+14.7)/114.7), applied only when
        ' both separator values are positive. With SepP = 100 the ratio is 1 and the log is 0, so
        ' the gravity is unchanged. A lower SepP lowers it, and a higher SepP raises it.
        If SepP > 0 And SepT > 0 Then GasGravityO = GasGravityO * (1.0 + 0.00005912 * APIGravity * SepT * Log((SepP + 14.7) / 114.7) / Log(10))

        CalcCo(1) = CDbl(CoCalc(APIGravity, GasGravityO, ResP, ResT, GOR, "Vasquez-Beggs"))
        CalcCo(2) = CDbl(CoCalc(APIGravity, GasGravityO, ResP, ResT, GOR, "McCain"))
        CalcCo(3) = CDbl(CoCalc(APIGravity, GasGravityO, ResP, ResT, GOR, "Farshad"))
        CalcCo(4) = CDbl(CoCalc(APIGravity, GasGravityO, ResP, ResT, GOR, "DeGhetto"))
        CalcCo(5) = CDbl(CoCalc(APIGravity, GasGravityO, ResP, ResT, GOR, "Petrosky"))
        CalcCo(6) = CDbl(CoCalc(APIGravity, GasGravityO, ResP, ResT, GOR, "Dindoruk-Christman"))

        ' Init_CoCorrelation is called after the values are computed and before the grid's column
        ' 0 is read to choose which rows count.
        Init_CoCorrelation()

        Dim n As Integer = 0
        ' Checked rows are packed from index 1 up. If rows 2 and 5 are checked, ArrayCo(1) =
        ' CalcCo(2), ArrayCo(2) = CalcCo(5), and n ends at 2. Rows left unchecked keep no value in
        ' column 4 from this pass.
        For i As Integer = 1 To 6
            If gridCoCorrelation(i, 0) = True Then
                n += 1
                ArrayCo(n) = CalcCo(i)
                If ProfileUnits = "Metric" Then
                    ' Compressibility is computed per psi. Multiplying by psi per bar turns it
                    ' into the 1/bar shown for metric profiles.
                    gridCoCorrelation(i, 4) = Format(CalcCo(i) * 14.503795425705976, "0.000E00")
                Else
                    gridCoCorrelation(i, 4) = Format(CalcCo(i), "0.000E00")
                End If
            End If
        Next
        gridCoCorrelation.AutoSizeCols(5)

        ' Only the n packed values are meaningful. The standard deviation shown is the square root
        ' of Covar, scaled like the average in metric.
        AVEVAR(ArrayCo, n, Coavg, Covar)

        If ProfileUnits = "Metric" Then
            txtAvgCo.Text = Format(Coavg * 14.503795425705976, "0.000E00") + " 1/bar"
            txtStdCo.Text = Format(Sqrt(Covar) * 14.503795425705976, "0.000E00")
        Else
            txtAvgCo.Text = Format(Coavg, "0.000E00") + " 1/psi"
            txtStdCo.Text = Format(Sqrt(Covar), "0.000E00")
        End If
    End Sub

    ''' <summary>
    ''' This handler follows the compressibility handler, with two differences. API gravity is only
    ''' checked for emptiness, so unreadable text becomes 0. Bubblepoint pressure is also read when
    ''' the undersaturated box is checked.
    ''' </summary>
    Private Sub btnCalculateUo_Click(sender As Object, e As EventArgs) Handles btnCalculateUo.Click

        Dim style As MsgBoxStyle = vbOKOnly + vbCritical
        Dim Title As String = "Please input a value"
        Dim msg As String
        Dim TmpVal As Double

        If txtAPIGravity4.Text <> "" Then
            Double.TryParse(txtAPIGravity4.Text, AllNumberStyles, curC, APIGravity)
        Else
            msg = "Please input a value for API Gravity"
            MsgBox(msg, style, Title)
            ControlSetFocus(txtAPIGravity4)
            Exit Sub
        End If
        If txtGasGravity4.Text <> "" Then
            Double.TryParse(txtGasGravity4.Text, AllNumberStyles, curC, GasGravityO)
        Else
            msg = "Please input a value for Gas Gravity"
            MsgBox(msg, style, Title)
            ControlSetFocus(txtGasGravity4)
            Exit Sub
        End If
        If txtSepP4.Text <> "" Then
            Double.TryParse(txtSepP4.Text, AllNumberStyles, curC, TmpVal)
            If lstUoSepP.SelectedIndex = 1 Then
                SepP = TmpVal * 14.503795425705976
            Else
                SepP = TmpVal
            End If
        Else
            SepP = 0
        End If
        If txtSepT4.Text <> "" Then
            Double.TryParse(txtSepT4.Text, AllNumberStyles, curC, TmpVal)
            If lstUoSepT.SelectedIndex = 1 Then
                SepT = DegCtoDegF(TmpVal)
            Else
                SepT = TmpVal
            End If
        Else
            SepT = 0
        End If
        If txtResP4.Text <> "" Then
            Double.TryParse(txtResP4.Text, AllNumberStyles, curC, TmpVal)
            If lstUoResP.SelectedIndex = 1 Then
                ResP = TmpVal * 14.503795425705976
            Else
                ResP = TmpVal
            End If
        Else
            msg = "Please input a value for Reservoir Pressure"
            MsgBox(msg, style, Title)
            ControlSetFocus(txtResP4)
            Exit Sub
        End If
        If txtResT4.Text <> "" Then
            Double.TryParse(txtResT4.Text, AllNumberStyles, curC, TmpVal)
            If lstUoResT.SelectedIndex = 1 Then
                ResT = DegCtoDegF(TmpVal)
            Else
                ResT = TmpVal
            End If
        Else
            msg = "Please input a value for Reservoir Temperature"
            MsgBox(msg, style, Title)
            ControlSetFocus(txtResT4)
            Exit Sub
        End If
        If txtGOR4.Text <> "" Then
            Double.TryParse(txtGOR4.Text, AllNumberStyles, curC, TmpVal)
            If lstUoGOR.SelectedIndex = 1 Then
                GOR = TmpVal * 5.614583653707997
            Else
                GOR = TmpVal
            End If
        Else
            msg = "Please input a value for Solution GOR"
            MsgBox(msg, style, Title)
            ControlSetFocus(txtGOR4)
            Exit Sub
        End If

        If chkUndersaturated2.Checked Then
            ' The text is parsed before it is checked for emptiness. An empty box still stops the
            ' handler, because the emptiness check decides.
            Double.TryParse(txtPb4.Text, AllNumberStyles, curC, TmpVal)
            If txtPb4.Text <> "" Then
                If lstUoPb.SelectedIndex = 1 Then
                    Pb = TmpVal * 14.503795425705976
                Else
                    Pb = TmpVal
                End If
            Else
                msg = "Please input a value for Bubblepoint Pressure"
                MsgBox(msg, style, Title)
                ControlSetFocus(txtPb4)
                Exit Sub
            End If
        Else
            ' With the undersaturated box cleared, every viscosity correlation receives Pb = 0.
            Pb = 0
        End If

        ' Six correlations use slots 1 to 6, and slot 0 is left unused.
        ReDim CalcUo(6), ArrayUo(6)

        If SepP > 0 And SepT > 0 Then GasGravityO = GasGravityO * (1.0 + 0.00005912 * APIGravity * SepT * Log((SepP + 14.7) / 114.7) / Log(10))

        CalcUo(1) = MuoCalc(APIGravity, GasGravityO, ResP, ResT, Pb, GOR, "Chew-Connally")
        CalcUo(2) = MuoCalc(APIGravity, GasGravityO, ResP, ResT, Pb, GOR, "Beggs-Robinson")
        CalcUo(3) = MuoCalc(APIGravity, GasGravityO, ResP, ResT, Pb, GOR, "Glaso")
        CalcUo(4) = MuoCalc(APIGravity, GasGravityO, ResP, ResT, Pb, GOR, "McCain")
        CalcUo(5) = MuoCalc(APIGravity, GasGravityO, ResP, ResT, Pb, GOR, "DeGhetto")
        CalcUo(6) = MuoCalc(APIGravity, GasGravityO, ResP, ResT, Pb, GOR, "Dindoruk-Christman")

        Init_UoCorrelation()

        Dim n As Integer = 0
        For i As Integer = 1 To 6
            If gridUoCorrelation(i, 0) = True Then
                n += 1
                ArrayUo(n) = CalcUo(i)
                ' Viscosity is shown in cP for every profile, with no metric scaling, unlike
                ' compressibility.
                gridUoCorrelation(i, 4) = Format(CalcUo(i), "0.00000")
            End If
        Next
        gridUoCorrelation.AutoSizeCols(5)

        AVEVAR(ArrayUo, n, Uoavg, Uovar)

        txtAvgUo.Text = Format(Uoavg, "0.00000") + " cP"
        txtStdUo.Text = Format(Sqrt(Uovar), "0.00000")

    End Sub

    ''' <summary>
    ''' Pressure, temperature and salinity are all required. The five water properties are computed
    ''' from them and formatted according to ProfileUnits.
    ''' </summary>
    Private Sub btnCalculateWater_Click(sender As Object, e As EventArgs) Handles btnCalculateWater.Click

        Dim style As MsgBoxStyle = vbOKOnly + vbCritical
        Dim Title As String = "Please input a value"
        Dim msg As String

        Dim TmpVal As Double

        If txtPressureW.Text <> "" Then
            Double.TryParse(txtPressureW.Text, AllNumberStyles, curC, TmpVal)
            ' Here index 0 is the base unit and any other index converts, the reverse of the test
            ' used in the oil handlers.
            If lstPressureW.SelectedIndex = 0 Then
                ResP = TmpVal
            Else
                ResP = TmpVal * 14.503795425705976
            End If
        Else
            msg = "Please input a value for Reservoir Pressure"
            MsgBox(msg, style, Title)
            ControlSetFocus(txtPressureW)
            Exit Sub
        End If
        If txtTemperatureW.Text <> "" Then
            Double.TryParse(txtTemperatureW.Text, AllNumberStyles, curC, TmpVal)
            If lstTemperatureW.SelectedIndex = 0 Then
                ResT = TmpVal
            Else
                ' The conversion is done inline rather than through DegCtoDegF; for example, 100
                ' °C gives 212 °F.
                ResT = TmpVal * 1.8 + 32
            End If
        Else
            msg = "Please input a value for Reservoir Temperature"
            MsgBox(msg, style, Title)
            ControlSetFocus(txtTemperatureW)
            Exit Sub
        End If
        If txtSalinity.Text <> "" Then
            ' Salinity has no unit list and is passed to every water function as entered.
            Double.TryParse(txtSalinity.Text, AllNumberStyles, curC, Salinity)
        Else
            msg = "Please input a value for Reservoir Water Salinity"
            MsgBox(msg, style, Title)
            ControlSetFocus(txtSalinity)
            Exit Sub
        End If

        If lstPressureW.SelectedIndex <> 0 Then
            Double.TryParse(txtPressureW.Text, AllNumberStyles, curC, TmpVal)
            ResP = TmpVal * 14.503795425705976 'bar to psi
        End If
        If lstTemperatureW.SelectedIndex <> 0 Then
            Double.TryParse(txtTemperatureW.Text, AllNumberStyles, curC, TmpVal)
            ResT = TmpVal * 1.8 + 32   'Deg C to Deg F
        End If

        ' Rhow is computed from Bw, so Bw must be calculated before RhowCalc is called.
        Bw = BwCalc(ResP, ResT, Salinity)
        Cw = CwCalc(ResP, ResT, Salinity)
        Uw = MuwCalc(ResP, ResT, Salinity)
        GWR = GWRCalc(ResP, ResT, Salinity)
        Rhow = RhowCalc(Salinity, Bw)

        lblBw.Text = Format(Bw, "0.000000")
        lblUw.Text = Format(Uw, "0.000000")
        If ProfileUnits = "Metric" Then
            ' For metric profiles, Cw is scaled to 1/bar, GWR is divided by the same fixed GOR
            ' factor used on input, and Rhow is scaled by the ratio of two fixed factors.
            lblCw.Text = Format(Cw * 14.503795425705976, "0.000E00")
            lblGWR.Text = Format(GWR / 5.614583653707997, "0.00")
            lblRhow.Text = Format(Rhow * 0.453514739229025 / 0.028316846591999994, "0.00")
        Else
            lblCw.Text = Format(Cw, "0.000E00")
            lblGWR.Text = Format(GWR, "0.00")
            lblRhow.Text = Format(Rhow, "0.00")
        End If

    End Sub

    ''' <summary>
    ''' The selected state of the composition tab decides which gas routine runs; nothing is read
    ''' from the form here.
    ''' </summary>
    Private Sub btnCalculateGas_Click(sender As Object, e As EventArgs) Handles btnCalculateGas.Click

        If TabComposition.IsSelected = True Then
            Calculate_Gas()
        Else
            Calculate_Gas2()
        End If

    End Sub

    Private Sub lstRsResT_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstRsResT.SelectedIndexChanged

        ' OLDlstRsResT holds the last index selected. Reselecting the same unit then changes
        ' nothing, and each switch converts the text only once.
        If txtResT2.Text <> "" And OLDlstRsResT <> lstRsResT.SelectedIndex Then
            If lstRsResT.SelectedIndex = 0 Then
                ' The text is parsed with curC, as in the calculate handlers.
                txtResT2.Text = DegCtoDegF(ParseCurC(txtResT2.Text))
            ElseIf lstRsResT.SelectedIndex = 1 Then
                txtResT2.Text = DegFtoDegC(ParseCurC(txtResT2.Text))
            End If
        End If
        OLDlstRsResT = lstRsResT.SelectedIndex

    End Sub

    ''' <summary>
    ''' Returns 0 when the text cannot be parsed with curC, because TryParse sets its result to 0 on
    ''' failure.
    ''' </summary>
    Private Function ParseCurC(s As String) As Double
        Dim v As Double
        Double.TryParse(s, AllNumberStyles, curC, v)
        Return v
    End Function

    ''' <summary>
    ''' Index 0 scales the value from bar to psi, and index 1 scales it back. For example, 100
    ''' becomes about 1450.38, and switching again gives 100. Storing the last index prevents a
    ''' repeat selection from scaling the value twice.
    ''' </summary>
    Private Sub lstRsPb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstRsPb.SelectedIndexChanged

        If txtPb2.Text <> "" And OLDlstRsPb <> lstRsPb.SelectedIndex Then
            If lstRsPb.SelectedIndex = 0 Then
                txtPb2.Text = ParseCurC(txtPb2.Text) * 14.503795425705976
            ElseIf lstRsPb.SelectedIndex = 1 Then
                txtPb2.Text = ParseCurC(txtPb2.Text) / 14.503795425705976
            End If
        End If
        OLDlstRsPb = lstRsPb.SelectedIndex

    End Sub

    ''' <summary>
    ''' Index 0 converts the entered temperature from °C to °F, and index 1 converts it from °F to
    ''' °C, each only when the index actually changes.
    ''' </summary>
    Private Sub lstPbResT_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstPbResT.SelectedIndexChanged

        If txtResT1.Text <> "" And OLDlstPbResT <> lstPbResT.SelectedIndex Then
            If lstPbResT.SelectedIndex = 0 Then
                txtResT1.Text = DegCtoDegF(ParseCurC(txtResT1.Text))
            ElseIf lstPbResT.SelectedIndex = 1 Then
                txtResT1.Text = DegFtoDegC(ParseCurC(txtResT1.Text))
            End If
        End If
        OLDlstPbResT = lstPbResT.SelectedIndex

    End Sub

    ''' <summary>
    ''' The fixed GOR factor multiplies when switching to index 0 and divides when switching to
    ''' index 1, mirroring how the calculate handlers treat index 1 as the alternate unit.
    ''' </summary>
    Private Sub lstPbGOR_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstPbGOR.SelectedIndexChanged

        If txtGOR1.Text <> "" And OLDlstPbGOR <> lstPbGOR.SelectedIndex Then
            If lstPbGOR.SelectedIndex = 0 Then
                txtGOR1.Text = ParseCurC(txtGOR1.Text) * 5.614583653707997
            ElseIf lstPbGOR.SelectedIndex = 1 Then
                txtGOR1.Text = ParseCurC(txtGOR1.Text) / 5.614583653707997
            End If
        End If
        OLDlstPbGOR = lstPbGOR.SelectedIndex

    End Sub

    ''' <summary>
    ''' Same bar and psi round trip as the other pressure lists, applied to the reservoir pressure
    ''' box of the formation volume factor inputs.
    ''' </summary>
    Private Sub lstBoResP_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstBoResP.SelectedIndexChanged

        If txtResP3.Text <> "" And OLDlstBoResP <> lstBoResP.SelectedIndex Then
            If lstBoResP.SelectedIndex = 0 Then
                txtResP3.Text = ParseCurC(txtResP3.Text) * 14.503795425705976
            ElseIf lstBoResP.SelectedIndex = 1 Then
                txtResP3.Text = ParseCurC(txtResP3.Text) / 14.503795425705976
            End If
        End If
        OLDlstBoResP = lstBoResP.SelectedIndex

    End Sub

    ''' <summary>
    ''' The temperature text is converted in place with the same rules as the other temperature
    ''' lists, and the OLD field keeps the conversion to one per switch.
    ''' </summary>
    Private Sub lstBoResT_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstBoResT.SelectedIndexChanged

        If txtResT3.Text <> "" And OLDlstBoResT <> lstBoResT.SelectedIndex Then
            If lstBoResT.SelectedIndex = 0 Then
                txtResT3.Text = DegCtoDegF(ParseCurC(txtResT3.Text))
            ElseIf lstBoResT.SelectedIndex = 1 Then
                txtResT3.Text = DegFtoDegC(ParseCurC(txtResT3.Text))
            End If
        End If
        OLDlstBoResT = lstBoResT.SelectedIndex

    End Sub

    ''' <summary>
    ''' The GOR box is rescaled by the fixed factor in either direction. Empty text is left alone,
    ''' and the index is still recorded.
    ''' </summary>
    Private Sub lstBoGOR_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstBoGOR.SelectedIndexChanged

        If txtGOR3.Text <> "" And OLDlstBoGOR <> lstBoGOR.SelectedIndex Then
            If lstBoGOR.SelectedIndex = 0 Then
                txtGOR3.Text = ParseCurC(txtGOR3.Text) * 5.614583653707997
            ElseIf lstBoGOR.SelectedIndex = 1 Then
                txtGOR3.Text = ParseCurC(txtGOR3.Text) / 5.614583653707997
            End If
        End If
        OLDlstBoGOR = lstBoGOR.SelectedIndex

    End Sub

    ''' <summary>
    ''' The bubblepoint box is converted between bar and psi; the OLD field is updated even when the
    ''' box is empty.
    ''' </summary>
    Private Sub lstBoPb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstBoPb.SelectedIndexChanged

        If txtPb3.Text <> "" And OLDlstBoPb <> lstBoPb.SelectedIndex Then
            If lstBoPb.SelectedIndex = 0 Then
                txtPb3.Text = ParseCurC(txtPb3.Text) * 14.503795425705976
            ElseIf lstBoPb.SelectedIndex = 1 Then
                txtPb3.Text = ParseCurC(txtPb3.Text) / 14.503795425705976
            End If
        End If
        OLDlstBoPb = lstBoPb.SelectedIndex

    End Sub

    ''' <summary>
    ''' The viscosity reservoir pressure box is converted in place. The calculate handler then reads
    ''' it using whichever unit is now selected.
    ''' </summary>
    Private Sub lstUoResP_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstUoResP.SelectedIndexChanged

        If txtResP4.Text <> "" And OLDlstUoResP <> lstUoResP.SelectedIndex Then
            If lstUoResP.SelectedIndex = 0 Then
                txtResP4.Text = ParseCurC(txtResP4.Text) * 14.503795425705976
            ElseIf lstUoResP.SelectedIndex = 1 Then
                txtResP4.Text = ParseCurC(txtResP4.Text) / 14.503795425705976
            End If
        End If
        OLDlstUoResP = lstUoResP.SelectedIndex

    End Sub

End Class
