' Manages the main form's project lifecycle: wiping everything back to an empty project, opening
' and saving PDPlot files, keeping the recent-files menu, and turning on point picking on the main
' chart. FileNew is the shared reset step. It removes named series from the four charts,
' re-dimensions every global data array with counts set to zero, and empties the lists, combo
' boxes, text boxes and log grid. Opening goes through PromptToSaveDocument, then FileNew, then
' LoadData, so loading always starts from zeroed arrays. Saving keeps the target split into
' documentName and documentPath, and SaveDocumentAs joins them again before calling SaveData and
' updating the recent list.
Imports Microsoft.Win32.RegistryKey
Imports System
Imports System.IO
Imports System.Windows.Forms
Imports System.Collections.Specialized

Imports C1.Win.C1FlexGrid

Imports DevComponents.DotNetBar

Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    ''' <summary>
    ''' Resets the form to an empty project. The order inside matters: the series-removal loops read
    ''' NoWells, NoLayers, NoPVTFluids, NoLogs, NoIntersects and the name arrays before those counts
    ''' are zeroed and the arrays re-dimensioned further down. If the ReDim block ran first, the
    ''' names would be blank and the loops would find nothing to remove.
    ''' </summary>
    Private Sub FileNew()

        Dim I As Integer
        Dim J As Integer

        Me.Text = APP_NAME
        CreateNewDocument()

        TabInputData.Visible = False
        ' Loops are 1-based, matching how the name arrays are indexed. With NoWells = 2 and
        ' NoLayers = 3, up to 2 well series and 6 layer series are looked up and removed.
        With chartMain

            If NoWells > 0 Then
                For I = 1 To NoWells
                    If .Series.IndexOf(WellName(I)) <> -1 Then
                        .Series.RemoveAt(.Series.IndexOf(WellName(I)))
                    End If
                    If NoLayers > 0 Then
                        For J = 1 To NoLayers
                            If .Series.IndexOf(LayerSeriesName(I, J)) <> -1 Then
                                .Series.RemoveAt(.Series.IndexOf(LayerSeriesName(I, J)))
                            End If
                            ' Layer series are also removed from ChartLog here, using the same
                            ' well/layer name, so the log chart loses its layer markers too.
                            If ChartLog.Series.IndexOf(LayerSeriesName(I, J)) <> -1 Then
                                ChartLog.Series.RemoveAt(ChartLog.Series.IndexOf(LayerSeriesName(I, J)))
                            End If
                        Next J
                    End If

                Next I
            End If

            If NoPVTFluids > 0 Then
                For I = 1 To NoPVTFluids
                    If .Series.IndexOf(PVTSeriesName(I)) <> -1 Then
                        .Series.RemoveAt(.Series.IndexOf(PVTSeriesName(I)))
                    End If
                Next I
            End If

            If NoLogs > 0 Then
                For I = 1 To NoLogs
                    If .Series.IndexOf(LogSeriesName(I)) <> -1 Then
                        .Series.RemoveAt(.Series.IndexOf(LogSeriesName(I)))
                    End If
                Next I
            End If

            If NoIntersects > 0 Then
                For I = 1 To NoIntersects
                    If .Series.IndexOf(IntersectName(I)) <> -1 Then
                        .Series.RemoveAt(.Series.IndexOf(IntersectName(I)))
                    End If
                Next I
            End If

            ' Clear also drops any series that was never named in the arrays above.
            .Series.Clear()
            .Invalidate()

        End With

        With chartExcess

            If NoWells > 0 Then
                For I = 1 To NoWells
                    If .Series.IndexOf(WellName(I)) <> -1 Then
                        .Series.RemoveAt(.Series.IndexOf(WellName(I)))
                    End If
                    If NoLayers > 0 Then
                        For J = 1 To NoLayers
                            If .Series.IndexOf(LayerSeriesName(I, J)) <> -1 Then
                                .Series.RemoveAt(.Series.IndexOf(LayerSeriesName(I, J)))
                            End If
                        Next J
                    End If

                Next I
            End If

            If NoPVTFluids > 0 Then
                For I = 1 To NoPVTFluids
                    If .Series.IndexOf(PVTSeriesName(I)) <> -1 Then
                        .Series.RemoveAt(.Series.IndexOf(PVTSeriesName(I)))
                    End If
                    ' The excess chart can hold a second series per PVT fluid, named with a
                    ' "Ghost" prefix, so both names are removed.
                    If .Series.IndexOf("Ghost" & PVTSeriesName(I)) <> -1 Then
                        .Series.RemoveAt(.Series.IndexOf("Ghost" & PVTSeriesName(I)))
                    End If
                Next I
            End If

            If NoLogs > 0 Then
                For I = 1 To NoLogs
                    If .Series.IndexOf(LogSeriesName(I)) <> -1 Then
                        .Series.RemoveAt(.Series.IndexOf(LogSeriesName(I)))
                    End If
                Next I
            End If

            If NoIntersects > 0 Then
                For I = 1 To NoIntersects
                    If .Series.IndexOf(IntersectName(I)) <> -1 Then
                        .Series.RemoveAt(.Series.IndexOf(IntersectName(I)))
                    End If
                Next I
            End If

            .Series.Clear()
            .Invalidate()


        End With

        '
        '  Process Mobility Chart
        '
        With chartMobility
            ' The mobility chart has two fixed-name series besides the well and layer ones. This
            ' chart's collection is not cleared afterwards, so only series named here are removed.
            If .Series.IndexOf("Y1_X1") > -1 Then
                .Series.RemoveAt(.Series.IndexOf("Y1_X1"))
            End If
            If .Series.IndexOf("Y1_X2") > -1 Then
                .Series.RemoveAt(.Series.IndexOf("Y1_X2"))
            End If

            If NoWells > 0 Then
                For I = 1 To NoWells
                    If .Series.IndexOf(WellName(I)) <> -1 Then
                        .Series.RemoveAt(.Series.IndexOf(WellName(I)))
                    End If
                    If NoLayers > 0 Then
                        For J = 1 To NoLayers
                            If .Series.IndexOf(LayerSeriesName(I, J)) <> -1 Then
                                .Series.RemoveAt(.Series.IndexOf(LayerSeriesName(I, J)))
                            End If
                        Next J
                    End If

                Next I
            End If

            .Invalidate()
        End With
        '
        '  Process Log Chart
        '
        ChartLog.Series.Clear()

        With ChartLog

            ' ChartLog is left with exactly one series, named ChartLogSeriesName(1): a line of
            ' width 2 that is hidden from the legend.
            If .Series.IndexOf(ChartLogSeriesName(1)) > -1 Then
                .Series.RemoveAt(.Series.IndexOf(ChartLogSeriesName(1)))
            End If
            .Series.Add(ChartLogSeriesName(1))
            .Series.Item(ChartLogSeriesName(1)).IsVisibleInLegend = False
            .Series.Item(ChartLogSeriesName(1)).ChartType = DataVisualization.Charting.SeriesChartType.Line
            .Series.Item(ChartLogSeriesName(1)).BorderWidth = 2

        End With

        TabControlMain.SelectedTabIndex = 3

        ' The charts stay hidden until data is loaded; the open button shows chartMain again.
        chartMain.Visible = False
        chartExcess.Visible = False
        chartMobility.Visible = False


        ' Counts and selections drop to zero only after the charts have been cleaned using their
        ' old values.
        NoWells = 0
        WellSelect = 0
        PVTSelect = 0
        ' ReDim without Preserve discards old contents and gives default values. A bound of 300
        ' gives indices 0 to 300, so with 1-based loops the capacity is 300 wells of up to 3000
        ' points each.
        ReDim WellName(300)
        ReDim WellDate(300)
        ReDim NoPoints_PD(300)
        ReDim Checked(300, 3000)
        ReDim TestNo(300, 3000)
        ReDim DepthMD(300, 3000)
        ReDim Depth(300, 3000)
        ReDim Pressure(300, 3000)
        ReDim Temperature(300, 3000)
        ReDim HBPressure(300, 3000)
        ReDim HAPressure(300, 3000)
        ReDim Mobility(300, 3000)
        ReDim ToolTime(300, 3000)
        ReDim PDComment(300, 3000)
        ReDim Selected(300, 3000)
        ReDim MinDepth(300)
        ReDim MaxDepth(300)
        ReDim MinPressure(300)
        ReDim MaxPressure(300)
        ReDim WellSeriesMarkerColor(300)
        ReDim WellSeriesMarkerStyle(300)
        ReDim WellSeriesMarkerSize(300)
        ReDim LayerSeriesLineColor(300)
        ReDim LayerSeriesLineStyle(300)
        ReDim LayerSeriesLineSize(300)
        ReDim PVTSeriesLineColor(300)
        ReDim PVTSeriesLineStyle(300)
        ReDim PVTSeriesLineSize(300)
        ReDim LogSeriesLineColor(300)
        ReDim LogSeriesLineStyle(300)
        ReDim LogSeriesLineSize(300)
        ReDim IntersectSeriesMarkerColor(300)
        ReDim IntersectSeriesMarkerStyle(300)
        ReDim IntersectSeriesMarkerSize(300)

        NoLayers = 0
        ' Layer depths are held per well and per layer, up to 300 x 300, matching
        ' LayerSeriesName(I, J).
        ReDim LDepth(300, 300)
        ReDim LayerName(300)
        ReDim LayerSeriesName(300, 300)
        NoPVTFluids = 0
        ReDim PVTType(300)
        ReDim PVTWell(300)
        ReDim PVTName(300)
        ReDim GasGrav(300)
        ReDim GasExp(300)
        ReDim GasBg1(300)
        ReDim GasBg2(300)
        ReDim GasGradient(300)
        ReDim OilDensSC(300)
        ReDim APIGravity(300)
        ReDim OilSG(300)
        ReDim OilDensRC(300)
        ReDim GasGravityO(300)
        ReDim GasDensSC(300)
        ReDim RsRFT(300)
        ReDim BoRFT(300)
        ReDim OilGradient(300)
        ReDim WaterGradient(300)
        ReDim WellPVTGradient(300)
        ' Each PVT fluid gets four pressure/depth slots (indices 0 to 3).
        ReDim PressurePVT(300, 3)
        ReDim DepthPVT(300, 3)
        ReDim CConstant(300)
        ReDim TempPVT(300)
        ReDim Salinity(300)
        ReDim WaterDensSC(300)
        ReDim WaterDensRC(300)
        ReDim WaterBw(300)


        NoLogs = 0
        LogSelect = 0
        ReDim LogName(300)
        ReDim LogWell(300)
        ReDim NoPoints_RawLogs(300)
        ReDim NoPoints_Logs(300)
        ' The raw log buffers are one-dimensional with 10001 slots and are shared by all logs.
        ' Per-log data sits in the two-dimensional arrays that follow.
        ReDim RawLogDepth(10000)
        ReDim RawLogValue(10000)
        ReDim LogDepth(300, 10000)
        ReDim LogValue(300, 10000)
        ReDim NLogValue(300, 10000)
        ReDim MinLogDepth(300)
        ReDim MaxLogDepth(300)
        ReDim MinLogValue(300)
        ReDim MaxLogValue(300)
        ReDim MinLayerDepth(300)
        ReDim MaxLayerDepth(300)

        NoIntersects = 0
        ReDim IntersectName(300)
        ReDim IntersectLabel(300)
        ReDim XInter(300)
        ReDim YInter(300)

        ' Clears all point-selection and style-selection modes, including the flag that
        ' mbtnSelectPoints_Click sets.
        SelectPoints = False
        SelectStretch = False
        SelectStyle = False
        SelectStretch2 = False
        SelectStyle2 = False
        SelectNumberPoints = 0
        ReDim SelectDepth(300)
        ReDim SelectPressure(300)

        selectedPVTSeries = 0


        chartMain.Series.Clear()
        chartExcess.Series.Clear()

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

        ' The selection is reset before the items are removed, so no list keeps pointing at an
        ' index that is about to disappear.
        lstWellName.SelectedIndex = -1
        lstWellName2.SelectedIndex = -1
        lstWellName3.SelectedIndex = -1

        lstWellName.Items.Clear()
        lstWellName2.Items.Clear()
        lstWellName3.Items.Clear()

        lstPVTName.SelectedIndex = -1
        lstPVTName2.SelectedIndex = -1

        lstPVTName.Items.Clear()
        lstPVTName2.Items.Clear()

        lstLogName.SelectedIndex = -1
        lstLogName2.SelectedIndex = -1

        lstLogName.Items.Clear()
        lstLogName2.Items.Clear()

        ' Controls returns only the panel's direct children, so text boxes nested in inner
        ' containers are not reached here. On the pressure panel, check boxes are also set back to
        ' checked.
        For Each c As Object In TabPanelPressure.Controls
            If TypeOf c Is TextBox Then
                Dim t As TextBox = CType(c, TextBox)
                t.Text = ""
            End If
            If TypeOf c Is CheckBox Then
                Dim t As CheckBox = CType(c, CheckBox)
                t.Checked = True
            End If
        Next c

        For Each c As Object In TabPanelLayer.Controls
            If TypeOf c Is TextBox Then
                Dim t As TextBox = CType(c, TextBox)
                t.Text = ""
            End If
        Next c

        For Each c As Object In TabPanelGas.Controls
            If TypeOf c Is TextBox Then
                Dim t As TextBox = CType(c, TextBox)
                t.Text = ""
            End If
        Next c

        For Each c As Object In TabPanelOil.Controls
            If TypeOf c Is TextBox Then
                Dim t As TextBox = CType(c, TextBox)
                t.Text = ""
            End If
        Next c

        For Each c As Object In TabPanelWater.Controls
            If TypeOf c Is TextBox Then
                Dim t As TextBox = CType(c, TextBox)
                t.Text = ""
            End If
        Next c

        txtDepthPVT.Text = ""
        txtPressurePVT.Text = ""

        txtGradMinDepth.Text = ""
        txtGradMaxDepth.Text = ""

        For Each c As Object In grpboxClipLogs.Controls
            If TypeOf c Is TextBox Then
                Dim t As TextBox = CType(c, TextBox)
                t.Text = ""
            End If
        Next c

        TabControlMain.SelectedTabIndex = 3

        ' ClearFlags.Content removes cell data only and leaves the grid's styles and layout in
        ' place; Init_gridLogs then runs on the emptied grid.
        gridLogs.Clear(ClearFlags.Content)
        Init_gridLogs()

        ChartLog.Visible = False

    End Sub
    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds the recent-files pane of the ribbon's application menu. The settings collection is
    ''' created if it is missing so RecentDocumentList never receives Nothing. LoadRecentDocument is
    ''' passed as the delegate that the list is given for its entries.
    ''' </summary>
    Private Sub InitializeRecentDocumentList()
        '
        '   Create the Most Recently Used list
        '
        If My.MySettings.Default.RecentDocuments Is Nothing Then
            My.MySettings.Default.RecentDocuments = New StringCollection()
        End If
        recentDocuments = New RecentDocumentList(c1Ribbon1.ApplicationMenu.RightPaneItems, My.MySettings.Default.RecentDocuments, AddressOf LoadRecentDocument)


    End Sub
    ''' <summary>
    ''' Opens a file picked from the recent list. A file deleted since it was listed produces a
    ''' message and leaves the current project untouched. Unlike the open button, this path does not
    ''' call recentDocuments.Update.
    ''' </summary>
    Private Sub LoadRecentDocument(ByVal file_name As String)

        ' Make sure the file still exists.
        If Not File.Exists(file_name) Then
            MessageBox.Show("File does not exist: " & file_name)
            Exit Sub
        End If

        ' Close the current project.
        If PromptToSaveDocument() Then
            ' FileNew must come before LoadData so the load starts from zero counts and empty
            ' arrays.
            FileNew()
            LoadData(file_name)
        End If

    End Sub
    ''' <summary>
    ''' Setting documentPath to Nothing makes the next plain Save behave as Save As, because
    ''' SaveDocument() passes documentPath Is Nothing as showDialog.
    ''' </summary>
    Private Sub CreateNewDocument()
        documentName = "Document"
        documentPath = Nothing
    End Sub
    Private Sub LoadDocument(ByVal filePathName As String)
        Dim streamType As RichTextBoxStreamType
        streamType = RichTextBoxStreamType.PlainText

        If filePathName.EndsWith(".rtf") Then
            streamType = RichTextBoxStreamType.RichText
        End If

        ' Records the given path in the recent-documents list.
        recentDocuments.Update(filePathName)

    End Sub
    ''' <summary>
    ''' Returns True in every case, so each caller goes straight on to FileNew and the current data
    ''' is discarded without a prompt.
    ''' </summary>
    Private Function PromptToSaveDocument() As Boolean

        Return True

    End Function
    Private Sub NewDocumentButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewDocumentButton.Click
        '
        '   Reset all variables
        '
        If PromptToSaveDocument() Then
            FileNew()
        End If
    End Sub

    Private Sub OpenDocumentButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenDocumentButton.Click
        Dim dialog As New OpenFileDialog

        dialog.Filter = "PDPlot Data (*.pdp)|*.pdp"
        dialog.DefaultExt = "PDP"
        dialog.Title = "Select a PDPlot File to open"
        dialog.ShowHelp = False
        dialog.CheckFileExists = True
        dialog.CheckPathExists = True
        dialog.Multiselect = False
        dialog.RestoreDirectory = True
        ' Nothing is reset unless the user confirms a file; Cancel leaves the current project as
        ' it is.
        If dialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            If PromptToSaveDocument() Then
                FileNew()
                ' The path goes into the recent list before LoadData runs, so it is listed even if
                ' the load itself goes wrong.
                recentDocuments.Update(dialog.FileName)
                LoadData(dialog.FileName)
                ' FileNew hid chartMain, so it is shown again here. The other charts stay hidden.
                chartMain.Visible = True
            End If
        End If
    End Sub

    Private Sub SaveDocumentButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveDocumentButton.Click
        SaveDocument()
    End Sub

    Private Sub SaveDocumentAsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveDocumentAsButton.Click
        SaveDocument(True)
    End Sub
    ''' <summary>
    ''' A project that has never been saved or opened through a save dialog has no documentPath, so
    ''' this overload opens the dialog in that case and saves silently otherwise.
    ''' </summary>
    Private Function SaveDocument() As Boolean
        Return SaveDocument(documentPath Is Nothing)
    End Function
    ''' <summary>
    ''' Returns False only when the dialog is cancelled, and in that case nothing is written. When a
    ''' folder is already known, the dialog starts in it.
    ''' </summary>
    Private Function SaveDocument(ByVal showDialog As Boolean) As Boolean

        If showDialog Then

            Dim dialog As New SaveFileDialog()
            dialog.Title = "Save PDPlot File As ..."
            dialog.DefaultExt = "PDP"
            If documentPath IsNot Nothing Then
                dialog.InitialDirectory = documentPath
            End If
            dialog.Filter = "PDPlot Data (*.pdp)|*.pdp"

            If dialog.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
                Return False
            End If

            ' The chosen file is split into a name and a folder. For example, folder "Projects"
            ' with file "A.pdp" gives documentName "A.pdp" and documentPath "Projects".
            ' SaveDocumentAs later joins them back into "Projects\A.pdp".
            Dim fileInfo As New FileInfo(dialog.FileName)
            documentName = fileInfo.Name
            documentPath = fileInfo.DirectoryName
            dialog.FileName = documentName

        End If

        SaveDocumentAs()
        Return True
    End Function
    ''' <summary>
    ''' Requires documentPath to be set, because Path.Combine throws on Nothing. SaveDocument
    ''' guarantees this by showing the dialog whenever documentPath is Nothing.
    ''' </summary>
    Private Sub SaveDocumentAs()
        ' Joins the stored folder and file name.
        Dim filePathName As String = Path.Combine(documentPath, documentName)

        SaveData(filePathName)

        ' Update the MRU list, in case this is a new file
        recentDocuments.Update(filePathName)
    End Sub

    ''' <summary>
    ''' Switches the main chart into point-picking mode. The SelectPoints flag is raised and mouse
    ''' range selection is turned off on both axes of the "Default" area, so dragging on the chart
    ''' no longer selects a zoom range. FileNew clears the flag again.
    ''' </summary>
    Private Sub mbtnSelectPoints_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mbtnSelectPoints.Click
        SelectPoints = True
        mbtnSelectPoints.Checked = True
        chartMain.ChartAreas("Default").CursorX.IsUserSelectionEnabled = False
        chartMain.ChartAreas("Default").CursorX.IsUserSelectionEnabled = False
        chartMain.ChartAreas("Default").CursorY.IsUserSelectionEnabled = False
        chartMain.ChartAreas("Default").CursorY.IsUserSelectionEnabled = False
    End Sub

End Class
