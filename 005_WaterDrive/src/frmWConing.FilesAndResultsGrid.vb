' Holds the form's document handling: resetting every input, writing and reading the ".cng" XML
' data file, and preparing the results grid headers. New, Open and the recent-file list all call
' NewFile first, so values missing from a loaded file stay zero or blank instead of carrying over
' from the previous document. LoadData fills the form's shared fields and text boxes from the XML
' elements, then rebuilds the 1-based ActTime and ActWatercut arrays from two comma-joined
' strings. SaveData goes the other way: it re-reads each text box into the same shared fields
' before writing them, so the fields always match what was saved.
Imports System.Xml
Imports System.IO
Imports System.Text
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid

Partial Friend Class frmWConing
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' Resets the form to an empty document. Fields go to zero first, then the grid and history are
    ''' reinitialised, then text boxes are blanked. Only direct children of the six listed
    ''' containers are visited, because For Each over Controls does not descend into nested
    ''' containers.
    ''' </summary>
    Private Sub NewFile()

        ' Export and copy are disabled because no results exist after a reset.
        btnPDF.Enabled = False
        btnExcel.Enabled = False
        btnCopy.Enabled = False

        PerfThick = 0.0
        OilZoneThick = 0.0
        TotThick = 0.0
        WellRadius = 0.0
        DrainRadius = 0.0
        RadialPerm = 0.0
        VerticalPerm = 0.0
        EPkro = 0.0
        OilDens = 0.0
        WatDens = 0.0
        OilFVF = 0.0
        OilVisc = 0.0
        OilDensUnits = 0
        WatDensUnits = 0
        Poro = 0.0
        EPkrw = 0.0
        WatVisc = 0.0
        WatFVF = 0.0
        OilRate = 0.0
        qocritSC = 0.0
        qocritBJ = 0.0
        ' With NoNpPoints at zero, both SaveData and LoadData skip the history point strings
        ' entirely. Setting qocrit to Nothing drops any earlier result array.
        NoNpPoints = 0
        qocrit = Nothing

        Call Init_ResultsGrid()
        Call Init_History()

        chartMain.Visible = False
        Me.Text = APP_NAME

        ' Any control that is not a TextBox, such as combo boxes, keeps its current selection.
        For Each ctl As Object In TabInput.Controls
            If TypeOf (ctl) Is TextBox Then
                Dim tb As TextBox = CType(ctl, TextBox)
                tb.Text = ""
            End If
        Next

        For Each ctl As Object In TabTable.Controls
            If TypeOf (ctl) Is TextBox Then
                Dim tb As TextBox = CType(ctl, TextBox)
                tb.Text = ""
            End If
        Next

        For Each ctl As Object In TabMatch.Controls
            If TypeOf (ctl) Is TextBox Then
                Dim tb As TextBox = CType(ctl, TextBox)
                tb.Text = ""
            End If
        Next

        For Each ctl As Object In grpHistory.Controls
            If TypeOf (ctl) Is TextBox Then
                Dim tb As TextBox = CType(ctl, TextBox)
                tb.Text = ""
            End If
        Next

        For Each ctl As Object In GroupBox2.Controls
            If TypeOf (ctl) Is TextBox Then
                Dim tb As TextBox = CType(ctl, TextBox)
                tb.Text = ""
            End If
        Next

        For Each ctl As Object In GroupBox3.Controls
            If TypeOf (ctl) Is TextBox Then
                Dim tb As TextBox = CType(ctl, TextBox)
                tb.Text = ""
            End If
        Next

    End Sub

    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Call NewFile()
    End Sub

    ''' <summary>
    ''' Reuses the form's shared SaveFileDialog. OverwritePrompt asks before an existing file is
    ''' replaced, and AddExtension appends ".cng" when the user types a bare name.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Dim dlg As SaveFileDialog

        dlg = sdlgTextFile

        dlg.Title = "Save Vertical Well Water Coning File As ..."
        dlg.AddExtension = True
        dlg.CheckPathExists = True
        dlg.CreatePrompt = False
        dlg.OverwritePrompt = True
        dlg.ValidateNames = True
        dlg.DefaultExt = "CNG"
        dlg.Filter = "Vertical Water Coning Data (*.cng)|*.cng"

        If dlg.ShowDialog() = DialogResult.OK Then
            Cursor = Cursors.WaitCursor

            ' The same path is kept in both ConingFileName and m_FileName. It is also added to the
            ' recent-file list before SaveData runs, so the name is listed even if writing then
            ' reports an error.
            ConingFileName = dlg.FileName

            m_FileName = dlg.FileName

            m_MruList.Add(m_FileName)
            Call SaveData(m_FileName)

            Cursor = Cursors.Default

        End If

        ' The dialog title is set back after the dialog closes, whether or not the user confirmed.
        dlg.Title = "Save As ..."

    End Sub

    ''' <summary>
    ''' Configures the shared OpenFileDialog for a single existing ".cng" file. RestoreDirectory
    ''' puts the working directory back after browsing.
    ''' </summary>
    Private Sub btnOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpen.Click

        Dim dlg As OpenFileDialog

        dlg = odlgTextFile

        dlg.CheckFileExists = True
        dlg.CheckPathExists = True
        dlg.DefaultExt = "CNG"
        dlg.DereferenceLinks = True
        dlg.Filter = "Vertical Water Coning Data (*.cng)|*.cng"
        dlg.Multiselect = False
        dlg.RestoreDirectory = True
        dlg.ShowHelp = True
        dlg.ShowReadOnly = False
        dlg.Title = "Select a Vertical Well Water Coning File to open"
        dlg.ValidateNames = True

        If dlg.ShowDialog() = DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor

            ' Clearing must come before LoadData, because LoadData only writes the elements it
            ' finds and skips zero values in text boxes.
            NewFile()

            ConingFileName = dlg.FileName

            m_FileName = dlg.FileName
            m_MruList.Add(m_FileName)
            mnuBar.Refresh()
            LoadData(m_FileName)
            Me.Cursor = Cursors.Default

        End If
    End Sub

    ''' <summary>
    ''' Raised when a recent-file entry is chosen. It follows the same clear-then-load order as
    ''' btnOpen_Click.
    ''' </summary>
    Private Sub m_MruList_OpenFile(ByVal file_name As String) Handles m_MruList.OpenFile

        Cursor = Cursors.WaitCursor
        NewFile()
        LoadData(file_name)
        mnuBar.Refresh()
        ConingFileName = file_name

        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Streams through the file with no fixed element order. For each start element whose name is
    ''' known, the extra Read() moves onto its text node and .Value is converted. Unknown elements
    ''' are ignored. Any exception from parsing or from setting a control lands in the Catch. Fields
    ''' read before the error keep their new values.
    ''' </summary>
    Private Sub LoadData(ByVal file_name As String)

        Dim ReadoutString As String
        Dim ReadinString As String
        Dim iCount As Integer

        Me.Text = "Vertical Well Water Coning Calculations [" & _Shared.FileTitle(file_name) & "]"
        Dim xml_reader As XmlTextReader = Nothing
        xml_reader = New XmlTextReader(file_name)
        ' With no resolver, external DTDs or entities referenced by the file are not fetched.
        xml_reader.XmlResolver = Nothing

        ' Skips the indentation whitespace that SaveData writes, so the loop sees only element and
        ' text nodes.
        xml_reader.WhitespaceHandling = WhitespaceHandling.None
        Try

            With xml_reader
                Do While .Read()
                    If .Name.Equals("Units") AndAlso .IsStartElement() Then
                        .Read()
                        AppUnits = .Value
                        ' Any other units string leaves the combo box selection unchanged, but it
                        ' is still passed to ConingUnits.
                        If AppUnits = "Oilfield" Then
                            cboAppUnits.SelectedIndex = 0
                        ElseIf AppUnits = "Metric" Then
                            cboAppUnits.SelectedIndex = 1
                        End If
                        Call ConingUnits(AppUnits)
                    ElseIf .Name.Equals("PerfThickness") AndAlso .IsStartElement() Then
                        .Read()
                        ' Parsing with invC mirrors SaveData's ToString(invC). For example, "25.5"
                        ' becomes 25.5 regardless of the user's locale. Assigning the Double to
                        ' Text converts it with the current culture, and a zero is left blank in
                        ' the box.
                        PerfThick = Double.Parse(.Value, styles, invC)
                        If PerfThick <> 0 Then
                            txtPerf.Text = PerfThick
                        End If
                    ElseIf .Name.Equals("OilZoneThickness") AndAlso .IsStartElement() Then
                        .Read()
                        OilZoneThick = Double.Parse(.Value, styles, invC)
                        If OilZoneThick <> 0 Then
                            txtOilZone.Text = OilZoneThick
                        End If
                    ElseIf .Name.Equals("WellRadius") AndAlso .IsStartElement() Then
                        .Read()
                        WellRadius = Double.Parse(.Value, styles, invC)
                        If WellRadius <> 0 Then
                            txtWellRadius.Text = WellRadius
                        End If
                    ElseIf .Name.Equals("DrainageRadius") AndAlso .IsStartElement() Then
                        .Read()
                        DrainRadius = Double.Parse(.Value, styles, invC)
                        If DrainRadius <> 0 Then
                            txtDrainageRadius.Text = DrainRadius
                        End If
                    ElseIf .Name.Equals("RadialPerm") AndAlso .IsStartElement() Then
                        .Read()
                        RadialPerm = Double.Parse(.Value, styles, invC)
                        If RadialPerm <> 0 Then
                            txtRadPerm.Text = RadialPerm
                        End If
                    ElseIf .Name.Equals("VerticalPerm") AndAlso .IsStartElement() Then
                        .Read()
                        VerticalPerm = Double.Parse(.Value, styles, invC)
                        If VerticalPerm <> 0 Then
                            txtVertPerm.Text = VerticalPerm
                        End If
                    ElseIf .Name.Equals("EPkro") AndAlso .IsStartElement() Then
                        .Read()
                        EPkro = Double.Parse(.Value, styles, invC)
                        If EPkro <> 0 Then
                            txtEPkro.Text = EPkro
                        End If
                    ElseIf .Name.Equals("OilDensityUnits") AndAlso .IsStartElement() Then
                        .Read()
                        ' Density units are stored as a combo index. The text is implicitly
                        ' converted to an integer and also copied into OLDOilDensity. An index
                        ' outside the combo's items throws into the Catch.
                        OilDensUnits = .Value
                        OLDOilDensity = OilDensUnits
                        Me.cboOilDensityRC.SelectedIndex = OilDensUnits
                    ElseIf .Name.Equals("WatDensityUnits") AndAlso .IsStartElement() Then
                        .Read()
                        WatDensUnits = .Value
                        OLDWatDensity = WatDensUnits
                        Me.cboWatDensityRC.SelectedIndex = WatDensUnits
                    ElseIf .Name.Equals("OilDensity") AndAlso .IsStartElement() Then
                        .Read()
                        OilDens = Double.Parse(.Value, styles, invC)
                        If OilDens <> 0 Then
                            txtOilDens.Text = OilDens
                        End If
                    ElseIf .Name.Equals("WatDensity") AndAlso .IsStartElement() Then
                        .Read()
                        WatDens = Double.Parse(.Value, styles, invC)
                        If WatDens <> 0 Then
                            txtWatDens.Text = WatDens
                        End If
                    ElseIf .Name.Equals("OilFVF") AndAlso .IsStartElement() Then
                        .Read()
                        OilFVF = Double.Parse(.Value, styles, invC)
                        If OilFVF <> 0 Then
                            txtOilBo.Text = OilFVF
                        End If
                    ElseIf .Name.Equals("OilViscosity") AndAlso .IsStartElement() Then
                        .Read()
                        OilVisc = Double.Parse(.Value, styles, invC)
                        If OilVisc <> 0 Then
                            txtOilUo.Text = OilVisc
                        End If
                    ElseIf .Name.Equals("TotalThickness") AndAlso .IsStartElement() Then
                        .Read()
                        TotThick = Double.Parse(.Value, styles, invC)
                        If TotThick <> 0 Then
                            txtThickness.Text = TotThick
                        End If
                    ElseIf .Name.Equals("Porosity") AndAlso .IsStartElement() Then
                        .Read()
                        Poro = Double.Parse(.Value, styles, invC)
                        If Poro <> 0 Then
                            txtPoro.Text = Poro
                        End If
                    ElseIf .Name.Equals("EPkrw") AndAlso .IsStartElement() Then
                        .Read()
                        EPkrw = Double.Parse(.Value, styles, invC)
                        If EPkrw <> 0 Then
                            txtEPkrw.Text = EPkrw
                        End If
                    ElseIf .Name.Equals("WatFVF") AndAlso .IsStartElement() Then
                        .Read()
                        WatFVF = Double.Parse(.Value, styles, invC)
                        If WatFVF <> 0 Then
                            txtWatBw.Text = WatFVF
                        End If
                    ElseIf .Name.Equals("WatViscosity") AndAlso .IsStartElement() Then
                        .Read()
                        WatVisc = Double.Parse(.Value, styles, invC)
                        If WatVisc <> 0 Then
                            txtWatUw.Text = WatVisc
                        End If
                    ElseIf .Name.Equals("OilRate") AndAlso .IsStartElement() Then
                        .Read()
                        OilRate = Double.Parse(.Value, styles, invC)
                        If OilRate <> 0 Then
                            txtOilFlowRate.Text = OilRate
                        End If
                    ' NoPoints, TimeString and fwString are only collected here. The arrays are
                    ' filled after the whole file has been read, so element order does not matter.
                    ElseIf .Name.Equals("NoPoints") AndAlso .IsStartElement() Then
                        .Read()
                        NoNpPoints = .Value
                    ElseIf .Name.Equals("TimeString") AndAlso .IsStartElement() Then
                        .Read()
                        ReadinString = .Value
                    ElseIf .Name.Equals("fwString") AndAlso .IsStartElement() Then
                        .Read()
                        ReadoutString = .Value
                    End If
                Loop
            End With
            ' Maps the 0-based split items to the 1-based arrays. For example, NoPoints 3,
            ' TimeString "10,20,35" and fwString "0.1,0.25,0.4" give ActTime(1)=10 and
            ' ActWatercut(3)=0.4. If a string is absent or has fewer items than NoPoints, the
            ' resulting exception goes to the Catch.
            If NoNpPoints > 0 Then
                Dim str As String() = ReadinString.Split(","c)
                Dim str2 As String() = ReadoutString.Split(","c)

                For iCount = 1 To NoNpPoints
                    ActTime(iCount) = Double.Parse(str(iCount - 1), styles, invC)
                    ActWatercut(iCount) = Double.Parse(str2(iCount - 1), styles, invC)
                Next iCount

                ' Runs only once both arrays are filled.
                Call MoveGrid_TimeFw()
            End If

        Catch exc As Exception

            ' Shows the error and drops the file from the recent-file list, so a file that fails
            ' to load is not offered again.
            Cursor = Cursors.Default

            MsgBox(exc.Message)
            m_MruList.Remove(file_name)
        Finally
            Cursor = Cursors.Default
            ' Runs on both success and failure, so the file handle is always released.
            xml_reader.Close()

        End Try
    End Sub

    ''' <summary>
    ''' Each value is read from its text box with curC, the user's culture, into the shared field,
    ''' then written with invC. This keeps files independent of locale and readable by LoadData. For
    ''' example, "0,25" typed under a comma-decimal culture is stored as "0.25". If TryParse fails
    ''' it sets the field to 0, and "0" is written.
    ''' </summary>
    Private Sub SaveData(ByVal file_name As String)

        Dim ReadinString As String
        Dim OutString As String
        Dim iCount As Integer

        Me.Text = "Vertical Well Water Coning Calculations [" & FileTitle(file_name) & "]"

        Dim xml_writer As XmlTextWriter = Nothing

        ' Creating the writer replaces any existing file at that path.
        xml_writer = New XmlTextWriter(file_name, System.Text.Encoding.UTF8)
        xml_writer.Formatting = Formatting.Indented
        xml_writer.Indentation = 4

        Try
            xml_writer.WriteStartElement("WaterConing_Data")
            ' Index 1 is Metric. Every other index, including -1 for no selection, is saved as
            ' Oilfield.
            If cboAppUnits.SelectedIndex = 1 Then
                AppUnits = "Metric"
            Else
                AppUnits = "Oilfield"
            End If
            xml_writer.WriteElementString("Units", AppUnits)
            Double.TryParse(txtPerf.Text, styles, curC, PerfThick)
            xml_writer.WriteElementString("PerfThickness", PerfThick.ToString(invC))
            Double.TryParse(txtOilZone.Text, styles, curC, OilZoneThick)
            xml_writer.WriteElementString("OilZoneThickness", OilZoneThick.ToString(invC))
            Double.TryParse(txtWellRadius.Text, styles, curC, WellRadius)
            xml_writer.WriteElementString("WellRadius", WellRadius.ToString(invC))
            Double.TryParse(txtDrainageRadius.Text, styles, curC, DrainRadius)
            xml_writer.WriteElementString("DrainageRadius", DrainRadius.ToString(invC))
            Double.TryParse(txtRadPerm.Text, styles, curC, RadialPerm)
            xml_writer.WriteElementString("RadialPerm", RadialPerm.ToString(invC))
            Double.TryParse(txtVertPerm.Text, styles, curC, VerticalPerm)
            xml_writer.WriteElementString("VerticalPerm", VerticalPerm.ToString(invC))
            Double.TryParse(txtEPkro.Text, styles, curC, EPkro)
            xml_writer.WriteElementString("EPkro", EPkro.ToString(invC))
            Double.TryParse(txtOilDens.Text, styles, curC, OilDens)
            xml_writer.WriteElementString("OilDensity", OilDens.ToString(invC))
            OilDensUnits = Me.cboOilDensityRC.SelectedIndex
            ' The combo index is written as its integer text, which LoadData converts back to an
            ' index.
            xml_writer.WriteElementString("OilDensityUnits", OilDensUnits)
            Double.TryParse(txtWatDens.Text, styles, curC, WatDens)
            xml_writer.WriteElementString("WatDensity", WatDens.ToString(invC))
            WatDensUnits = Me.cboWatDensityRC.SelectedIndex
            xml_writer.WriteElementString("WatDensityUnits", WatDensUnits)
            Double.TryParse(txtOilBo.Text, styles, curC, OilFVF)
            xml_writer.WriteElementString("OilFVF", OilFVF.ToString(invC))
            Double.TryParse(txtOilUo.Text, styles, curC, OilVisc)
            xml_writer.WriteElementString("OilViscosity", OilVisc.ToString(invC))
            Double.TryParse(txtThickness.Text, styles, curC, TotThick)
            xml_writer.WriteElementString("TotalThickness", TotThick.ToString(invC))
            Double.TryParse(txtPoro.Text, styles, curC, Poro)
            xml_writer.WriteElementString("Porosity", Poro.ToString(invC))
            Double.TryParse(txtEPkrw.Text, styles, curC, EPkrw)
            xml_writer.WriteElementString("EPkrw", EPkrw.ToString(invC))
            Double.TryParse(txtWatBw.Text, styles, curC, WatFVF)
            xml_writer.WriteElementString("WatFVF", WatFVF.ToString(invC))
            Double.TryParse(txtWatUw.Text, styles, curC, WatVisc)
            xml_writer.WriteElementString("WatViscosity", WatVisc.ToString(invC))
            Double.TryParse(txtOilFlowRate.Text, styles, curC, OilRate)
            xml_writer.WriteElementString("OilRate", OilRate.ToString(invC))
            ' NoNpPoints is written as currently held; it is not taken from any control.
            xml_writer.WriteElementString("NoPoints", NoNpPoints)
            If NoNpPoints > 0 Then
                ' Joins the history arrays with commas and no trailing separator. With three
                ' points the time string grows "10," → "10,20," → "10,20,35". With a single point
                ' only the first branch runs, giving "10,". LoadData then splits this into "10"
                ' and "" and reads only the first item.
                For iCount = 1 To NoNpPoints
                    If iCount = 1 Then
                        ReadinString = ActTime(iCount).ToString(invC) & ","
                        OutString = ActWatercut(iCount).ToString(invC) & ","
                    ElseIf iCount > 1 And iCount < NoNpPoints Then
                        ReadinString = ReadinString & ActTime(iCount).ToString(invC) & ","
                        OutString = OutString & ActWatercut(iCount).ToString(invC) & ","
                    ElseIf iCount = NoNpPoints Then
                        ReadinString = ReadinString & ActTime(iCount).ToString(invC)
                        OutString = OutString & ActWatercut(iCount).ToString(invC)
                    End If
                Next iCount
                xml_writer.WriteElementString("TimeString", ReadinString)
                xml_writer.WriteElementString("fwString", OutString)
            End If
            ' Closing the root element before Close lets the writer flush a complete document.
            ' Finally closes it again on the error path.
            xml_writer.WriteEndElement()
            xml_writer.Close()
        Catch exc As Exception

            MsgBox(exc.Message)
        Finally
            xml_writer.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the results grid headers. ClearFlags.All removes contents and formatting, so
    ''' captions and alignment must be set again afterwards. The header row is doubled in height
    ''' because three captions use vbCrLf to span two lines. The grid needs at least four columns
    ''' for Cols(3).
    ''' </summary>
    Private Sub Init_ResultsGrid()

        Dim iCount As Integer
        Dim gridResults As C1FlexGrid

        gridResults = C1FlexGridResults

        gridResults.Clear(ClearFlags.All)
        gridResults.Rows(0).Height = 2 * gridResults.Rows.DefaultSize

        gridResults.Cols(0).Caption = "t/t(bt)"
        gridResults.Cols(1).Caption = "Sobocinski and Cornelius" & vbCrLf & "Time (days)"
        gridResults.Cols(2).Caption = "Bournazel and Jeanson" & vbCrLf & "Time (days)"
        gridResults.Cols(3).Caption = "Kuo and DesBrisay" & vbCrLf & "fw (fraction)"

        ' Centres the fixed-cell text of every column, including column 0.
        For iCount = 0 To gridResults.Cols.Count - 1
            gridResults.Cols(iCount).TextAlignFixed = TextAlignEnum.CenterCenter
        Next

        gridResults.AutoSizeCols(15)

    End Sub


End Class
