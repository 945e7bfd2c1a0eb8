' Saves the layered fractional-flow model's inputs to an indented UTF-8 XML file and imports
' per-layer rock properties from a comma-delimited text file. It also copies the computed
' per-layer grid to the clipboard as tab-separated text, and switches the density, geometry and
' result inputs on or off by layer method. SaveData first reads the text boxes and combo boxes
' back into the form's shared fields, so saving also refreshes those fields before they are
' written. The layer, history and facility arrays are used from index 1, and each property is
' saved as one comma-joined string after the element holding its count. The CSV import fills the
' same layer arrays and NoLayers that SaveData writes, then calls MoveGrid_Layers.
#Region "Imports directives"
Imports System.IO
Imports System.Globalization
Imports System.Math
Imports System.Text
Imports System.Xml
Imports C1.C1Excel
#End Region


Partial Friend Class frmLayeredFracFlow
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' Input and label controls read by SaveData and switched by cboMethod_SelectedIndexChanged;
    ''' WithEvents lets Handles clauses bind to their events.
    ''' </summary>
    Public WithEvents txtLength As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents lblLength As DevComponents.DotNetBar.LabelX
    Public WithEvents txtQi As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtDip As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents lblDip As DevComponents.DotNetBar.LabelX
    Public WithEvents txtWidth As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents lblWidth As DevComponents.DotNetBar.LabelX
    Public WithEvents lblWatDens As DevComponents.DotNetBar.LabelX
    Public WithEvents lblOilDens As DevComponents.DotNetBar.LabelX
    Public WithEvents txtMuw As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtMuo As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtBw As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtBo As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtSectorSTOOIP As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents lblSectorSTOOIP As DevComponents.DotNetBar.LabelX
    Public WithEvents txtGravity As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents lblGravity As DevComponents.DotNetBar.LabelX
    Public WithEvents txtSTOOIPInter As DevComponents.DotNetBar.Controls.TextBoxX

