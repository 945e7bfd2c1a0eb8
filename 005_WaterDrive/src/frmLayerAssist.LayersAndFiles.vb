' Turns a column of depth-ordered log points into layers and handles the Layer Assistant's new,
' open, save and CSV-import actions. Points are held in 1-based form-level arrays (impDepth,
' impGR, impPoro, impPerm, impSwat and related) with ImpPoints as the count. They come from a CSV
' import or an XML .lad file and are shown through MoveGrid_Input. CalculateLAYERS reads break
' flags derived from StdDeviation, merges runs of points into layers and writes thickness-weighted
' averages into arrays the caller supplies. FileNew must run before a load, because it zeroes the
' counts and reallocates every array that LoadData and the import fill by index.
#Region "Imports"
Imports System.ComponentModel
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Math
Imports System.Xml
Imports C1.Win.C1FlexGrid
Imports C1.C1Excel
Imports System.ComponentModel.Container

#End Region

Partial Friend Class frmLayerAssist
    Inherits Form
    Implements DocumentInterface


#Region "Calculate Layers"
    ''' <summary>
    ''' Groups points 1..NumPoints into layers and returns NumLayers. The output arrays are not
    ''' resized here, so the caller must size them: Thickness and the property arrays need NumLayers
    ''' entries, and Depth needs NumLayers + 1, which can reach NumPoints + 1. It reads
    ''' StdDeviation, so the column statistics must be computed before it is called.
    ''' </summary>
    Private Sub CalculateLAYERS(ByVal NumPoints As Integer, ByVal Threshold As Double, ByRef NumLayers As Integer, ByRef Depth() As Double, ByRef Thickness() As Double, _
                  ByRef GR() As Double, ByRef PORO() As Double, ByRef PERM() As Double, ByRef SWAT() As Double, _
                  ByRef SQRTPOROPERM() As Double)

        ' DeltaLayer1 and DeltaLayer2 are form fields, so the flags stay readable after the call.
        ' DeltaLayer2 has one extra slot for the end marker that is set after the sums are built.
        ReDim DeltaLayer1(NumPoints)
        ReDim DeltaLayer2(NumPoints + 1)
        Dim i As Integer, k As Integer
        Dim TempDepth() As Double, TempThickness() As Double, _
            TempGR() As Double, TempPORO() As Double, TempPERM() As Double, _
            TempSwat() As Double, TempSQRTPOROPERM() As Double

        ' DeltaLayer1(NumPoints) is never assigned here and stays zero from the ReDim. The next
        ' loop reads it as DeltaLayer1(i + 1) when i = NumPoints - 1.
        For i = 1 To NumPoints - 1
            ' A point is a break when its StdDeviation column VarianceLag + 1 (the average that
            ' CalculateSTDEV leaves there) differs from the next point's by more than Threshold.
            If (Abs(StdDeviation(i, VarianceLag + 1) - StdDeviation(i + 1, VarianceLag + 1)) > Threshold) Then
                DeltaLayer1(i) = 1.0
            Else
                DeltaLayer1(i) = 0.0
            End If
        Next

        ' Note: The reason for calculating DelayLayer2 is that changes in layers are now determined by DeltaLayer2
        '       If there were 3 layers in a row that were the same, then three layers will be lost
        '       if there were 2 layers in a row the same, then two layers will be lost
        '       if the last two layers are the same, then the last two layer will be lost
        '       Therefore the last two layers will be forced to be different and added to DeltaLayer2


        For i = 1 To NumPoints - 1
            ' When two neighbouring points are both flagged, the first flag is dropped. For
            ' example, DeltaLayer1 = 0,1,1,0 gives DeltaLayer2 = 0,0,1,0, so only one break
            ' survives where two were found.
            If (DeltaLayer1(i) + DeltaLayer1(i + 1) > 1) Then
                DeltaLayer2(i) = 0
            Else
                DeltaLayer2(i) = DeltaLayer1(i)
            End If
        Next

        ' Each Temp array is a running sum that restarts at every point where DeltaLayer2 is 1.
        ' The value stored at a layer's last point is therefore that layer's total.
        ReDim TempDepth(NumPoints)
        ReDim TempThickness(NumPoints)
        ReDim TempGR(NumPoints)
        ReDim TempPORO(NumPoints)
        ReDim TempPERM(NumPoints)
        ReDim TempSwat(NumPoints)
        ReDim TempSQRTPOROPERM(NumPoints)
        For i = 1 To NumPoints
            If DeltaLayer2(i) = 1 Then
                ' At i = 1 with no flag, the sum adds TempThickness(0), which is zero from the
                ' ReDim. Either way, the first layer starts at point 1.
                TempThickness(i) = impThickness(i)
            Else
                TempThickness(i) = TempThickness(i - 1) + impThickness(i)
            End If
            If GRCheck Then
                If DeltaLayer2(i) = 1 Then
                    TempGR(i) = impGR(i) * impThickness(i)
                Else
                    TempGR(i) = TempGR(i - 1) + impGR(i) * impThickness(i)
                End If
            End If
            If PoroCheck Then
                If DeltaLayer2(i) = 1 Then
                    TempPORO(i) = impPoro(i) * impThickness(i)
                Else
                    TempPORO(i) = TempPORO(i - 1) + impPoro(i) * impThickness(i)
                End If
            End If
            If (PermCheck) Then
                If (DeltaLayer2(i) = 1) Then
                    ' PermTerm already includes the thickness weighting and the averaging
                    ' transform, so the sum is taken as is.
                    TempPERM(i) = PermTerm(i)
                Else
                    TempPERM(i) = TempPERM(i - 1) + PermTerm(i)
                End If
            End If
            If SwCheck Then
                ' SwAvg 1 weights saturation by thickness. SwAvg 2 weights it by porosity times
                ' thickness, which is pore volume. Any other value leaves TempSwat at zero.
                If SwAvg = 1 Then
                    If DeltaLayer2(i) = 1 Then
                        TempSwat(i) = impSwat(i) * impThickness(i)
                    Else
                        TempSwat(i) = TempSwat(i - 1) + impSwat(i) * impThickness(i)
                    End If
                ElseIf SwAvg = 2 Then
                    If DeltaLayer2(i) = 1 Then
                        TempSwat(i) = impSwat(i) * impPoro(i) * impThickness(i)
                    Else
                        TempSwat(i) = TempSwat(i - 1) + impSwat(i) * impPoro(i) * impThickness(i)
                    End If
                End If
            End If
            If (PoroCheck = True) And (PermCheck = True) Then
                If (DeltaLayer2(i) = 1) Then
                    ' Unlike GR and porosity, these values are summed without multiplying by
                    ' thickness, then divided by the layer thickness below.
                    TempSQRTPOROPERM(i) = impSQRTPoroPerm(i)
                Else
                    TempSQRTPOROPERM(i) = TempSQRTPOROPERM(i - 1) + impSQRTPoroPerm(i)
                End If
            End If
        Next

        ' Added as a crown on 1/20/2006
        DeltaLayer2(NumPoints + 1) = 1

        ' Only the top of the first layer comes from the data. Each later top is the previous top
        ' plus the previous layer's thickness, so gaps in impDepth are not carried into Depth.
        Depth(1) = impDepth(1)
        k = 0
        ' A layer closes at point i when point i + 1 starts a new sum. Because of the end marker,
        ' the last point always closes the final layer. Example with 5 points and DeltaLayer2 =
        ' 0,0,1,0,0,1: layer 1 is points 1-2 and layer 2 is points 3-5, so NumLayers = 2.
        For i = 1 To NumPoints
            If (DeltaLayer2(i + 1) = 1) Then
                k = k + 1
                Thickness(k) = TempThickness(i)
                Depth(k + 1) = Depth(k) + Thickness(k)
                If GRCheck Then
                    GR(k) = TempGR(i) / TempThickness(i)
                End If
                If PoroCheck Then
                    PORO(k) = TempPORO(i) / TempThickness(i)
                End If
                If PermCheck Then PERM(k) = PermAverage(TempPERM(i), TempThickness(i))
                If SwCheck Then
                    If (SwAvg = 1) Then
                        SWAT(k) = TempSwat(i) / TempThickness(i)
                    ElseIf (SwAvg = 2) Then
                        ' Divides the pore-volume-weighted sum by the layer's
                        ' porosity-times-thickness sum. TempPORO is only filled when PoroCheck is
                        ' set.
                        SWAT(k) = TempSwat(i) / TempPORO(i)
                    End If
                End If
                If (PoroCheck And PermCheck) Then
                    SQRTPOROPERM(k) = TempSQRTPOROPERM(i) / TempThickness(i)
                End If
            End If
        Next
        NumLayers = k


    End Sub
