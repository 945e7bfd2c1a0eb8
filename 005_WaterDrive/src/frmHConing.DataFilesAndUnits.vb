Imports System.Xml

Partial Friend Class frmHConing

    ' The case file (*.cnh): one element per input box, the units and combo choices, and the
    ' history (time, watercut) as comma-separated strings, as the vertical coning file does.
    Private Function CaseBoxes() As Dictionary(Of String, Control)
        ' The keys are the XML element names, and SaveData and LoadData both build this same map,
        ' so renaming a key stops existing files from filling that box.
        Return New Dictionary(Of String, Control) From {
            {"OilZoneThickness", txtOilZone}, {"WaterZoneThickness", txtWaterZone}, {"GOCHeight", txtGOC},
            {"OWCHeight", txtOWC}, {"WellLength", txtWellLength}, {"WellRadius", txtWellRadius},
            {"Xe", txtXe}, {"Ye", txtYe}, {"Porosity", txtPoro}, {"RadialPerm", txtRadPerm},
            {"kh", txtkh}, {"VerticalPerm", txtVertPerm}, {"kvkh", txtkvkh}, {"GasDensity", txtGasDens},
            {"OilDensity", txtOilDens}, {"WatDensity", txtWatDens}, {"OilFVF", txtOilBo},
            {"WatFVF", txtWaterBw}, {"OilViscosity", txtOilUo}, {"WatViscosity", txtWaterUw},
            {"Swc", txtSwc}, {"Sor", txtSor}, {"EPkro", txtEPkro}, {"EPkrw", txtEPkrw},
            {"OilRate", txtOilFlowRate}}
    End Function

    Private Sub SaveData(ByVal file_name As String)
        ' The caption shows the new file name before writing starts, so it changes even if the
        ' write then fails.
        Me.Text = APP_NAME & " [" & _Shared.FileTitle(file_name) & "]"
        Dim xml_writer As New XmlTextWriter(file_name, System.Text.Encoding.UTF8)
        Try
            xml_writer.Formatting = Formatting.Indented
            xml_writer.Indentation = 4
            xml_writer.WriteStartDocument(True)
            xml_writer.WriteStartElement("HorizontalConing_Data")
            xml_writer.WriteElementString("Units", AppUnits)
            xml_writer.WriteElementString("Calculate", cboCalculate.SelectedIndex.ToString(invC))
            xml_writer.WriteElementString("GasDensityUnits", cboGasDensityRC.SelectedIndex.ToString(invC))
            xml_writer.WriteElementString("OilDensityUnits", cboOilDensityRC.SelectedIndex.ToString(invC))
            xml_writer.WriteElementString("WatDensityUnits", cboWatDensityRC.SelectedIndex.ToString(invC))
            For Each item As KeyValuePair(Of String, Control) In CaseBoxes()
                Dim value As Double
                ' A box whose text does not parse in the current culture writes no element, and
                ' loading that file leaves the box as it was. Values are written with the
                ' invariant culture, so 0,2 typed in a comma-decimal culture is saved as 0.2.
                If Double.TryParse(item.Value.Text, styles, curC, value) Then xml_writer.WriteElementString(item.Key, value.ToString(invC))
            Next
            xml_writer.WriteElementString("NoPoints", NoNpPoints.ToString(invC))
            Dim times As New List(Of String), cuts As New List(Of String)
            ' History points live at indexes 1 to NoNpPoints. Because the invariant culture never
            ' uses a comma as the decimal mark, the two lists can be joined and later split on
            ' commas.
            For i As Integer = 1 To NoNpPoints
                times.Add(ActTime(i).ToString(invC))
                cuts.Add(ActWatercut(i).ToString(invC))
            Next
            xml_writer.WriteElementString("TimeString", String.Join(",", times))
            xml_writer.WriteElementString("fwString", String.Join(",", cuts))
            xml_writer.WriteEndElement()
            xml_writer.WriteEndDocument()
            ' The dirty flag is cleared only after every element has been written, so a failed
            ' save leaves it set.
            m_DataDirty = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Closing in Finally releases the file even when writing throws.
            xml_writer.Close()
        End Try
    End Sub

    Private Sub LoadData(ByVal file_name As String)
        Me.Text = APP_NAME & " [" & _Shared.FileTitle(file_name) & "]"
        Dim boxes As Dictionary(Of String, Control) = CaseBoxes()
        Dim times As String = "", cuts As String = ""
        Dim xml_reader As New XmlTextReader(file_name)
        ' With no resolver, external DTDs and entities referenced by the file are not fetched.
        xml_reader.XmlResolver = Nothing
        xml_reader.WhitespaceHandling = WhitespaceHandling.None
        Try
            With xml_reader
                Do While .Read()
                    ' End tags, text nodes and empty elements are skipped, so an empty element
                    ' keeps the box value or the "" default.
                    If Not .IsStartElement() OrElse .IsEmptyElement Then Continue Do
                    Dim name As String = .Name
                    ' The root holds child elements rather than text, so it is skipped without
                    ' reading ahead.
                    If name = "HorizontalConing_Data" Then Continue Do
                    ' This steps onto the element's text node, and the Value calls below read that
                    ' text.
                    .Read()
                    Select Case name
                        Case "Units"
                            AppUnits = .Value
                            ' Any value other than "Metric" selects index 0. AppUnits is already
                            ' set, so the combo's change handler finds nothing to switch, and
                            ' ConingUnits is called here instead.
                            cboAppUnits.SelectedIndex = If(AppUnits = "Metric", 1, 0)
                            ConingUnits(AppUnits)
                        Case "Calculate" : cboCalculate.SelectedIndex = CInt(.Value)
                        Case "GasDensityUnits"
                            ' The old index is stored before SelectedIndex changes, so
                            ' ConvertDensity sees no unit change and leaves the loaded number as
                            ' saved.
                            OLDGasDensity = CInt(.Value) : cboGasDensityRC.SelectedIndex = OLDGasDensity
                        Case "OilDensityUnits"
                            OLDOilDensity = CInt(.Value) : cboOilDensityRC.SelectedIndex = OLDOilDensity
                        Case "WatDensityUnits"
                            OLDWatDensity = CInt(.Value) : cboWatDensityRC.SelectedIndex = OLDWatDensity
                        Case "TimeString" : times = .Value
                        Case "fwString" : cuts = .Value
                        ' The stored count is ignored; the count comes from the lists themselves.
                        Case "NoPoints"
                        Case Else
                            ' Unknown names are ignored. A value that fails to parse throws, and
                            ' the Catch reports it, so the elements after it are not read.
                            If boxes.ContainsKey(name) Then boxes(name).Text = Double.Parse(.Value, styles, invC).ToString(curC)
                    End Select
                Loop
            End With
            Dim t() As String = times.Split(","c), f() As String = cuts.Split(","c)
            NoNpPoints = 0
            ' Splitting "" gives one empty entry, so a file with no history would otherwise try to
            ' parse "".
            If times <> "" Then
                ' Pairs are taken up to the shorter list. For example, "10,20,30" with "0.1,0.2"
                ' gives two points.
                For i As Integer = 0 To Math.Min(t.Length, f.Length) - 1
                    NoNpPoints = i + 1
                    ActTime(NoNpPoints) = Double.Parse(t(i), styles, invC)
                    ActWatercut(NoNpPoints) = Double.Parse(f(i), styles, invC)
                Next
            End If
            MoveGrid_TimeFw()
            m_DataDirty = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            xml_reader.Close()
        End Try
    End Sub

    ' Density units: the value shown is converted into the unit chosen, as the vertical coning tool
    ' does, and the calculation reads it in that unit (OLDxxxDensity). Units per g/cc: lb/ft3,
    ' kg/m3, g/cc, psi/ft, bar/m.
    Private Shared ReadOnly DensityPerGcc() As Double = {62.428, 1000.0, 1.0, 0.43352777777777774, 0.0980665}

    ''' <summary>
    ''' Each change event runs all three conversions, but only a combo whose index differs from its
    ''' stored unit converts.
    ''' </summary>
    Private Sub cboDensityRC_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboGasDensityRC.SelectedIndexChanged, cboOilDensityRC.SelectedIndexChanged, cboWatDensityRC.SelectedIndexChanged
        ConvertDensity(cboGasDensityRC, txtGasDens, OLDGasDensity)
        ConvertDensity(cboOilDensityRC, txtOilDens, OLDOilDensity)
        ConvertDensity(cboWatDensityRC, txtWatDens, OLDWatDensity)
    End Sub

    Private Sub ConvertDensity(ByVal combo As DevComponents.DotNetBar.Controls.ComboBoxEx, ByVal box As Control, ByRef unit As Integer)
        ' An index of -1, meaning no selection, leaves the value and the stored unit alone.
        If combo.SelectedIndex < 0 OrElse combo.SelectedIndex = unit Then Return
        Dim value As Double
        ' The value is converted through g/cc. For example, 0.76 in g/cc (index 2) to lb/ft3
        ' (index 0) is 0.76 / 1 * 62.428 = 47.445. Text that fails to parse stays as it is.
        If Double.TryParse(box.Text, styles, curC, value) Then box.Text = (value / DensityPerGcc(unit) * DensityPerGcc(combo.SelectedIndex)).ToString(curC)
        ' Because unit is ByRef, this updates the caller's stored unit field, even when the text
        ' was not converted.
        unit = combo.SelectedIndex
    End Sub

    ' Units: the same choice and conversion as the vertical coning tool.
    Private Sub cboAppUnits_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboAppUnits.SelectedIndexChanged
        ' Picking the unit already in use does nothing, so the units are converted and the setting
        ' is saved only on a real change.
        If cboAppUnits.SelectedIndex = 0 And AppUnits <> "Oilfield" Then
            AppUnits = "Oilfield"
            My.Settings.AppUnits = AppUnits
            ConingUnits(AppUnits)
        ElseIf cboAppUnits.SelectedIndex = 1 And AppUnits <> "Metric" Then
            AppUnits = "Metric"
            My.Settings.AppUnits = AppUnits
            ConingUnits(AppUnits)
        End If
    End Sub

End Class
