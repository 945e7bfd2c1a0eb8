' Saves and loads the form's Dykstra–Parsons inputs as an indented XML file under a
' DykstraParsons_Data root, with one element per value. SaveData reads each text box with the
' current culture and writes numbers and dates with invC, so the file does not depend on the
' machine's locale. LoadData walks the same element names, parses the values back with invC, and
' fills both the variables (Muo, Bo and the rest) and their controls. Relative-permeability tables
' are stored as three comma-joined strings plus a NoPoints count. They are rebuilt into the
' 1-based Sw, krw and kro arrays only after the whole file has been read. A load error shows its
' message and drops the file from the MRU list.
Partial Class frmDPRecPreds
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

#Region "Controls"
    ''' <summary>
    ''' LoadData fills these Corey exponent boxes even when the stored value is zero, unlike most
    ''' numeric boxes, which keep their text on zero.
    ''' </summary>
    Public WithEvents txtCoreyNo As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtCoreyNw As DevComponents.DotNetBar.Controls.TextBoxX
#End Region

#Region "Variables"
    ' General
#End Region

#Region "MRU"
#End Region

#Region "Load and Save Data"
    ''' <summary>
    ''' Each recognised start tag is followed by one extra Read that moves onto its text node, and
    ''' that text is parsed into the matching variable. Elements with other names are passed over,
    ''' so the order of elements in the file does not matter.
    ''' </summary>
    Private Sub LoadData(ByVal file_name As String)
        ' Display the document title in the form's caption.
        Me.Text = "Dykstra–Parsons Recovery Performance Methods [" & FileTitle(file_name) & "]"

        '  *** This file's format is designed to be easy to read, not to be efficient. ***

        ' Open the file and read the data.
        Dim xml_reader As System.Xml.XmlTextReader = Nothing
        ' Creating the reader opens the file by path. Any open error surfaces at the first Read
        ' inside the Try.
        xml_reader = New System.Xml.XmlTextReader(file_name)
        ' SaveData writes with indentation, so without this the extra Read after a start tag could
        ' land on a whitespace node instead of the element's text.
        xml_reader.WhitespaceHandling = Xml.WhitespaceHandling.None
        ' With no resolver, the reader does not fetch external DTDs or entities named in the file.
        xml_reader.XmlResolver = Nothing
        ' These arrays are filled by Split only after the loop has finished.
        Dim swString(), kroString(), krwString() As String
        Dim krwStr, kroStr, swStr As String
        ' They start empty because a file may hold NoPoints but lack a string element. Parsing the
        ' empty piece then raises an error that the Catch reports.
        krwStr = ""
        kroStr = ""
        swStr = ""

        Try
            Do While xml_reader.Read()
                If xml_reader.Name.Equals("Units") And xml_reader.IsStartElement() Then
                    xml_reader.Read()
                    AppUnits = xml_reader.Value
                    ' Any other unit text leaves the combo's selection alone but is still passed
                    ' to DPUnits.
                    If AppUnits = "Oilfield" Then
                        Me.cboAppUnits.SelectedIndex = 0
                    ElseIf AppUnits = "Metric" Then
                        Me.cboAppUnits.SelectedIndex = 1
                    End If
                    DPUnits(AppUnits)

                ElseIf xml_reader.Name.Equals("OilViscosity") And xml_reader.IsStartElement() Then
                    xml_reader.Read()
                    ' invC matches the invariant text SaveData writes, so "1.5" reads as 1.5
                    ' whatever the current culture is.
                    Muo = Double.Parse(xml_reader.Value, styles, invC)
                    ' Zero means "not entered": the variable is set, but the box keeps its current
                    ' text. Assigning the Double to Text formats it in the current culture, which
                    ' is what SaveData's curC parse expects.
                    If Muo <> 0 Then Me.txtUo.Text = Muo

                ElseIf xml_reader.Name.Equals("WatViscosity") And xml_reader.IsStartElement() Then
                    xml_reader.Read()
                    Muw = Double.Parse(xml_reader.Value, styles, invC)
                    If Muw <> 0 Then Me.txtUw.Text = Muw

                ElseIf xml_reader.Name.Equals("kroep") And xml_reader.IsStartElement() Then
                    xml_reader.Read()
                    kroep = Double.Parse(xml_reader.Value, styles, invC)
                    If kroep <> 0 Then Me.txtkro.Text = kroep

                ElseIf xml_reader.Name.Equals("krwep") And xml_reader.IsStartElement() Then
                    xml_reader.Read()
                    krwep = Double.Parse(xml_reader.Value, styles, invC)
                    If krwep <> 0 Then Me.txtkrw.Text = krwep

                ElseIf xml_reader.Name.Equals("Mobility") And xml_reader.IsStartElement() Then
                    xml_reader.Read()
                    Mobility = Double.Parse(xml_reader.Value, styles, invC)
                    If Mobility <> 0 Then Me.txtMobility.Text = Mobility

                ElseIf xml_reader.Name.Equals("Dykstra") And xml_reader.IsStartElement() Then
                    xml_reader.Read()
                    Dykstra = Double.Parse(xml_reader.Value, styles, invC)
                    If Dykstra <> 0 Then Me.txtDykstra.Text = Dykstra

                ElseIf xml_reader.Name.Equals("Porosity") And xml_reader.IsStartElement() Then
                    xml_reader.Read()
                    Porosity = Double.Parse(xml_reader.Value, styles, invC)
                    If Porosity <> 0 Then Me.txtPorosity.Text = Porosity

                ElseIf xml_reader.Name.Equals("Sor") And xml_reader.IsStartElement() Then
                    xml_reader.Read()
                    Sor = Double.Parse(xml_reader.Value, styles, invC)
                    If Sor <> 0 Then Me.txtSor.Text = Sor

                ElseIf xml_reader.Name.Equals("Swc") And xml_reader.IsStartElement() Then
                    xml_reader.Read()
                    Swc = Double.Parse(xml_reader.Value, styles, invC)
                    If Swc <> 0 Then Me.txtSwc.Text = Swc

                ElseIf xml_reader.Name.Equals("Sg") And xml_reader.IsStartElement() Then
                    xml_reader.Read()
                    Sg = Double.Parse(xml_reader.Value, styles, invC)
                    ' Sg is shown even when it is zero.
                    Me.txtSg.Text = Sg

                ElseIf xml_reader.Name.Equals("RelPermInput") And xml_reader.IsStartElement() Then
                    xml_reader.Read()
                    RelPermInput = Double.Parse(xml_reader.Value, styles, invC)
                    ' 1 selects the first option, and every other value, including 2, selects the
                    ' second.
                    If RelPermInput = 1 Then Me.rdoRelPerm1.Checked = True Else Me.rdoRelPerm2.Checked = True

                ElseIf xml_reader.Name.Equals("CoreyNo") And xml_reader.IsStartElement() Then
                    xml_reader.Read()
                    CoreyNo = Double.Parse(xml_reader.Value, styles, invC)
                    Me.txtCoreyNo.Text = CoreyNo

                ElseIf xml_reader.Name.Equals("CoreyNw") And xml_reader.IsStartElement() Then
                    xml_reader.Read()
                    CoreyNw = Double.Parse(xml_reader.Value, styles, invC)
                    Me.txtCoreyNw.Text = CoreyNw

                ElseIf xml_reader.Name.Equals("OilFVF") And xml_reader.IsStartElement() Then
                    xml_reader.Read()
                    ' SaveData writes this value with invC, so it is read back with invC.
                    Bo = Double.Parse(xml_reader.Value, styles, invC)
                    If Bo <> 0 Then Me.txtBo.Text = Bo

                ElseIf xml_reader.Name.Equals("WatFVF") And xml_reader.IsStartElement() Then
                    xml_reader.Read()
                    Bw = Double.Parse(xml_reader.Value, styles, invC)
                    If Bw <> 0 Then Me.txtBw.Text = Bw

                ElseIf xml_reader.Name.Equals("STOOIP") And xml_reader.IsStartElement() Then
                    xml_reader.Read()
                    STOOIP = Double.Parse(xml_reader.Value, styles, invC)
                    If STOOIP <> 0 Then Me.txtSTOOIP.Text = STOOIP

                ElseIf xml_reader.Name.Equals("Qi") And xml_reader.IsStartElement() Then
                    xml_reader.Read()
                    Qi = Double.Parse(xml_reader.Value, styles, invC)
                    If Qi <> 0 Then Me.txtQi.Text = Qi

                ElseIf xml_reader.Name.Equals("Method") And xml_reader.IsStartElement() Then
                    xml_reader.Read()
                    Method = xml_reader.Value
                    ' Method is stored 1-based, so "3" selects list index 2. A stored 0 leaves the
                    ' list selection unchanged.
                    If Method <> 0 Then Me.lstMethod.SelectedIndex = Method - 1

                ElseIf xml_reader.Name.Equals("StartDate") And xml_reader.IsStartElement() Then
                    xml_reader.Read()

                    ' TryParseExact leaves its output at DateTime.MinValue when it fails, and the
                    ' comparisons against DateValue("#12:00:00 AM#") are how this block tells a
                    ' failed parse.
                    Dim d As Date
                    Dim d1 As Date

                    ' Both formats are tried against the same text: "dd/MM/yyyy" is what SaveData
                    ' writes, and "dd MMM yyyy" accepts a month name. "dd/MM/yyyy" is tried as
                    ' SaveData writes it (slashes, Gregorian years), then in the current culture.
                    ' If both formats match, d1 is applied last and wins.
                    Date.TryParseExact(xml_reader.Value, "dd/MM/yyyy", _
                        System.Globalization.CultureInfo.InvariantCulture, _
                        System.Globalization.DateTimeStyles.AssumeLocal, _
                        d)
                    ' This second try runs only when the invariant parse of "dd/MM/yyyy" failed.
                    If d = DateValue("#12:00:00 AM#") Then Date.TryParseExact(xml_reader.Value, "dd/MM/yyyy", System.Globalization.CultureInfo.CurrentCulture, System.Globalization.DateTimeStyles.AssumeLocal, d)
                    Date.TryParseExact(xml_reader.Value, "dd MMM yyyy", _
                    System.Globalization.CultureInfo.CurrentCulture, _
                    System.Globalization.DateTimeStyles.AssumeLocal, _
                    d1)
                    If d <> DateValue("#12:00:00 AM#") Then
                        Me.StartDate = d
                    End If

                    If d1 <> DateValue("#12:00:00 AM#") Then
                        Me.StartDate = d1
                    End If
                    ' If neither format parsed, StartDate keeps its earlier value, and the picker
                    ' still gets set to it.
                    Me.dtSStartDate.Value = StartDate


                ElseIf xml_reader.Name.Equals("EndDate") And xml_reader.IsStartElement() Then
                    xml_reader.Read()

                    Dim d2 As Date
                    Dim d3 As Date

                    ' The same three-step parse is used for the end date, with d2 tried first and
                    ' d3 winning when both succeed.
                    Date.TryParseExact(xml_reader.Value, "dd/MM/yyyy", _
                        System.Globalization.CultureInfo.InvariantCulture, _
                        System.Globalization.DateTimeStyles.AssumeLocal, _
                        d2)
                    If d2 = DateValue("#12:00:00 AM#") Then Date.TryParseExact(xml_reader.Value, "dd/MM/yyyy", System.Globalization.CultureInfo.CurrentCulture, System.Globalization.DateTimeStyles.AssumeLocal, d2)


                    Date.TryParseExact(xml_reader.Value, "dd MMM yyyy", _
                        System.Globalization.CultureInfo.CurrentCulture, _
                        System.Globalization.DateTimeStyles.AssumeLocal, _
                        d3)
                    If d2 <> DateValue("#12:00:00 AM#") Then
                        Me.EndDate = d2
                    End If

                    If d3 <> DateValue("#12:00:00 AM#") Then
                        Me.EndDate = d3
                    End If
                    ' An unparsable EndDate leaves the previous EndDate shown in the picker.
                    Me.dtSEndDate.Value = EndDate

                ElseIf xml_reader.Name.Equals("ReportFrequency") And xml_reader.IsStartElement() Then
                    xml_reader.Read()
                    ' The stored number is the combo index itself, with no offset, unlike Method.
                    ReportFrequency = CInt(xml_reader.Value)
                    Me.cboReport.SelectedIndex = ReportFrequency

                ElseIf xml_reader.Name.Equals("NoPoints") And xml_reader.IsStartElement() Then
                    xml_reader.Read()
                    ' Only the count is kept here, because the three string elements may come
                    ' before or after it.
                    NoPoints = CInt(xml_reader.Value)

                ElseIf xml_reader.Name.Equals("swString") And xml_reader.IsStartElement() Then
                    xml_reader.Read()
                    swStr = xml_reader.Value

                ElseIf xml_reader.Name.Equals("krwString") And xml_reader.IsStartElement() Then
                    xml_reader.Read()
                    krwStr = xml_reader.Value

                ElseIf xml_reader.Name.Equals("kroString") And xml_reader.IsStartElement() Then
                    xml_reader.Read()
                    kroStr = xml_reader.Value

                End If
            Loop

            ' Piece i-1 of each string goes to index i. For example, NoPoints 3 with swStr
            ' "0.2,0.5,0.8" gives Sw(1)=0.2, Sw(2)=0.5 and Sw(3)=0.8. Fewer pieces than NoPoints
            ' raises an index error into the Catch.
            If NoPoints > 0 Then
                swString = swStr.Split(",")
                krwString = krwStr.Split(",")
                kroString = kroStr.Split(",")

                For intI = 1 To NoPoints
                    Sw(intI) = Double.Parse(swString(intI - 1), styles, invC)
                    krw(intI) = Double.Parse(krwString(intI - 1), styles, invC)
                    kro(intI) = Double.Parse(kroString(intI - 1), styles, invC)
                Next
                ' The grid is filled only once all three arrays hold every point.
                GridFill_RelPerms()
            End If

        Catch ex As Exception
            ' Values parsed before the error keep their new contents, and so do the controls. Only
            ' the file's MRU entry is removed.
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message)
            m_MruList.Remove(file_name)
        Finally
            Me.Cursor = Cursors.Default
            ' The Finally runs after both success and error, so the reader is closed on both
            ' paths.
            xml_reader.Close()
        End Try
    End Sub

    ' Save the document's data.
    Private Sub SaveData(ByVal file_name As String)
        ' Display the document title in the form's caption.
        Me.Text = "Dykstra–Parsons Recovery Performance Methods [" & FileTitle(file_name) & "]"

        '  *** This file's format is designed to be easy to read, not to be efficient. ***

        ' Open the file for output.
        Dim xml_writer As System.Xml.XmlTextWriter = Nothing
        ' Creating the writer creates the file, or overwrites an existing one, in UTF-8.
        xml_writer = New System.Xml.XmlTextWriter(file_name, System.Text.Encoding.UTF8)

        ' Use indenting to make the result more readable.
        xml_writer.Formatting = Xml.Formatting.Indented
        ' Indented output is why LoadData must set WhitespaceHandling to None.
        xml_writer.Indentation = 4

        ' Write the data.
        Try
            'get input variables
            xml_writer.WriteStartElement("DykstraParsons_Data")
            ' Any index other than 1, including no selection, is saved as Oilfield.
            If cboAppUnits.SelectedIndex = 1 Then AppUnits = "Metric" Else AppUnits = "Oilfield"
            xml_writer.WriteElementString("Units", AppUnits)

            ' The boxes show current-culture text, so that culture is used here. If a box does not
            ' parse, TryParse sets the variable to 0 and 0 is written, which LoadData then treats
            ' as "not entered" for most fields.
            Double.TryParse(Me.txtUo.Text, styles, curC, Muo)
            ' invC always writes a period as the decimal separator, so the file reads back the
            ' same under any culture.
            xml_writer.WriteElementString("OilViscosity", Muo.ToString(invC))
            Double.TryParse(Me.txtUw.Text, styles, curC, Muw)
            xml_writer.WriteElementString("WatViscosity", Muw.ToString(invC))
            Double.TryParse(Me.txtkro.Text, styles, curC, kroep)
            xml_writer.WriteElementString("kroep", kroep.ToString(invC))
            Double.TryParse(Me.txtkrw.Text, styles, curC, krwep)
            xml_writer.WriteElementString("krwep", krwep.ToString(invC))
            Double.TryParse(Me.txtMobility.Text, styles, curC, Mobility)
            xml_writer.WriteElementString("Mobility", Mobility.ToString(invC))

            Double.TryParse(Me.txtDykstra.Text, styles, curC, Dykstra)
            xml_writer.WriteElementString("Dykstra", Dykstra.ToString(invC))

            Double.TryParse(Me.txtPorosity.Text, styles, curC, Porosity)
            xml_writer.WriteElementString("Porosity", Porosity.ToString(invC))

            Double.TryParse(Me.txtSor.Text, styles, curC, Sor)
            xml_writer.WriteElementString("Sor", Sor.ToString(invC))
            Double.TryParse(Me.txtSwc.Text, styles, curC, Swc)
            xml_writer.WriteElementString("Swc", Swc.ToString(invC))
            Double.TryParse(Me.txtSg.Text, styles, curC, Sg)
            xml_writer.WriteElementString("Sg", Sg.ToString(invC))

            Double.TryParse(Me.txtBo.Text, styles, curC, Bo)
            xml_writer.WriteElementString("OilFVF", Bo.ToString(invC))
            Double.TryParse(Me.txtBw.Text, styles, curC, Bw)
            xml_writer.WriteElementString("WatFVF", Bw.ToString(invC))

            ' The first option is saved as 1 and anything else as 2, which matches LoadData's
            ' test.
            If Me.rdoRelPerm1.Checked = True Then RelPermInput = 1 Else RelPermInput = 2
            xml_writer.WriteElementString("RelPermInput", RelPermInput)
            Double.TryParse(Me.txtCoreyNo.Text, styles, curC, CoreyNo)
            xml_writer.WriteElementString("CoreyNo", CoreyNo.ToString(invC))
            Double.TryParse(Me.txtCoreyNw.Text, styles, curC, CoreyNw)
            xml_writer.WriteElementString("CoreyNw", CoreyNw.ToString(invC))

            Double.TryParse(Me.txtSTOOIP.Text, styles, curC, STOOIP)
            xml_writer.WriteElementString("STOOIP", STOOIP.ToString(invC))
            Double.TryParse(Me.txtQi.Text, styles, curC, Qi)
            xml_writer.WriteElementString("Qi", Qi.ToString(invC))

            ' The value is stored 1-based, so an empty selection (-1) is saved as 0 and LoadData
            ' then leaves the list alone.
            Method = Me.lstMethod.SelectedIndex + 1
            xml_writer.WriteElementString("Method", Method)

            ' Blank pickers are set to the current moment before their values are used.
            If Me.dtSStartDate.Text = "" Then Me.dtSStartDate.Value = Now()
            If Me.dtSEndDate.Text = "" Then Me.dtSEndDate.Value = Now()

            ' The date stored is the day after FindEOPM's result for the picked date, not the raw
            ' picker value. The form's StartDate and EndDate are changed to match.
            StartDate = DateAdd(DateInterval.Day, 1, FindEOPM(Me.dtSStartDate.Value))
            ' "dd/MM/yyyy" with invC gives slashes and Gregorian years whatever the culture is.
            ' This is the first format LoadData tries.
            xml_writer.WriteElementString("StartDate", StartDate.ToString("dd/MM/yyyy", invC))
            ' EndDate likewise becomes FindEOCM's result rather than the picked date.
            EndDate = FindEOCM(Me.dtSEndDate.Value)
            xml_writer.WriteElementString("EndDate", EndDate.ToString("dd/MM/yyyy", invC))
            ReportFrequency = CInt(Me.cboReport.SelectedIndex)
            ' The raw combo index is stored, so no selection is saved as -1 and later given
            ' straight back to SelectedIndex.
            xml_writer.WriteElementString("ReportFrequency", ReportFrequency)

            'relPerms
            xml_writer.WriteElementString("NoPoints", NoPoints)
            ' The loop joins each table without a trailing comma. With NoPoints 3 the first item
            ' starts the string with a comma, the middle one adds "b,", and the last adds "c",
            ' giving "a,b,c". With NoPoints 1 the last-item branch is checked first, so the single
            ' value is appended to "" with no comma.
            If NoPoints > 0 Then
                Dim swString, kroString, krwString As String
                swString = ""
                krwString = ""
                kroString = ""
                For intI = 1 To NoPoints
                    If intI = NoPoints Then
                        swString = swString & Sw(intI).ToString(invC)
                        krwString = krwString & krw(intI).ToString(invC)
                        kroString = kroString & kro(intI).ToString(invC)
                    ElseIf intI = 1 Then
                        swString = Sw(intI).ToString(invC) & ","
                        krwString = krw(intI).ToString(invC) & ","
                        kroString = kro(intI).ToString(invC) & ","
                    ElseIf intI > 1 And intI < NoPoints Then
                        swString = swString & Sw(intI).ToString(invC) & ","
                        krwString = krwString & krw(intI).ToString(invC) & ","
                        kroString = kroString & kro(intI).ToString(invC) & ","
                    End If
                Next
                ' These elements are written only when NoPoints is above zero, so files without
                ' tables leave LoadData's empty defaults unused.
                xml_writer.WriteElementString("swString", swString)
                xml_writer.WriteElementString("krwString", krwString)
                xml_writer.WriteElementString("kroString", kroString)
            End If

            ' Close the element.
            xml_writer.WriteEndElement()
            ' Close the document.
            xml_writer.Close()

        Catch ex As Exception
            ' The Finally closes the writer after an error as well, so whatever was written before
            ' the failure ends up in the file.
            MsgBox(ex.Message)
        Finally
            xml_writer.Close()
        End Try
    End Sub

#End Region
End Class
