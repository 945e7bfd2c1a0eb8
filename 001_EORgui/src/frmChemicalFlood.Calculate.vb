Partial Friend Class frmChemicalFlood
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves the inputs from the controls into the variables that GoFortran writes, in the order
    ''' SaveData reads them, then runs the simulator and loads the report into the results box,
    ''' the profile grid, the chart and, when IECON is 1, the economics grids and chart. The first
    ''' empty field shows a message, takes focus and ends the click before anything is written.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        Const ERMSGBSTR As String = "Please input a value"
        Dim Boxes() As DevComponents.DotNetBar.Controls.TextBoxX = {txtDEPTH, txtAPI, txtPHI, txtPERM, txtPAY, txtXKVKH, txtVDP, txtKORO, txtKORW, txtXNO, txtXNW, txtSWC, txtSORW, txtPFORM, txtTEMP, txtSGG, txtRS, txtBOI, txtBOF, txtBWF, txtSALN, txtVISO, txtVISW, txtOOIP, txtCOIL, txtFBW, txtFGC, txtDSIN, txtWCLAY, txtRHOR, txtRHOS, txtCS, txtVPSDS, txtEDIN, txtQSS, txtCP, txtVPMB}
        Dim Labels() As DevComponents.DotNetBar.LabelX = {lblDEPTH, lblAPI, lblPHI, lblPERM, lblPAY, lblXKVKH, lblVDP, lblKORO, lblKORW, lblXNO, lblXNW, lblSWC, lblSORW, lblPFORM, lblTEMP, lblSGG, lblRS, lblBOI, lblBOF, lblBWF, lblSALN, lblVISO, lblVISW, lblOOIP, lblCOIL, lblFBW, lblFGC, lblDSIN, lblWCLAY, lblRHOR, lblRHOS, lblCS, lblVPSDS, lblEDIN, lblQSS, lblCP, lblVPMB}
        Dim Values(Boxes.Length - 1) As Double

        ICAUST = cboICAUST.SelectedIndex
        NPC = cboNPC.SelectedIndex
        ILIT = cboILIT.SelectedIndex
        IECON = cboIECON.SelectedIndex

        ' The user-specified retention, clay content and displacement efficiency may stay empty:
        ' the case files and the example leave them empty for 0, which lets the model work them out.
        Dim MayBeEmpty() As DevComponents.DotNetBar.Controls.TextBoxX = {txtDSIN, txtWCLAY, txtEDIN}

        Try
        For i As Integer = 0 To Boxes.Length - 1
            If Boxes(i).Text = "" And Array.IndexOf(MayBeEmpty, Boxes(i)) >= 0 Then
                Values(i) = 0
            ElseIf Boxes(i).Text <> "" Then
                Values(i) = Double.Parse(Boxes(i).Text, styles, curC)
            Else
                MsgBox("Please input a value for " & Labels(i).Text, MsgBoxStyle.Critical, ERMSGBSTR)
                _Shared.ControlSetFocus(Boxes(i))
                Exit Sub
            End If
        Next
        DEPTH = Values(0)
        API = Values(1)
        POROS = Values(2)
        PERM = Values(3)
        THICK = Values(4)
        XKVKH = Values(5)
        VDP = Values(6)
        XKROE = Values(7)
        XKRWE = Values(8)
        XNO = Values(9)
        XNW = Values(10)
        SWCN = Values(11)
        SORW = Values(12)
        PFORM = Values(13)
        TEMP = Values(14)
        SGG = Values(15)
        RS = Values(16)
        BOI = Values(17)
        BOF = Values(18)
        BW = Values(19)
        SALN = Values(20)
        VISO = Values(21)
        VISW = Values(22)
        OOIP = Values(23)
        COIL = Values(24)
        FBW = Values(25)
        FGC = Values(26)
        DSIN = Values(27)
        WCLAY = Values(28)
        RHOR = Values(29)
        RHOS = Values(30)
        CS = Values(31)
        VPSDS = Values(32)
        EDIN = Values(33)
        QSS = Values(34)
        CP = Values(35)
        VPMB = Values(36)
        If txtArea.Text = "" Then
            MsgBox("Please input a value for " & lblArea.Text, MsgBoxStyle.Critical, ERMSGBSTR)
            _Shared.ControlSetFocus(txtArea)
            Exit Sub
        End If
        ' The area goes to the simulator in acres: square feet are divided by 43560 and square
        ' metres are first turned into square feet.
        AREA = Double.Parse(txtArea.Text, styles, curC)
        If cboArea.SelectedIndex = 1 Then
            AREA = AREA / acrestofeet2
        ElseIf cboArea.SelectedIndex = 2 Then
            AREA = AREA * metre2tofeet2 / acrestofeet2
        End If
        ' GoFortran writes the start year into the economics block.
        If dtSStartDate.Text.Length > 0 Then
            StartDate = DateAdd(DateInterval.Day, 1, FindEOPM(dtSStartDate.Value))
        End If
        If IECON = 1 Then
            Economics_Validation()
        End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text)
            Exit Sub
        End Try

        Try
        Me.Cursor = Cursors.WaitCursor
        GoFortran()
        ImportOutput(System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Petroleum Solutions\EORgui\CHEMOUT.DAT")
        CalcFrequency = lstFrequency.SelectedIndex
        If IECON = 1 Then
            ImportOutput_Economics(System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Petroleum Solutions\EORgui\CHEMOUT.DAT")
            gridFill_gridEconomicResults()
            gridFill_gridEconomicSummary()
            cboEcoChart_SelectedIndexChanged(cboEcoChart, New System.EventArgs())
        End If
        If CalcFrequency = 3 Then
            GridFill_gridProfiles(CalcFrequency, NoCalcPoints)
            cboPredictionChart.SelectedIndex = 0
            chartPrediction_AddXY2("Oil")
        Else
            Calculate_Report(CalcFrequency)
            GridFill_gridProfiles2(CalcFrequency, ReportPoints)
            cboPredictionChart.SelectedIndex = 0
            chartPrediction_AddXY("Oil")
        End If
        Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message, Me.Text)
        End Try
    End Sub

End Class