#End Region

    ' The permeability average chosen in the menu (PermAvg: 1 arithmetic, 2 geometric, 3
    ' harmonic), thickness weighted: the term a point adds to its layer's sum, and the layer's
    ' average from that sum and the layer thickness.
    Private Function PermTerm(ByVal i As Integer) As Double
        Select Case PermAvg
            ' Math.Log of a zero permeability gives negative infinity, and the layer's geometric
            ' average then evaluates to zero.
            Case 2 : Return Math.Log(impPerm(i)) * impThickness(i)
            Case 3 : Return impThickness(i) / impPerm(i)
            Case Else : Return impPerm(i) * impThickness(i)
        End Select
    End Function

    ''' <summary>
    ''' Undoes the transform that PermTerm applied. Example with two 1-unit points of 10 and 1000
    ''' mD: arithmetic gives 2020/2 = 505, geometric gives exp(ln(10^4)/2) = 100, and harmonic gives
    ''' 2/0.101 ≈ 19.8.
    ''' </summary>
    Private Function PermAverage(ByVal sum As Double, ByVal thickness As Double) As Double
        Select Case PermAvg
            Case 2 : Return Math.Exp(sum / thickness)
            Case 3 : Return thickness / sum
            Case Else : Return sum / thickness
        End Select
    End Function

#Region "MDI Functions"

    Public Function FilePathAndOrName(ByVal pFilePathAndOrName As DocumentInterface.FilePathAndOrNameEnum) As String Implements DocumentInterface.FilePathAndOrName
    End Function

    Public ReadOnly Property IsDocumentSaved() As Boolean Implements DocumentInterface.IsDocumentSaved
        Get
        End Get
    End Property

#End Region

#Region "File Operations"
    ''' <summary>
    ''' Resets the form to an empty document. The export buttons are disabled because no layers
    ''' exist yet.
    ''' </summary>
    Private Sub FileNew()
        btnPDF.Enabled = False
        btnExcel.Enabled = False
        ' clean slate
        ImpPoints = 0
        CalcLayers = 0
        ' New arrays with upper index 10000 replace any loaded data with zeros. Every loop uses
        ' indices from 1, so there is room for 10000 points and index 0 is left unused except as
        ' the zero predecessor in CalculateLAYERS.
        ReDim impDepth(10000)
        ReDim impThickness(10000)
        ReDim impCumThickness(10000)
        ReDim impGR(10000)
        ReDim impPoro(10000)
        ReDim impPerm(10000)
        ReDim impSwat(10000)
        ReDim impSQRTPoroPerm(10000)
        ReDim CalcDepth(10000)
        ReDim CalcThick(10000)
        ReDim CalcGR(10000)
        ReDim CalcPoro(10000)
        ReDim CalcPerm(10000)
        ReDim CalcSwat(10000)
        ReDim CalcSQRTPoroPerm(10000)
        chartLayers.Visible = False
        chartSummaryLayers.Visible = False

        txtNoLayers.Text = ""
        ' The grid is initialised after the reset, so its unit captions and visible columns follow
        ' the current AppUnits and check flags.
        Call Init_gridLayers()
        Call Init_Input()
        Me.Text = APP_NAME
    End Sub


    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Call FileNew()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' The dialog is shared with other parts of the form, so its title is set to "Save As ..."
        ' again after use.
        Dim l_SaveFileDialog As SaveFileDialog = sdlgTextFile

        With l_SaveFileDialog
            .Title = "Save Layer Assistant File As ..."
            .AddExtension = True
            .CheckPathExists = True
            .CreatePrompt = False
            .OverwritePrompt = True
            .ValidateNames = True
            .DefaultExt = "LAD"
            .Filter = "Layer Assistant Data (*.lad)|*.lad"

            If .ShowDialog = DialogResult.OK Then
                Me.Cursor = Cursors.WaitCursor
                AssistFileName = .FileName
                m_FileName = .FileName
                ' The path is added to the most-recently-used list before saving. SaveData catches
                ' its own errors, so a failed save still leaves the entry in the list.
                m_MruList.Add(m_FileName)
                Call SaveData(m_FileName)
                Me.Cursor = Cursors.Default
            End If
            .Title = "Save As ..."
        End With
    End Sub


    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click

        ' This dialog component is also used by the CSV import, which sets its own filter and
        ' title each time.
        Dim l_OpenFileDialog As OpenFileDialog = odlgTextFile

        With l_OpenFileDialog
            .CheckFileExists = True
            .CheckPathExists = True
            .DefaultExt = "LAD"
            .DereferenceLinks = True
            .Filter = "Layer Assistant Data (*.lad)|*.lad"
            .Multiselect = False
            .RestoreDirectory = True
            .ShowHelp = True
            .ShowReadOnly = False
            .Title = "Select a Layer Assistant File to open"
            .ValidateNames = True
            If .ShowDialog() = DialogResult.OK Then
                Me.Cursor = Cursors.WaitCursor
                ' The form is cleared before loading, so any element missing from the file leaves
                ' its value at the FileNew default rather than the previous document's value.
                Call FileNew()
                AssistFileName = .FileName
                m_FileName = .FileName
                m_MruList.Add(m_FileName)
                ' Repaints the menu so the newly added recent-file entry is shown.
                mnuBar.Refresh()
                Call LoadData(m_FileName)
                Me.Cursor = Cursors.Default
            End If
        End With
    End Sub


    ' Handler
    Private Sub m_MruList_OpenFile(ByVal file_name As String) Handles m_MruList.OpenFile
        ' LoadData catches exceptions raised inside its own Try and removes the entry itself. This
        ' Catch handles failures raised outside that block, such as in FileNew.
        Try
            Me.Cursor = Cursors.WaitCursor
            Call FileNew()
            AssistFileName = file_name
            Call LoadData(file_name)
            mnuBar.Refresh()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show("Error loading file " & file_name & vbCrLf & _
                ex.Message, "Load Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' A file that fails to open is dropped from the recent list, so it is not offered
            ' again.
            m_MruList.Remove(file_name)
        Finally
        End Try
    End Sub


    ' added 7/20/2007
    Private Sub LoadData(ByVal file_name As String)
        ' The title shows the file name before reading starts, even if the load later fails.
        Text = "Layer Assistant [" + FileTitle(file_name) + "]"

        Dim xmlnr As XmlTextReader = Nothing
        xmlnr = New XmlTextReader(file_name)
        xmlnr.WhitespaceHandling = WhitespaceHandling.None
        ' With no resolver, no external DTDs or entities are fetched while reading.
        xmlnr.XmlResolver = Nothing
        Dim Depthstring As String, GRstring As String, Porostring As String, Permstring As String, Swcstring As String
        Dim j As Integer
        Try
            With xmlnr
                ' Each known element is found by name on its start tag. The following Read moves
                ' to its text node, whose Value holds the stored text. Unknown elements are passed
                ' over.
                Do While .Read
                    If (.Name.Equals("Units")) AndAlso (.IsStartElement = True) Then
                        .Read()
                        AppUnits = .Value
                        If AppUnits = "Oilfield" Then
                            cboAppUnits.SelectedIndex = 0
                        ElseIf AppUnits = "Metric" Then
                            cboAppUnits.SelectedIndex = 1
                        End If
                        Call LayeredUnits(AppUnits)
                    ElseIf (.Name.Equals("LayerProperty")) AndAlso (.IsStartElement = True) Then
                        .Read()
                        ' The stored index is used directly as the combo box position, which
                        ' matches how SaveData records SelectedIndex.
                        LayerProperty = CInt(.Value)
                        cboLayerProperty.SelectedIndex = LayerProperty
                    ElseIf (.Name.Equals("VarianceLag")) AndAlso (.IsStartElement = True) Then
                        .Read()
                        VarianceLag = CInt(.Value)
                        ' A stored zero leaves the spin control at its current value.
                        If VarianceLag <> 0 Then
                            udVarLag.Value = VarianceLag
                        End If
                    ElseIf (.Name.Equals("LayerTolerance")) AndAlso (.IsStartElement = True) Then
                        .Read()
                        ' The tolerance is parsed with the current culture, which matches SaveData
                        ' turning the Double into text by implicit conversion. The point lists
                        ' below use the invariant culture.
                        LayerTolerance = Double.Parse(.Value, styles, curC)
                        If LayerTolerance <> 0 Then
                            txtLayerTolerance.Text = Format(LayerTolerance, "N2")
                        End If
                    ElseIf (.Name.Equals("ImpPoints")) AndAlso (.IsStartElement = True) Then
                        .Read()
                        ImpPoints = CInt(.Value)
                    ElseIf (.Name.Equals("GRCheck")) AndAlso (.IsStartElement = True) Then
                        .Read()
                        ' CBool accepts the "True" or "False" text that SaveData writes for these
                        ' flags.
                        GRCheck = CBool(.Value)
                        chkGR.Checked = GRCheck
                    ElseIf (.Name.Equals("PoroCheck")) AndAlso (.IsStartElement = True) Then
                        .Read()
                        PoroCheck = CBool(.Value)
                        chkPoro.Checked = PoroCheck
                    ElseIf (.Name.Equals("PermCheck")) AndAlso (.IsStartElement = True) Then
                        .Read()
                        PermCheck = CBool(.Value)
                        chkPerm.Checked = PermCheck
                    ElseIf (.Name.Equals("SwCheck")) AndAlso (.IsStartElement = True) Then
                        .Read()
                        SwCheck = CBool(.Value)
                        chkSw.Checked = SwCheck
                    ElseIf (.Name.Equals("DepthString")) AndAlso (.IsStartElement = True) Then
                        .Read()
                        Depthstring = .Value
                    ElseIf (.Name.Equals("GRString")) AndAlso (.IsStartElement = True) Then
                        .Read()
                        GRstring = .Value
                    ElseIf (.Name.Equals("PoroString")) AndAlso (.IsStartElement = True) Then
                        .Read()
                        Porostring = .Value
                    ElseIf (.Name.Equals("PermString")) AndAlso (.IsStartElement = True) Then
                        .Read()
                        Permstring = .Value
                    ElseIf (.Name.Equals("SwcString")) AndAlso (.IsStartElement = True) Then
                        .Read()
                        Swcstring = .Value
                    End If
                Loop
            End With
            ' The lists are read only when the file has points, which mirrors SaveData writing
            ' them only in that case. Each list must hold at least ImpPoints comma-separated
            ' values.
            If ImpPoints > 0 Then
                Dim depth_substring() As String
                depth_substring = Depthstring.Split(","c)
                Dim thickness_substring() As String
                thickness_substring = GRstring.Split(","c)
                Dim Poro_substring() As String
                Poro_substring = Porostring.Split(","c)
                Dim Perm_substring() As String
                Perm_substring = Permstring.Split(","c)
                Dim Sw_substring() As String
                Sw_substring = Swcstring.Split(","c)
                For j = 1 To ImpPoints
                    ' Split gives zero-based pieces while the arrays are 1-based, hence j - 1.
                    impDepth(j) = Double.Parse(depth_substring(j - 1), styles, invC)
                    impGR(j) = Double.Parse(thickness_substring(j - 1), styles, invC)
                    impPoro(j) = Double.Parse(Poro_substring(j - 1), styles, invC)
                    impPerm(j) = Double.Parse(Perm_substring(j - 1), styles, invC)
                    impSwat(j) = Double.Parse(Sw_substring(j - 1), styles, invC)
                Next
                Call MoveGrid_Input()
            End If

        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBox(ex.Message)
            ' Any read or parse error is shown to the user, and the file is removed from the
            ' recent list. The Finally block still closes the reader.
            m_MruList.Remove(file_name)
        Finally
            Cursor = Cursors.Default
            xmlnr.Close()
        End Try

    End Sub


    Private Sub SaveData(ByVal file_name As String)
        Text = "Layer Assistant [" + FileTitle(file_name) + "]"

        Try
            ' Parses the tolerance field so the value written matches what is displayed.
            LayerTolerance = Double.Parse(txtLayerTolerance.Text, styles, curC)
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

        Dim xmlw As XmlTextWriter = Nothing
        ' Creating the writer replaces any existing file at this path with the new content.
        xmlw = New XmlTextWriter(file_name, Encoding.UTF8)
        xmlw.Formatting = Formatting.Indented
        xmlw.Indentation = 4

        Dim j As Integer
        Dim depthstring As String, grstring As String, porostring As String, permstring As String, swcstring As String
        Try

            xmlw.WriteStartElement("LayerAssist_Data")

            ' Save the form settings.
            If cboAppUnits.SelectedIndex = 1 Then
                AppUnits = "Metric"
            Else
                AppUnits = "Oilfield"
            End If
            xmlw.WriteElementString("Units", AppUnits)

            LayerProperty = cboLayerProperty.SelectedIndex
            ' Integer, Double and Boolean values are converted to text implicitly when passed as
            ' the element strings.
            xmlw.WriteElementString("LayerProperty", LayerProperty)
            VarianceLag = CInt(udVarLag.Value)
            xmlw.WriteElementString("VarianceLag", VarianceLag)
            ' The tolerance text is parsed before the file is opened, so a bad value leaves the
            ' existing file untouched.
            xmlw.WriteElementString("LayerTolerance", LayerTolerance)

            xmlw.WriteElementString("ImpPoints", ImpPoints)
            xmlw.WriteElementString("GRCheck", GRCheck)
            xmlw.WriteElementString("PoroCheck", PoroCheck)
            xmlw.WriteElementString("PermCheck", PermCheck)
            xmlw.WriteElementString("SwCheck", SwCheck)

            ' Builds comma-joined lists without a trailing comma. For depths 1000, 1001 and 1002,
            ' point 1 gives "1000,", point 2 adds "1001," and point 3 adds "1002". With a single
            ' point, only the first branch runs, and appending to an unset string just yields the
            ' value.
            If ImpPoints > 0 Then
                For j = 1 To ImpPoints
                    If j = ImpPoints Then
                        depthstring += impDepth(j).ToString(invC)
                        grstring += impGR(j).ToString(invC)
                        porostring += impPoro(j).ToString(invC)
                        permstring += impPerm(j).ToString(invC)
                        swcstring += impSwat(j).ToString(invC)
                    ElseIf j = 1 Then
                        depthstring = impDepth(j).ToString(invC) & ","
                        grstring = impGR(j).ToString(invC) & ","
                        porostring = impPoro(j).ToString(invC) & ","
                        permstring = impPerm(j).ToString(invC) & ","
                        swcstring = impSwat(j).ToString(invC) & ","
                    ElseIf j > 1 And j < ImpPoints Then
                        depthstring += impDepth(j).ToString(invC) & ","
                        grstring += impGR(j).ToString(invC) & ","
                        porostring += impPoro(j).ToString(invC) & ","
                        permstring += impPerm(j).ToString(invC) & ","
                        swcstring += impSwat(j).ToString(invC) & ","
                    End If
                Next
                xmlw.WriteElementString("DepthString", depthstring)
                xmlw.WriteElementString("GRString", grstring)
                xmlw.WriteElementString("PoroString", porostring)
                xmlw.WriteElementString("PermString", permstring)
                xmlw.WriteElementString("SwcString", swcstring)
            End If
            ' Closes the root element, so the document has a single LayerAssist_Data root.
            xmlw.WriteEndElement()
            xmlw.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            xmlw.Close()
        End Try

    End Sub


    ''' <summary>
    ''' Reads depth, GR, porosity, permeability and Sw columns from a comma-separated file into the
    ''' point arrays. Writing starts at index 1, and ImpPoints is set to the number of rows
    ''' accepted.
    ''' </summary>
    Private Sub btnImportCSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportCSV.Click
        Dim strmread As StreamReader
        Dim i As Integer = 1
        Dim scanLine As String
        Dim enUs As IFormatProvider = CultureInfo.CreateSpecificCulture("en-US")
        Dim stringlist() As Object
        ' These flags allow surrounding spaces, signs, a decimal point, group separators and
        ' exponent forms such as 1.5E3. Parsing uses the current culture.
        Const styles As NumberStyles = NumberStyles.AllowTrailingWhite Or _
                      NumberStyles.AllowLeadingWhite Or _
                      NumberStyles.AllowLeadingSign Or _
                      NumberStyles.AllowTrailingSign Or _
                      NumberStyles.AllowDecimalPoint Or _
                      NumberStyles.AllowThousands Or _
                      NumberStyles.AllowExponent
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
                    strmread = New StreamReader(.OpenFile)
                    strmread.BaseStream.Seek(0, SeekOrigin.Begin)
                    ' Reads until Peek reports the end of the stream.
                    While strmread.Peek > -1

                        scanLine = strmread.ReadLine
                        stringlist = scanLine.Split(","c)
                        ' Only rows with exactly five fields and a numeric first field are taken,
                        ' so header lines and blank lines are skipped.
                        If stringlist.Length = 5 And IsDouble(stringlist(0)) Then
                            ' An empty field leaves the existing array value in place. That is
                            ' zero after FileNew, or the value from an earlier load if the form
                            ' was not cleared.
                            If stringlist(0) <> "" Then
                                impDepth(i) = Double.Parse(stringlist(0), styles)
                            End If
                            If stringlist(1) <> "" Then
                                impGR(i) = Double.Parse(stringlist(1), styles)
                            End If
                            If stringlist(2) <> "" Then
                                impPoro(i) = Double.Parse(stringlist(2), styles)
                            End If
                            If stringlist(3) <> "" Then
                                impPerm(i) = Double.Parse(stringlist(3), styles)
                            End If
                            If stringlist(4) <> "" Then
                                impSwat(i) = Double.Parse(stringlist(4), styles)
                            End If
                            ' ImpPoints tracks the last accepted row. Values left from a longer
                            ' earlier data set stay in the arrays but fall outside the count.
                            ImpPoints = i
                            i += 1
                        End If
                    End While
                    ' The grid is refreshed only after the dialog was confirmed and the file was
                    ' read.
                    Call MoveGrid_Input()
                End If

            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text)
        Finally
            If Not (strmread Is Nothing) Then strmread.Close()
        End Try
    End Sub

