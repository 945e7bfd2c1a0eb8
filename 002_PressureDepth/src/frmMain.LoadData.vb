' Loads a saved pressure-versus-depth project from an XML file into the form's shared arrays, then
' rebuilds the charts, list boxes, check lists and combo boxes from it. The work happens in three
' stages. First, one forward pass of an XmlTextReader copies the text of each recognised element
' into local strings: item counts, comma-separated per-item lists, and per-item data strings whose
' element names carry a 1-based index. Second, those strings are split and converted into the
' form-level 1-based arrays for wells, layers, PVT fluids, logs and intersects. Third, the user
' interface is cleared and repopulated, with chart series named from the loaded names and a
' display helper called for each well, PVT fluid and log.
Option Strict Off
Option Explicit On
Imports System.Math
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Xml

Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

#Region "Main load data"

    ''' <summary>
    ''' Reads the project file named by file_name and replaces the form's current data with its
    ''' contents. Conversion and chart errors inside the Try block are reported in a message box
    ''' instead of propagating. Values stored before the failing step stay in the form's arrays.
    ''' </summary>
    Private Sub LoadData(ByVal file_name As String)


        ' FileNew runs before anything is read, so whatever it resets is done before the new
        ' file's values are stored into the shared fields.
        FileNew()

        ' PDPlotFileName keeps the value returned by FileTitle. documentName and documentPath keep
        ' the file name and the folder, split by System.IO.Path.
        PDPlotFileName = FileTitle(file_name)
        ' For example, for a path ending in "\Projects\Field.pdp", documentName becomes
        ' "Field.pdp" and documentPath becomes the full folder path ending in "\Projects".
        documentName = Path.GetFileName(file_name) : documentPath = Path.GetDirectoryName(file_name)

        'Set the caption
        Me.Text = "PDPlot Pressure v's Depth Analysis" & " [" & FileTitle(file_name) & "]"

        ' g indexes the outer item, such as a well, fluid, log or intersect. h indexes a point or
        ' layer within that item. Both are 1-based to match the form arrays.
        Dim g, h As Integer

        'Use XML format to load numeric data
        Dim pdpReader As XmlTextReader = Nothing
        ' The reader is created from the path before the Try block. The Finally block below closes
        ' it whether loading succeeds or fails.
        pdpReader = New XmlTextReader(file_name)
        ' With WhitespaceHandling.None, formatting whitespace between elements is not returned as
        ' nodes. The outer loop therefore sees only element, text and end nodes.
        pdpReader.WhitespaceHandling = WhitespaceHandling.None
        ' With no resolver set, external resources referenced from the document, such as DTDs, are
        ' not fetched.
        pdpReader.XmlResolver = Nothing

        ' The project is flagged as changed and the save commands are enabled as soon as loading
        ' starts, before any data has been read.
        m_DataDirty = True

        SaveDocumentButton.Enabled = True
        SaveDocumentAsButton.Enabled = True


        'Process the XML file
        Try

            'Raw well data per well
            Dim WellCheck() As String, WellTestNo() As String, WellDepthMD() As String, WellDepth() As String, WellPressure() As String, WellHBPressure() As String
            ' These twelve arrays hold one raw comma-separated string per well, indexed 1 to
            ' NoWells. Slot 0 stays unused. They are sized only when the NoWells element is read.
            Dim WellHAPressure() As String, WellMobility() As String, WellTemperature() As String, WellToolTime() As String, WellPDComment() As String, WellLayerDepth() As String

            'Raw PVT and log data
            Dim PVTPDValues() As String, PVTValues() As String, LogDepthStrings() As String, LogValueStrings() As String

            'Comma separated lists read from the file
            Dim WellNameString As String, DateNameString As String, PDPointsString As String, WellSeriesMarkerColorString As String, WellSeriesMarkerStyleString As String, WellSeriesMarkerSizeString As String
            ' Each of these strings holds one comma-separated list for a whole group, with the
            ' first entry belonging to item 1. They are split after the reading loop.
            Dim LayerNameString As String, LayerSeriesLineColorString As String, LayerSeriesLineStyleString As String, LayerSeriesLineSizeString As String
            Dim PVTNameString As String, PVTWellString As String, PVTTypeString As String, PVTSeriesLineColorString As String, PVTSeriesLineStyleString As String, PVTSeriesLineSizeString As String
            Dim LogNameString As String, LogWellString As String, LogPointsString As String, LogSeriesLineColorString As String, LogSeriesLineStyleString As String, LogSeriesLineSizeString As String
            ' Intersect coordinates arrive as comma-separated lists too. They are converted with
            ' Val after the reading loop.
            Dim IntersectNameString As String, IntersectLabelString As String, XInterString As String, YInterString As String, IntersectSeriesMarkerColorString As String, IntersectSeriesMarkerStyleString As String, IntersectSeriesMarkerSizeString As String

            ' Because of Option Strict Off, .Value text can be assigned straight to the numeric
            ' count and unit fields, with the conversion done at run time. Where the target is
            ' numeric, text that cannot be converted raises an exception, which the Catch block
            ' shows as a message.
            With pdpReader

                ' The pattern used throughout is this: when the current node is the start of a
                ' known element, .Read() steps onto its text child and .Value returns that text.
                ' Elements with other names fall through and are skipped by the next loop
                ' iteration.
                Do While .Read

                    ' Only the values 0 and 1 update the combo box and the saved setting. Any
                    ' other DepthUnits value is stored in the field but leaves the combo box and
                    ' setting unchanged.
                    If .Name.Equals("DepthUnits") = True AndAlso .IsStartElement Then
                        .Read() : DepthUnits = .Value
                        ' The setting is written here so the unit choice from the file is also
                        ' stored in My.Settings.
                        If DepthUnits = 0 Then
                            cboUnitsDepth.SelectedIndex = 0
                            My.Settings.DepthUnits = DepthUnits
                        ElseIf DepthUnits = 1 Then
                            cboUnitsDepth.SelectedIndex = 1
                            My.Settings.DepthUnits = DepthUnits
                        End If

                    ' TVDSS is 1 when the box should be ticked. Any other value unticks it.
                    ElseIf .Name.Equals("TVDSSCheck") = True AndAlso .IsStartElement Then
                        .Read() : TVDSS = .Value
                        chkTVDSS.Checked = (TVDSS = 1)
                        ' The CheckedChanged handler is called directly with a new EventArgs, so
                        ' its work runs for the loaded value.
                        chkTVDSS_CheckedChanged(chkTVDSS, New System.EventArgs())

                    ' The pressure unit also sets the PVT pressure caption: 0 gives "[psi]" and 1
                    ' gives "[bar]". Other values leave the caption as it was.
                    ElseIf .Name.Equals("PressureUnits") = True AndAlso .IsStartElement Then
                        .Read() : PressureUnits = .Value
                        If PressureUnits = 0 Then
                            cboUnitsPressure.SelectedIndex = 0
                            My.Settings.PressureUnits = PressureUnits
                            lblPVTPressure.Text = "Pressure [psi]"
                        ElseIf PressureUnits = 1 Then
                            cboUnitsPressure.SelectedIndex = 1
                            My.Settings.PressureUnits = PressureUnits
                            lblPVTPressure.Text = "Pressure [bar]"
                        End If

                    ' Temperature units follow the same 0/1 rule as depth units.
                    ElseIf .Name.Equals("TemperatureUnits") = True AndAlso .IsStartElement Then
                        .Read() : TemperatureUnits = .Value
                        If TemperatureUnits = 0 Then
                            cboUnitsTemperature.SelectedIndex = 0
                            My.Settings.TemperatureUnits = TemperatureUnits
                        ElseIf TemperatureUnits = 1 Then
                            cboUnitsTemperature.SelectedIndex = 1
                            My.Settings.TemperatureUnits = TemperatureUnits
                        End If

                        'Well data
                    ElseIf .Name.Equals("NoWells") = True AndAlso .IsStartElement Then
                        ' The per-well arrays are sized here. Every WellN...String element must
                        ' therefore come after NoWells in the file. Before NoWells is read, the
                        ' per-well loop below runs zero times and such elements are silently
                        ' skipped.
                        .Read() : NoWells = .Value
                        ' ReDim without Preserve creates fresh arrays. For example, NoWells = 3
                        ' gives indices 0 to 3, and only 1 to 3 are filled.
                        ReDim WellCheck(NoWells), WellTestNo(NoWells), WellDepthMD(NoWells), WellDepth(NoWells), WellPressure(NoWells), WellHBPressure(NoWells)
                        ReDim WellHAPressure(NoWells), WellMobility(NoWells), WellTemperature(NoWells), WellToolTime(NoWells), WellPDComment(NoWells), WellLayerDepth(NoWells)

                    ' No array is sized for layers, because the layer-depth strings go into
                    ' WellLayerDepth, which is sized by NoWells.
                    ElseIf .Name.Equals("NoLayers") = True AndAlso .IsStartElement Then
                        .Read() : NoLayers = .Value

                    ' Both PVT arrays are sized here. PVTN elements must therefore follow
                    ' NoPVTFluids in the file.
                    ElseIf .Name.Equals("NoPVTFluids") = True AndAlso .IsStartElement Then
                        .Read() : NoPVTFluids = .Value
                        ReDim PVTPDValues(NoPVTFluids), PVTValues(NoPVTFluids)

                    ' Log depth and value strings must likewise follow NoLogs in the file.
                    ElseIf .Name.Equals("NoLogs") = True AndAlso .IsStartElement Then
                        .Read() : NoLogs = .Value
                        ReDim LogDepthStrings(NoLogs), LogValueStrings(NoLogs)

                    ' Intersect data comes only from the comma-separated lists, so no per-item
                    ' array is needed.
                    ElseIf .Name.Equals("NoIntersects") = True AndAlso .IsStartElement Then
                        .Read() : NoIntersects = .Value

                        'Read well data if required
                    ElseIf .Name.Equals("WellNameString") = True AndAlso .IsStartElement Then
                        ' This is the first of the list elements. Each one holds a whole
                        ' comma-separated list, such as "W1, W2" for two wells, which is split
                        ' after the loop.
                        .Read() : WellNameString = .Value

                    ElseIf .Name.Equals("DateNameString") = True AndAlso .IsStartElement Then
                        .Read() : DateNameString = .Value

                    ElseIf .Name.Equals("PDPointsString") = True AndAlso .IsStartElement Then
                        .Read() : PDPointsString = .Value

                    ElseIf .Name.Equals("WellSeriesMarkerColorString") = True AndAlso .IsStartElement Then
                        .Read() : WellSeriesMarkerColorString = .Value

                    ElseIf .Name.Equals("WellSeriesMarkerStyleString") = True AndAlso .IsStartElement Then
                        .Read() : WellSeriesMarkerStyleString = .Value

                    ElseIf .Name.Equals("WellSeriesMarkerSizeString") = True AndAlso .IsStartElement Then
                        .Read() : WellSeriesMarkerSizeString = .Value

                        'Read Layer data if required
                    ElseIf .Name.Equals("LayerNameString") = True AndAlso .IsStartElement Then
                        .Read() : LayerNameString = .Value

                    ElseIf .Name.Equals("LayerSeriesLineColorString") = True AndAlso .IsStartElement Then
                        .Read() : LayerSeriesLineColorString = .Value

                    ElseIf .Name.Equals("LayerSeriesLineStyleString") = True AndAlso .IsStartElement Then
                        .Read() : LayerSeriesLineStyleString = .Value

                    ElseIf .Name.Equals("LayerSeriesLineSizeString") = True AndAlso .IsStartElement Then
                        .Read() : LayerSeriesLineSizeString = .Value

                        'Read PVT data if required
                    ElseIf .Name.Equals("PVTNameString") = True AndAlso .IsStartElement Then
                        .Read() : PVTNameString = .Value

                    ElseIf .Name.Equals("PVTWellString") = True AndAlso .IsStartElement Then
                        .Read() : PVTWellString = .Value

                    ElseIf .Name.Equals("PVTTypeString") = True AndAlso .IsStartElement Then
                        .Read() : PVTTypeString = .Value

                    ElseIf .Name.Equals("PVTSeriesLineColorString") = True AndAlso .IsStartElement Then
                        .Read() : PVTSeriesLineColorString = .Value

                    ElseIf .Name.Equals("PVTSeriesLineStyleString") = True AndAlso .IsStartElement Then
                        .Read() : PVTSeriesLineStyleString = .Value

                    ElseIf .Name.Equals("PVTSeriesLineSizeString") = True AndAlso .IsStartElement Then
                        .Read() : PVTSeriesLineSizeString = .Value

                        'Read Log data if required
                    ElseIf .Name.Equals("LogNameString") = True AndAlso .IsStartElement Then
                        .Read() : LogNameString = .Value

                    ElseIf .Name.Equals("LogWellString") = True AndAlso .IsStartElement Then
                        .Read() : LogWellString = .Value

                    ElseIf .Name.Equals("LogPointsString") = True AndAlso .IsStartElement Then
                        .Read() : LogPointsString = .Value

                    ElseIf .Name.Equals("LogSeriesLineColorString") = True AndAlso .IsStartElement Then
                        .Read() : LogSeriesLineColorString = .Value

                    ElseIf .Name.Equals("LogSeriesLineStyleString") = True AndAlso .IsStartElement Then
                        .Read() : LogSeriesLineStyleString = .Value

                    ElseIf .Name.Equals("LogSeriesLineSizeString") = True AndAlso .IsStartElement Then
                        .Read() : LogSeriesLineSizeString = .Value

                        'Read Intersect data if required
                    ElseIf .Name.Equals("IntersectNameString") = True AndAlso .IsStartElement Then
                        .Read() : IntersectNameString = .Value

                    ElseIf .Name.Equals("IntersectLabelString") = True AndAlso .IsStartElement Then
                        .Read() : IntersectLabelString = .Value

                    ElseIf .Name.Equals("XInterString") = True AndAlso .IsStartElement Then
                        .Read() : XInterString = .Value

                    ElseIf .Name.Equals("YInterString") = True AndAlso .IsStartElement Then
                        .Read() : YInterString = .Value

                    ElseIf .Name.Equals("IntersectSeriesMarkerColorString") = True AndAlso .IsStartElement Then
                        .Read() : IntersectSeriesMarkerColorString = .Value

                    ElseIf .Name.Equals("IntersectSeriesMarkerStyleString") = True AndAlso .IsStartElement Then
                        .Read() : IntersectSeriesMarkerStyleString = .Value

                    ElseIf .Name.Equals("IntersectSeriesMarkerSizeString") = True AndAlso .IsStartElement Then
                        .Read() : IntersectSeriesMarkerSizeString = .Value

                    End If

                    ' This runs on every node, after the fixed-name chain. If that chain already
                    ' matched, .Read() has moved onto a text node, so none of the indexed names
                    ' below can match on the same pass. For example, with NoWells = 2 the names
                    ' "Well1PressureString" and "Well2PressureString" are both tested.
                    If NoWells > 0 Then
                        'Read the appropriate data and assign to the variables
                        For g = 1 To NoWells
                            ' The index is built into the element name by string concatenation.
                            ' With g = 10, for example, the name tested is "Well10CheckedString".
                            If .Name.Equals("Well" & g & "CheckedString") = True AndAlso .IsStartElement Then
                                .Read() : WellCheck(g) = .Value
                            ElseIf .Name.Equals("Well" & g & "TestNoString") = True AndAlso .IsStartElement Then
                                .Read() : WellTestNo(g) = .Value
                            ElseIf .Name.Equals("Well" & g & "DepthMDString") = True AndAlso .IsStartElement Then
                                .Read() : WellDepthMD(g) = .Value
                            ElseIf .Name.Equals("Well" & g & "DepthString") = True AndAlso .IsStartElement Then
                                .Read() : WellDepth(g) = .Value
                            ElseIf .Name.Equals("Well" & g & "PressureString") = True AndAlso .IsStartElement Then
                                .Read() : WellPressure(g) = .Value
                            ElseIf .Name.Equals("Well" & g & "HBPressureString") = True AndAlso .IsStartElement Then
                                .Read() : WellHBPressure(g) = .Value
                            ElseIf .Name.Equals("Well" & g & "HAPressureString") = True AndAlso .IsStartElement Then
                                .Read() : WellHAPressure(g) = .Value
                            ElseIf .Name.Equals("Well" & g & "MobilityString") = True AndAlso .IsStartElement Then
                                .Read() : WellMobility(g) = .Value
                            ElseIf .Name.Equals("Well" & g & "TemperatureString") = True AndAlso .IsStartElement Then
                                .Read() : WellTemperature(g) = .Value
                            ElseIf .Name.Equals("Well" & g & "ToolTimeString") = True AndAlso .IsStartElement Then
                                .Read() : WellToolTime(g) = .Value
                            ElseIf .Name.Equals("Well" & g & "PDCommentString") = True AndAlso .IsStartElement Then
                                .Read() : WellPDComment(g) = .Value
                            End If
                        Next g
                    End If

                    ' Layer depths are stored per well, one comma-separated string per well
                    ' listing a depth for each layer. The loop therefore runs over NoWells, not
                    ' NoLayers.
                    If NoLayers > 0 Then

                        ' For example, with 2 wells and 3 layers the file carries
                        ' Well1LayerDepthString and Well2LayerDepthString, each holding three
                        ' values.
                        For g = 1 To NoWells
                            If .Name.Equals("Well" & g & "LayerDepthString") = True AndAlso .IsStartElement Then
                                .Read() : WellLayerDepth(g) = .Value
                            End If
                        Next g
                    End If

                    ' Each fluid has two strings. PVTNPDValues holds the reference depth and three
                    ' pressures, and PVTNPVTString holds the type-specific properties decoded
                    ' further down.
                    If NoPVTFluids > 0 Then
                        For g = 1 To NoPVTFluids
                            If .Name.Equals("PVT" & g & "PDValues") = True AndAlso .IsStartElement Then
                                .Read() : PVTPDValues(g) = .Value
                            ElseIf .Name.Equals("PVT" & g & "PVTString") = True AndAlso .IsStartElement Then
                                .Read() : PVTValues(g) = .Value
                            End If
                        Next g
                    End If

                    ' Each log carries matching depth and value strings, paired by position when
                    ' they are converted below.
                    If NoLogs > 0 Then
                        For g = 1 To NoLogs

                            If .Name.Equals("Log" & g & "LogDepthString") = True AndAlso .IsStartElement Then
                                .Read() : LogDepthStrings(g) = .Value

                            ElseIf .Name.Equals("Log" & g & "LogValueString") = True AndAlso .IsStartElement Then
                                .Read() : LogValueStrings(g) = .Value
                            End If
                        Next g
                    End If

                Loop
            End With

            'Assign values to well variables and other variables
            If NoWells > 0 Then
                ' From here on, the lists read above are split by comma and entry g - 1 is stored
                ' in the 1-based form arrays at index g. Each list must have at least NoWells
                ' entries. Otherwise indexing past its end raises an exception, which the Catch
                ' block reports.
                Dim WellNameArray() As String = Nothing, WellDateArray() As String = Nothing, PointsArray() As String = Nothing, WellSeriesMarkerColorArray() As String = Nothing, WellSeriesMarkerStyleArray() As String = Nothing, WellSeriesMarkerSizeArray() As String = Nothing
                ' String.Split keeps surrounding spaces. For example, "Alpha, Beta" gives "Alpha"
                ' and " Beta", which is why the names are passed through Trim.
                WellNameArray = WellNameString.Split(New Char() {","c})
                WellDateArray = DateNameString.Split(New Char() {","c})
                PointsArray = PDPointsString.Split(New Char() {","c})
                WellSeriesMarkerColorArray = WellSeriesMarkerColorString.Split(New Char() {","c})
                WellSeriesMarkerStyleArray = WellSeriesMarkerStyleString.Split(New Char() {","c})
                WellSeriesMarkerSizeArray = WellSeriesMarkerSizeString.Split(New Char() {","c})
                For g = 1 To NoWells
                    WellName(g) = Trim(WellNameArray(g - 1))
                    ' DateTime.Parse uses the current culture. A date string that cannot be parsed
                    ' throws, and the rest of the load is abandoned.
                    WellDate(g) = DateTime.Parse(WellDateArray(g - 1))
                    ' NoPoints_PD(g) sets how many entries are taken from each of that well's
                    ' per-point strings further down.
                    NoPoints_PD(g) = CInt(PointsArray(g - 1))

                    ' Colours are stored as signed ARGB integers. For example, "-65536" converts
                    ' to opaque red, because the alpha byte is FF and the red byte is FF.
                    WellSeriesMarkerColor(g) = Drawing.Color.FromArgb(CInt(WellSeriesMarkerColorArray(g - 1)))
                    WellSeriesMarkerStyle(g) = WellSeriesMarkerStyleArray(g - 1)
                    WellSeriesMarkerSize(g) = WellSeriesMarkerSizeArray(g - 1)

                    ' A stored marker size of 0 is replaced by the form's default SMarkerSize, so
                    ' the series is not drawn with zero-size markers.
                    If (WellSeriesMarkerSize(g) = 0) Then
                        WellSeriesMarkerSize(g) = SMarkerSize
                    End If

                Next g
            End If

            ' Layer names and line styles come from comma-separated lists with one entry per
            ' layer, and entry h - 1 belongs to layer h.
            If NoLayers > 0 Then
                Dim LayerNameArray() As String = Nothing, LayerSeriesLineColorArray() As String = Nothing, LayerSeriesLineStyleArray() As String = Nothing, LayerSeriesLineSizeArray() As String = Nothing
                LayerNameArray = LayerNameString.Split(New Char() {","c})
                LayerSeriesLineColorArray = LayerSeriesLineColorString.Split(New Char() {","c})
                LayerSeriesLineStyleArray = LayerSeriesLineStyleString.Split(New Char() {","c})
                LayerSeriesLineSizeArray = LayerSeriesLineSizeString.Split(New Char() {","c})

                ' LayerName(g) here is indexed by layer, not by well, even though the loop
                ' variable is g.
                For g = 1 To NoLayers
                    LayerName(g) = Trim(LayerNameArray(g - 1))
                    LayerSeriesLineColor(g) = Drawing.Color.FromArgb(CInt(LayerSeriesLineColorArray(g - 1)))
                    LayerSeriesLineStyle(g) = LayerSeriesLineStyleArray(g - 1)
                    LayerSeriesLineSize(g) = LayerSeriesLineSizeArray(g - 1)
                Next
            End If

            'Assign values to PVT variables
            If NoPVTFluids > 0 Then

                ' PVT fluids use the same split-then-index pattern. Every list needs at least
                ' NoPVTFluids entries.
                Dim PVTNameArray() As String = Nothing, PVTWellArray() As String = Nothing, PVTSeriesLineColorArray() As String = Nothing, PVTSeriesLineStyleArray() As String = Nothing, PVTSeriesLineSizeArray() As String = Nothing, PVTTypeArray() As String = Nothing
                PVTNameArray = PVTNameString.Split(New Char() {","c})
                PVTWellArray = PVTWellString.Split(New Char() {","c})
                PVTTypeArray = PVTTypeString.Split(New Char() {","c})
                PVTSeriesLineColorArray = PVTSeriesLineColorString.Split(New Char() {","c})
                PVTSeriesLineStyleArray = PVTSeriesLineStyleString.Split(New Char() {","c})
                PVTSeriesLineSizeArray = PVTSeriesLineSizeString.Split(New Char() {","c})

                For g = 1 To NoPVTFluids
                    PVTName(g) = Trim(PVTNameArray(g - 1))
                    ' The fluid's index is prefixed to its name to form the chart series name. For
                    ' example, fluid 2 named "Oil" gives "2Oil", so two fluids with the same name
                    ' still get distinct series names.
                    PVTSeriesName(g) = g & PVTName(g)
                    PVTWell(g) = PVTWellArray(g - 1)
                    PVTType(g) = Trim(PVTTypeArray(g - 1))
                    PVTSeriesLineColor(g) = Drawing.Color.FromArgb(CInt(PVTSeriesLineColorArray(g - 1)))
                    PVTSeriesLineStyle(g) = PVTSeriesLineStyleArray(g - 1)
                    PVTSeriesLineSize(g) = PVTSeriesLineSizeArray(g - 1)

                Next
            End If

            'Assign values to Log variables
            If NoLogs > 0 Then

                Dim LogNameArray() As String = Nothing, LogWellArray() As String = Nothing, LogPointsArray() As String = Nothing, LogSeriesLineColorArray() As String = Nothing, LogSeriesLineStyleArray() As String = Nothing, LogSeriesLineSizeArray() As String = Nothing
                LogNameArray = LogNameString.Split(New Char() {","c})
                LogWellArray = LogWellString.Split(New Char() {","c})
                LogPointsArray = LogPointsString.Split(New Char() {","c})
                LogSeriesLineColorArray = LogSeriesLineColorString.Split(New Char() {","c})
                LogSeriesLineStyleArray = LogSeriesLineStyleString.Split(New Char() {","c})
                LogSeriesLineSizeArray = LogSeriesLineSizeString.Split(New Char() {","c})

                For g = 1 To NoLogs
                    LogName(g) = Trim(LogNameArray(g - 1))
                    ' LogWell is converted with CInt, so it must be integer text. It later selects
                    ' the well passed to Display_Log_Data.
                    LogWell(g) = CInt(LogWellArray(g - 1))
                    ' The series name is the log name followed by its well number. For example,
                    ' log "GR" on well 3 gives "GR3".
                    LogSeriesName(g) = LogName(g) & LogWell(g)
                    NoPoints_Logs(g) = LogPointsArray(g - 1)
                    LogSeriesLineColor(g) = Drawing.Color.FromArgb(CInt(LogSeriesLineColorArray(g - 1)))
                    LogSeriesLineStyle(g) = LogSeriesLineStyleArray(g - 1)
                    LogSeriesLineSize(g) = LogSeriesLineSizeArray(g - 1)
                Next
            End If

            'Assign values to Intersect variables
            If NoIntersects > 0 Then

                Dim IntersectNameArray() As String = Nothing, IntersectLabelArray() As String = Nothing, IntersectSeriesMarkerColorArray() As String = Nothing, IntersectSeriesMarkerStyleArray() As String = Nothing, IntersectSeriesMarkerSizeArray() As String = Nothing
                Dim XInterArray() As String = Nothing, YInterArray() As String = Nothing
                IntersectNameArray = IntersectNameString.Split(New Char() {","c})
                IntersectLabelArray = IntersectLabelString.Split(New Char() {","c})
                XInterArray = XInterString.Split(New Char() {","c})
                YInterArray = YInterString.Split(New Char() {","c})
                IntersectSeriesMarkerColorArray = IntersectSeriesMarkerColorString.Split(New Char() {","c})
                IntersectSeriesMarkerStyleArray = IntersectSeriesMarkerStyleString.Split(New Char() {","c})
                IntersectSeriesMarkerSizeArray = IntersectSeriesMarkerSizeString.Split(New Char() {","c})

                ' Intersect entries are converted with Val, which takes the leading numeric part
                ' of the text and returns 0 when there is none. For example, Val("1250.5") gives
                ' 1250.5.
                For g = 1 To NoIntersects
                    IntersectName(g) = Trim(IntersectNameArray(g - 1))
                    IntersectLabel(g) = Trim(IntersectLabelArray(g - 1))
                    XInter(g) = Val(XInterArray(g - 1))
                    YInter(g) = Val(YInterArray(g - 1))
                    IntersectSeriesMarkerColor(g) = Drawing.Color.FromArgb(CInt(IntersectSeriesMarkerColorArray(g - 1)))
                    IntersectSeriesMarkerStyle(g) = IntersectSeriesMarkerStyleArray(g - 1)
                    IntersectSeriesMarkerSize(g) = IntersectSeriesMarkerSizeArray(g - 1)

                    ' A zero intersect marker size becomes 10. Well markers use SMarkerSize
                    ' instead.
                    If IntersectSeriesMarkerSize(g) = 0 Then
                        IntersectSeriesMarkerSize(g) = 10
                    End If
                Next g
            End If

            'Assign values to the well arrays (main data)
            If NoWells > 0 Then
                ' Wells with zero points are skipped, so their per-point strings are never split.
                For g = 1 To NoWells
                    ' For each well, the eleven per-point strings are split, and entry h - 1 of
                    ' each becomes point h. Every string must hold at least NoPoints_PD(g)
                    ' entries.
                    If NoPoints_PD(g) > 0 Then

                        Dim WCheckArray() As String = Nothing, WTestNoArray() As String = Nothing, WDepthMDArray() As String = Nothing, WDepthArray() As String = Nothing
                        Dim WPressureArray() As String = Nothing, WHBPressureArray() As String = Nothing, WHAPressureArray() As String = Nothing, WMobilityArray() As String = Nothing
                        Dim WTemperatureArray() As String = Nothing, WToolTimeArray() As String = Nothing, WPDCommentArray() As String = Nothing

                        'String arrays
                        WCheckArray = WellCheck(g).Split(New Char() {","c})
                        ' Every per-point field of a well is split the same way, so the same
                        ' position in each list describes the same test point.
                        WTestNoArray = WellTestNo(g).Split(New Char() {","c})
                        WDepthMDArray = WellDepthMD(g).Split(New Char() {","c})
                        WDepthArray = WellDepth(g).Split(New Char() {","c})
                        WPressureArray = WellPressure(g).Split(New Char() {","c})
                        WHBPressureArray = WellHBPressure(g).Split(New Char() {","c})
                        WHAPressureArray = WellHAPressure(g).Split(New Char() {","c})
                        WMobilityArray = WellMobility(g).Split(New Char() {","c})
                        WTemperatureArray = WellTemperature(g).Split(New Char() {","c})
                        WToolTimeArray = WellToolTime(g).Split(New Char() {","c})
                        WPDCommentArray = WellPDComment(g).Split(New Char() {","c})

                        'Assign values 
                        For h = 1 To NoPoints_PD(g)

                            ' Only the exact text "True", after trimming, ticks a point. "true",
                            ' "1" and empty entries all leave it unticked.
                            If Trim(WCheckArray(h - 1)) = "True" Then
                                Checked(g, h) = True
                            Else
                                Checked(g, h) = False
                            End If
                            ' Numeric fields go through Val. An entry such as "abc" becomes 0
                            ' instead of raising an exception.
                            TestNo(g, h) = Val(WTestNoArray(h - 1))
                            DepthMD(g, h) = Val(WDepthMDArray(h - 1))
                            Depth(g, h) = Val(WDepthArray(h - 1))
                            Pressure(g, h) = Val(WPressureArray(h - 1))
                            HBPressure(g, h) = Val(WHBPressureArray(h - 1))
                            HAPressure(g, h) = Val(WHAPressureArray(h - 1))
                            Mobility(g, h) = Val(WMobilityArray(h - 1))
                            Temperature(g, h) = Val(WTemperatureArray(h - 1))
                            ToolTime(g, h) = Val(WToolTimeArray(h - 1))
                            PDComment(g, h) = Trim(WPDCommentArray(h - 1))

                        Next h
                    End If
                Next g
            End If

            'Assign values to Layer variables
            If NoLayers > 0 Then
                ' Each well's layer string is split, and entry h - 1 becomes the depth of layer h
                ' in LDepth(g, h).
                For g = 1 To NoWells
                    Dim LayerArray() As String = Nothing
                    LayerArray = WellLayerDepth(g).Split(New Char() {","c})
                    For h = 1 To NoLayers
                        LDepth(g, h) = Val(LayerArray(h - 1))
                    Next h

                Next g
            End If

            'Assign values to the gradient arrays
            If NoPVTFluids > 0 Then
                ' PVTPDValues is decoded the same way for all four types. Entry 0 is the reference
                ' depth stored at DepthPVT(g, 2), and entries 1 to 3 are the three pressures. The
                ' second string's layout depends on the fluid type.
                For g = 1 To NoPVTFluids
                    'Assign values to the gradients
                    If PVTType(g) = "Gas" Then
                        'Assign values to the reservoir data
                        Dim PVTDepthArray() As String = Nothing
                        ' The depth and pressure string must have at least four entries. Fewer
                        ' entries make the indexing throw.
                        PVTDepthArray = PVTPDValues(g).Split(New Char() {","c})
                        DepthPVT(g, 2) = Val(PVTDepthArray(0))
                        PressurePVT(g, 1) = Val(PVTDepthArray(1))
                        PressurePVT(g, 2) = Val(PVTDepthArray(2))
                        PressurePVT(g, 3) = Val(PVTDepthArray(3))

                        'Assign values to the gas data
                        Dim GasArray() As String = Nothing
                        ' The gas string is read by fixed position, indices 0 to 18, and so must
                        ' have at least 19 entries.
                        GasArray = PVTValues(g).Split(New Char() {","c})
                        GasGrav(g) = Val(GasArray(0))
                        GasExp(g) = Val(GasArray(1))
                        GasGradient(g) = Val(GasArray(2))
                        COne(g) = Val(GasArray(3))
                        C2(g) = Val(GasArray(4))
                        C3(g) = Val(GasArray(5))
                        C4(g) = Val(GasArray(6))
                        iC4(g) = Val(GasArray(7))
                        C5(g) = Val(GasArray(8))
                        iC5(g) = Val(GasArray(9))
                        C6(g) = Val(GasArray(10))
                        C7(g) = Val(GasArray(11))
                        H2S(g) = Val(GasArray(12))
                        CO2(g) = Val(GasArray(13))
                        N2(g) = Val(GasArray(14))
                        TempPVT(g) = Val(GasArray(15))
                        PsPr(g) = Val(GasArray(16))
                        PsTr(g) = Val(GasArray(17))
                        Zfact(g) = Val(GasArray(18))

                        ' WellPVTGradient holds the gradient of whichever fluid type was loaded.
                        ' The depth calculations below use only this value.
                        WellPVTGradient(g) = GasGradient(g)

                    ElseIf PVTType(g) = "Oil" Then
                        'Assign values to the reservoir data
                        Dim PVTDepthArray() As String = Nothing
                        PVTDepthArray = PVTPDValues(g).Split(New Char() {","c})
                        DepthPVT(g, 2) = Val(PVTDepthArray(0))
                        PressurePVT(g, 1) = Val(PVTDepthArray(1))
                        PressurePVT(g, 2) = Val(PVTDepthArray(2))
                        PressurePVT(g, 3) = Val(PVTDepthArray(3))

                        'Assign values to the oil data
                        Dim OilArray() As String = Nothing
                        ' The oil string is read at positions 0 to 8. The gradient at position 8
                        ' becomes the fluid's working gradient.
                        OilArray = PVTValues(g).Split(New Char() {","c})
                        APIGravity(g) = Val(OilArray(0))
                        OilDensSC(g) = Val(OilArray(1))
                        OilSG(g) = Val(OilArray(2))
                        GasGravityO(g) = Val(OilArray(3))
                        GasDensSC(g) = Val(OilArray(4))
                        RsRFT(g) = Val(OilArray(5))
                        BoRFT(g) = Val(OilArray(6))
                        OilDensRC(g) = Val(OilArray(7))
                        OilGradient(g) = Val(OilArray(8))

                        WellPVTGradient(g) = OilGradient(g)

                    ElseIf PVTType(g) = "Water" Then
                        'Assign values to the reservoir data
                        Dim PVTDepthArray() As String = Nothing
                        PVTDepthArray = PVTPDValues(g).Split(New Char() {","c})
                        DepthPVT(g, 2) = Val(PVTDepthArray(0))
                        PressurePVT(g, 1) = Val(PVTDepthArray(1))
                        PressurePVT(g, 2) = Val(PVTDepthArray(2))
                        PressurePVT(g, 3) = Val(PVTDepthArray(3))

                        'Assign values to the water data
                        Dim WaterArray() As String = Nothing
                        ' The water string is read at positions 0 to 3, and position 3 is the
                        ' gradient.
                        WaterArray = PVTValues(g).Split(New Char() {","c})
                        TempPVT(g) = Val(WaterArray(0))
                        Salinity(g) = Val(WaterArray(1))
                        WaterDensRC(g) = Val(WaterArray(2))
                        WaterGradient(g) = Val(WaterArray(3))

                        ' A type text that matches none of "Gas", "Oil", "Water" or "Hydrostatic"
                        ' exactly, case included, leaves WellPVTGradient(g) unchanged by this
                        ' loop.
                        WellPVTGradient(g) = WaterGradient(g)

                    ElseIf PVTType(g) = "Hydrostatic" Then
                        'Assign values to the reservoir data
                        Dim PVTDepthArray() As String = Nothing
                        PVTDepthArray = PVTPDValues(g).Split(New Char() {","c})
                        DepthPVT(g, 2) = Val(PVTDepthArray(0))
                        PressurePVT(g, 1) = Val(PVTDepthArray(1))
                        PressurePVT(g, 2) = Val(PVTDepthArray(2))
                        PressurePVT(g, 3) = Val(PVTDepthArray(3))

                        'Assign values to the hydrostatic data
                        Dim HydrostaticArray() As String = Nothing
                        ' A hydrostatic fluid carries only its gradient, at position 0.
                        HydrostaticArray = PVTValues(g).Split(New Char() {","c})
                        HydrostaticGradient(g) = Val(HydrostaticArray(0))

                        WellPVTGradient(g) = HydrostaticGradient(g)

                    End If
                Next g
            End If

            ' Log depth and value strings are split in step, and point h takes entry h - 1 from
            ' both. Each string must hold NoPoints_Logs(g) entries.
            If NoLogs > 0 Then
                For g = 1 To NoLogs
                    Dim LogDepthArray() As String = Nothing, LogValueArray() As String = Nothing
                    LogDepthArray = LogDepthStrings(g).Split(New Char() {","c})
                    LogValueArray = LogValueStrings(g).Split(New Char() {","c})

                    For h = 1 To NoPoints_Logs(g)
                        LogDepth(g, h) = Val(LogDepthArray(h - 1))
                        LogValue(g, h) = Val(LogValueArray(h - 1))
                    Next h
                Next g
            End If

            'Clear charts
            chartMain.Titles.Clear()
            ' The chart titles and series, the check lists and the combo boxes are emptied before
            ' new items are added. Otherwise series names left from an earlier project would clash
            ' with the new ones in Series.Add.
            chartExcess.Titles.Clear()
            chartMain.Series.Clear()
            chartExcess.Series.Clear()

            'Clear legend and check boxes
            chkListWellDisplay.Items.Clear()
            chkListLayerDisplay.Items.Clear()
            chkListPVTDisplay.Items.Clear()
            chkListLogDisplay.Items.Clear()
            chkListIntersections.Items.Clear()

            cboWellAppear.Items.Clear()
            cboLayerAppear.Items.Clear()
            cboGradientAppear.Items.Clear()
            cboLogAppear.Items.Clear()
            cboIntersectAppear.Items.Clear()

            'Remove all series from chart
            ChartLog.Series.Clear()

            'Clear the wells from the list boxes
            lstWellName.Items.Clear()
            lstWellName2.Items.Clear()
            lstWellName3.Items.Clear()

            'PVT
            lstPVTName.Items.Clear()
            lstPVTName2.Items.Clear()

            'Logs
            lstLogName.Items.Clear()
            lstLogName2.Items.Clear()

            'Plot the well data
            For g = 1 To NoWells
                'Add well name to list boxes
                lstWellName.Items.Add(WellName(g))
                lstWellName2.Items.Add(WellName(g))
                lstWellName3.Items.Add(WellName(g))

                'Add series options
                With chartMain
                    .Visible = True
                    ' Chart series are looked up by name, and adding a name that already exists in
                    ' a chart's Series collection raises an exception. Well names must therefore
                    ' differ from each other and from the layer, fluid, log and intersect series
                    ' names.
                    .Series.Add(WellName(g))
                    .Series(WellName(g)).ChartType = DataVisualization.Charting.SeriesChartType.Point
                    .Series(WellName(g)).MarkerColor = WellSeriesMarkerColor(g)
                    .Series(WellName(g)).MarkerStyle = WellSeriesMarkerStyle(g)
                    .Series(WellName(g)).MarkerSize = WellSeriesMarkerSize(g)
                End With

                With chartExcess
                    ' chartExcess gets the same point series with the same marker settings, but it
                    ' is created disabled, so it is not drawn until it is enabled.
                    .Series.Add(WellName(g))
                    .Series(WellName(g)).ChartType = DataVisualization.Charting.SeriesChartType.Point
                    .Series(WellName(g)).MarkerColor = WellSeriesMarkerColor(g)
                    .Series(WellName(g)).MarkerStyle = WellSeriesMarkerStyle(g)
                    .Series(WellName(g)).MarkerSize = WellSeriesMarkerSize(g)
                    .Series(WellName(g)).Enabled = False
                End With

                'Add wells to the check list box
                chkListWellDisplay.Items.Add(WellName(g), CheckState.Checked)

                'Add wells to the combo box in the series tab
                cboWellAppear.Items.Add(WellName(g))

                ' The extra parentheses pass a copy of g, so even a ByRef parameter in
                ' Series_AddXY cannot change this loop's counter.
                Series_AddXY((g))

            Next g

            'Layers
            For g = 1 To NoWells
                ' One line series is built for every well-and-layer pair, so 2 wells with 3 layers
                ' give 6 series in each chart.
                For h = 1 To NoLayers
                    ' For example, well "W1" and layer "Top" give the series name "W1 Top".
                    LayerSeriesName(g, h) = WellName(g) & " " & LayerName(h)

                    With chartMain
                        'Create the series
                        .Series.Add(LayerSeriesName(g, h))
                        .Series(LayerSeriesName(g, h)).ChartArea = "Default"
                        .Series(LayerSeriesName(g, h)).Legend = "Second"
                        .Series(LayerSeriesName(g, h)).IsVisibleInLegend = False
                        ' The layer series use the "Default" chart area and the "Second" legend,
                        ' but are hidden from that legend. Their colour, dash style and width come
                        ' from the layer, so the same layer looks the same across wells.
                        .Series(LayerSeriesName(g, h)).Font = New Font(LabelFont, LabelFontSize)
                        .Series(LayerSeriesName(g, h)).ChartType = DataVisualization.Charting.SeriesChartType.Line
                        .Series(LayerSeriesName(g, h)).Color = LayerSeriesLineColor(h)
                        .Series(LayerSeriesName(g, h)).BorderColor = LayerSeriesLineColor(h)
                        .Series(LayerSeriesName(g, h)).BorderDashStyle = LayerSeriesLineStyle(h)
                        .Series(LayerSeriesName(g, h)).BorderWidth = LayerSeriesLineSize(h)
                    End With

                    'Chart excess
                    With chartExcess
                        'Create the series
                        .Series.Add(LayerSeriesName(g, h))
                        .Series(LayerSeriesName(g, h)).ChartArea = "Default"
                        .Series(LayerSeriesName(g, h)).Legend = "Second"
                        .Series(LayerSeriesName(g, h)).IsVisibleInLegend = False
                        .Series(LayerSeriesName(g, h)).Font = New Font(LabelFont, LabelFontSize)
                        .Series(LayerSeriesName(g, h)).ChartType = DataVisualization.Charting.SeriesChartType.Line
                        .Series(LayerSeriesName(g, h)).Color = LayerSeriesLineColor(h)
                        .Series(LayerSeriesName(g, h)).BorderColor = LayerSeriesLineColor(h)
                        .Series(LayerSeriesName(g, h)).BorderDashStyle = LayerSeriesLineStyle(h)
                        .Series(LayerSeriesName(g, h)).BorderWidth = LayerSeriesLineSize(h)
                        ' As with the well series, the copies in chartExcess and chartMobility are
                        ' created disabled.
                        .Series(LayerSeriesName(g, h)).Enabled = False
                    End With

                    'Chart Mobility
                    With chartMobility
                        'Create the series
                        .Series.Add(LayerSeriesName(g, h))
                        .Series(LayerSeriesName(g, h)).ChartArea = "Default"
                        .Series(LayerSeriesName(g, h)).Legend = "Second"
                        .Series(LayerSeriesName(g, h)).IsVisibleInLegend = False
                        .Series(LayerSeriesName(g, h)).Font = New Font(LabelFont, LabelFontSize)
                        .Series(LayerSeriesName(g, h)).ChartType = DataVisualization.Charting.SeriesChartType.Line
                        .Series(LayerSeriesName(g, h)).Color = LayerSeriesLineColor(h)
                        .Series(LayerSeriesName(g, h)).BorderColor = LayerSeriesLineColor(h)
                        .Series(LayerSeriesName(g, h)).BorderDashStyle = LayerSeriesLineStyle(h)
                        .Series(LayerSeriesName(g, h)).BorderWidth = LayerSeriesLineSize(h)
                        .Series(LayerSeriesName(g, h)).Enabled = False
                    End With

                    'Add the layer series to the log chart
                    With ChartLog
                        ' In ChartLog the layer series are added with the same line settings. No
                        ' chart area is assigned here, unlike in the other charts.
                        .Series.Add(LayerSeriesName(g, h))
                        .Series(LayerSeriesName(g, h)).Legend = "Second"
                        .Series(LayerSeriesName(g, h)).IsVisibleInLegend = False
                        .Series(LayerSeriesName(g, h)).Font = New Font(LabelFont, LabelFontSize)
                        .Series(LayerSeriesName(g, h)).ChartType = DataVisualization.Charting.SeriesChartType.Line
                        .Series(LayerSeriesName(g, h)).Color = LayerSeriesLineColor(h)
                        .Series(LayerSeriesName(g, h)).BorderColor = LayerSeriesLineColor(h)
                        .Series(LayerSeriesName(g, h)).BorderDashStyle = LayerSeriesLineStyle(h)
                        .Series(LayerSeriesName(g, h)).BorderWidth = LayerSeriesLineSize(h)

                        ' When DisplayLayerLabels is set, point labels on these series are
                        ' positioned with the custom "Left" label style.
                        If (DisplayLayerLabels) Then
                            .Series(LayerSeriesName(g, h)).Item("LabelStyle") = "Left"
                        End If

                    End With

                Next h

                ' This runs once per well, after all of that well's layer series exist, and
                ' receives the well index and chartMain.
                Series_AddXY_Layer((g), chartMain)
            Next g

            'Add layers to the check list box and the combo box data
            For h = 1 To NoLayers
                ' Layer names go into the check list, ticked, and into the appearance combo box,
                ' in the same order as the layer index.
                chkListLayerDisplay.Items.Add(LayerName(h), CheckState.Checked)
                cboLayerAppear.Items.Add(LayerName(h))
            Next h

            'Display the first well if there is a well
            If lstWellName.Items.Count > 0 Then lstWellName.SelectedIndex = 0

            'Display the well input form
            TabInputData.Visible = True
            chartMain.Visible = True

            ' The selection handler is called directly so that the view tied to the selected well
            ' is refreshed after loading.
            lstWellName_SelectedIndexChanged(lstWellName, New System.EventArgs())

            'Call numeric grid moves

            Move_Grid()

            'Call Layer grid moves
            Move_Grid_Layer()

            'PVT
            If NoPVTFluids > 0 Then
                ' For each fluid, its name is added to the two lists, to the check list (ticked)
                ' and to the appearance combo box. A line series is then created in chartMain and
                ' chartExcess under its indexed series name.
                For g = 1 To NoPVTFluids
                    lstPVTName.Items.Add(PVTName(g))
                    lstPVTName2.Items.Add(PVTName(g))
                    chkListPVTDisplay.Items.Add(PVTName(g), CheckState.Checked)
                    cboGradientAppear.Items.Add(PVTName(g))

                    With chartMain

                        .Series.Add(PVTSeriesName(g))
                        .Series(PVTSeriesName(g)).ChartType = DataVisualization.Charting.SeriesChartType.Line
                        .Series(PVTSeriesName(g)).Font = New Font(PVTFont, PVTFontSize)
                        .Series(PVTSeriesName(g)).Legend = "Second"
                        .Series(PVTSeriesName(g)).IsVisibleInLegend = False
                        .Series(PVTSeriesName(g)).Color = PVTSeriesLineColor(g)
                        .Series(PVTSeriesName(g)).BorderColor = PVTSeriesLineColor(g)
                        .Series(PVTSeriesName(g)).BorderDashStyle = PVTSeriesLineStyle(g)
                        .Series(PVTSeriesName(g)).BorderWidth = PVTSeriesLineSize(g)

                    End With
                    With chartExcess

                        ' In chartExcess the fluid's series is shown in the legend under its plain
                        ' name and created disabled.
                        .Series.Add(PVTSeriesName(g))
                        .Series(PVTSeriesName(g)).ChartType = DataVisualization.Charting.SeriesChartType.Line
                        .Series(PVTSeriesName(g)).Font = New Font(PVTFont, PVTFontSize)
                        .Series(PVTSeriesName(g)).IsVisibleInLegend = True
                        .Series(PVTSeriesName(g)).LegendText = PVTName(g)
                        .Series(PVTSeriesName(g)).Enabled = False
                        .Series(PVTSeriesName(g)).Color = PVTSeriesLineColor(g)
                        .Series(PVTSeriesName(g)).BorderColor = PVTSeriesLineColor(g)
                        .Series(PVTSeriesName(g)).BorderDashStyle = PVTSeriesLineStyle(g)
                        .Series(PVTSeriesName(g)).BorderWidth = PVTSeriesLineSize(g)

                        ' A companion series named "Ghost" plus the fluid's series name is added
                        ' with a fixed colour and width 1, and kept out of the legend.
                        .Series.Add("Ghost" & PVTSeriesName(g))
                        .Series("Ghost" & PVTSeriesName(g)).ChartType = DataVisualization.Charting.SeriesChartType.Line
                        .Series("Ghost" & PVTSeriesName(g)).IsVisibleInLegend = False
                        .Series("Ghost" & PVTSeriesName(g)).Color = Drawing.Color.FromArgb(27)
                        .Series("Ghost" & PVTSeriesName(g)).BorderColor = Drawing.Color.FromArgb(27)
                        .Series("Ghost" & PVTSeriesName(g)).BorderWidth = 1

                    End With

                    'Convert TVD and Pressures if required
                    If (DepthUnits = 1) Then
                        ' The reference depth and pressures are multiplied by metretofeet and
                        ' bartopsi before the calculation and by the inverse factors afterwards.
                        ' The arithmetic below therefore always uses one unit system, whatever the
                        ' display units.
                        DepthPVT(g, 2) = DepthPVT(g, 2) * metretofeet ' Convert to feet
                    End If

                    If (PressureUnits = 1) Then
                        PressurePVT(g, 1) = PressurePVT(g, 1) * bartopsi ' Convert to psi
                        PressurePVT(g, 2) = PressurePVT(g, 2) * bartopsi ' Convert to psi
                        PressurePVT(g, 3) = PressurePVT(g, 3) * bartopsi ' Convert to psi
                    End If

                    'Calculate other parameters
                    'TVD
                    CConstant(g) = DepthPVT(g, 2) - (1 / WellPVTGradient(g)) * PressurePVT(g, 2)

                    'Main reference depth points
                    DepthPVT(g, 1) = DepthPVT(g, 2) - Abs(PressurePVT(g, 2) - PressurePVT(g, 1)) * (1 / WellPVTGradient(g))
                    ' CConstant is the depth intercept of the line D = C + P / gradient through
                    ' the reference point. Points 1 and 3 are placed above and below that point by
                    ' the pressure differences divided by the gradient. For example, with
                    ' reference depth 10000, pressures 4000, 4500 and 5000, and gradient 0.5, the
                    ' result is CConstant = 1000, DepthPVT(g,1) = 9000 and DepthPVT(g,3) = 11000.
                    DepthPVT(g, 3) = DepthPVT(g, 2) + Abs(PressurePVT(g, 2) - PressurePVT(g, 3)) * (1 / WellPVTGradient(g))

                    ' All three depths are converted back, including DepthPVT(g, 2), which was
                    ' converted forward above. It therefore returns to the unit it was loaded in.
                    If (DepthUnits = 1) Then
                        DepthPVT(g, 1) = DepthPVT(g, 1) * feettometre ' Convert to meters
                        DepthPVT(g, 2) = DepthPVT(g, 2) * feettometre ' Convert to meters
                        DepthPVT(g, 3) = DepthPVT(g, 3) * feettometre ' Convert to meters
                    End If

                    If (PressureUnits = 1) Then
                        PressurePVT(g, 1) = PressurePVT(g, 1) * psitobar ' Convert to bar
                        PressurePVT(g, 2) = PressurePVT(g, 2) * psitobar ' Convert to bar
                        PressurePVT(g, 3) = PressurePVT(g, 3) * psitobar ' Convert to bar
                    End If

                    'Update gradient
                    Display_PVT_Data(g)

                Next g

                'Display the first series if there is a series
                lstPVTName.SelectedIndex = 0
                ' This only runs when there is at least one fluid, so index 0 exists. The handler
                ' is then called directly to show that fluid's inputs.
                lstPVTName_SelectedIndexChanged(lstPVTName, New System.EventArgs())
                grpPVTInput.Visible = True

            End If

            'Add the depth log series to the log chart
            ChartLog.Series.Add(ChartLogSeriesName(1))
            ' The depth log series is added to ChartLog even when the file has no logs. Its name
            ' comes from ChartLogSeriesName(1).
            ChartLog.Series(ChartLogSeriesName(1)).IsVisibleInLegend = False
            ChartLog.Series(ChartLogSeriesName(1)).ChartType = DataVisualization.Charting.SeriesChartType.Line
            ChartLog.Series(ChartLogSeriesName(1)).BorderWidth = 2

            'Logs
            If NoLogs > 0 Then
                ' Each log gets list entries, a ticked check-list item, an appearance entry and a
                ' line series in chartMain and chartExcess. The chartMain series is kept out of
                ' the legend, while the chartExcess series appears in it.
                For g = 1 To NoLogs
                    lstLogName.Items.Add(LogName(g))
                    lstLogName2.Items.Add(LogName(g))
                    chkListLogDisplay.Items.Add(LogName(g), CheckState.Checked)
                    cboLogAppear.Items.Add(LogName(g))

                    'Rename the series
                    LogSeriesName(g) = LogName(g) & LogWell(g)

                    With chartMain
                        .Series.Add(LogSeriesName(g))
                        .Series(LogSeriesName(g)).ChartType = DataVisualization.Charting.SeriesChartType.Line
                        .Series(LogSeriesName(g)).Legend = "Second"
                        .Series(LogSeriesName(g)).IsVisibleInLegend = False
                        .Series(LogSeriesName(g)).LegendText = LogName(g)
                        .Series(LogSeriesName(g)).Color = LogSeriesLineColor(g)
                        .Series(LogSeriesName(g)).BorderColor = LogSeriesLineColor(g)
                        .Series(LogSeriesName(g)).BorderDashStyle = LogSeriesLineStyle(g)
                        .Series(LogSeriesName(g)).BorderWidth = LogSeriesLineSize(g)
                    End With

                    With chartExcess
                        .Series.Add(LogSeriesName(g))
                        .Series(LogSeriesName(g)).ChartType = DataVisualization.Charting.SeriesChartType.Line
                        .Series(LogSeriesName(g)).IsVisibleInLegend = True
                        .Series(LogSeriesName(g)).LegendText = LogName(g)
                        .Series(LogSeriesName(g)).Color = LogSeriesLineColor(g)
                        .Series(LogSeriesName(g)).BorderColor = LogSeriesLineColor(g)
                        .Series(LogSeriesName(g)).BorderDashStyle = LogSeriesLineStyle(g)
                        .Series(LogSeriesName(g)).BorderWidth = LogSeriesLineSize(g)
                    End With

                    ' The log's well number and its own index are passed, so the helper can draw
                    ' the log's points for that well.
                    Display_Log_Data(LogWell(g), g)

                Next g
                ' The first log is selected, and the log list, clipping group and CSV import
                ' button are shown, only when the file had logs.
                lstLogName.SelectedIndex = 0
                lstLogName.Visible = True
                grpboxClipLogs.Visible = True
                btnImportCSV3.Visible = True
            End If

            'Call grid moves for the logs
            Move_Grid_Logs(LogSelect)

            'Plot Intersect Data
            If NoIntersects > 0 Then
                ' The delete-intercept button is enabled only when at least one intersect was
                ' loaded, and disabled otherwise.
                mbtnDelIntercept.Enabled = True
                For g = 1 To NoIntersects
                    chkListIntersections.Items.Add(IntersectName(g), CheckState.Checked)
                    cboIntersectAppear.Items.Add(IntersectName(g))

                    With chartMain
                        ' Each intersect becomes a one-point series in chartMain, with its label
                        ' placed to the right and smart labels enabled so labels avoid
                        ' overlapping.
                        .Series.Add(IntersectName(g))
                        .Series(IntersectName(g)).ChartType = DataVisualization.Charting.SeriesChartType.Point
                        .Series(IntersectName(g)).Legend = "Second"
                        .Series(IntersectName(g)).ChartArea = "Default"
                        .Series(IntersectName(g)).IsVisibleInLegend = False
                        .Series(IntersectName(g)).Font = New Font(IntersectFont, IntersectFontSize)
                        ' The single point is at (XInter(g), YInter(g)), and Points(0) is that
                        ' point, so the label is attached to it.
                        .Series(IntersectName(g)).Points.AddXY(XInter(g), YInter(g))
                        .Series(IntersectName(g)).Points(0).Label = IntersectLabel(g)
                        .Series(IntersectName(g)).SmartLabelStyle.Enabled = True
                        .Series(IntersectName(g)).Item("LabelStyle") = "Right"
                        .Series(IntersectName(g)).MarkerColor = IntersectSeriesMarkerColor(g)
                        .Series(IntersectName(g)).MarkerStyle = IntersectSeriesMarkerStyle(g)
                        .Series(IntersectName(g)).MarkerSize = IntersectSeriesMarkerSize(g)
                    End With

                    With chartExcess
                        ' chartExcess gets a matching intersect series with the same marker
                        ' settings, but no point is added to it here.
                        .Series.Add(IntersectName(g))
                        .Series(IntersectName(g)).ChartType = DataVisualization.Charting.SeriesChartType.Point
                        .Series(IntersectName(g)).Legend = "Second"
                        .Series(IntersectName(g)).ChartArea = "Default"
                        .Series(IntersectName(g)).IsVisibleInLegend = False
                        .Series(IntersectName(g)).Font = New Font(IntersectFont, IntersectFontSize)
                        .Series(IntersectName(g)).MarkerColor = IntersectSeriesMarkerColor(g)
                        .Series(IntersectName(g)).MarkerStyle = IntersectSeriesMarkerStyle(g)
                        .Series(IntersectName(g)).MarkerSize = IntersectSeriesMarkerSize(g)
                    End With
                Next g
            Else
                mbtnDelIntercept.Enabled = False
            End If

        Catch ex As Exception
            ' The exception text is shown to the user and the method returns normally. Data
            ' already loaded before the failure stays in the form.
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message)
        Finally
            ' The cursor is reset and the reader closed in Finally, so both happen after a full
            ' load and after an error.
            Me.Cursor = Cursors.Default
            pdpReader.Close()
        End Try

    End Sub

#End Region

End Class
