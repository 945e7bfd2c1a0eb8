' Reads every case input from the form into shared fields, turning the option combo boxes into
' numeric codes, and then runs the calculation and loads its results. All input parsing sits in
' one Try block. A blank required box shows a message, moves focus to that box and stops. Any
' parse failure shows the exception text and stops. Only when every input is read does the second
' Try block call GoFortran, read CO2OUT.DAT from the common application data folder, load
' economics if they are switched on, and fill grids and charts according to the chosen report
' frequency.
Imports System.Globalization

Partial Class frmCO2Flood
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

#Region "VARIABLES"

    'Simulation Parameters

    'Output Calculations
#End Region

#Region "CALCULATE CODE"

    ''' <summary>
    ''' Required boxes are checked in the order written here, and the first blank one ends the
    ''' handler. Fields parsed before that box keep their new values, while later fields keep
    ''' whatever they held from the previous run.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click


        Dim strMess As String
        Dim style As MsgBoxStyle
        Dim Title As String
        Dim strInput As Double

        ' An empty title is replaced with a fixed placeholder, so the case title is never blank.
        If txtTitle.Text <> "" Then
            CaseTitle = txtTitle.Text
        Else
            CaseTitle = "Blank Case Title"
        End If

        ' The combo index maps to an IRES code: index 0 gives 3, index 2 gives 1, and any other
        ' index gives 2. That includes index 1 and -1, which is the value when nothing is
        ' selected.
        If cboIRES.SelectedIndex = 0 Then
            IRES = 3
        ElseIf cboIRES.SelectedIndex = 2 Then
            IRES = 1
        Else
            IRES = 2
        End If

        Try
        ' Parsing uses the shared styles and curC settings, so non-numeric text throws and lands
        ' in the Catch below. A layer count of 1 is raised to 2, so a single layer never reaches
        ' the calculation from here.
        LAYERS = Double.Parse(cboLayers.Text, styles, curC)
        If LAYERS = 1 Then LAYERS = 2

        ' IOUT codes: index 0 gives 3, index 1 gives 4 and index 2 gives 10. Any other index
        ' leaves IOUT at its earlier value.
        If cboIOUT.SelectedIndex = 0 Then
            IOUT = 3
        ElseIf cboIOUT.SelectedIndex = 1 Then
            IOUT = 4
        ElseIf cboIOUT.SelectedIndex = 2 Then
            IOUT = 10
        End If

        ' ISOL and IECON take the raw combo index, so they are -1 when nothing is selected.
        ISOL = cboISOL.SelectedIndex

        IECON = cboIECON.SelectedIndex
        ' Economics_Validation runs before the reservoir inputs are read. This handler looks at no
        ' result from it and carries on either way.
        If IECON = 1 Then Economics_Validation()


        'Error Message parameters
        style = MsgBoxStyle.Critical
        ' This style and title are shared by every blank-field message below.
        Title = "Please input a value"

        'Validate the user input
        If txtPRES.Text <> "" Then
            ' Each required field follows the same pattern. Text that is present is parsed with
            ' styles and curC, and text that cannot be parsed throws to the Catch. An empty box
            ' names the field using its label's caption, focuses the box and exits.
            PRES = Double.Parse(txtPRES.Text, styles, curC)
        Else
            strMess = "Please input a value for " & lblPRES.Text
            MsgBox(strMess, style, Title)
            Call ControlSetFocus(txtPRES)
            Exit Sub
        End If

        If txtTRES.Text <> "" Then
            TRES = Double.Parse(txtTRES.Text, styles, curC)
        Else
            strMess = "Please input a value for " & lblTRES.Text
            MsgBox(strMess, style, Title)
            Call ControlSetFocus(txtTRES)
            Exit Sub
        End If

        If txtPOROS.Text <> "" Then
            POROS = Double.Parse(txtPOROS.Text, styles, curC)
        Else
            strMess = "Please input a value for " & lblPOROS.Text
            MsgBox(strMess, style, Title)
            Call ControlSetFocus(txtPOROS)
            Exit Sub
        End If

        If txtTHICK.Text <> "" Then
            THICK = Double.Parse(txtTHICK.Text, styles, curC)
        Else
            strMess = "Please input a value for " & lblTHICK.Text
            MsgBox(strMess, style, Title)
            Call ControlSetFocus(txtTHICK)
            Exit Sub
        End If

        If txtArea.Text <> "" Then
            ' The parsed strInput value is not stored. Its only effect is that unparseable area
            ' text throws before AREA is set, because AREA itself is computed from Val of the same
            ' text.
            strInput = Double.Parse(txtArea.Text, styles, curC)

            ' The area is brought to the unit of index 0. Index 1 is divided by acrestofeet2.
            ' Index 2 is multiplied by metre2tofeet2 and then divided by acrestofeet2. For
            ' example, with acrestofeet2 equal to N, an entry of 2N at index 1 becomes 2. Any
            ' other index leaves AREA unchanged.
            If cboArea.SelectedIndex = 0 Then
                AREA = Val(txtArea.Text)
            ElseIf cboArea.SelectedIndex = 1 Then
                AREA = (Val(txtArea.Text)) / acrestofeet2
            ElseIf cboArea.SelectedIndex = 2 Then
                AREA = Val(txtArea.Text) * metre2tofeet2 / acrestofeet2
            End If

        Else
            strMess = "Please input a value for " & lblArea.Text
            MsgBox(strMess, style, Title)
            Call ControlSetFocus(txtArea)
            Exit Sub
        End If

        If txtPERM.Text <> "" Then
            PERM = Double.Parse(txtPERM.Text, styles, curC)
        Else
            strMess = "Please input a value for " & lblPERM.Text
            MsgBox(strMess, style, Title)
            Call ControlSetFocus(txtPERM)
            Exit Sub
        End If

        If txtDEPTH.Text <> "" Then
            DEPTH = Double.Parse(txtDEPTH.Text, styles, curC)
        Else
            strMess = "Please input a value for " & lblDepth.Text
            MsgBox(strMess, style, Title)
            Call ControlSetFocus(txtDEPTH)
            Exit Sub
        End If

        If txtXKVH.Text <> "" Then
            XKVH = Double.Parse(txtXKVH.Text, styles, curC)
        Else
            strMess = "Please input a value for " & lblXKVH.Text
            MsgBox(strMess, style, Title)
            Call ControlSetFocus(txtXKVH)
            Exit Sub
        End If

        If txtSALN.Text <> "" Then
            SALN = Double.Parse(txtSALN.Text, styles, curC)
        Else
            strMess = "Please input a value for " & lblSALN.Text
            MsgBox(strMess, style, Title)
            Call ControlSetFocus(txtSALN)
            Exit Sub
        End If

        If txtBO.Text <> "" Then
            BO = Double.Parse(txtBO.Text, styles, curC)
        Else
            strMess = "Please input a value for " & lblBO.Text
            MsgBox(strMess, style, Title)
            Call ControlSetFocus(txtBO)
            Exit Sub
        End If

        If txtRS.Text <> "" Then
            RS = Double.Parse(txtRS.Text, styles, curC)
        Else
            strMess = "Please input a value for " & lblRS.Text
            MsgBox(strMess, style, Title)
            Call ControlSetFocus(txtRS)
            Exit Sub
        End If

        If txtBW.Text <> "" Then
            BW = Double.Parse(txtBW.Text, styles, curC)
        Else
            strMess = "Please input a value for " & lblBW.Text
            MsgBox(strMess, style, Title)
            Call ControlSetFocus(txtBW)
            Exit Sub
        End If

        If txtBCO2.Text <> "" Then
            BCO2 = Double.Parse(txtBCO2.Text, styles, curC)
        Else
            strMess = "Please input a value for " & lblBCO2.Text
            MsgBox(strMess, style, Title)
            Call ControlSetFocus(txtBCO2)
            Exit Sub
        End If

        If txtAPI.Text <> "" Then
            API = Double.Parse(txtAPI.Text, styles, curC)
        Else
            strMess = "Please input a value for " & lblAPI.Text
            MsgBox(strMess, style, Title)
            Call ControlSetFocus(txtAPI)
            Exit Sub
        End If

        If txtSGG.Text <> "" Then
            SGG = Double.Parse(txtSGG.Text, styles, curC)
        Else
            strMess = "Please input a value for " & lblSGG.Text
            MsgBox(strMess, style, Title)
            Call ControlSetFocus(txtSGG)
            Exit Sub
        End If

        If txtFOINIT.Text <> "" Then
            FOINIT = Double.Parse(txtFOINIT.Text, styles, curC)
        Else
            strMess = "Please input a value for " & lblFOINIT.Text
            MsgBox(strMess, style, Title)
            Call ControlSetFocus(txtFOINIT)
            Exit Sub
        End If

        If txtDELTR.Text <> "" Then
            DELTR = Double.Parse(txtDELTR.Text, styles, curC)
        Else
            strMess = "Please input a value for " & lblDELTR.Text
            MsgBox(strMess, style, Title)
            Call ControlSetFocus(txtDELTR)
            Exit Sub
        End If

        If txtDELC3.Text <> "" Then
            DELC3 = Double.Parse(txtDELC3.Text, styles, curC)
        Else
            strMess = "Please input a value for " & lblDELC3.Text
            MsgBox(strMess, style, Title)
            Call ControlSetFocus(txtDELC3)
            Exit Sub
        End If

        If txtQRES.Text <> "" Then
            QRES = Double.Parse(txtQRES.Text, styles, curC)
        Else
            strMess = "Please input a value for " & lblQRES.Text
            MsgBox(strMess, style, Title)
            Call ControlSetFocus(txtQRES)
            Exit Sub
        End If


        ' The WAG value comes from a numeric up-down control, which always holds a number, so it
        ' gets no blank check.
        WAG = udWAG.Value()

        If txtHPVWSI.Text <> "" Then
            HPVWSI = Double.Parse(txtHPVWSI.Text, styles, curC)
        Else
            strMess = "Please input a value for " & lblHPVWSI.Text
            MsgBox(strMess, style, Title)
            Call ControlSetFocus(txtHPVWSI)
            Exit Sub
        End If

        If txtPVMAX.Text <> "" Then
            PVMAX = Double.Parse(txtPVMAX.Text, styles, curC)
        Else
            strMess = "Please input a value for " & lblPVMAX.Text
            MsgBox(strMess, style, Title)
            Call ControlSetFocus(txtPVMAX)
            Exit Sub
        End If

        If txtVWAT.Text <> "" Then
            VWAT = Double.Parse(txtVWAT.Text, styles, curC)
        Else
            strMess = "Please input a value for " & lblVWAT.Text
            MsgBox(strMess, style, Title)
            Call ControlSetFocus(txtVWAT)
            Exit Sub
        End If

        If txtVOIL.Text <> "" Then
            VOIL = Double.Parse(txtVOIL.Text, styles, curC)
        Else
            strMess = "Please input a value for " & lblVOIL.Text
            MsgBox(strMess, style, Title)
            Call ControlSetFocus(txtVOIL)
            Exit Sub
        End If

        If txtVISC.Text <> "" Then
            VISC = Double.Parse(txtVISC.Text, styles, curC)
        Else
            strMess = "Please input a value for " & lblVISC.Text
            MsgBox(strMess, style, Title)
            Call ControlSetFocus(txtVISC)
            Exit Sub
        End If

        If txtVDPL.Text <> "" Then
            ' The txtVDPL box feeds VDP, while txtVDP feeds VDPL two steps below. Keep this
            ' pairing in mind when renaming either control or field.
            VDP = Double.Parse(txtVDPL.Text, styles, curC)
        Else
            strMess = "Please input a value for " & lblVDPL.Text
            MsgBox(strMess, style, Title)
            Call ControlSetFocus(txtVDPL)
            Exit Sub
        End If

        ' These two inputs are optional. TryParse uses the current culture rather than curC, and
        ' it leaves 0 in the field when the box is blank or unparseable, without any message.
        Double.TryParse(txtYK.Text, YK)
        Double.TryParse(txtVDP.Text, VDPL)

        If txtXKROE.Text <> "" Then
            XKROE = Double.Parse(txtXKROE.Text, styles, curC)
        Else
            strMess = "Please input a value for " & lblXKROE.Text
            MsgBox(strMess, style, Title)
            Call ControlSetFocus(txtXKROE)
            Exit Sub
        End If

        If txtXKRWE.Text <> "" Then
            XKRWE = Double.Parse(txtXKRWE.Text, styles, curC)
        Else
            strMess = "Please input a value for " & lblXKRWE.Text
            MsgBox(strMess, style, Title)
            Call ControlSetFocus(txtXKRWE)
            Exit Sub
        End If

        If txtXNO.Text <> "" Then
            XNO = Double.Parse(txtXNO.Text, styles, curC)
        Else
            strMess = "Please input a value for " & lblXNO.Text
            MsgBox(strMess, style, Title)
            Call ControlSetFocus(txtXNO)
            Exit Sub
        End If

        If txtXNW.Text <> "" Then
            XNW = Double.Parse(txtXNW.Text, styles, curC)
        Else
            strMess = "Please input a value for " & lblXNW.Text
            MsgBox(strMess, style, Title)
            Call ControlSetFocus(txtXNW)
            Exit Sub
        End If

        If txtSWCN.Text <> "" Then
            SWCN = Double.Parse(txtSWCN.Text, styles, curC)
        Else
            strMess = "Please input a value for " & lblSWCN.Text
            MsgBox(strMess, style, Title)
            Call ControlSetFocus(txtSWCN)
            Exit Sub
        End If

        If txtSORW.Text <> "" Then
            SORW = Double.Parse(txtSORW.Text, styles, curC)
        Else
            strMess = "Please input a value for " & lblSORW.Text
            MsgBox(strMess, style, Title)
            Call ControlSetFocus(txtSORW)
            Exit Sub
        End If
        Catch ex As Exception
            ' The message box uses the form caption as its title. Exiting here means GoFortran
            ' never runs on partly read input.
            MessageBox.Show(ex.Message, Me.Text)
            Exit Sub
        End Try

        Try
            ' The wait cursor is set here, and both the success path and the Catch below reset it
            ' to the default.
            Me.Cursor = Cursors.WaitCursor


            GoFortran()
            ' GoFortran must finish before this read, because its results are taken from
            ' CO2OUT.DAT. The economics import below reads the same file.
            ImportOutput(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Petroleum Solutions\EORgui\CO2OUT.DAT")

            ' CalcFrequency must be stored before the branch below uses it to choose the grid
            ' path.
            CalcFrequency = lstFrequency.SelectedIndex

            If IECON = 1 Then
                ' After both economics grids are filled, the chart handler is called directly with
                ' the combo box as sender, so the economics chart is redrawn for its current
                ' selection.
                ImportOutput_Economics(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Petroleum Solutions\EORgui\CO2OUT.DAT")
                gridFill_gridEconomicResults()
                gridFill_gridEconomicSummary()
                cboEcoChart_SelectedIndexChanged(cboEcoChart, New System.EventArgs)
            End If

            ' Frequency index 3 fills the profiles grid from NoCalcPoints and draws with
            ' chartPrediction_AddXY2. Every other index first calls Calculate_Report, which must
            ' run before GridFill_gridProfiles2 because that call consumes ReportPoints. Both
            ' paths select the first prediction chart entry and plot "Oil".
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
            ' A failure during the run or the loading of results resets the cursor, shows the
            ' message and skips the success notice.
            MessageBox.Show(ex.Message, Me.Text)
            Exit Sub
        Finally
        End Try

        ' This line is reached only when both Try blocks complete without an exception.
        MsgBox("Finished Successfully!")

    End Sub

#End Region

End Class