#End Region


#Region "Grid Layers"
    ''' <summary>
    ''' Rebuilds the results grid header. Column 0 holds the layer number, columns 1-2 hold depth
    ''' and thickness, and columns 3-6 hold the optional properties.
    ''' </summary>
    Private Sub Init_gridLayers()

        With gridLayers
            .Clear(ClearFlags.All)
            .Cols.Count = 7
            ' The header row is made twice the default height so the two-line captions fit.
            .Rows(0).Height = 2 * .Rows.DefaultSize
            .Cols(0).Caption = "Layer" & vbCrLf & "Number"
            ' Any AppUnits value other than exactly "Oilfield" gets the metric captions.
            If AppUnits = "Oilfield" Then
                .Cols(1).Caption = "Depth" & vbCrLf & "[ft]"
                .Cols(2).Caption = "Thickness" & vbCrLf & "[ft]"
            Else
                .Cols(1).Caption = "Depth" & vbCrLf & "[m]"
                .Cols(2).Caption = "Thickness" & vbCrLf & "[m]"
            End If

            .Cols(3).Caption = "Gamma ray" & vbCrLf & "[API]"
            ' Each property column is shown only when its check flag is set, which matches the
            ' averages that CalculateLAYERS fills.
            .Cols(3).Visible = GRCheck
            .Cols(4).Caption = "Porosity" & vbCrLf & "[fraction]"
            .Cols(4).Visible = PoroCheck
            .Cols(5).Caption = "Permeability" & vbCrLf & "[mD]"
            .Cols(5).Visible = PermCheck
            .Cols(6).Caption = "Swc" & vbCrLf & "[fraction]"
            .Cols(6).Visible = SwCheck
            .Cols(0).AllowEditing = True

            Dim i As Integer

            For i = 0 To .Cols.Count - 1
                .Cols(i).Width = -1
                .Cols(i).TextAlignFixed = TextAlignEnum.CenterCenter
            Next

        End With

    End Sub
#End Region

End Class
