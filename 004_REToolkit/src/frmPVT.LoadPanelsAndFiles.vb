Imports C1.Win.C1FlexGrid
Imports System.Windows.Forms.DataVisualization.Charting

Partial Friend Class frmPVT
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

#Region "#DOCUMENT INTERFACE"

    ''' <summary>
    ''' An empty or missing FileName yields an empty string for every option. The FileName option
    ''' gives the last path segment (for a path ending in well.pvt, just well.pvt), FilePath gives
    ''' the folder part, and any other enum value gives the whole stored path.
    ''' </summary>
    Public Function FilePathAndOrName(ByVal pFilePathAndOrName As DocumentInterface.FilePathAndOrNameEnum) As String Implements DocumentInterface.FilePathAndOrName
        If String.IsNullOrEmpty(FileName) Then Return ""
        Select Case pFilePathAndOrName
            Case DocumentInterface.FilePathAndOrNameEnum.FileName
                Return System.IO.Path.GetFileName(FileName)
            Case DocumentInterface.FilePathAndOrNameEnum.FilePath
                Return System.IO.Path.GetDirectoryName(FileName)
            Case Else
                Return FileName
        End Select
    End Function

    ''' <summary>
    ''' The form reports itself as saved whatever the boxes hold, including after edits made since
    ''' the last SavePVT.
    ''' </summary>
    Public ReadOnly Property IsDocumentSaved() As Boolean Implements DocumentInterface.IsDocumentSaved
        Get
            Return True
        End Get
    End Property

#End Region

#Region "Load"

    ''' <summary>
    ''' Takes the program's units, fills the unit and correlation lists, ticks every correlation
    ''' and builds the five correlation grids, then shows the gas panel.
    ''' </summary>
    Private Sub frmPVT_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        ' Any program-wide setting other than "Metric" becomes "Oilfield", so the form only ever
        ' works in one of these two unit systems.
        AppUnits = If(SharedModule.AppUnits = "Metric", "Metric", "Oilfield")

        ' Result boxes are recoloured only when a colour is configured; with Color.Empty they keep
        ' their designer colours.
        If SelectResultBoxColor <> Color.Empty Then
            For Each box As Control In New Control() {lblPsPr, lblPsTr, lblZfactor, lblExpfactor, lblGasFVF, lblGasGravity, lblGasViscosity, lblGasCompressibilty, lblGasGradient, lblGHV, lblWobbe, lblTotalMole, lblRemainder, txtAvgGOR, txtStdGOR, txtAvgPb, txtStdPb, txtAvgBo, txtStdBo, txtAvgUo, txtStdUo, txtAvgCo, txtStdCo, lblBw, lblUw, lblCw, lblGWR, lblRhow}
                box.BackColor = SelectResultBoxColor
            Next
        End If

        ' Index 0 is the oilfield unit and index 1 the metric one.
        lstPressureW.Items.AddRange(New Object() {"psi", "bar"})
        lstTemperatureW.Items.AddRange(New Object() {"deg. F", "deg. C"})
        lstHeatValue.Items.AddRange(New Object() {"BTU/scf", "MJ/sm³"})
        ' The heat value list starts on BTU/scf whichever unit system the form opens in.
        lstHeatValue.SelectedIndex = 0
        cboAppUnits.Items.AddRange(New Object() {"Oilfield", "Metric"})
        ' Setting SelectedIndex here, from its initial -1, raises SelectedIndexChanged, so the
        ' unit captions are already rewritten for the form's units during Load.
        cboAppUnits.SelectedIndex = If(AppUnits = "Metric", 1, 0)

        'correlation names, areas & dates
        PbString(1) = "Standing,California,1947"
        ' The name arrays are used from index 1 so that entry k lands on grid row k; element 0 is
        ' left unused. Each entry needs at least three comma-separated fields, or reading the
        ' third field in Init_Correlation fails.
        PbString(2) = "Lasater,Mid USA/Canada,1958"
        PbString(3) = "Vasquez-Beggs,Databank,1980"
        PbString(4) = "Glaso,North Sea,1980"
        PbString(5) = "Al-Marhoun,Middle East,1988"
        PbString(6) = "McCain,Databank,1991"
        PbString(7) = "Dokla-Osman,UAE,1992"
        PbString(8) = "Farshad,Colombia,1992"
        PbString(9) = "DeGhetto,Databank,1994"
        PbString(10) = "Almehaideb,UAE,1997"
        PbString(11) = "Hanafy-Macary,Egypt,1997"
        PbString(12) = "Petrosky,Gulf of Mexico,1998"
        PbString(13) = "Al-Shammasi,Databank,1999"
        PbString(14) = "Dindoruk-Christman,Gulf of Mexico,2001"

        ' This list is the Pb list without Lasater, so numbering differs between them: BoString(2)
        ' is Vasquez-Beggs while PbString(2) is Lasater.
        BoString(1) = "Standing,California,1947"
        BoString(2) = "Vasquez-Beggs,Databank,1980"
        BoString(3) = "Glaso,North Sea,1980"
        BoString(4) = "Al-Marhoun,Middle East,1988"
        BoString(5) = "McCain,Databank,1991"
        BoString(6) = "Dokla-Osman,UAE,1992"
        BoString(7) = "Farshad,Colombia,1992"
        BoString(8) = "DeGhetto,Databank,1994"
        BoString(9) = "Almehaideb,UAE,1997"
        BoString(10) = "Hanafy-Macary,Egypt,1997"
        BoString(11) = "Petrosky,Gulf of Mexico,1998"
        BoString(12) = "Al-Shammasi,Databank,1999"
        BoString(13) = "Dindoruk-Christman,Gulf of Mexico,2001"

        ' Six compressibility correlations; this count must match the 6 passed to Init_Correlation
        ' and used in the combo loop.
        CoString(1) = "Vasquez-Beggs,Databank,1980"
        CoString(2) = "McCain,Databank,1991"
        CoString(3) = "Farshad,Colombia,1992"
        CoString(4) = "DeGhetto,Databank,1994"
        CoString(5) = "Petrosky,Gulf of Mexico,1998"
        CoString(6) = "Dindoruk-Christman,Gulf of Mexico,2001"

        ' Six viscosity correlations, the same count as the compressibility list, which lets one
        ' loop below fill both combos.
        UoString(1) = "Chew-Connally,Databank,1959"
        UoString(2) = "Beggs-Robinson,Databank,1975"
        UoString(3) = "Glaso,North Sea,1980"
        UoString(4) = "McCain,Databank,1991"
        UoString(5) = "DeGhetto,Databank,1994"
        UoString(6) = "Dindoruk-Christman,Gulf of Mexico,2001"

        ' The pressure table picks one correlation of each kind by its author name.
        For i = 1 To 14
            ' Combo position k-1 holds array entry k, so cboPb index 0 is PbString(1), Standing.
            ' Only the author field is shown.
            cboPb.Items.Add(PbString(i).Split(","c)(0))
        Next
        For i = 1 To 13
            cboBo.Items.Add(BoString(i).Split(","c)(0))
        Next
        ' Viscosity and compressibility share this loop because both lists hold exactly six
        ' entries.
        For i = 1 To 6
            cboMuo.Items.Add(UoString(i).Split(","c)(0))
            cboCo.Items.Add(CoString(i).Split(","c)(0))
        Next
        cboPb.SelectedIndex = 0
        cboBo.SelectedIndex = 0
        ' The viscosity combo opens on index 1, which is UoString(2), Beggs-Robinson; the other
        ' three open on their first author.
        cboMuo.SelectedIndex = 1
        cboCo.SelectedIndex = 0
        ' The chart combos get fixed captions and no selection here.
        cboOilChart.Items.AddRange(New Object() {"Solution GOR", "Oil FVF", "Oil Viscosity", "Oil Compressibility"})
        cboGasChart.Items.AddRange(New Object() {"Z-Factor", "Gas FVF", "Expansion Factor", "Gas Viscosity", "Gas Compressibility"})
        cboWaterChart.Items.AddRange(New Object() {"Solution Gas Water Ratio", "Water FVF", "Water Viscosity", "Water Compressibility"})

        ' Every correlation starts ticked; later rebuilds keep column 0 as it is.
        Init_Correlation(gridRsCorrelation, PbString, 14, True)
        ' The Rs and Pb grids are built from the same Pb names, so they have the same fourteen
        ' rows.
        Init_Correlation(gridPbCorrelation, PbString, 14, True)
        Init_Correlation(gridBoCorrelation, BoString, 13, True)
        Init_Correlation(gridUoCorrelation, UoString, 6, True)
        Init_Correlation(gridCoCorrelation, CoString, 6, True)

        ' ShowPanel also sets the Calculate flags, so the form opens with only the gas
        ' calculations switched on.
        ShowPanel(PanelGas)
        ' The water unit lists follow the form's unit system: index 0 is oilfield and index 1
        ' metric, as in cboAppUnits.
        lstPressureW.SelectedIndex = cboAppUnits.SelectedIndex
        lstTemperatureW.SelectedIndex = cboAppUnits.SelectedIndex
        ' This is paired with DocumentCountDecrease in FormClosed, so each opened form is counted
        ' once and uncounted once.
        RaiseEvent DocumentCountIncrease(Me, EventArgs.Empty)
    End Sub

    Private Sub frmPVT_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' This runs for every close, including those from btnCancel and btnExit.
        RaiseEvent DocumentCountDecrease(Me, EventArgs.Empty)
    End Sub

    ''' <summary>Shared by the Rs and Pb grids: both list the same fourteen authors.</summary>
    Private Sub Init_PbCorrelation(ByVal grid As C1FlexGrid)
        ' Passing False keeps the user's ticks, unlike the first build in Load.
        Init_Correlation(grid, PbString, 14, False)
    End Sub

    Private Sub Init_BoCorrelation()
        ' Only the Bo grid is rebuilt here; its ticks are kept.
        Init_Correlation(gridBoCorrelation, BoString, 13, False)
    End Sub

    ''' <summary>
    ''' Lays out one correlation grid: a tick box, author, area and date from the names list, the
    ''' value and a range note. Each row keeps its tick across the rebuild (or is ticked when
    ''' tickAll is set), and the values, notes and orange marks of the last run are cleared.
    ''' </summary>
    Private Sub Init_Correlation(ByVal grid As C1FlexGrid, ByVal names() As String, ByVal count As Integer, ByVal tickAll As Boolean)
        Dim i As Integer
        ' The array is sized count+1 so that indices 1..count match grid rows, with index 0
        ' unused.
        Dim listCal(count) As Boolean
        Dim str() As String

        With grid
            ' Rows are resized before the ticks are read, so grid(i, 0) exists even on a first
            ' build. A new row's cell is Nothing, which the If turns into False. Rows beyond count
            ' from an earlier, longer layout are dropped together with their ticks.
            .Rows.Count = count + 1
            For i = 1 To count
                ' With tickAll True, every row is ticked. Otherwise a row ticked before stays
                ' ticked, and an unticked or new row stays unticked.
                listCal(i) = tickAll OrElse CBool(If(grid(i, 0), False))
            Next
            ' Clearing wipes the ticks too, which is why they are read into listCal first and
            ' written back below.
            .Clear(ClearFlags.All)
            ' Column 0 holds the tick, columns 1-3 come from the names list, and columns 4-5 are
            ' left empty for results.
            .Cols.Count = 6
            ' The header row is made two default rows high.
            .Rows(0).Height = 2 * .Rows.DefaultSize
            .Cols(0).Caption = "Calculate"
            ' A Boolean column is shown by the grid as a check box, and a tick is read back as
            ' True or False.
            .Cols(0).DataType = GetType(Boolean)
            .Cols(1).Caption = "Author"
            .Cols(2).Caption = "Area"
            .Cols(3).Caption = "Date"
            .Cols(4).Caption = "Value"
            .Cols(5).Caption = "Range"
            For i = 0 To .Cols.Count - 1
                .Cols(i).TextAlignFixed = TextAlignEnum.CenterCenter
            Next
            ' Row i takes names(i): its author, area and date go into columns 1-3.
            For i = 1 To count
                str = names(i).Split(","c)
                grid(i, 1) = str(0)
                grid(i, 2) = str(1)
                grid(i, 3) = str(2)
                ' The saved tick is restored after the rebuild.
                grid(i, 0) = listCal(i)
            Next
            .AutoSizeCols(5)
        End With
    End Sub

#End Region

#Region "Panels, units and closing"

    Private Sub ShowPanel(ByVal panel As Control)
        ' At most one panel is visible; a control that is none of the three hides them all.
        PanelGas.Visible = panel Is PanelGas
        PanelOil.Visible = panel Is PanelOil
        PanelWater.Visible = panel Is PanelWater
        ' The Calculate flags simply mirror panel visibility, so switching panels also switches
        ' which fluid gets calculated.
        CalculateGas = PanelGas.Visible
        CalculateOil = PanelOil.Visible
        CalculateWater = PanelWater.Visible
    End Sub

    Private Sub btnGas_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGas.Click
        ShowPanel(PanelGas)
    End Sub

    Private Sub btnOil_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOil.Click
        ShowPanel(PanelOil)
    End Sub

    Private Sub btnWater_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnWater.Click
        ShowPanel(PanelWater)
    End Sub

    ''' <summary>Oilfield or metric entry and display for this form.</summary>
    Private Sub cboAppUnits_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboAppUnits.SelectedIndexChanged
        ' This also runs during Load and when OpenPVT sets the combo, so captions follow every
        ' change of units.
        AppUnits = If(cboAppUnits.SelectedIndex = 1, "Metric", "Oilfield")
        ' The search starts at the form itself so that labels inside nested panels and tabs are
        ' reached.
        ShowUnitCaptions(Me)
    End Sub

    ''' <summary>The oilfield caption of each label that names a unit, as the designer wrote it.</summary>
    Private ReadOnly OilfieldCaptions As New Dictionary(Of Control, String)

    ''' <summary>The labels name the units the form reads and shows in.</summary>
    Private Sub ShowUnitCaptions(ByVal parent As Control)
        ' Each row pairs an oilfield unit with its metric unit. Both [rb/stb] and [rcf/scf] become
        ' [rm³/sm³]. For example, "Pressure [psia]" turns into "Pressure [bar]".
        Dim metric(,) As String = {{"[psia]", "[bar]"}, {"[deg F]", "[deg C]"}, {"[scf/stb]", "[sm³/sm³]"}, {"[1/psi]", "[1/bar]"},
                                   {"[psi/ft]", "[bar/m]"}, {"[lbs/ft³]", "[kg/m³]"}, {"[rb/stb]", "[rm³/sm³]"}, {"[rcf/scf]", "[rm³/sm³]"}, {"[scf/rcf]", "[sm³/rm³]"}}
        For Each c As Control In parent.Controls
            ' Only LabelX controls whose text contains a bracket are treated as unit labels.
            If TypeOf c Is DevComponents.DotNetBar.LabelX AndAlso c.Text.Contains("[") Then
                ' The text is recorded on the first visit, before any rewrite, so every later
                ' switch starts from the oilfield caption and replacements never pile up.
                If Not OilfieldCaptions.ContainsKey(c) Then OilfieldCaptions(c) = c.Text
                Dim caption As String = OilfieldCaptions(c)
                If AppUnits = "Metric" Then
                    For i As Integer = 0 To metric.GetUpperBound(0)
                        caption = caption.Replace(metric(i, 0), metric(i, 1))
                    Next
                End If
                c.Text = caption
            End If
            ' Recursion covers every child control, not only containers, so labels at any depth
            ' are found.
            ShowUnitCaptions(c)
        Next
    End Sub

    ''' <summary>The bubble point box is used only for an undersaturated oil.</summary>
    Private Sub chkUndersaturated_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkUndersaturated.CheckedChanged, chkUndersaturated2.CheckedChanged
        ' Both check boxes share this handler, and each event refreshes both pairs of boxes.
        lblPb3.Enabled = chkUndersaturated.Checked
        txtPb3.Enabled = chkUndersaturated.Checked
        lblPb4.Enabled = chkUndersaturated2.Checked
        txtPb4.Enabled = chkUndersaturated2.Checked
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click, btnExit.Click
        ' Cancel and Exit both close the form, which then raises DocumentCountDecrease.
        Me.Close()
    End Sub

    ''' <summary>Copies the picture of this window to the clipboard.</summary>
    Private Sub mnuScreen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuScreen.Click
        ' Passing True leaves the picture on the clipboard after the program exits.
        Clipboard.SetDataObject(ScreenCapture.GrabWindow(Me.Handle.ToInt32), True)
    End Sub

