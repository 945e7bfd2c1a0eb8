' Writes the CGM input form to an XML file. Each text box is parsed with the current culture into
' its shared variable and then written with the invariant culture, so the saved numbers read the
' same on any locale. Saving therefore also refreshes those variables from the boxes, and text
' that does not parse becomes 0 in both. Combo-box and radio choices are stored as index codes,
' the two dates are moved by FindEOPM and FindEOCM, and the relative-permeability table and layer
' arrays are flattened into comma-joined strings, all under one CGM_Data root.
Imports System.Math
Imports System.Xml
Imports System.Text

Partial Class frmCGMPreds
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' Input boxes read by SaveData; WithEvents lets their events be bound with Handles clauses.
    ''' </summary>
    Public WithEvents txtCoreyNw As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtCoreyNo As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtPorosity As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtPermeability As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtNpFillup As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtSg As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtSwc As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtSor As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtBo As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtArea As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtBw As DevComponents.DotNetBar.Controls.TextBoxX

    'frmCGMPreds is used to generate CGM predictions
    'basic data
    ' save data
    Private Sub SaveData(ByVal file_name As String)
        ' The caption is set before any writing, so it shows the new file name even if the save
        ' then fails.
        Text = "Craig–Geffen–Morse Recovery Performance Method [" & FileTitle(file_name) & "]"

        ' Save the document.
        Dim S As String
        Dim K As String
        Dim P As String
        Dim L As String
        Dim T As String
        Dim Q As String
        Dim m_xmlWriter As XmlTextWriter = Nothing
        ' Create the XmlTextWriter
        m_xmlWriter = New XmlTextWriter(file_name, System.Text.Encoding.UTF8)
        'Use indentation
        m_xmlWriter.Formatting = Formatting.Indented
        m_xmlWriter.Indentation = 4
        ' The writer is created before this Try, so an error opening the file, such as a bad path
        ' or a locked file, is not caught here and reaches the caller.
        Try

            'CGM DATA
            '---------------
            ' Begin tag.
            m_xmlWriter.WriteStartElement("CGM_Data")

            ' Index 1 means metric; every other index, including -1 when nothing is selected, is
            ' saved as Oilfield.
            If cboAppUnits.SelectedIndex = 1 Then
                AppUnits = "Metric"
            Else
                AppUnits = "Oilfield"
            End If
            m_xmlWriter.WriteElementString("Units", AppUnits)

            ' Save Muo
            Double.TryParse(txtUo.Text, styles, curC, Muo)
            ' A failed parse leaves Muo at 0, which is then saved. For example, in a culture with
            ' a decimal comma the text 1,5 parses to 1.5 and is written as 1.5 with invC. The same
            ' pattern repeats for each numeric box below.
            m_xmlWriter.WriteElementString("OilViscosity", Muo.ToString(invC))

            ' Save Muw
            Double.TryParse(txtUw.Text, styles, curC, Muw)
            m_xmlWriter.WriteElementString("WatViscosity", Muw.ToString(invC))

            ' Save kroep
            Double.TryParse(txtkro.Text, styles, curC, kroep)
            m_xmlWriter.WriteElementString("kroep", kroep.ToString(invC))

            ' Save krwep
            Double.TryParse(txtkrw.Text, styles, curC, krwep)
            m_xmlWriter.WriteElementString("krwep", krwep.ToString(invC))

            ' Save ResThickness
            Double.TryParse(txtThickness.Text, styles, curC, ResThickness)
            m_xmlWriter.WriteElementString("Thickness", ResThickness.ToString(invC))

            ' Save Porosity
            Double.TryParse(txtPorosity.Text, styles, curC, Porosity)
            m_xmlWriter.WriteElementString("Porosity", Porosity.ToString(invC))

            ' Save Permeability
            Double.TryParse(txtPermeability.Text, styles, curC, Permeability)
            m_xmlWriter.WriteElementString("Permeability", Permeability.ToString(invC))

            ' Save PatternArea
            Double.TryParse(txtArea.Text, styles, curC, PatternArea)
            m_xmlWriter.WriteElementString("PatternArea", PatternArea.ToString(invC))

            ' Save AreaUnits
            AreaUnits = cboArea.SelectedIndex
            ' The selected index is saved as a plain integer, -1 if nothing is chosen, so a loader
            ' must map it back using the same list order.
            m_xmlWriter.WriteElementString("AreaUnits", AreaUnits)

            ' Save Sor
            Double.TryParse(txtSor.Text, styles, curC, Sor)
            m_xmlWriter.WriteElementString("Sor", Sor.ToString(invC))

            ' Save Swc
            Double.TryParse(txtSwc.Text, styles, curC, Swc)
            m_xmlWriter.WriteElementString("Swc", Swc.ToString(invC))

            ' Save Sg
            Double.TryParse(txtSg.Text, styles, curC, Sgi)
            ' The variable is Sgi but the tag is Sg; a loader must match the tag names, not the
            ' variable names.
            m_xmlWriter.WriteElementString("Sg", Sgi.ToString(invC))

            ' Save RelPermInput
            If rdoRelPerm1.Checked = True Then
                RelPermInput = 1
            Else
                RelPermInput = 2
            End If
            ' Any state other than rdoRelPerm1 checked is saved as 2.
            m_xmlWriter.WriteElementString("RelPermInput", RelPermInput)

            ' Save CoreyNo
            Double.TryParse(txtCoreyNo.Text, styles, curC, CoreyNo)
            m_xmlWriter.WriteElementString("CoreyNo", CoreyNo.ToString(invC))

            ' Save CoreyNw
            Double.TryParse(txtCoreyNw.Text, styles, curC, CoreyNw)
            m_xmlWriter.WriteElementString("CoreyNw", CoreyNw.ToString(invC))

            ' Save Bo
            Double.TryParse(txtBo.Text, styles, curC, Bo)
            ' Stored under OilFVF, and Bw below under WatFVF.
            m_xmlWriter.WriteElementString("OilFVF", Bo.ToString(invC))

            ' Save Bw
            Double.TryParse(txtBw.Text, styles, curC, Bw)
            m_xmlWriter.WriteElementString("WatFVF", Bw.ToString(invC))

            ' Save rwell
            Double.TryParse(txtWellRadius.Text, styles, curC, rwell)
            m_xmlWriter.WriteElementString("WellRadius", rwell.ToString(invC))

            ' Save PressDP
            Double.TryParse(txtDP.Text, styles, curC, PressDP)
            m_xmlWriter.WriteElementString("PressDP", PressDP.ToString(invC))

            ' Save DistInjInj
            Double.TryParse(txtrei.Text, styles, curC, DistInjInj)
            m_xmlWriter.WriteElementString("DistInjInj", DistInjInj.ToString(invC))

            ' Save DistProdInj
            Double.TryParse(txtDistinjprod.Text, styles, curC, DistProdInj)
            m_xmlWriter.WriteElementString("DistProdInj", DistProdInj.ToString(invC))

            ' Save NpFillup
            Double.TryParse(txtNpFillup.Text, styles, curC, NpFillup)
            m_xmlWriter.WriteElementString("NpFillup", NpFillup.ToString(invC))

            ' Save StartDate
            If dtSStartDate.Text = "" Then dtSStartDate.Value = Now()
            If dtSEndDate.Text = "" Then dtSEndDate.Value = Now()
            ' StartDate is the day after the date FindEOPM returns for the picked start, so the
            ' saved start can differ from what the picker shows.
            StartDate = DateAdd(DateInterval.Day, 1, FindEOPM(dtSStartDate.Value))
            ' The pattern puts the day first. It is written with the invariant culture, so the
            ' text is the same on every machine: slashes and Gregorian years.
            m_xmlWriter.WriteElementString("StartDate", StartDate.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture))

            ' Save EndDate
            EndDate = FindEOCM(dtSEndDate.Value)
            ' EndDate is whatever FindEOCM returns for the picked end date. Both dates use the
            ' day-first dd/MM/yyyy pattern, so a loader must parse them with that pattern rather
            ' than the local short-date format.
            m_xmlWriter.WriteElementString("EndDate", EndDate.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture))

            ' Save ReportFrequency
            ReportFrequency = cboReport.SelectedIndex
            ' Saved as the raw list index, like AreaUnits.
            m_xmlWriter.WriteElementString("ReportFrequency", ReportFrequency)

            'rel perm data

            m_xmlWriter.WriteElementString("NoPoints", NoPoints)
            ' Sw, krw and kro are read from index 1 to NoPoints, so the arrays are 1-based and
            ' must hold at least NoPoints entries. With NoPoints at 0, the three string elements
            ' are not written at all.
            If NoPoints > 0 Then
                Dim iIndex As Integer
                For iIndex = 1 To NoPoints
                    ' The last-point test comes before the first-point test, so with a single
                    ' point the string gets just that value and no comma; S starts as Nothing,
                    ' which concatenation treats as empty. For example, Sw values 0.2, 0.5 and 0.8
                    ' give 0.2,0.5,0.8.
                    If iIndex = NoPoints Then 'Last point

                        S += Sw(iIndex).ToString(invC)
                        K += krw(iIndex).ToString(invC)
                        P += kro(iIndex).ToString(invC)

                    ElseIf iIndex = 1 Then 'First point
                        S = Sw(iIndex).ToString(invC) & ","
                        K = krw(iIndex).ToString(invC) & ","
                        P = kro(iIndex).ToString(invC) & ","
                    ElseIf iIndex > 1 And iIndex < NoPoints Then
                        S += Sw(iIndex).ToString(invC) & ","
                        K += krw(iIndex).ToString(invC) & ","
                        P += kro(iIndex).ToString(invC) & ","
                    End If
                Next
                m_xmlWriter.WriteElementString("swString", S)
                m_xmlWriter.WriteElementString("krwString", K)
                m_xmlWriter.WriteElementString("kroString", P)
            End If

            ' The up-down control's Decimal value is converted to an Integer here.
            NoLayers = udNumLayers.Value
            m_xmlWriter.WriteElementString("NoLayers", NoLayers)
            ' The layer arrays are 1-based and joined exactly like the rel-perm table. With zero
            ' layers, no ThickString, PermString or PoroString element is written.
            If NoLayers > 0 Then
                Dim j As Integer
                For j = 1 To NoLayers
                    If j = NoLayers Then 'Last layer
                        T += lThickness(j).ToString(invC)
                        L += lPermeability(j).ToString(invC)
                        Q += lPorosity(j).ToString(invC)
                    ElseIf j = 1 Then 'First layer
                        T = lThickness(j).ToString(invC) & ","
                        L = lPermeability(j).ToString(invC) & ","
                        Q = lPorosity(j).ToString(invC) & ","
                    ElseIf j > 1 And j < NoLayers Then
                        T += lThickness(j).ToString(invC) & ","
                        L += lPermeability(j).ToString(invC) & ","
                        Q += lPorosity(j).ToString(invC) & ","
                    End If
                Next
                ' The three strings hold one value per layer in the same order, so a loader can
                ' split each on commas and pair the values by position.
                m_xmlWriter.WriteElementString("ThickString", T)
                m_xmlWriter.WriteElementString("PermString", L)
                m_xmlWriter.WriteElementString("PoroString", Q)

            End If

            ' Close tag.
            m_xmlWriter.WriteEndElement()

            'Close the writer
            m_xmlWriter.Close()

        Catch Ex As Exception
            ' Errors while writing are only shown to the user and are not rethrown, so callers
            ' cannot tell that the save failed.
            MsgBox(Ex.Message)
        Finally
            ' Closing here runs on both paths, so the file handle is released even after an error,
            ' though a partly written file may remain.
            m_xmlWriter.Close()
        End Try

    End Sub

End Class
