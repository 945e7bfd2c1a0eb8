' Three click handlers on the PVT form each estimate one oil property from a set of named
' correlations: bubblepoint pressure, solution gas-oil ratio, or oil formation volume factor. Each
' handler reads required and optional text boxes into form-level fields, converting alternate
' units to psi, °F and scf/stb, and may correct gas gravity for separator conditions. It then
' calls PbCalc, GORCalc or BoCalc once per correlation name. Results fill column 4 of the rows
' ticked in column 0 of the matching C1FlexGrid. The ticked values are packed into an array for
' AVEVAR, whose two outputs are shown as an average and, through a square root, a spread.
Imports C1.Win.C1FlexGrid

Partial Public Class frmPVT
    Inherits System.Windows.Forms.Form

#Region "Pressure Module"


#End Region

#Region "GOR Module"


#End Region

#Region "FVF Module"

#End Region

    ''' <summary>
    ''' Computes bubblepoint pressure in psi from API gravity, gas gravity, reservoir temperature
    ''' and solution GOR with fourteen correlations. Required boxes are checked in the order API
    ''' gravity, gas gravity, temperature, GOR. The first empty one raises a critical message box,
    ''' calls ControlSetFocus on that box and exits before any calculation runs; fields parsed up to
    ''' that point keep their new values.
    ''' </summary>
    Private Sub btnCalculatePb_Click(sender As Object, e As EventArgs) Handles btnCalculatePb.Click

        Dim style1 As MsgBoxStyle = CType(vbCritical Or vbOKOnly, MsgBoxStyle)
        Dim Message1 As String
        Dim Title1 As String = "Please input a value"

        If txtAPIGravity1.Text <> "" Then
            ' Double.TryParse leaves APIGravity at 0 when the text does not parse under curC, so
            ' non-numeric input raises no message and reaches the correlations as zero.
            Double.TryParse(txtAPIGravity1.Text, AllNumberStyles, curC, APIGravity)
        Else
            Message1 = "Please input a value for API Gravity"
            MsgBox(Message1, style1, Title1)
            Call ControlSetFocus(txtAPIGravity1)
            Exit Sub
        End If
        If txtGasGravity1.Text <> "" Then
            Double.TryParse(txtGasGravity1.Text, AllNumberStyles, curC, GasGravityO)
        Else
            Message1 = "Please input a value for Gas Gravity"
            MsgBox(Message1, style1, Title1)
            Call ControlSetFocus(txtGasGravity1)
            Exit Sub
        End If


        Dim DummySepP As Double
        Dim DummySepT As Double

        ' Separator pressure and temperature are optional. Resetting them to zero on every click
        ' means an empty box turns the gravity correction off instead of reusing a value from an
        ' earlier click.
        SepP = 0
        SepT = 0
        If txtSepP1.Text <> "" Then
            Double.TryParse(txtSepP1.Text, AllNumberStyles, curC, DummySepP)
            ' Index 1 of the unit list means the value is in bar, and multiplying by 14.5038 gives
            ' psi, e.g. 7 bar becomes about 101.5 psi. Any other index is taken as psi already.
            If lstPbSepP.SelectedIndex = 1 Then
                SepP = DummySepP * 14.503795425705976
            Else
                SepP = DummySepP
            End If
        End If
        If txtSepT1.Text <> "" Then
            Double.TryParse(txtSepT1.Text, AllNumberStyles, curC, DummySepT)
            ' With index 1 the temperature is in °C, and DegCtoDegF brings it to °F, the unit
            ' every correlation here is given.
            If lstPbSepT.SelectedIndex = 1 Then
                SepT = DegCtoDegF(DummySepT)
            Else
                SepT = DummySepT
            End If
        End If

        Dim DummyResT As Double
        Dim DummyGOR As Double

        If txtResT1.Text <> "" Then
            Double.TryParse(txtResT1.Text, AllNumberStyles, curC, DummyResT)
            If lstPbResT.SelectedIndex = 1 Then
                ResT = DegCtoDegF(DummyResT)
            Else
                ResT = DummyResT
            End If
        Else
            Message1 = "Please input a value for Reservoir Temperature"
            MsgBox(Message1, style1, Title1)
            Call ControlSetFocus(txtResT1)
            Exit Sub
        End If
        If txtGOR1.Text <> "" Then
            Double.TryParse(txtGOR1.Text, AllNumberStyles, curC, DummyGOR)
            If lstPbGOR.SelectedIndex = 1 Then
                ' Index 1 means sm³/sm³, and multiplying by 5.6146 gives scf/stb, e.g. 100 sm³/sm³
                ' becomes about 561.5 scf/stb. The same factor is divided out again for metric
                ' display in the GOR handler.
                GOR = DummyGOR * 5.614583653707997
            Else
                GOR = DummyGOR
            End If
        Else
            Message1 = "Please input a value for Solution GOR"
            MsgBox(Message1, style1, Title1)
            Call ControlSetFocus(txtGOR1)
            Exit Sub
        End If

        ' Both arrays run from 0 to 14 and are used from index 1. CalcPb is indexed by grid row,
        ' while ArrayPb is packed with only the ticked results.
        ReDim CalcPb(14)
        ReDim ArrayPb(14)

        ' The correction needs both separator values to be positive. It scales gas gravity by 1 +
        ' 5.912e-5 × API × SepT × log10((SepP + 14.7)/114.7), and the ratio of natural logs gives
        ' log10. A separator pressure of 100 leaves gravity unchanged because the ratio is 1. With
        ' API 30, SepT 60 and SepP 200, the log10 term is about 0.272 and gravity rises by about
        ' 2.9 percent. GasGravityO is re-read from its box earlier in the click, so repeated
        ' clicks do not compound the scaling.
        If SepP > 0 And SepT > 0 Then
            GasGravityO = GasGravityO * (1 + (59.12 / 1000000) * APIGravity * SepT * Math.Log((SepP + 14.7) / (114.7)) / Math.Log(10))
        End If

        ' CalcPb(i) is shown in grid row i below, so the order of these names must stay in step
        ' with the rows of gridPbCorrelation.
        CalcPb(1) = PbCalc(APIGravity, GasGravityO, ResT, GOR, "Standing")
        CalcPb(2) = PbCalc(APIGravity, GasGravityO, ResT, GOR, "Lasater")
        CalcPb(3) = PbCalc(APIGravity, GasGravityO, ResT, GOR, "Vasquez-Beggs")
        CalcPb(4) = PbCalc(APIGravity, GasGravityO, ResT, GOR, "Glaso")
        CalcPb(5) = PbCalc(APIGravity, GasGravityO, ResT, GOR, "Al-Marhoun")
        CalcPb(6) = PbCalc(APIGravity, GasGravityO, ResT, GOR, "McCain")
        CalcPb(7) = PbCalc(APIGravity, GasGravityO, ResT, GOR, "Dokla-Osman")
        CalcPb(8) = PbCalc(APIGravity, GasGravityO, ResT, GOR, "Farshad")
        CalcPb(9) = PbCalc(APIGravity, GasGravityO, ResT, GOR, "DeGhetto")
        CalcPb(10) = PbCalc(APIGravity, GasGravityO, ResT, GOR, "Almehaideb")
        CalcPb(11) = PbCalc(APIGravity, GasGravityO, ResT, GOR, "Hanafy-Macary")
        CalcPb(12) = PbCalc(APIGravity, GasGravityO, ResT, GOR, "Petrosky")
        CalcPb(13) = PbCalc(APIGravity, GasGravityO, ResT, GOR, "Al-Shammasi")
        CalcPb(14) = PbCalc(APIGravity, GasGravityO, ResT, GOR, "Dindoruk-Christman")

        Call Init_PbCorrelation(gridPbCorrelation)
        Dim count As Integer = 0
        For i = 1 To 14
            ' Column 0 holds the tick that selects a correlation. Only ticked rows get a value in
            ' column 4 and a place in the average. With two rows ticked, ArrayPb(1) and ArrayPb(2)
            ' are filled and count is 2.
            If gridPbCorrelation(i, 0) = True Then
                count = count + 1
                ArrayPb(count) = CalcPb(i)
                ' Results stay in psi internally. The ProfileUnits setting, not the input unit
                ' lists, decides whether the grid shows psi or bar via psitobar.
                If ProfileUnits = "Metric" Then
                    gridPbCorrelation(i, 4) = Format(CalcPb(i) * psitobar, "0.00")
                Else
                    gridPbCorrelation(i, 4) = Format(CalcPb(i), "0.00")
                End If
            End If
        Next

        gridPbCorrelation.AutoSizeCols(5)
        ' AVEVAR receives the packed array and the count of ticked results. Its first output is
        ' shown directly and its second through a square root, and both are scaled by psitobar for
        ' metric display.
        Call AVEVAR(ArrayPb, count, Pbavg, Pbvar)
        If ProfileUnits = "Metric" Then
            txtAvgPb.Text = Format(Pbavg * psitobar, "0.00") & " bar"
            txtStdPb.Text = Format(Math.Sqrt(Pbvar) * psitobar, "0.00")
        Else
            txtAvgPb.Text = Format(Pbavg, "0.00") & " psi"
            txtStdPb.Text = Format(Math.Sqrt(Pbvar), "0.00")
        End If
    End Sub

    ''' <summary>
    ''' Computes solution GOR in scf/stb with the same fourteen correlation names. It takes
    ''' bubblepoint pressure in place of GOR as the fourth required input. Validation, unit
    ''' conversion, gravity correction and averaging follow the bubblepoint handler step for step,
    ''' but write to gridRsCorrelation and the GOR text boxes.
    ''' </summary>
    Private Sub btnCalculateGOR_Click(sender As Object, e As EventArgs) Handles btnCalculateGOR.Click
        Dim style2 As MsgBoxStyle = CType(vbCritical Or vbOKOnly, MsgBoxStyle)
        Dim Message2 As String
        Dim Title2 As String = "Please input a value"


        If txtAPIGravity2.Text <> "" Then
            Double.TryParse(txtAPIGravity2.Text, AllNumberStyles, curC, APIGravity)
        Else
            Message2 = "Please input a value for API Gravity"
            MsgBox(Message2, style2, Title2)
            Call ControlSetFocus(txtAPIGravity2)
            Exit Sub
        End If
        If txtGasGravity2.Text <> "" Then
            Double.TryParse(txtGasGravity2.Text, AllNumberStyles, curC, GasGravityO)
        Else
            Message2 = "Please input a value for Gas Gravity"
            MsgBox(Message2, style2, Title2)
            Call ControlSetFocus(txtGasGravity2)
            Exit Sub
        End If


        Dim DummySepP As Double
        Dim DummySepT As Double

        SepP = 0
        SepT = 0
        If txtSepP2.Text <> "" Then
            Double.TryParse(txtSepP2.Text, AllNumberStyles, curC, DummySepP)
            If lstRsSepP.SelectedIndex = 1 Then
                SepP = DummySepP * 14.503795425705976
            Else
                SepP = DummySepP
            End If
        End If
        If txtSepT2.Text <> "" Then
            Double.TryParse(txtSepT2.Text, AllNumberStyles, curC, DummySepT)
            If lstRsSepT.SelectedIndex = 1 Then
                SepT = DegCtoDegF(DummySepT)
            Else
                SepT = DummySepT
            End If
        End If


        Dim DummyResT As Double
        Dim DummyPb As Double

        If txtResT2.Text <> "" Then
            Double.TryParse(txtResT2.Text, AllNumberStyles, curC, DummyResT)
            If lstRsResT.SelectedIndex = 1 Then
                ResT = DegCtoDegF(DummyResT)
            Else
                ResT = DummyResT
            End If
        Else
            Message2 = "Please input a value for Reservoir Temperature"
            MsgBox(Message2, style2, Title2)
            Call ControlSetFocus(txtResT2)
            Exit Sub
        End If
        If txtPb2.Text <> "" Then
            Double.TryParse(txtPb2.Text, AllNumberStyles, curC, DummyPb)
            ' A bubblepoint entered in bar (index 1) is converted to psi before it reaches
            ' GORCalc.
            If lstRsPb.SelectedIndex = 1 Then
                Pb = DummyPb * 14.503795425705976
            Else
                Pb = DummyPb
            End If
        Else
            Message2 = "Please input a value for Bubblepoint Pressure"
            MsgBox(Message2, style2, Title2)
            Call ControlSetFocus(txtPb2)
            Exit Sub
        End If

        ReDim CalcGOR(14)
        ReDim ArrayGOR(14)

        If SepP > 0 And SepT > 0 Then
            GasGravityO = GasGravityO * (1 + (59.12 / 1000000) * APIGravity * SepT * Math.Log((SepP + 14.7) / (114.7)) / Math.Log(10))
        End If

        CalcGOR(1) = GORCalc(APIGravity, GasGravityO, ResT, Pb, "Standing")
        CalcGOR(2) = GORCalc(APIGravity, GasGravityO, ResT, Pb, "Lasater")
        CalcGOR(3) = GORCalc(APIGravity, GasGravityO, ResT, Pb, "Vasquez-Beggs")
        CalcGOR(4) = GORCalc(APIGravity, GasGravityO, ResT, Pb, "Glaso")
        CalcGOR(5) = GORCalc(APIGravity, GasGravityO, ResT, Pb, "Al-Marhoun")
        CalcGOR(6) = GORCalc(APIGravity, GasGravityO, ResT, Pb, "McCain")
        CalcGOR(7) = GORCalc(APIGravity, GasGravityO, ResT, Pb, "Dokla-Osman")
        CalcGOR(8) = GORCalc(APIGravity, GasGravityO, ResT, Pb, "Farshad")
        CalcGOR(9) = GORCalc(APIGravity, GasGravityO, ResT, Pb, "DeGhetto")
        CalcGOR(10) = GORCalc(APIGravity, GasGravityO, ResT, Pb, "Almehaideb")
        CalcGOR(11) = GORCalc(APIGravity, GasGravityO, ResT, Pb, "Hanafy-Macary")
        CalcGOR(12) = GORCalc(APIGravity, GasGravityO, ResT, Pb, "Petrosky")
        CalcGOR(13) = GORCalc(APIGravity, GasGravityO, ResT, Pb, "Al-Shammasi")
        CalcGOR(14) = GORCalc(APIGravity, GasGravityO, ResT, Pb, "Dindoruk-Christman")

        ' Init_PbCorrelation is given the GOR grid here, so one routine prepares both the
        ' bubblepoint and GOR grids.
        Call Init_PbCorrelation(gridRsCorrelation)
        Dim count As Integer = 0
        For i = 1 To 14
            If gridRsCorrelation(i, 0) = True Then
                count = count + 1
                ArrayGOR(count) = CalcGOR(i)
                If ProfileUnits = "Metric" Then
                    ' For metric display the scf/stb result is divided by 5.6146, e.g. 561.5
                    ' scf/stb shows as 100.00.
                    gridRsCorrelation(i, 4) = Format(CalcGOR(i) / 5.614583653707997, "0.00")
                Else
                    gridRsCorrelation(i, 4) = Format(CalcGOR(i), "0.00")
                End If
            End If
        Next

        gridRsCorrelation.AutoSizeCols(5)
        Call AVEVAR(ArrayGOR, count, GORavg, GORvar)
        If ProfileUnits = "Metric" Then
            ' Both the average and the square root of the second AVEVAR output are divided by the
            ' same factor for metric display.
            txtAvgGOR.Text = Format(GORavg / 5.614583653707997, "0.00") & " sm³/sm³"
            txtStdGOR.Text = Format(Math.Sqrt(GORvar) / 5.614583653707997, "0.00")
        Else
            txtAvgGOR.Text = Format(GORavg, "0.00") & " scf/stb"
            txtStdGOR.Text = Format(Math.Sqrt(GORvar), "0.00")
        End If
    End Sub

    ''' <summary>
    ''' Computes oil formation volume factor with thirteen correlations. It needs reservoir
    ''' pressure, temperature and GOR, and also bubblepoint pressure, but only when the oil is
    ''' marked undersaturated.
    ''' </summary>
    Private Sub btnCalculateFVF_Click(sender As Object, e As EventArgs) Handles btnCalculateFVF.Click
        Dim style As MsgBoxStyle = CType(vbCritical Or vbOKOnly, MsgBoxStyle)
        Dim Message As String
        Dim Title As String = "Please input a value"

        If txtAPIGravity3.Text <> "" Then
            Double.TryParse(txtAPIGravity3.Text, AllNumberStyles, curC, APIGravity)
        Else
            Message = "Please input a value for API Gravity"
            MsgBox(Message, style, Title)
            Call ControlSetFocus(txtAPIGravity3)
            Exit Sub
        End If
        If txtGasGravity3.Text <> "" Then
            Double.TryParse(txtGasGravity3.Text, AllNumberStyles, curC, GasGravityO)
        Else
            Message = "Please input a value for Gas Gravity"
            MsgBox(Message, style, Title)
            Call ControlSetFocus(txtGasGravity3)
            Exit Sub
        End If


        Dim DummySepP As Double
        Dim DummySepT As Double

        SepP = 0
        SepT = 0
        If txtSepP3.Text <> "" Then
            Double.TryParse(txtSepP3.Text, AllNumberStyles, curC, DummySepP)
            If lstBoSepP.SelectedIndex = 1 Then
                SepP = DummySepP * 14.503795425705976
            Else
                SepP = DummySepP
            End If
        End If
        If txtSepT3.Text <> "" Then
            Double.TryParse(txtSepT3.Text, AllNumberStyles, curC, DummySepT)

            If lstBoSepT.SelectedIndex = 1 Then
                SepT = DegCtoDegF(DummySepT)
            Else
                SepT = DummySepT
            End If
        End If

        Dim DummyResT As Double
        Dim DummyResP As Double
        Dim DummyGOR As Double
        Dim DummyPb As Double

        If txtResP3.Text <> "" Then
            Double.TryParse(txtResP3.Text, AllNumberStyles, curC, DummyResP)
            If lstBoResP.SelectedIndex = 1 Then
                ' Reservoir pressure entered in bar (index 1) becomes psi, matching the unit used
                ' for Pb and the separator pressure.
                ResP = DummyResP * 14.503795425705976
            Else
                ResP = DummyResP
            End If
        Else
            Message = "Please input a value for Reservoir Pressure"
            MsgBox(Message, style, Title)
            Call ControlSetFocus(txtResP3)
            Exit Sub
        End If
        If txtResT3.Text <> "" Then
            Double.TryParse(txtResT3.Text, AllNumberStyles, curC, DummyResT)
            If lstBoResT.SelectedIndex = 1 Then
                ResT = DegCtoDegF(DummyResT)
            Else
                ResT = DummyResT
            End If
        Else
            Message = "Please input a value for Reservoir Temperature"
            MsgBox(Message, style, Title)
            Call ControlSetFocus(txtResT3)
            Exit Sub
        End If
        If txtGOR3.Text <> "" Then
            Double.TryParse(txtGOR3.Text, AllNumberStyles, curC, DummyGOR)
            If lstBoGOR.SelectedIndex = 1 Then
                GOR = DummyGOR * 5.614583653707997
            Else
                GOR = DummyGOR
            End If
        Else
            Message = "Please input a value for Solution GOR"
            MsgBox(Message, style, Title)
            Call ControlSetFocus(txtGOR3)
            Exit Sub
        End If

        ' When the undersaturated box is ticked, an empty bubblepoint box stops the calculation
        ' like any other required input. When it is clear, Pb is set to 0 so a bubblepoint left
        ' from an earlier click is not passed to BoCalc.
        If chkUndersaturated.Checked = True Then
            If txtPb3.Text <> "" Then
                Double.TryParse(txtPb3.Text, AllNumberStyles, curC, DummyPb)
                If lstBoPb.SelectedIndex = 1 Then
                    Pb = DummyPb * 14.503795425705976
                Else
                    Pb = DummyPb
                End If
            Else
                Message = "Please input a value for Bubblepoint Pressure"
                MsgBox(Message, style, Title)
                Call ControlSetFocus(txtPb3)
                Exit Sub
            End If
        Else
            Pb = 0.0
        End If

        ' Thirteen slots are used because Lasater is not among the volume factor correlations. The
        ' loop bound below and the grid rows must match this count.
        ReDim CalcBo(13)
        ReDim ArrayBo(13)

        If SepP > 0 And SepT > 0 Then
            GasGravityO = GasGravityO * (1 + (59.12 / 1000000) * APIGravity * SepT * Math.Log((SepP + 14.7) / (114.7)) / Math.Log(10))
        End If



        CalcBo(1) = BoCalc(APIGravity, GasGravityO, ResP, ResT, Pb, GOR, "Standing")
        CalcBo(2) = BoCalc(APIGravity, GasGravityO, ResP, ResT, Pb, GOR, "Vasquez-Beggs")
        CalcBo(3) = BoCalc(APIGravity, GasGravityO, ResP, ResT, Pb, GOR, "Glaso")
        CalcBo(4) = BoCalc(APIGravity, GasGravityO, ResP, ResT, Pb, GOR, "Al-Marhoun")
        CalcBo(5) = BoCalc(APIGravity, GasGravityO, ResP, ResT, Pb, GOR, "McCain")
        CalcBo(6) = BoCalc(APIGravity, GasGravityO, ResP, ResT, Pb, GOR, "Dokla-Osman")
        CalcBo(7) = BoCalc(APIGravity, GasGravityO, ResP, ResT, Pb, GOR, "Farshad")
        CalcBo(8) = BoCalc(APIGravity, GasGravityO, ResP, ResT, Pb, GOR, "DeGhetto")
        CalcBo(9) = BoCalc(APIGravity, GasGravityO, ResP, ResT, Pb, GOR, "Almehaideb")
        CalcBo(10) = BoCalc(APIGravity, GasGravityO, ResP, ResT, Pb, GOR, "Hanafy-Macary")
        CalcBo(11) = BoCalc(APIGravity, GasGravityO, ResP, ResT, Pb, GOR, "Petrosky")
        CalcBo(12) = BoCalc(APIGravity, GasGravityO, ResP, ResT, Pb, GOR, "Al-Shammasi")
        CalcBo(13) = BoCalc(APIGravity, GasGravityO, ResP, ResT, Pb, GOR, "Dindoruk-Christman")

        Call Init_BoCorrelation()
        Dim count As Integer = 0
        For i = 1 To 13
            If gridBoCorrelation(i, 0) = True Then
                count = count + 1
                ArrayBo(count) = CalcBo(i)
                ' Volume factor values are written with four decimals and are not converted for
                ' metric display.
                gridBoCorrelation(i, 4) = Format(CalcBo(i), "0.0000")
            End If
        Next

        gridBoCorrelation.AutoSizeCols(5)
        Call AVEVAR(ArrayBo, count, Boavg, Bovar)
        ' Both branches format the numbers the same way; ProfileUnits only picks the label,
        ' Rm³/sm³ or rb/stb.
        If ProfileUnits = "Metric" Then
            txtAvgBo.Text = Format(Boavg, "0.0000") & " Rm³/sm³"
            txtStdBo.Text = Format(Math.Sqrt(Bovar), "0.0000")
        Else
            txtAvgBo.Text = Format(Boavg, "0.0000") & " rb/stb"
            txtStdBo.Text = Format(Math.Sqrt(Bovar), "0.0000")
        End If
    End Sub

End Class
