' Writes the whole in-memory pressure–depth project to an XML file: unit choices, wells and their
' test points, layers, PVT fluids, logs and intersects. A single method turns each one-based
' indexed array into comma-separated text and writes one element per list under one root element.
' A reader must split those lists on commas and rebuild the arrays, using the counts written near
' the top of the file. Per-well, per-fluid and per-log elements carry their index in the element
' name. Commas inside well names and point comments are replaced in memory before joining, so they
' cannot add extra list items.
Imports System.Data.OleDb
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1Command
Imports DevComponents.DotNetBar
Imports System.Math
Imports C1.C1Pdf
Imports System.IO
Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    ''' <summary>
    ''' Saves everything to file_name and renames the window after it. Errors raised while writing
    ''' are shown in a message box and not rethrown, so the caller cannot tell that the save failed.
    ''' Errors raised while opening the file happen before the Try block and do reach the caller.
    ''' </summary>
    Private Sub SaveData(ByVal file_name As String)
        Dim TxString As String
        ' Holds one joined string per well for each test-point attribute. Each array is sized
        ' 0..NoWells and slot 0 is never used, which matches the one-based data arrays.
        Dim TxChecked(), TxTestNum(), TxDepthMD(), TxDepth(), TxPressure(), TxHBPressure(), TxHAPressure(), TxMobility(), TxTemperature(), TxToolTime(), TxPDComment() As String
        Dim WellNameString, WellDateString, WellPDPointsString, WellSeriesMarkerColorString, WellSeriesMarkerStyleString, WellSeriesMarkerSizeString As String
        ' All accumulators start as Nothing, and VB's & operator treats Nothing as an empty
        ' string, so the first append produces just the first value. When a count is zero the
        ' accumulator stays Nothing and an empty element is written for it.
        Dim LayerNameString, LayerSeriesLineColorString, LayerSeriesLineStyleString, LayerSeriesLineSizeString, LayerDepthString(), PVTNameString, PVTWellString, PVTTypeString, PVTSeriesLineColorString, PVTSeriesLineStyleString, PVTSeriesLineSizeString As String
        Dim LogNameString, LogWellString, LogPointsString, LogSeriesLineColorString, LogSeriesLineStyleString, LogSeriesLineSizeString, LogLogDepthString(), LogLogValueString() As String
        Dim IntersectNameString, IntersectLabelString, IntersectXInterString, IntersectYInterString, IntersectSeriesMarkerColorString, IntersectSeriesMarkerStyleString, IntersectSeriesMarkerSizeString As String
        Dim PVTString, PVTPDValuesString As String
        Dim i, j As Integer

        ' Sized before the Try block because it is filled only inside the layer branch but read
        ' for every well in the per-well loop. With no layers, each entry stays Nothing and each
        ' well gets an empty LayerDepthString element.
        ReDim LayerDepthString(NoWells)

        ' The stored name and the title bar change before any data is written, so they still show
        ' the new name if the write later fails.
        PDPlotFileName = FileStuff.FileTitle(file_name)
        Me.Text = "PDPlot Pressure v's Depth Analysis [" & FileStuff.FileTitle(file_name) & "]"
        ' The writer is created outside the Try block, so an unopenable path throws straight out
        ' of SaveData. A successful open creates the file or truncates an existing one.
        Dim w As System.Xml.XmlTextWriter = Nothing
        '["Encoding.UTF8" is also the default Value in case of "NULL" is used as Parameter]
        w = New System.Xml.XmlTextWriter(file_name, System.Text.Encoding.UTF8)
        w.Formatting = System.Xml.Formatting.Indented
        w.Indentation = 4
        Try
            m_DataDirty = True

            w.WriteStartElement("PressureDepth_Data") ' Starting XML file

            ' Units are saved as the combo boxes' SelectedIndex values, which are positions in the
            ' item lists rather than unit names. Reordering the combo items would therefore change
            ' the meaning of existing files. A combo with no selection gives -1. These lines also
            ' copy the current UI choice into the DepthUnits and PressureUnits fields.
            DepthUnits = cboUnitsDepth.SelectedIndex
            PressureUnits = cboUnitsPressure.SelectedIndex

            'Describing the XML file content (Actual Values)
            w.WriteElementString("DepthUnits", DepthUnits)
            w.WriteElementString("TVDSSCheck", TVDSS)
            w.WriteElementString("PressureUnits", PressureUnits)
            w.WriteElementString("TemperatureUnits", TemperatureUnits)

            ' The counts come before every list so a loader knows how many items each joined list
            ' holds and how many numbered Well, PVT and Log elements follow.
            w.WriteElementString("NoWells", NoWells)
            w.WriteElementString("NoLayers", NoLayers)
            w.WriteElementString("NoPVTFluids", NoPVTFluids)
            w.WriteElementString("NoLogs", NoLogs)
            w.WriteElementString("NoIntersects", NoIntersects)

            ReDim TxChecked(NoWells)
            ReDim TxPDComment(NoWells)
            ReDim TxTestNum(NoWells)
            ReDim TxDepthMD(NoWells)
            ReDim TxDepth(NoWells)
            ReDim TxToolTime(NoWells)
            ReDim TxTemperature(NoWells)
            ReDim TxHBPressure(NoWells)
            ReDim TxHAPressure(NoWells)
            ReDim TxMobility(NoWells)
            ReDim TxPressure(NoWells)


            ' Commas are the list separator, so commas in well names and in non-empty point
            ' comments are turned into spaces. This changes the live data, not just the saved
            ' copy: a well named "A,B" is still "A B" after saving.
            For i = 1 To NoWells
                WellName(i) = WellName(i).Replace(",", " ")
                For j = 1 To NoPoints_PD(i)
                    If (PDComment(i, j) <> "") Then
                        PDComment(i, j) = PDComment(i, j).Replace(",", " ")
                    End If
                Next j
            Next i

            ' Shared join pattern: every item before the last gets ", " appended and the last item
            ' gets nothing. For example, three wells with 12, 8 and 20 points give
            ' WellPDPointsString = "12, 8, 20". With zero wells the loop does not run.
            For i = 1 To NoWells
                If i < NoWells Then
                    WellNameString = WellNameString & WellName(i) & ", "
                    ' Dates are separated by "," with no following space, unlike the other lists.
                    ' They use a two-digit day, an abbreviated month name and a four-digit year.
                    ' The month name comes from the current culture.
                    WellDateString = WellDateString & WellDate(i).ToString("dd MMM yyyy") & ","
                    WellPDPointsString = WellPDPointsString & NoPoints_PD(i) & ", "
                    ' Colours are stored as signed ARGB integers. Opaque colours have alpha 255
                    ' and so come out negative; opaque red, for example, is -65536.
                    WellSeriesMarkerColorString = WellSeriesMarkerColorString & WellSeriesMarkerColor(i).ToArgb & ", "
                    WellSeriesMarkerStyleString = WellSeriesMarkerStyleString & WellSeriesMarkerStyle(i) & ", "
                    WellSeriesMarkerSizeString = WellSeriesMarkerSizeString & WellSeriesMarkerSize(i) & ", "
                ElseIf i = NoWells Then
                    WellNameString = WellNameString & WellName(i)
                    WellDateString = WellDateString & WellDate(i).ToString("dd MMM yyyy")
                    WellPDPointsString = WellPDPointsString & NoPoints_PD(i)
                    WellSeriesMarkerColorString = WellSeriesMarkerColorString & WellSeriesMarkerColor(i).ToArgb
                    WellSeriesMarkerStyleString = WellSeriesMarkerStyleString & WellSeriesMarkerStyle(i)
                    WellSeriesMarkerSizeString = WellSeriesMarkerSizeString & WellSeriesMarkerSize(i)
                End If
                ' Joins well i's test-point values with the same pattern, one string per
                ' attribute. A well with zero points leaves its entries Nothing, which gives empty
                ' elements. Pressures 3000.5 and 3010 become "3000.5, 3010".
                For j = 1 To NoPoints_PD(i)
                    If j < NoPoints_PD(i) Then
                        TxChecked(i) = TxChecked(i) & Checked(i, j) & ", "
                        TxTestNum(i) = TxTestNum(i) & TestNo(i, j) & ", "
                        TxDepthMD(i) = TxDepthMD(i) & DepthMD(i, j) & ", "
                        TxDepth(i) = TxDepth(i) & Depth(i, j) & ", "
                        TxPressure(i) = TxPressure(i) & Pressure(i, j) & ", "
                        TxHBPressure(i) = TxHBPressure(i) & HBPressure(i, j) & ", "
                        TxHAPressure(i) = TxHAPressure(i) & HAPressure(i, j) & ", "
                        TxMobility(i) = TxMobility(i) & Mobility(i, j) & ", "
                        TxTemperature(i) = TxTemperature(i) & Temperature(i, j) & ", "
                        TxToolTime(i) = TxToolTime(i) & ToolTime(i, j) & ", "
                        ' An empty comment still takes its slot, giving text such as "a, , b".
                        ' This keeps each comment in line with its point index.
                        TxPDComment(i) = TxPDComment(i) & PDComment(i, j) & ", "
                    ElseIf j = NoPoints_PD(i) Then
                        TxChecked(i) = TxChecked(i) & Checked(i, j)
                        TxTestNum(i) = TxTestNum(i) & TestNo(i, j)
                        TxDepthMD(i) = TxDepthMD(i) & DepthMD(i, j)
                        TxDepth(i) = TxDepth(i) & Depth(i, j)
                        TxPressure(i) = TxPressure(i) & Pressure(i, j)
                        TxHBPressure(i) = TxHBPressure(i) & HBPressure(i, j)
                        TxHAPressure(i) = TxHAPressure(i) & HAPressure(i, j)
                        TxMobility(i) = TxMobility(i) & Mobility(i, j)
                        TxTemperature(i) = TxTemperature(i) & Temperature(i, j)
                        TxToolTime(i) = TxToolTime(i) & ToolTime(i, j)
                        TxPDComment(i) = TxPDComment(i) & PDComment(i, j)
                    End If
                Next j
            Next i


            ' These element names are the file format. Dates go under DateNameString and point
            ' counts under PDPointsString, names that differ from the variables here. Renaming any
            ' element stops existing files from matching.
            w.WriteElementString("WellNameString", WellNameString)
            w.WriteElementString("DateNameString", WellDateString)
            w.WriteElementString("PDPointsString", WellPDPointsString)
            w.WriteElementString("WellSeriesMarkerColorString", WellSeriesMarkerColorString)
            w.WriteElementString("WellSeriesMarkerStyleString", WellSeriesMarkerStyleString)
            w.WriteElementString("WellSeriesMarkerSizeString", WellSeriesMarkerSizeString)

            ' Layer names and styles are joined only when layers exist. Otherwise the four layer
            ' elements below are written empty.
            If NoLayers > 0 Then
                For i = 1 To NoLayers
                    If i < NoLayers Then
                        LayerNameString = LayerNameString & LayerName(i) & ", "
                        LayerSeriesLineColorString = LayerSeriesLineColorString & LayerSeriesLineColor(i).ToArgb & ", "
                        LayerSeriesLineStyleString = LayerSeriesLineStyleString & LayerSeriesLineStyle(i) & ", "
                        LayerSeriesLineSizeString = LayerSeriesLineSizeString & LayerSeriesLineSize(i) & ", "
                    ElseIf i = NoLayers Then
                        LayerNameString = LayerNameString & LayerName(i)
                        LayerSeriesLineColorString = LayerSeriesLineColorString & LayerSeriesLineColor(i).ToArgb
                        LayerSeriesLineStyleString = LayerSeriesLineStyleString & LayerSeriesLineStyle(i)
                        LayerSeriesLineSizeString = LayerSeriesLineSizeString & LayerSeriesLineSize(i)
                    End If
                Next i
                ' Layer depths are kept per well and per layer: LDepth(i, j) is layer j in well i.
                ' Each well gets one string of NoLayers values in layer order, written later as
                ' Well{i}LayerDepthString.
                For i = 1 To NoWells
                    For j = 1 To NoLayers
                        If j < NoLayers Then
                            LayerDepthString(i) = LayerDepthString(i) & LDepth(i, j) & ", "
                        ElseIf j = NoLayers Then
                            LayerDepthString(i) = LayerDepthString(i) & LDepth(i, j)
                        End If
                    Next j
                Next i
            End If
            w.WriteElementString("LayerNameString", LayerNameString)
            w.WriteElementString("LayerSeriesLineColorString", LayerSeriesLineColorString)
            w.WriteElementString("LayerSeriesLineStyleString", LayerSeriesLineStyleString)
            w.WriteElementString("LayerSeriesLineSizeString", LayerSeriesLineSizeString)


            ' Fluid names, well text and type text are written as they are; none of them has its
            ' commas replaced. PVTType also decides later which parameter set each fluid gets.
            If NoPVTFluids > 0 Then
                For i = 1 To NoPVTFluids
                    If i < NoPVTFluids Then
                        PVTNameString = PVTNameString & PVTName(i) & ", "
                        PVTWellString = PVTWellString & PVTWell(i) & ", "
                        PVTTypeString = PVTTypeString & PVTType(i) & ", "
                        PVTSeriesLineColorString = PVTSeriesLineColorString & PVTSeriesLineColor(i).ToArgb & ", "
                        PVTSeriesLineStyleString = PVTSeriesLineStyleString & PVTSeriesLineStyle(i) & ", "
                        PVTSeriesLineSizeString = PVTSeriesLineSizeString & PVTSeriesLineSize(i) & ", "
                    ElseIf i = NoPVTFluids Then
                        PVTNameString = PVTNameString & PVTName(i)
                        PVTWellString = PVTWellString & PVTWell(i)
                        PVTTypeString = PVTTypeString & PVTType(i)
                        PVTSeriesLineColorString = PVTSeriesLineColorString & PVTSeriesLineColor(i).ToArgb
                        PVTSeriesLineStyleString = PVTSeriesLineStyleString & PVTSeriesLineStyle(i)
                        PVTSeriesLineSizeString = PVTSeriesLineSizeString & PVTSeriesLineSize(i)
                    End If
                Next i
            End If
            w.WriteElementString("PVTNameString", PVTNameString)
            w.WriteElementString("PVTWellString", PVTWellString)
            w.WriteElementString("PVTTypeString", PVTTypeString)
            w.WriteElementString("PVTSeriesLineColorString", PVTSeriesLineColorString)
            w.WriteElementString("PVTSeriesLineStyleString", PVTSeriesLineStyleString)
            w.WriteElementString("PVTSeriesLineSizeString", PVTSeriesLineSizeString)

            ' LogPointsString records how many depth/value pairs each Log{i} element pair holds,
            ' so the reader can check or size its arrays.
            If NoLogs > 0 Then
                For i = 1 To NoLogs
                    If i < NoLogs Then
                        LogNameString = LogNameString & LogName(i) & ", "
                        LogWellString = LogWellString & LogWell(i) & ", "
                        LogPointsString = LogPointsString & NoPoints_Logs(i) & ", "
                        LogSeriesLineColorString = LogSeriesLineColorString & LogSeriesLineColor(i).ToArgb & ", "
                        LogSeriesLineStyleString = LogSeriesLineStyleString & LogSeriesLineStyle(i) & ", "
                        LogSeriesLineSizeString = LogSeriesLineSizeString & LogSeriesLineSize(i) & ", "
                    ElseIf i = NoLogs Then
                        LogNameString = LogNameString & LogName(i)
                        LogWellString = LogWellString & LogWell(i)
                        LogPointsString = LogPointsString & NoPoints_Logs(i)
                        LogSeriesLineColorString = LogSeriesLineColorString & LogSeriesLineColor(i).ToArgb
                        LogSeriesLineStyleString = LogSeriesLineStyleString & LogSeriesLineStyle(i)
                        LogSeriesLineSizeString = LogSeriesLineSizeString & LogSeriesLineSize(i)
                    End If
                Next i
            End If
            w.WriteElementString("LogNameString", LogNameString)
            w.WriteElementString("LogWellString", LogWellString)
            w.WriteElementString("LogPointsString", LogPointsString)
            w.WriteElementString("LogSeriesLineColorString", LogSeriesLineColorString)
            w.WriteElementString("LogSeriesLineStyleString", LogSeriesLineStyleString)
            w.WriteElementString("LogSeriesLineSizeString", LogSeriesLineSizeString)

            ' Intersect X and Y positions are written later under XInterString and YInterString,
            ' not under the Intersect-prefixed names.
            If NoIntersects > 0 Then
                For i = 1 To NoIntersects
                    If i < NoIntersects Then
                        IntersectNameString = IntersectNameString & IntersectName(i) & ", "
                        IntersectLabelString = IntersectLabelString & IntersectLabel(i) & ", "
                        IntersectXInterString = IntersectXInterString & XInter(i) & ", "
                        IntersectYInterString = IntersectYInterString & YInter(i) & ", "
                        IntersectSeriesMarkerColorString = IntersectSeriesMarkerColorString & IntersectSeriesMarkerColor(i).ToArgb & ", "
                        IntersectSeriesMarkerStyleString = IntersectSeriesMarkerStyleString & IntersectSeriesMarkerStyle(i) & ", "
                        IntersectSeriesMarkerSizeString = IntersectSeriesMarkerSizeString & IntersectSeriesMarkerSize(i) & ", "
                    ElseIf i = NoIntersects Then
                        IntersectNameString = IntersectNameString & IntersectName(i)
                        IntersectLabelString = IntersectLabelString & IntersectLabel(i)
                        IntersectXInterString = IntersectXInterString & XInter(i)
                        IntersectYInterString = IntersectYInterString & YInter(i)
                        IntersectSeriesMarkerColorString = IntersectSeriesMarkerColorString & IntersectSeriesMarkerColor(i).ToArgb
                        IntersectSeriesMarkerStyleString = IntersectSeriesMarkerStyleString & IntersectSeriesMarkerStyle(i)
                        IntersectSeriesMarkerSizeString = IntersectSeriesMarkerSizeString & IntersectSeriesMarkerSize(i)
                    End If
                Next i
            End If
            w.WriteElementString("IntersectNameString", IntersectNameString)
            w.WriteElementString("IntersectLabelString", IntersectLabelString)
            w.WriteElementString("XInterString", IntersectXInterString)
            w.WriteElementString("YInterString", IntersectYInterString)
            w.WriteElementString("IntersectSeriesMarkerColorString", IntersectSeriesMarkerColorString)
            w.WriteElementString("IntersectSeriesMarkerStyleString", IntersectSeriesMarkerStyleString)
            w.WriteElementString("IntersectSeriesMarkerSizeString", IntersectSeriesMarkerSizeString)

            ' Writes twelve elements per well, each named with the well index, for example
            ' Well2PressureString. They appear in the same order for every well.
            For i = 1 To NoWells
                w.WriteElementString("Well" & i & "CheckedString", TxChecked(i))
                w.WriteElementString("Well" & i & "TestNoString", TxTestNum(i))
                w.WriteElementString("Well" & i & "DepthMDString", TxDepthMD(i))
                w.WriteElementString("Well" & i & "DepthString", TxDepth(i))
                w.WriteElementString("Well" & i & "PressureString", TxPressure(i))
                w.WriteElementString("Well" & i & "HBPressureString", TxHBPressure(i))
                w.WriteElementString("Well" & i & "HAPressureString", TxHAPressure(i))
                w.WriteElementString("Well" & i & "MobilityString", TxMobility(i))
                w.WriteElementString("Well" & i & "TemperatureString", TxTemperature(i))
                w.WriteElementString("Well" & i & "ToolTimeString", TxToolTime(i))
                w.WriteElementString("Well" & i & "PDCommentString", TxPDComment(i))
                w.WriteElementString("Well" & i & "LayerDepthString", LayerDepthString(i))
            Next i
            ' PVTType selects the parameter layout for each fluid. A type that matches none of the
            ' four strings gets no PVT{i} elements at all, which leaves a gap in the numbered
            ' sequence.
            If NoPVTFluids > 0 Then
                For i = 1 To NoPVTFluids
                    Select Case PVTType(i)
                        Case Is = "Gas"
                            ' All four types share one PDValues layout of four values: DepthPVT(i,
                            ' 2) followed by PressurePVT(i, 1), PressurePVT(i, 2) and
                            ' PressurePVT(i, 3).
                            PVTPDValuesString = DepthPVT(i, 2) & ", " & PressurePVT(i, 1) & ", " & PressurePVT(i, 2) & ", " & PressurePVT(i, 3)
                            w.WriteElementString("PVT" & i & "PDValues", PVTPDValuesString)
                            ' The gas string holds 19 values in a fixed order: three gas
                            ' properties, twelve composition entries from COne to N2, then
                            ' TempPVT, PsPr, PsTr and Zfact. A reader finds each value only by its
                            ' position.
                            PVTString = GasGrav(i) & ", " & GasExp(i) & ", " & GasGradient(i)
                            PVTString = PVTString & ", " & COne(i) & ", " & C2(i) & ", " & C3(i) & ", " & C4(i) & ", " & iC4(i) & ", " & C5(i) & ", " & iC5(i) & ", " & C6(i) & ", " & C7(i) & ", " & H2S(i) & ", " & CO2(i) & ", " & N2(i)
                            PVTString = PVTString & ", " & TempPVT(i) & ", " & PsPr(i) & ", " & PsTr(i) & ", " & Zfact(i)
                            w.WriteElementString("PVT" & i & "PVTString", PVTString)
                        Case Is = "Oil"
                            PVTPDValuesString = DepthPVT(i, 2) & ", " & PressurePVT(i, 1) & ", " & PressurePVT(i, 2) & ", " & PressurePVT(i, 3)
                            w.WriteElementString("PVT" & i & "PDValues", PVTPDValuesString)
                            ' The oil string holds nine values in this order; the water string
                            ' below holds four and the hydrostatic string holds a single gradient.
                            PVTString = APIGravity(i) & ", " & OilDensSC(i) & ", " & OilSG(i) & ", " & GasGravityO(i) & ", " & GasDensSC(i) & ", " & RsRFT(i) & ", " & BoRFT(i) & ", " & OilDensRC(i) & ", " & OilGradient(i)
                            w.WriteElementString("PVT" & i & "PVTString", PVTString)
                        Case Is = "Water"
                            PVTPDValuesString = DepthPVT(i, 2) & ", " & PressurePVT(i, 1) & ", " & PressurePVT(i, 2) & ", " & PressurePVT(i, 3)
                            w.WriteElementString("PVT" & i & "PDValues", PVTPDValuesString)
                            PVTString = TempPVT(i) & ", " & Salinity(i) & ", " & WaterDensRC(i) & ", " & WaterGradient(i)
                            w.WriteElementString("PVT" & i & "PVTString", PVTString)
                        Case Is = "Hydrostatic"
                            PVTPDValuesString = DepthPVT(i, 2) & ", " & PressurePVT(i, 1) & ", " & PressurePVT(i, 2) & ", " & PressurePVT(i, 3)
                            w.WriteElementString("PVT" & i & "PDValues", PVTPDValuesString)
                            PVTString = HydrostaticGradient(i)
                            w.WriteElementString("PVT" & i & "PVTString", PVTString)
                    End Select
                Next i
            End If


            If NoLogs > 0 Then
                ' The log string arrays are sized only when logs exist. Each log's depth list and
                ' value list are built in the same loop, so the j-th depth pairs with the j-th
                ' value.
                ReDim LogLogDepthString(NoLogs), LogLogValueString(NoLogs)
                For i = 1 To NoLogs
                    For j = 1 To NoPoints_Logs(i)
                        If j < NoPoints_Logs(i) Then
                            LogLogDepthString(i) = LogLogDepthString(i) & LogDepth(i, j) & ", "
                            LogLogValueString(i) = LogLogValueString(i) & LogValue(i, j) & ", "
                        ElseIf j = NoPoints_Logs(i) Then
                            LogLogDepthString(i) = LogLogDepthString(i) & LogDepth(i, j)
                            LogLogValueString(i) = LogLogValueString(i) & LogValue(i, j)
                        End If
                    Next j
                    w.WriteElementString("Log" & i & "LogDepthString", LogLogDepthString(i))
                    w.WriteElementString("Log" & i & "LogValueString", LogLogValueString(i))
                Next i
            End If

            ' Closes the root element; Close then flushes and shuts the file. The Finally block
            ' calls Close again on every path, including after an error.
            w.WriteEndElement()
            'Closing the object
            w.Close()

        Catch eX As Exception
            ' Shows only the message. Because the writer already created or truncated the file, a
            ' partly written file stays on disk.
            MsgBox(eX.Message)
        Finally
            'Closing the textWriter object
            w.Close()
        End Try


    End Sub



End Class