#End Region

#Region "Leave checks"

    ''' <summary>
    ''' The boxes that hold the same quantity on the different tabs. A value entered in one is
    ''' copied to the others when it is left.
    ''' </summary>
    Private Function SameInputBoxes(ByVal box As Control) As Control()
        ' A box is matched by reference, and the first group that holds it is returned. A box
        ' found in no group gets a one-element array, so the caller's copy loop only rewrites its
        ' own text.
        For Each group As Control() In New Control()() {
                New Control() {txtAPIGravity1, txtAPIGravity2, txtAPIGravity3, txtAPIGravity4, txtAPIGravity5, txtAPIGravity6},
                New Control() {txtGasGravity1, txtGasGravity2, txtGasGravity3, txtGasGravity4, txtGasGravity5, txtGasGravity6},
                New Control() {txtResT1, txtResT2, txtResT3, txtResT4, txtResT5, txtResT6},
                New Control() {txtGOR1, txtGOR3, txtGOR4, txtGOR5, txtGOR6},
                New Control() {txtPb2, txtPb3, txtPb4},
                New Control() {txtResP3, txtResP4, txtResP5, txtResP6},
                New Control() {txtSepP1, txtSepP2, txtSepP3, txtSepP4, txtSepP5, txtSepP6},
                New Control() {txtSepT1, txtSepT2, txtSepT3, txtSepT4, txtSepT5, txtSepT6},
                New Control() {txtCO2, txtCO2b},
                New Control() {txtH2S, txtH2Sb}}
            If Array.IndexOf(group, box) >= 0 Then Return group
        Next
        Return New Control() {box}
    End Function

    ''' <summary>
    ''' An entry that is not a number is shown and the box gets the focus back; an empty box is
    ''' left for the Calculate check. A number is copied to the boxes of the same quantity.
    ''' </summary>
    Private Function CheckNumericEntry(ByVal box As Control) As Boolean
        Dim value As Double
        ' Clearing a box copies nothing, so its linked boxes keep their old values.
        If box.Text.Trim() = "" Then Return True
        ' Parsing uses the form's styles and curC settings. The parsed value is not kept; it only
        ' decides whether the text is accepted.
        If Not Double.TryParse(box.Text, styles, curC, value) Then
            MsgBox("Please input a numeric value", MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Please input a value")
            ' Returning False lets txtC_Leave skip the mole total for a bad entry.
            ControlSetFocus(box)
            Return False
        End If
        ' The group includes the box itself, so the entered text is written back to it unchanged.
        For Each other As Control In SameInputBoxes(box)
            other.Text = box.Text
        Next
        Return True
    End Function

    Private Sub txtInput_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtAPIGravity1.Leave, txtAPIGravity2.Leave, txtAPIGravity3.Leave, txtAPIGravity4.Leave, txtAPIGravity5.Leave, txtAPIGravity6.Leave,
            txtGasGravity1.Leave, txtGasGravity2.Leave, txtGasGravity3.Leave, txtGasGravity4.Leave, txtGasGravity5.Leave, txtGasGravity6.Leave,
            txtResT1.Leave, txtResT2.Leave, txtResT3.Leave, txtResT4.Leave, txtResT5.Leave, txtResT6.Leave,
            txtGOR1.Leave, txtGOR3.Leave, txtGOR4.Leave, txtGOR5.Leave, txtGOR6.Leave, txtPb2.Leave, txtPb3.Leave, txtPb4.Leave,
            txtResP3.Leave, txtResP4.Leave, txtResP5.Leave, txtResP6.Leave,
            txtSepP1.Leave, txtSepP2.Leave, txtSepP3.Leave, txtSepP4.Leave, txtSepP5.Leave, txtSepP6.Leave,
            txtSepT1.Leave, txtSepT2.Leave, txtSepT3.Leave, txtSepT4.Leave, txtSepT5.Leave, txtSepT6.Leave,
            txtCO2b.Leave, txtH2Sb.Leave, txtGasGravity.Leave, txtPressure.Leave, txtTemperature.Leave, txtgMinPress.Leave, txtgPSteps.Leave,
            txtPressureW.Leave, txtTemperatureW.Leave, txtSalinity.Leave, txtwMinPress.Leave, txtwPSteps.Leave, txtMinPress.Leave, txtPSteps.Leave
        ' The result is ignored here; a bad entry has already been reported and given the focus
        ' back.
        CheckNumericEntry(CType(sender, Control))
    End Sub

    ''' <summary>A composition box also refreshes the mole total and the remainder.</summary>
    Private Sub txtC_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtC1.Leave, txtC2.Leave, txtC3.Leave, txtC4.Leave, txtiC4.Leave, txtC5.Leave, txtiC5.Leave, txtC6.Leave, txtC7.Leave, txtN2.Leave, txtCO2.Leave, txtH2S.Leave
        If CheckNumericEntry(CType(sender, Control)) Then Sum_Mole()
    End Sub

    ''' <summary>Reads the twelve composition boxes (an empty box is 0 mole percent).</summary>
    Private Sub Sum_Mole()
        ' Val gives 0 for an empty box, so a component that was left blank adds nothing. Only slot
        ' 1 of each array is filled here.
        COne(1) = Val(txtC1.Text)
        C2(1) = Val(txtC2.Text)
        C3(1) = Val(txtC3.Text)
        C4(1) = Val(txtC4.Text)
        iC4(1) = Val(txtiC4.Text)
        C5(1) = Val(txtC5.Text)
        iC5(1) = Val(txtiC5.Text)
        C6(1) = Val(txtC6.Text)
        C7(1) = Val(txtC7.Text)
        N2(1) = Val(txtN2.Text)
        H2S(1) = Val(txtH2S.Text)
        CO2(1) = Val(txtCO2.Text)
        SumMole = COne(1) + C2(1) + C3(1) + C4(1) + iC4(1) + C5(1) + iC5(1) + C6(1) + C7(1) + N2(1) + H2S(1) + CO2(1)
        ' For example, C1 85 + C2 10 + C3 3 gives a total of 98, leaving 2.00. A total above 100
        ' gives a negative remainder.
        RemainMole = 100 - SumMole
        lblTotalMole.Text = Format(SumMole, "0.00")
        lblRemainder.Text = Format(RemainMole, "0.00")
    End Sub

#End Region

#Region "PVT files"

    ''' <summary>The entry boxes of every panel and tab (the result boxes left out), by name.</summary>
    Private Function InputBoxes(ByVal parent As Control) As List(Of Control)
        ' The walk is recursive, so boxes inside panels and tabs are included, in control-tree
        ' order. Boxes whose names begin with txtAvg or txtStd are left out.
        Dim boxes As New List(Of Control)
        For Each c As Control In parent.Controls
            ' OpenPVT builds a dictionary keyed by Name, which throws on a repeated key, so every
            ' entry box needs its own Name.
            If TypeOf c Is DevComponents.DotNetBar.Controls.TextBoxX AndAlso Not c.Name.StartsWith("txtAvg") AndAlso Not c.Name.StartsWith("txtStd") Then boxes.Add(c)
            boxes.AddRange(InputBoxes(c))
        Next
        Return boxes
    End Function

    ''' <summary>Writes the units and every entry as name=value lines.</summary>
    Private Sub SavePVT(ByVal file As String)
        ' The units line comes first; OpenPVT matches lines by name, so order does not matter when
        ' reading.
        Dim lines As New List(Of String) From {"AppUnits=" & AppUnits}
        For Each box As Control In InputBoxes(Me)
            lines.Add(box.Name & "=" & box.Text)
        Next
        ' An existing file is overwritten. If the write throws, the lines below do not run and the
        ' previous FileName and title stay in place.
        System.IO.File.WriteAllLines(file, lines)
        FileName = file
        Me.Text = "PVT Calculations - " & System.IO.Path.GetFileName(file)
    End Sub

    ''' <summary>Reads a file that SavePVT wrote back into the form.</summary>
    Private Sub OpenPVT(ByVal file As String)
        Dim boxes As Dictionary(Of String, Control) = InputBoxes(Me).ToDictionary(Function(b) b.Name)
        For Each line As String In System.IO.File.ReadAllLines(file)
            ' Splitting at the first "=" keeps any later "=" inside the value, so "txtC1=a=b"
            ' gives "a=b". Lines without "=" are skipped.
            Dim at As Integer = line.IndexOf("="c)
            If at < 0 Then Continue For
            Dim name As String = line.Substring(0, at), value As String = line.Substring(at + 1)
            If name = "AppUnits" Then
                ' Changing the index rewrites the captions. Box texts are loaded as written, with
                ' no conversion between unit systems.
                cboAppUnits.SelectedIndex = If(value = "Metric", 1, 0)
            ElseIf boxes.ContainsKey(name) Then
                ' Names with no matching box are ignored, and boxes missing from the file keep
                ' their current text.
                boxes(name).Text = value
            End If
        Next
        ' Setting Text raises no Leave event, so the mole total and remainder are refreshed here.
        Sum_Mole()
        FileName = file
        Me.Text = "PVT Calculations - " & System.IO.Path.GetFileName(file)
    End Sub

    Private Sub btnOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOpen.Click
        ' The All files entry lets a file without the .pvt extension be opened.
        odlgTextFile.Filter = "PVT files (*.pvt)|*.pvt|All files (*.*)|*.*"
        If odlgTextFile.ShowDialog(Me) = DialogResult.OK Then OpenPVT(odlgTextFile.FileName)
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        sdlgTextFile.Filter = "PVT files (*.pvt)|*.pvt"
        ' DefaultExt adds .pvt when the user types a name without an extension.
        sdlgTextFile.DefaultExt = "pvt"
        If sdlgTextFile.ShowDialog(Me) = DialogResult.OK Then SavePVT(sdlgTextFile.FileName)
    End Sub

    ''' <summary>Empties every entry for a new set of calculations.</summary>
    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNew.Click
        ' The units choice is not reset, and the correlation ticks are kept, because grids are not
        ' entry boxes.
        For Each box As Control In InputBoxes(Me)
            box.Text = ""
        Next
        ' With every box empty, the total shows 0.00 and the remainder 100.00.
        Sum_Mole()
        ' An empty FileName makes FilePathAndOrName return an empty string for every option.
        FileName = ""
        Me.Text = "PVT Calculations"
    End Sub

#End Region

End Class
