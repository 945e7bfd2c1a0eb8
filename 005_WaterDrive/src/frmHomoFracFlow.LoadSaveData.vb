' Saves the single-layer fractional flow inputs to an XML file and restores them into the form's
' fields and controls. SaveData reads each control into a shared field such as Muo, Swc or
' NoPoints and writes it as a child of a SingleLayer_Data root. LoadData walks the elements by
' name, in any order, assigning the same fields and pushing values back to the controls. Numbers
' are written and read with invC, so a file reads back the same under any current culture. The
' relative permeability table travels as three comma-joined strings plus a NoPoints count and is
' rebuilt into 1-based Sw, krw and kro arrays, which then refresh the grid and chart.
Partial Friend Class frmHomoFracFlow
    Inherits System.Windows.Forms.Form

#Region "Load Data"
    ''' <summary>
    ''' Loads a file written by SaveData. Fields are assigned as their elements are met, so values
    ''' read before a failure stay in the fields and controls; on any exception the message is shown
    ''' and the file is dropped from the MRU list.
    ''' </summary>
    Private Sub LoadData(ByVal file_name As String)
        Me.Text = "Single Layer Fractional Flow Model [" & FileTitle(file_name) & "]"

        ' Create an XmlTextReader to read the file.
        Dim xml_reader As Xml.XmlTextReader = Nothing
        xml_reader = New Xml.XmlTextReader(file_name)
        ' Turn off white space handling.
        xml_reader.WhitespaceHandling = Xml.WhitespaceHandling.None
        ' Do not resolve external resources.
        xml_reader.XmlResolver = Nothing

        ' The table strings are held until the node loop ends, so parsing does not depend on
        ' whether NoPoints comes before or after them in the file.
        Dim swString As String
        Dim krwString As String
        Dim kroString As String
        Dim DataArraySw() As String
        Dim DataArrayKrw() As String
        Dim DataArrayKro() As String


        ' Loop over the nodes.
        Dim x As Integer

        Try
            With xml_reader
                ' With whitespace nodes dropped, the indented layout SaveData writes yields no
                ' text nodes between elements. So the single Read after each matching start tag
                ' lands on that element's text, which .Value then returns.
                Do While .Read
                    ' A Units value other than Oilfield or Metric leaves the combo box unchanged
                    ' but is still passed to HomoFracUnits.
                    If .Name.Equals("Units") AndAlso .IsStartElement Then
                        .Read()  ' Move to the text inside the element.
                        AppUnits = .Value
                        If AppUnits = "Oilfield" Then
                            cboAppUnits.SelectedIndex = 0
                        ElseIf AppUnits = "Metric" Then
                            cboAppUnits.SelectedIndex = 1
                        End If
                        Call HomoFracUnits(AppUnits)

                    ElseIf .Name.Equals("OilDensityUnits") AndAlso .IsStartElement Then
                        .Read()
                        ' The stored number is used directly as a combo index, matching SaveData,
                        ' which writes SelectedIndex; an index the combo cannot take throws and
                        ' ends the load through the Catch.
                        OilDensUnits = CInt(.Value)
                        cboOilDensityRC.SelectedIndex = OilDensUnits

                    ElseIf .Name.Equals("WatDensityUnits") AndAlso .IsStartElement Then
                        .Read()
                        WatDensUnits = CInt(.Value)
                        cboWatDensityRC.SelectedIndex = WatDensUnits


                    ElseIf .Name.Equals("OilDensity") AndAlso .IsStartElement Then
                        .Read()
                        ' Zero is treated as "no value": the field is set but the text box keeps
                        ' its current text. Because SaveData writes 0 for an unparseable box, a
                        ' blank entry saved and reloaded stays blank rather than showing 0.
                        OilDensity = Double.Parse(.Value, styles, invC)
                        If OilDensity <> 0 Then
                            txtOilDens.Text = OilDensity
                        End If
                    ElseIf .Name.Equals("WatDensity") AndAlso .IsStartElement Then
                        .Read()
                        WaterDensity = Double.Parse(.Value, styles, invC)
                        If WaterDensity <> 0 Then
                            txtWatDens.Text = WaterDensity
                        End If

                    ElseIf .Name.Equals("OilViscosity") AndAlso .IsStartElement Then
                        .Read()
                        Muo = Double.Parse(.Value, styles, invC)
                        If Muo <> 0 Then
                            txtUo.Text = Muo
                        End If
                    ElseIf .Name.Equals("WatViscosity") AndAlso .IsStartElement Then
                        .Read()
                        Muw = Double.Parse(.Value, styles, invC)
                        If Muw <> 0 Then
                            txtUw.Text = Muw
                        End If

                    ElseIf .Name.Equals("OilFVFinitial") AndAlso .IsStartElement Then
                        .Read()
                        Boi = Double.Parse(.Value, styles, invC)
                        If Boi <> 0 Then
                            txtBoi.Text = Boi
                        End If
                    ElseIf .Name.Equals("OilFVFcurrent") AndAlso .IsStartElement Then
                        .Read()
                        Bo = Double.Parse(.Value, styles, invC)
                        If Bo <> 0 Then
                            txtBo.Text = Bo
                        End If
                    ElseIf .Name.Equals("WatFVF") AndAlso .IsStartElement Then
                        .Read()
                        Bw = Double.Parse(.Value, styles, invC)
                        If Bw <> 0 Then
                            txtBw.Text = Bw
                        End If

                    ElseIf .Name.Equals("kroep") AndAlso .IsStartElement Then
                        .Read()
                        kroep = Double.Parse(.Value, styles, invC)
                        If kroep <> 0 Then
                            txtkro.Text = kroep
                        End If
                    ElseIf .Name.Equals("krwep") AndAlso .IsStartElement Then
                        .Read()
                        krwep = Double.Parse(.Value, styles, invC)
                        If krwep <> 0 Then
                            txtkrw.Text = krwep
                        End If

                    ElseIf .Name.Equals("Swc") AndAlso .IsStartElement Then
                        .Read()
                        Swc = Double.Parse(.Value, styles, invC)
                        If Swc <> 0 Then
                            txtSwc.Text = Swc
                        End If
                    ElseIf .Name.Equals("Sor") AndAlso .IsStartElement Then
                        .Read()
                        Sor = Double.Parse(.Value, styles, invC)
                        If Sor <> 0 Then
                            txtSor.Text = Sor
                        End If

                    ElseIf .Name.Equals("RelPermInput") AndAlso .IsStartElement Then
                        .Read()
                        ' Parsed as Double first, then rounded by CInt, so "1" and "1.0" both
                        ' select the first option; any other value selects the second, matching
                        ' SaveData, which writes 1 or 2.
                        RelPermInput = CInt(Double.Parse(.Value, styles, invC))
                        If RelPermInput = 1 Then
                            rdoRelPerm1.Checked = True
                        Else : rdoRelPerm2.Checked = True
                        End If

                    ElseIf .Name.Equals("CoreyNo") AndAlso .IsStartElement Then
                        .Read()
                        ' Unlike most inputs, the Corey exponents and Dip are shown even when
                        ' zero, so a saved 0 reappears as "0".
                        CoreyNo = Double.Parse(.Value, styles, invC)
                        txtCoreyNo.Text = CoreyNo
                    ElseIf .Name.Equals("CoreyNw") AndAlso .IsStartElement Then
                        .Read()
                        CoreyNw = Double.Parse(.Value, styles, invC)
                        txtCoreyNw.Text = CoreyNw

                    ElseIf .Name.Equals("Thickness") AndAlso .IsStartElement Then
                        .Read()
                        ResThickness = Double.Parse(.Value, styles, invC)
                        If ResThickness <> 0 Then
                            txtThickness.Text = ResThickness
                        End If
                    ElseIf .Name.Equals("Length") AndAlso .IsStartElement Then
                        .Read()
                        ResLength = Double.Parse(.Value, styles, invC)
                        If ResLength <> 0 Then
                            txtLength.Text = ResLength
                        End If
                    ElseIf .Name.Equals("Width") AndAlso .IsStartElement Then
                        .Read()
                        ResWidth = Double.Parse(.Value, styles, invC)
                        If ResWidth <> 0 Then
                            txtWidth.Text = ResWidth
                        End If
                    ElseIf .Name.Equals("Dip") AndAlso .IsStartElement Then
                        .Read()
                        Dip = Double.Parse(.Value, styles, invC)
                        txtDip.Text = Dip
                    ElseIf .Name.Equals("Qwi") AndAlso .IsStartElement Then
                        .Read()
                        Qwi = Double.Parse(.Value, styles, invC)
                        If Qwi <> 0 Then
                            txtQi.Text = Qwi
                        End If
                    ElseIf .Name.Equals("Porosity") AndAlso .IsStartElement Then
                        .Read()
                        Porosity = Double.Parse(.Value, styles, invC)
                        If Porosity <> 0 Then
                            txtPorosity.Text = Porosity
                        End If
                    ElseIf .Name.Equals("Permeability") AndAlso .IsStartElement Then
                        .Read()
                        Permeability = Double.Parse(.Value, styles, invC)
                        If Permeability <> 0 Then
                            txtPermeability.Text = Permeability
                        End If

                    ElseIf .Name.Equals("StartDate") AndAlso .IsStartElement Then
                        .Read()

                        Dim SD2 As Date
                        Dim SD3 As Date
                        ' Each TryParseExact leaves Date.MinValue when its pattern does not match.
                        ' "dd/MM/yyyy" is tried as SaveData writes it (slashes, Gregorian years),
                        ' then in the current culture; the month name follows the current culture.
                        Date.TryParseExact(.Value, "dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.AssumeLocal, SD2)
                        If SD2 = DateValue("#12:00:00 AM#") Then Date.TryParseExact(.Value, "dd/MM/yyyy", System.Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.AssumeLocal, SD2)
                        ' The "dd MMM yyyy" attempt is assigned last, so when both patterns
                        ' somehow match it wins. If no attempt matches, StartDate keeps whatever
                        ' it held before, and that older value is put into the picker.
                        Date.TryParseExact(.Value, "dd MMM yyyy", System.Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.AssumeLocal, SD3)
                        If SD2 <> DateValue("#12:00:00 AM#") Then
                            StartDate = SD2
                        End If
                        If SD3 <> DateValue("#12:00:00 AM#") Then
                            StartDate = SD3
                        End If
                        dtSStartDate.Value = StartDate

                    ElseIf .Name.Equals("EndDate") AndAlso .IsStartElement Then
                        .Read()

                        ' Same three-attempt parse as StartDate; if none matches, EndDate keeps
                        ' its prior value.
                        Dim ED2 As Date
                        Dim ED3 As Date
                        Date.TryParseExact(.Value, "dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.AssumeLocal, ED2)
                        If ED2 = DateValue("#12:00:00 AM#") Then Date.TryParseExact(.Value, "dd/MM/yyyy", System.Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.AssumeLocal, ED2)
                        Date.TryParseExact(.Value, "dd MMM yyyy", System.Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.AssumeLocal, ED3)

                        If ED2 <> DateValue("#12:00:00 AM#") Then
                            EndDate = ED2
                        End If
                        If ED3 <> DateValue("#12:00:00 AM#") Then
                            EndDate = ED3
                        End If
                        dtSEndDate.Value = EndDate


                    ElseIf .Name.Equals("ReportFrequency") AndAlso .IsStartElement Then
                        .Read()
                        ' Written by SaveData as cboReport.SelectedIndex, so it is restored as an
                        ' index directly.
                        ReportFrequency = CInt(.Value)
                        cboReport.SelectedIndex = ReportFrequency

                    ElseIf .Name.Equals("NoPoints") AndAlso .IsStartElement Then
                        .Read()
                        ' NoPoints is only read here; if the element is absent, the table below is
                        ' rebuilt with the count already in the field.
                        NoPoints = CInt(.Value)
                    ElseIf .Name.Equals("swString") AndAlso .IsStartElement Then
                        .Read()
                        swString = .Value
                    ElseIf .Name.Equals("krwString") AndAlso .IsStartElement Then
                        .Read()
                        krwString = .Value
                    ElseIf .Name.Equals("kroString") AndAlso .IsStartElement Then
                        .Read()
                        kroString = .Value
                    End If
                Loop

                ' With no points, the three strings are never split and the grid and chart are
                ' left untouched.
                If NoPoints > 0 Then
                    DataArraySw = swString.Split(",")
                    DataArrayKrw = krwString.Split(",")
                    DataArrayKro = kroString.Split(",")
                    For x = 1 To NoPoints
                        ' The split arrays are 0-based and the tables 1-based, hence x - 1. For
                        ' NoPoints = 3 and swString "0.2,0.5,0.8", Sw(1) = 0.2, Sw(2) = 0.5, Sw(3)
                        ' = 0.8. Extra trailing items are ignored; a missing string or too few
                        ' items throws into the Catch.
                        Sw(x) = Double.Parse(DataArraySw(x - 1), styles, invC)
                        krw(x) = Double.Parse(DataArrayKrw(x - 1), styles, invC)
                        kro(x) = Double.Parse(DataArrayKro(x - 1), styles, invC)
                    Next x

                    ' The grid and chart are refreshed only after all three arrays are filled for
                    ' every point.
                    Call GridFill_RelPerms()


                    Call chartRelPerm_AddXY(NoPoints)

                End If
            End With
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message)
            ' Removing the entry keeps a file that failed to load from staying in the recent-files
            ' list.
            m_MruList.Remove(file_name)
            Return
        Finally
            ' Runs after the Return in the Catch as well, so the reader is closed on every path
            ' that reaches the Try.
            Me.Cursor = System.Windows.Forms.Cursors.Default
            xml_reader.Close()
        End Try

    End Sub
#End Region

#Region "Save Data"
    ''' <summary>
    ''' Writes every input, read from the controls into the shared fields first, so after a save the
    ''' fields match what was written. Element names must stay in step with the names LoadData
    ''' matches.
    ''' </summary>
    Private Sub SaveData(ByVal file_name As String)
        Dim swString As String
        Dim krwString As String
        Dim kroString As String

        Me.Text = "Single Layer Fractional Flow Model [" & FileTitle(file_name) & "]"

        ' Create an XmlTextWriter to write the file.
        Dim xml_writer As Xml.XmlTextWriter = Nothing
        ' Created before the Try, so a failure to create the file is not handled here and reaches
        ' the caller.
        xml_writer = New Xml.XmlTextWriter(file_name, System.Text.Encoding.UTF8)

        ' Format the XML file.
        xml_writer.Formatting = Xml.Formatting.Indented
        xml_writer.Indentation = 4

        ' Start the XML file.
        Try
            With xml_writer
                .WriteStartElement("SingleLayer_Data")

                ' Any index other than 1, including -1 when nothing is selected, is saved as
                ' Oilfield.
                If cboAppUnits.SelectedIndex = 1 Then
                    AppUnits = "Metric"
                Else : AppUnits = "Oilfield"
                End If
                .WriteElementString("Units", AppUnits)

                ' SelectedIndex is written as-is, so -1 is saved when nothing is chosen.
                OilDensUnits = cboOilDensityRC.SelectedIndex
                .WriteElementString("OilDensityUnits", CStr(OilDensUnits))

                WatDensUnits = cboWatDensityRC.SelectedIndex
                .WriteElementString("WatDensityUnits", CStr(WatDensUnits))

                ' Text is parsed in the current culture, as the user typed it, but written in
                ' invariant form. If parsing fails, TryParse sets the field to 0 and 0 is written,
                ' which LoadData then treats as empty for most boxes.
                Double.TryParse(txtOilDens.Text, styles, curC, OilDensity)
                .WriteElementString("OilDensity", OilDensity.ToString(invC))
                Double.TryParse(txtWatDens.Text, styles, curC, WaterDensity)
                .WriteElementString("WatDensity", WaterDensity.ToString(invC))

                Double.TryParse(txtUo.Text, styles, curC, Muo)
                .WriteElementString("OilViscosity", Muo.ToString(invC))
                Double.TryParse(txtUw.Text, styles, curC, Muw)
                .WriteElementString("WatViscosity", Muw.ToString(invC))

                Double.TryParse(txtBoi.Text, styles, curC, Boi)
                .WriteElementString("OilFVFinitial", Boi.ToString(invC))
                Double.TryParse(txtBo.Text, styles, curC, Bo)
                .WriteElementString("OilFVFcurrent", Bo.ToString(invC))
                Double.TryParse(txtBw.Text, styles, curC, Bw)
                .WriteElementString("WatFVF", Bw.ToString(invC))

                Double.TryParse(txtkro.Text, styles, curC, kroep)
                .WriteElementString("kroep", kroep.ToString(invC))
                Double.TryParse(txtkrw.Text, styles, curC, krwep)
                .WriteElementString("krwep", krwep.ToString(invC))

                Double.TryParse(txtSwc.Text, styles, curC, Swc)
                .WriteElementString("Swc", Swc.ToString(invC))
                Double.TryParse(txtSor.Text, styles, curC, Sor)
                .WriteElementString("Sor", Sor.ToString(invC))

                ' Only the two options are stored: 1 for the first radio button, 2 for anything
                ' else.
                If rdoRelPerm1.Checked = True Then
                    RelPermInput = 1
                Else : RelPermInput = 2
                End If
                .WriteElementString("RelPermInput", CStr(RelPermInput))

                Double.TryParse(txtCoreyNo.Text, styles, curC, CoreyNo)
                .WriteElementString("CoreyNo", CoreyNo.ToString(invC))
                Double.TryParse(txtCoreyNw.Text, styles, curC, CoreyNw)
                .WriteElementString("CoreyNw", CoreyNw.ToString(invC))

                Double.TryParse(txtThickness.Text, styles, curC, ResThickness)
                .WriteElementString("Thickness", ResThickness.ToString(invC))
                Double.TryParse(txtLength.Text, styles, curC, ResLength)
                .WriteElementString("Length", ResLength.ToString(invC))
                Double.TryParse(txtWidth.Text, styles, curC, ResWidth)
                .WriteElementString("Width", ResWidth.ToString(invC))
                Double.TryParse(txtDip.Text, styles, curC, Dip)
                .WriteElementString("Dip", Dip.ToString(invC))

                Double.TryParse(txtQi.Text, styles, curC, Qwi)
                .WriteElementString("Qwi", Qwi.ToString(invC))
                Double.TryParse(txtPorosity.Text, styles, curC, Porosity)
                .WriteElementString("Porosity", Porosity.ToString(invC))
                Double.TryParse(txtPermeability.Text, styles, curC, Permeability)
                .WriteElementString("Permeability", Permeability.ToString(invC))

                ' An empty picker is given the current time so the date calculations below always
                ' have a value.
                If dtSStartDate.Text = "" Then dtSStartDate.Value = Now
                If dtSEndDate.Text = "" Then dtSEndDate.Value = Now

                ' The saved start date is one day after what FindEOPM returns for the picked date,
                ' and the saved end date is what FindEOCM returns. Both fields take the computed
                ' dates, while the pickers keep what the user chose until the file is loaded
                ' again.
                StartDate = DateAdd(DateInterval.Day, 1, FindEOPM(dtSStartDate.Value))
                ' "dd/MM/yyyy" with invC matches the first pattern LoadData tries.
                .WriteElementString("StartDate", StartDate.ToString("dd/MM/yyyy", invC))

                EndDate = FindEOCM(dtSEndDate.Value)
                .WriteElementString("EndDate", EndDate.ToString("dd/MM/yyyy", invC))

                ReportFrequency = cboReport.SelectedIndex
                .WriteElementString("ReportFrequency", CStr(ReportFrequency))
                ' NoPoints is always written, while the table strings are written only when it is
                ' positive, so LoadData skips parsing for an empty table.
                .WriteElementString("NoPoints", CStr(NoPoints))

                If NoPoints > 0 Then

                    Dim x As Integer

                    For x = 1 To NoPoints
                        ' Each value but the last gets a trailing comma. For NoPoints = 3: "a,"
                        ' then "a,b," then "a,b,c". With NoPoints = 1 only the first branch runs,
                        ' giving "a,"; LoadData's Split then yields "a" and an empty item it never
                        ' reads.
                        If x = 1 Then
                            swString = Sw(x).ToString(invC) & ","
                            krwString = krw(x).ToString(invC) & ","
                            kroString = kro(x).ToString(invC) & ","

                        ElseIf x > 1 And x < NoPoints Then
                            swString = swString & Sw(x).ToString(invC) & ","
                            krwString = krwString & krw(x).ToString(invC) & ","
                            kroString = kroString & kro(x).ToString(invC) & ","

                        ElseIf x = NoPoints Then
                            swString = swString & Sw(x).ToString(invC)
                            krwString = krwString & krw(x).ToString(invC)
                            kroString = kroString & kro(x).ToString(invC)
                        End If
                    Next x

                    ' Each string is written as element text; the comma is the only separator, and
                    ' invariant formatting keeps each value's decimal point from colliding with
                    ' it.
                    .WriteElementString("swString", swString)
                    .WriteElementString("krwString", krwString)
                    .WriteElementString("kroString", kroString)

                End If

                ' Closes the root element before the writer is closed.
                .WriteEndElement()
                .Close()

            End With
        Catch ex As Exception
            ' The message is shown and nothing more is done; whatever was written before the
            ' failure is left in the file after Finally closes the writer.
            MsgBox(ex.Message)
            Return
        Finally
            xml_writer.Close()
        End Try
    End Sub
#End Region

End Class