#Region "Interface Implementations"
    ''' <summary>
    ''' Writes a single MultiLayer_Data root element in a fixed order. Each numeric text box is
    ''' parsed with curC and written with invC, so the file's number format does not depend on the
    ''' machine culture. Double.TryParse sets its target to 0 when parsing fails, so an unreadable
    ''' box both saves 0 and sets the shared field to 0.
    ''' </summary>
    Private Sub SaveData(ByVal file_name As String)
        ' The caption is changed before any writing, so it shows the new file name even if the
        ' save then fails.
        Me.Text = "Layered Fractional Flow Model [" & FileTitle(file_name) & "]"
        Dim writer As XmlTextWriter = Nothing
        ' The XmlTextWriter constructor creates or overwrites the file; it runs outside the Try,
        ' so an invalid path raises to the caller instead of reaching the message box below.
        writer = New XmlTextWriter(file_name, System.Text.Encoding.UTF8)
        writer.Formatting = Formatting.Indented
        writer.Indentation = 4
        Try
            Dim index As Integer
            Dim layer As Integer
            Dim hist As Integer
            Dim sThicknessString As String
            Dim sPoroString As String
            Dim sPermString As String
            Dim sSwcString As String
            Dim sSorString As String
            Dim skroString As String
            Dim skrwString As String
            Dim sMonthHString As String
            Dim sOilHString As String
            Dim sWaterHString As String
            Dim sWIHString As String
            Dim sDateString As String
            Dim sOilString As String
            Dim sWaterString As String
            Dim sLiquidString As String
            Dim sWaterInjString As String
            Dim fac As Integer
            writer.WriteStartElement("MultiLayer_Data")
            ' Index 1 maps to Metric; any other index, including -1 when nothing is selected,
            ' saves Oilfield.
            If cboAppUnits.SelectedIndex = 1 Then
                AppUnits = "Metric"
            Else
                AppUnits = "Oilfield"
            End If
            writer.WriteElementString("Units", AppUnits)
            LayerMethod = cboLayerMethod.SelectedIndex
            ' Integer values such as LayerMethod are converted to string implicitly, unlike the
            ' doubles below, which are formatted with invC.
            writer.WriteElementString("LayerMethod", LayerMethod)
            OilDensUnits = cboOilDensityRC.SelectedIndex
            writer.WriteElementString("OilDensityUnits", OilDensUnits)
            WatDensUnits = cboWatDensityRC.SelectedIndex
            writer.WriteElementString("WatDensityUnits", WatDensUnits)
            ' The parse result is ignored; the field value is written whatever it ends up being.
            Double.TryParse(txtOilDens.Text, styles, curC, OilDensity)
            writer.WriteElementString("OilDensity", OilDensity.ToString(invC))
            Double.TryParse(txtWatDens.Text, styles, curC, WaterDensity)
            writer.WriteElementString("WatDensity", WaterDensity.ToString(invC))
            Double.TryParse(txtMuo.Text, styles, curC, Muo)
            writer.WriteElementString("OilViscosity", Muo.ToString(invC))
            Double.TryParse(txtMuw.Text, styles, curC, Muw)
            writer.WriteElementString("WatViscosity", Muw.ToString(invC))
            Double.TryParse(txtBo.Text, styles, curC, Bo)
            writer.WriteElementString("OilFVF", Bo.ToString(invC))
            Double.TryParse(txtBw.Text, styles, curC, Bw)
            writer.WriteElementString("WatFVF", Bw.ToString(invC))
            Double.TryParse(txtLength.Text, styles, curC, ResLength)
            writer.WriteElementString("Length", ResLength.ToString(invC))
            Double.TryParse(txtWidth.Text, styles, curC, ResWidth)
            writer.WriteElementString("Width", ResWidth.ToString(invC))
            Double.TryParse(txtDip.Text, styles, curC, Dip)
            writer.WriteElementString("Dip", Dip.ToString(invC))
            Double.TryParse(txtQi.Text, styles, curC, Qwi)
            writer.WriteElementString("Qwi", Qwi.ToString(invC))
            ' NoLayers and PolyFitType are not read from controls here; they are written as they
            ' currently stand, for example as last set by the CSV import.
            writer.WriteElementString("NoLayers", NoLayers.ToString(invC))
            writer.WriteElementString("PolyFitType", PolyFitType.ToString(invC))
            ' Each property string is built in one pass: the first layer starts it with value and
            ' comma, middle layers append value and comma, and the last layer appends without a
            ' comma. Example: NoLayers = 3 with thicknesses 10, 20 and 5 gives "10,20,5". When
            ' NoLayers = 1 the last-layer branch runs first, and concatenating onto the unset
            ' string yields just "10".
            If NoLayers > 0 Then
                For layer = 1 To NoLayers
                    If layer = NoLayers Then
                        sThicknessString = sThicknessString & Thickness(layer).ToString(invC)
                        sPoroString = sPoroString & Porosity(layer).ToString(invC)
                        sPermString = sPermString & Permeability(layer).ToString(invC)
                        sSwcString = sSwcString & Swc(layer).ToString(invC)
                        sSorString = sSorString & Sor(layer).ToString(invC)
                        skroString = skroString & kroep(layer).ToString(invC)
                        skrwString = skrwString & krwep(layer).ToString(invC)
                    Else
                        If layer = 1 Then
                            sThicknessString = Thickness(layer).ToString(invC) & ","
                            sPoroString = Porosity(layer).ToString(invC) & ","
                            sPermString = Permeability(layer).ToString(invC) & ","
                            sSwcString = Swc(layer).ToString(invC) & ","
                            sSorString = Sor(layer).ToString(invC) & ","
                            skroString = kroep(layer).ToString(invC) & ","
                            skrwString = krwep(layer).ToString(invC) & ","
                        Else
                            If layer > 1 And layer < NoLayers Then
                                sThicknessString = sThicknessString & Thickness(layer).ToString(invC) & ","
                                sPoroString = sPoroString & Porosity(layer).ToString(invC) & ","
                                sPermString = sPermString & Permeability(layer).ToString(invC) & ","
                                sSwcString = sSwcString & Swc(layer).ToString(invC) & ","
                                sSorString = sSorString & Sor(layer).ToString(invC) & ","
                                skroString = skroString & kroep(layer).ToString(invC) & ","
                                skrwString = skrwString & krwep(layer).ToString(invC) & ","
                            End If
                        End If
                    End If
                Next layer
                ' The layer strings are written only when at least one layer exists, so a file
                ' saved with NoLayers = 0 holds no layer elements.
                writer.WriteElementString("ThicknessString", sThicknessString)
                writer.WriteElementString("PoroString", sPoroString)
                writer.WriteElementString("PermString", sPermString)
                writer.WriteElementString("SwcString", sSwcString)
                writer.WriteElementString("SorString", sSorString)
                writer.WriteElementString("kroString", skroString)
                writer.WriteElementString("krwString", skrwString)
            End If
            ' The iteration control's value becomes STOOIP and is written through implicit
            ' conversion.
            STOOIP = udIterate.Value
            writer.WriteElementString("STOOIP", STOOIP)
            Double.TryParse(txtSTOOIPInter.Text, styles, curC, InterSTOOIP)
            writer.WriteElementString("InterSTOOIP", InterSTOOIP.ToString(invC))
            ' SelectedIndex is zero-based, so the stored method is one-based; with no selection it
            ' becomes 0.
            HEaMethod = lstHEaMethod.SelectedIndex + 1
            writer.WriteElementString("HEaMethod", HEaMethod)
            writer.WriteElementString("NoHistoryPoints", NoHistoryPoints)
            ' The history strings are joined like the layer strings, but the branches test the
            ' first point before the last. Example: NoHistoryPoints = 2 gives "a," after point 1
            ' and "a,b" after point 2. With a single point only the last branch runs, giving "a".
            If NoHistoryPoints > 0 Then
                For index = 1 To NoHistoryPoints
                    If index = 1 And index < NoHistoryPoints Then
                        ' Dates use the fixed dd/MM/yyyy pattern with invC, so the separator is
                        ' always "/" whatever the machine culture.
                        sMonthHString = HistMonth(index).ToString("dd/MM/yyyy", invC) & ","
                        sOilHString = HistOilVolume(index).ToString(invC) & ","
                        sWaterHString = HistWaterVolume(index).ToString(invC) & ","
                        sWIHString = HistWIVolume(index).ToString(invC) & ","
                    Else
                        If index > 1 And index < NoHistoryPoints Then
                            sMonthHString = sMonthHString & HistMonth(index).ToString("dd/MM/yyyy", invC) & ","
                            sOilHString = sOilHString & HistOilVolume(index).ToString(invC) & ","
                            sWaterHString = sWaterHString & HistWaterVolume(index).ToString(invC) & ","
                            sWIHString = sWIHString & HistWIVolume(index).ToString(invC) & ","
                        Else
                            If index = NoHistoryPoints Then
                                sMonthHString = sMonthHString & HistMonth(index).ToString("dd/MM/yyyy", invC)
                                sOilHString = sOilHString & HistOilVolume(index).ToString(invC)
                                sWaterHString = sWaterHString & HistWaterVolume(index).ToString(invC)
                                sWIHString = sWIHString & HistWIVolume(index).ToString(invC)
                            End If
                        End If
                    End If
                Next index
                writer.WriteElementString("MonthHString", sMonthHString)
                writer.WriteElementString("OilHString", sOilHString)
                writer.WriteElementString("WaterHString", sWaterHString)
                writer.WriteElementString("WIHString", sWIHString)
            End If
            Double.TryParse(txtPredictionSTOOIP.Text, styles, curC, PredictionSTOOIP)
            writer.WriteElementString("PredictionSTOOIP", PredictionSTOOIP.ToString(invC))
            CalcFrequency = lstFrequency.SelectedIndex + 1
            ' StartDate and EndDate are recomputed and written only when their picker shows text;
            ' otherwise the fields keep their earlier values and no element is written.
            If dtSStartDate.Text.Length > 0 Then
                StartDate = DateAdd(DateInterval.Day, 1, FindEOPM(dtSStartDate.Value))
                writer.WriteElementString("StartDate", StartDate.ToString("dd/MM/yyyy", invC))
            End If
            If dtSEndDate.Text.Length > 0 Then
                EndDate = FindEOCM(dtSEndDate.Value)
                writer.WriteElementString("EndDate", EndDate.ToString("dd/MM/yyyy", invC))
            End If
            ' CalcFrequency is computed before the dates but written after them, so it follows
            ' StartDate and EndDate in the file.
            writer.WriteElementString("CalcFrequency", CalcFrequency)
            writer.WriteElementString("FacConPoints", FacConPoints)
            ' Facility points use the same first/middle/last joining as the history, over five
            ' parallel arrays indexed from 1 to FacConPoints.
            If FacConPoints > 0 Then
                For fac = 1 To FacConPoints
                    If fac = 1 And fac < FacConPoints Then
                        sDateString = FacDate(fac).ToString("dd/MM/yyyy", invC) & ","
                        sOilString = FacOil(fac).ToString(invC) & ","
                        sWaterString = FacWater(fac).ToString(invC) & ","
                        sLiquidString = FacLiquid(fac).ToString(invC) & ","
                        sWaterInjString = FacWaterInj(fac).ToString(invC) & ","
                    Else
                        If fac > 1 And fac < FacConPoints Then
                            sDateString = sDateString & FacDate(fac).ToString("dd/MM/yyyy", invC) & ","
                            sOilString = sOilString & FacOil(fac).ToString(invC) & ","
                            sWaterString = sWaterString & FacWater(fac).ToString(invC) & ","
                            sLiquidString = sLiquidString & FacLiquid(fac).ToString(invC) & ","
                            sWaterInjString = sWaterInjString & FacWaterInj(fac).ToString(invC) & ","
                        Else
                            If fac = FacConPoints Then
                                sDateString = sDateString & FacDate(fac).ToString("dd/MM/yyyy", invC)
                                sOilString = sOilString & FacOil(fac).ToString(invC)
                                sWaterString = sWaterString & FacWater(fac).ToString(invC)
                                sLiquidString = sLiquidString & FacLiquid(fac).ToString(invC)
                                sWaterInjString = sWaterInjString & FacWaterInj(fac).ToString(invC)
                            End If
                        End If
                    End If
                Next fac
                writer.WriteElementString("DateString", sDateString)
                writer.WriteElementString("OilString", sOilString)
                writer.WriteElementString("WaterString", sWaterString)
                writer.WriteElementString("LiquidString", sLiquidString)
                writer.WriteElementString("WaterInjString", sWaterInjString)
            End If
            ' Closing the root element and then the writer flushes the document to disk.
            writer.WriteEndElement()
            writer.Close()
        Catch ex As Exception
            ' A failure while writing is only shown in a message box and not rethrown, so the
            ' caller cannot tell the save did not finish; elements already written may remain in
            ' the file.
            MsgBox(ex.Message)
        Finally
            ' Finally closes the writer on both the success and the failure path, so the file
            ' handle is released either way.
            writer.Close()
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Reads every line of the chosen file and accepts only lines with exactly seven
    ''' comma-separated fields whose first field passes IsDouble; header and malformed lines are
    ''' skipped without notice. Accepted lines fill layers 1, 2, 3 and on in file order, and
    ''' NoLayers ends at the number of accepted lines. The arrays are not cleared first, so entries
    ''' past the new NoLayers keep old values. If no line is accepted, NoLayers is left unchanged.
    ''' </summary>
    Private Sub btnImportLayersCSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportLayersCSV.Click

        Dim readerCSV As StreamReader
        Dim layno As Integer = 1
        Dim tmpLine As String
        ' Fields are parsed with en-US rules, so the file must use "." as its decimal point on any
        ' machine; a thousands comma cannot occur because commas already split the fields.
        Dim iP As IFormatProvider = CultureInfo.CreateSpecificCulture("en-US")
        Dim tmpData As Object()
        Dim nStyle As System.Globalization.NumberStyles = NumberStyles.AllowLeadingWhite _
        Or NumberStyles.AllowTrailingWhite Or NumberStyles.AllowLeadingSign _
        Or NumberStyles.AllowTrailingSign Or NumberStyles.AllowDecimalPoint _
        Or NumberStyles.AllowThousands Or NumberStyles.AllowExponent

        Try

            With odlgTextFile
                .CheckFileExists = True
                .CheckPathExists = True
                .DefaultExt = "txt"
                .DereferenceLinks = True
                .Filter = "CSV (Comma delimited) files (*.csv)|*.csv|Text files (*.txt)|*.txt|All files|*.*"
                .Multiselect = False
                .RestoreDirectory = True
                .ShowHelp = False
                .ShowReadOnly = False
                .FileName = ""
                .Title = "Select a Layer Properties CSV File to import"
                .ValidateNames = True

                If .ShowDialog() = DialogResult.OK Then

                    readerCSV = New StreamReader(.OpenFile())
                    ' Reading starts from the beginning of the stream returned by OpenFile.
                    readerCSV.BaseStream.Seek(0, SeekOrigin.Begin)

                    Do While readerCSV.Peek() > -1

                        tmpLine = readerCSV.ReadLine

                        ' The split does not handle quoting, so a quoted field containing a comma
                        ' changes the field count and that line is skipped.
                        tmpData = tmpLine.Split(",")

                        ' And evaluates both operands, so IsDouble runs even on lines that do not
                        ' have seven fields.
                        If tmpData.Length = 7 And _
                        IsDouble(tmpData(0)) Then
                            ' An empty field is stored as zero.
                            If tmpData(0) <> "" Then Thickness(layno) = Double.Parse(tmpData(0), nStyle, iP)
                            ' A non-empty field that does not parse throws FormatException, which
                            ' ends the import at the Catch. Layers read before it and NoLayers
                            ' stay updated, but MoveGrid_Layers is not called.
                            Porosity(layno) = If(tmpData(1) <> "", Double.Parse(tmpData(1), nStyle, iP), 0)
                            Permeability(layno) = If(tmpData(2) <> "", Double.Parse(tmpData(2), nStyle, iP), 0)
                            Swc(layno) = If(tmpData(3) <> "", Double.Parse(tmpData(3), nStyle, iP), 0)
                            Sor(layno) = If(tmpData(4) <> "", Double.Parse(tmpData(4), nStyle, iP), 0)
                            kroep(layno) = If(tmpData(5) <> "", Double.Parse(tmpData(5), nStyle, iP), 0)
                            krwep(layno) = If(tmpData(6) <> "", Double.Parse(tmpData(6), nStyle, iP), 0)
                            ' NoLayers is advanced per accepted line, so it always names the last
                            ' filled layer even if a later line fails.
                            NoLayers = layno
                            layno = layno + 1
                        End If
                    Loop

                    ' The grid is refreshed once, after the whole file has been read.
                    MoveGrid_Layers()
                End If

            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text)
        Finally
            ' readerCSV stays Nothing when the dialog is cancelled, so the check avoids closing a
            ' reader that was never opened.
            If Not readerCSV Is Nothing Then readerCSV.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Builds a tab-separated table of the computed per-layer results and puts it on the clipboard.
    ''' Rows run from index 0 to NoLayers, so NoLayers + 1 rows are copied after the header. Layer
    ''' methods 0 and 1 copy eleven columns, including the Npd, Wid, Np, Wi, time and fws arrays;
    ''' any other method copies only the first five.
    ''' </summary>
    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim layno As Integer
        Dim strOutput As String = ""

        Try

            If cboLayerMethod.SelectedIndex = 0 Or _
               cboLayerMethod.SelectedIndex = 1 Then

                strOutput = "Layer" & vbTab & _
                            "Sw" & vbTab & _
                            "kro" & vbTab & _
                            "krw" & vbTab & _
                            "fwe" & vbTab & _
                            "Npd" & vbTab & _
                            "Wid" & vbTab & _
                            "Np" & vbTab & _
                            "Wi" & vbTab & _
                            "Time [years]" & vbTab & _
                            "fws" & vbCrLf
                ' The header's trailing line break becomes a space and a fresh vbCrLf is appended,
                ' so the header ends with "fws " followed by a line break.
                strOutput = strOutput.Replace(vbCrLf, " ") & vbCrLf
                For layno = 0 To NoLayers
                    ' N6 gives six decimals with the current culture's separators, so the pasted
                    ' text follows the user's locale, unlike the saved XML.
                    strOutput = strOutput & Format(sLayerNo(layno), "0") & vbTab & _
                                            Format(Sw(layno), "N6") & vbTab & _
                                            Format(kro(layno), "N6") & vbTab & _
                                            Format(krw(layno), "N6") & vbTab & _
                                            Format(fwe(layno), "N6") & vbTab & _
                                            Format(NpdDash(layno), "N6") & vbTab & _
                                            Format(WidDash(layno), "N6") & vbTab & _
                                            Format(Np(layno), "N6") & vbTab & _
                                            Format(Wi(layno), "N6") & vbTab & _
                                            Format(TimeH(layno), "N6") & vbTab & _
                                            Format(fws(layno), "N6") & vbCrLf
                Next layno

            Else

                strOutput = "Layer" & vbTab & _
                            "Sw" & vbTab & _
                            "kro" & vbTab & _
                            "krw" & vbTab & _
                            "fwe" & vbCrLf
                ' Same header handling as the full table, ending with "fwe " and a line break.
                strOutput = strOutput.Replace(vbCrLf, " ") & vbCrLf
                For layno = 0 To NoLayers
                    strOutput = strOutput & Format(sLayerNo(layno), "0") & vbTab & _
                                            Format(Sw(layno), "N6") & vbTab & _
                                            Format(kro(layno), "N6") & vbTab & _
                                            Format(krw(layno), "N6") & vbTab & _
                                            Format(fwe(layno), "N6") & vbCrLf
                Next layno
            End If

            ' Passing True keeps the text on the clipboard after the application exits.
            Clipboard.SetDataObject(strOutput, True)

            MessageBox.Show("Grid data copied to clipboard successfully", APP_NAME)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Methods 0 and 1 enable the density, length, width, dip, gravity and sector STOOIP inputs;
    ''' every other method disables them. The same index test decides the column set in
    ''' btnCopy_Click. Enabled input boxes get the Window background, while the gravity and sector
    ''' STOOIP boxes get SetResultColor. Disabled boxes all get the Control background, so they look
    ''' inactive.
    ''' </summary>
    Private Sub cboMethod_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If cboLayerMethod.SelectedIndex = 0 Or _
           cboLayerMethod.SelectedIndex = 1 Then
            lblOilDens.Enabled = True
            txtOilDens.Enabled = True
            cboOilDensityRC.Enabled = True
            txtOilDens.BackColor = System.Drawing.SystemColors.Window
            lblWatDens.Enabled = True
            txtWatDens.Enabled = True
            cboWatDensityRC.Enabled = True
            txtWatDens.BackColor = System.Drawing.SystemColors.Window
            lblLength.Enabled = True
            txtLength.Enabled = True
            txtLength.BackColor = System.Drawing.SystemColors.Window
            lblWidth.Enabled = True
            txtWidth.Enabled = True
            txtWidth.BackColor = System.Drawing.SystemColors.Window
            lblDip.Enabled = True
            txtDip.Enabled = True
            txtDip.BackColor = System.Drawing.SystemColors.Window
            lblGravity.Enabled = True
            txtGravity.Enabled = True
            txtGravity.BackColor = SetResultColor
            lblSectorSTOOIP.Enabled = True
            txtSectorSTOOIP.Enabled = True
            txtSectorSTOOIP.BackColor = SetResultColor
        Else
            lblOilDens.Enabled = False
            txtOilDens.Enabled = False
            cboOilDensityRC.Enabled = False
            txtOilDens.BackColor = System.Drawing.SystemColors.Control
            lblWatDens.Enabled = False
            txtWatDens.Enabled = False
            cboWatDensityRC.Enabled = False
            txtWatDens.BackColor = System.Drawing.SystemColors.Control
            lblLength.Enabled = False
            txtLength.Enabled = False
            txtLength.BackColor = System.Drawing.SystemColors.Control
            lblWidth.Enabled = False
            txtWidth.Enabled = False
            txtWidth.BackColor = System.Drawing.SystemColors.Control
            lblDip.Enabled = False
            txtDip.Enabled = False
            txtDip.BackColor = System.Drawing.SystemColors.Control
            lblGravity.Enabled = False
            txtGravity.Enabled = False
            txtGravity.BackColor = System.Drawing.SystemColors.Control
            lblSectorSTOOIP.Enabled = False
            txtSectorSTOOIP.Enabled = False
            txtSectorSTOOIP.BackColor = System.Drawing.SystemColors.Control
        End If

    End Sub

End Class
