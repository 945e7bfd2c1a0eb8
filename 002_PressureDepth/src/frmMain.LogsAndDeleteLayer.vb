Imports PressureDepth.Units_of_Measurement
Imports System.Drawing.Drawing2D
Imports System.ComponentModel

Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm


#Region "Parameter Declarations"

    'Created a Logs Series Line Colour, Style and Size to be stored in arrays

    ' *** PVT Wells ***

    'Log Data Input Variables
    'START 30042013
    'END 30042013


#End Region

#Region "Controls"

#End Region

#Region "Add Log"

    Private Sub btnAddLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddLog.Click

        Dim strMessage As String
        Dim strDescription As String
        Dim intLogSelect As Integer
        Dim intResponse As Integer

        Dim textbox As TextBox

        strMessage = "Are you sure you want to add a log to well " & lstWellName.SelectedItem & " ? "

        intResponse = MsgBox(strMessage, MsgBoxStyle.YesNo, "Confirm add Log")

        If intResponse = MsgBoxResult.Yes Then              'If intResponse = MsgBoxResult.Yes Then
            strDescription = InputBox("Please input Log Description", "Add Log Data Description", lstWellName.SelectedItem & " ")
            ' An empty description, which InputBox also returns on Cancel, stops here before
            ' NoLogs is incremented.
            If strDescription = "" Then
                Exit Sub
            Else
                ' The stored description never contains a comma.
                Do While InStr(strDescription, ",") <> 0
                    strDescription = Replace(strDescription, ",", " ")
                Loop

                If chartMain.Series.IndexOf(strDescription & (lstWellName.SelectedIndex + 1)) <> -1 Then
                    MsgBox("A log with this description already exists for this well", MsgBoxStyle.Exclamation, "Add Log")
                    Exit Sub
                End If

                ' Keep track of number of Logs
                NoLogs = NoLogs + 1

                ' Assign Log Name (based on description)
                LogName(NoLogs) = strDescription

                'Fill Listbox with Log Names
                lstLogName.Items.Add(LogName(NoLogs))
                lstLogName2.Items.Add(LogName(NoLogs))


                'Set Log Well Number
                LogWell(NoLogs) = lstWellName.SelectedIndex + 1

                'Set Log Series name
                LogSeriesName(NoLogs) = LogName(NoLogs) & LogWell(NoLogs)
                lstLogName.SelectedItem = LogName(NoLogs)

                'Fill in the Log Select variable
                intLogSelect = lstLogName.Items.Count - 1

                'Fill combo box with item chosen
                lstLogName.SelectedIndex = intLogSelect

                ' Formatting for the Chart 
                ' ********************************************

                LogsLineThickness = Val(My.Settings.LogsLineThickness)

                Dim r As Random = New Random()

                ' Code for generating random numbers
                Dim randomvalue As Double = r.NextDouble()

                With chartMain

                    ' *** WELL LOGS ***

                    .Series.Add(LogSeriesName(NoLogs))
                    .Series(LogSeriesName(NoLogs)).ChartType = DataVisualization.Charting.SeriesChartType.Line
                    .Series(LogSeriesName(NoLogs)).Legend = "Second"
                    .Series(LogSeriesName(NoLogs)).IsVisibleInLegend = False
                    ' NextDouble is in [0, 1), so the argument runs from 28 to 167. For example,
                    ' 0.5 gives 28 + 69.5 = 97.5, which CInt rounds to even, 98.
                    .Series(LogSeriesName(NoLogs)).Color = Color.FromKnownColor(CInt(28.0 + (randomvalue * 139.0)))

                    .Series(LogSeriesName(NoLogs)).BorderColor = .Series(LogSeriesName(NoLogs)).Color
                    .Series(LogSeriesName(NoLogs)).BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid
                    ' CInt rounds to even, so a thickness of 2.5 gives a width of 2.
                    .Series(LogSeriesName(NoLogs)).BorderWidth = CInt(LogsLineThickness)


                    ' These are copied from the main series so the excess series below is drawn
                    ' with the same values.
                    LogSeriesLineColor(NoLogs) = .Series(LogSeriesName(NoLogs)).Color
                    LogSeriesLineStyle(NoLogs) = .Series(LogSeriesName(NoLogs)).BorderDashStyle
                    LogSeriesLineSize(NoLogs) = .Series(LogSeriesName(NoLogs)).BorderWidth

                End With


                ' *** WELL LOGS IN EXCESS (GRAPH) ***

                With chartExcess
                    .Series.Add(LogSeriesName(NoLogs))
                    .Series(LogSeriesName(NoLogs)).ChartType = DataVisualization.Charting.SeriesChartType.Line
                    .Series(LogSeriesName(NoLogs)).BorderWidth = CInt(LogsLineThickness)
                    .Series(LogSeriesName(NoLogs)).IsVisibleInLegend = True
                    .Series(LogSeriesName(NoLogs)).LegendText = LogName(NoLogs)
                    ' Starts hidden. It is enabled through the log display checklist.
                    .Series(LogSeriesName(NoLogs)).Enabled = False
                    .Series(LogSeriesName(NoLogs)).Color = LogSeriesLineColor(NoLogs)
                    .Series(LogSeriesName(NoLogs)).BorderColor = LogSeriesLineColor(NoLogs)
                    .Series(LogSeriesName(NoLogs)).BorderDashStyle = LogSeriesLineStyle(NoLogs)

                    .Series(LogSeriesName(NoLogs)).MarkerSize = LogSeriesLineSize(NoLogs)

                End With

                ' Make Log combobox visible
                lstLogName.Visible = True

                ' Make Clip Log groupbox and import CSV button visible
                grpboxClipLogs.Visible = True
                btnImportCSV3.Visible = True

                'Add Log Names to Log display checklist in Dock side panel
                chkListLogDisplay.Items.Add(LogName(NoLogs), CheckState.Checked)

                'Add Log Names to Log Appearance Combobox in Charts tab of the ribbon
                cboLogAppear.Items.Add(LogName(NoLogs))

                'Set the active display item on the log display check-list box to be the same as for the log display combobox
                chkListLogDisplay.SelectedIndex = intLogSelect

                ' Reset all textbox entry in the groupbox (Clip Log Depths)
                For Each ctrl In grpboxClipLogs.Controls
                    If TypeOf ctrl Is TextBox Then
                        textbox = CType(ctrl, TextBox)
                        textbox.Text = ""
                    End If
                Next

            End If

        End If  'If intResponse = MsgBoxResult.Yes Then


    End Sub

#End Region

#Region "Delete Log"

    Private Sub btnDelLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelLog.Click

        Dim strMessage As String
        Dim intResponse As Integer
        Dim intLogNumber As Integer         ' Log No to be deleted

        Dim textbox As TextBox

        If NoLogs = 0 Then
            MsgBox("No Logs left to delete", MsgBoxStyle.Exclamation, "Delete Log")
            Exit Sub
        End If

        If lstLogName.SelectedItem = Nothing Then
            MsgBox("Please select a log to delete", MsgBoxStyle.Exclamation, "Delete Log")
            Exit Sub
        End If

        strMessage = "Are you sure you want to delete the log ? " & lstLogName.SelectedItem
        intResponse = MsgBox(strMessage, MsgBoxStyle.YesNo, "Confirm Log Deletion")

        If intResponse = MsgBoxResult.Yes And lstLogName.SelectedItem <> Nothing Then

            ' 0-based list index. The arrays hold this log at intLogNumber + 1.
            intLogNumber = lstLogName.SelectedIndex

            'Remove LogName from Log display checklist in Dock side panel
            chkListLogDisplay.Items.Remove(lstLogName.SelectedItem)

            'Remove LogName from cboLogAppear (Charts tab ribbon)
            cboLogAppear.Items.Remove(lstLogName.SelectedItem)

            ' Remove Log Values from Combo-boxes
            lstLogName2.Items.Remove(lstLogName.SelectedItem)

            ' *** WELL LOGS ***
            ' Remove Log from graph
            If Not chartMain.Series.IndexOf(LogSeriesName(intLogNumber + 1)) = -1 Then
                chartMain.Series.RemoveAt(chartMain.Series.IndexOf(LogSeriesName(intLogNumber + 1)))
            End If

            ' *** WELL LOGS EXCESS ***
            ' Remove Log from graph
            If Not chartExcess.Series.IndexOf(LogSeriesName(intLogNumber + 1)) = -1 Then
                chartExcess.Series.RemoveAt(chartExcess.Series.IndexOf(LogSeriesName(intLogNumber + 1)))
            End If

            ' lstLogName is emptied last because every removal above looks up the item through
            ' lstLogName.SelectedItem, and removing it changes the selection.
            lstLogName.Items.Remove(lstLogName.SelectedItem)

            ' Remove Log Name, Log Well Number Selected, Log Well Name Selected

            If NoLogs > 1 Then

                ' Shifts each log above the deleted one down a slot. For example, deleting log 2
                ' of 3 copies 3 into 2, then slot 4 into 3. Slot NoLogs + 1 is read, so the arrays
                ' need a spare slot there, left empty, to blank the old last log.
                For I = 1 To NoLogs

                    If I >= intLogNumber + 1 Then

                        ' Ensure Log Data is shifted sequentially
                        LogName(I) = LogName(I + 1)
                        LogWell(I) = LogWell(I + 1)

                        LogSeriesName(I) = LogSeriesName(I + 1)

                        'START 30042013
                        NoPoints_Logs(I) = NoPoints_Logs(I + 1)
                        NoPoints_RawLogs(I) = NoPoints_RawLogs(I + 1)

                        'END 30042013


                        For K = 1 To NoPoints_Logs(I)

                            LogDepth(I, K) = LogDepth(I + 1, K)
                            LogValue(I, K) = LogValue(I + 1, K)

                        Next

                    ElseIf I = NoLogs Then

                        LogName(I) = Nothing
                        LogWell(I) = Nothing

                        LogSeriesName(I) = Nothing

                        For K = 1 To NoPoints_Logs(I)
                            LogDepth(I, K) = Nothing
                            LogValue(I, K) = Nothing


                        Next

                        NoPoints_Logs(I) = 0
                        NoPoints_RawLogs(I) = 0

                    End If

                Next

            ElseIf NoLogs = 1 Then

                LogName(1) = Nothing
                LogWell(1) = Nothing

                LogSeriesName(1) = Nothing

                For K = 1 To NoPoints_Logs(1)
                    LogDepth(1, K) = Nothing
                    LogValue(1, K) = Nothing
                Next

                NoPoints_Logs(1) = 0
                NoPoints_RawLogs(1) = 0

            End If

            ' Decremented after the shift, because the loops above use the old count.
            NoLogs = NoLogs - 1

            ' Reset the Log Number selected
            If intLogNumber = 0 And NoLogs > 0 Then
                lstLogName.SelectedIndex = 0

            Else
                lstLogName.SelectedIndex = intLogNumber - 1

            End If


            ' *******************************************************************************************************
            ' ************************** Resetting controls after Deleting the Log **********************************
            ' *******************************************************************************************************
            ' Reset all textbox entry in the groupbox (Clip Log Depths)
            For Each ctrl In grpboxClipLogs.Controls
                If TypeOf ctrl Is TextBox Then
                    textbox = CType(ctrl, TextBox)
                    textbox.Text = ""
                End If
            Next
            ' *******************************************************************************************************

            LogSelect = lstLogName.SelectedIndex + 1

            If LogSelect <= 0 And NoLogs > 0 Then
                LogSelect = 1
            End If

            If (LogSelect > 0 And NoLogs > 0) Then

                'Display the log properties in the groupboxes and comboboxes on the form
                Display_Log_Data(LogWell(LogSelect), LogSelect)
                lstWellName2_SelectedIndexChanged(lstWellName2, New System.EventArgs())

            Else

                'START 30042013
                'Fix error with deleted logs still being displayed on display log data panel
                ChartLog.BeginInit()

                ' Start the series update
                ' Remove all of the current points.
                ChartLog.Series(ChartLogSeriesName(1)).Points.Clear()   '*** This series maybe the problem - carefully *** V1 = W1-L1
                For I = 1 To NoWells
                    For J = 1 To NoLayers
                        ChartLog.Series(LayerSeriesName(I, J)).Points.Clear()

                    Next

                Next

                ' BeginInit and EndInit batch the point clearing into one update.
                ChartLog.EndInit()

                'Refresh graph 
                ChartLog.Refresh()
                Move_Grid_Logs(LogSelect)

            End If

        End If

    End Sub

#End Region

#Region "Logs Tab"

#Region "Log Display Combobox"

    Private Sub lstLogName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstLogName.SelectedIndexChanged

        Dim textbox As TextBox


        LogSelect = lstLogName.SelectedIndex + 1

        ' Reset all textbox entry in the groupbox (Clip Log Depths)
        For Each ctrl In grpboxClipLogs.Controls
            If TypeOf ctrl Is TextBox Then
                textbox = CType(ctrl, TextBox)
                textbox.Text = ""
            End If
        Next


        Display_Log_Data(LogWell(LogSelect), LogSelect)


    End Sub

    ''' <summary>
    ''' This event is triggered by index change in the Log Display Combobox on the bottom graph which compares the thicknesses of the logs
    ''' and layers
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chkListLogDisplay_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkListLogDisplay.SelectedIndexChanged

        ' Checklist item I - 1 maps to log I. This holds only while the checklist, lstLogName and
        ' the log arrays keep the same order on add and delete. The event fires on a selection
        ' change, not on a tick alone.
        For I = 1 To chkListLogDisplay.Items.Count

            If chkListLogDisplay.GetItemChecked(I - 1) = False Then
                chartMain.Series(LogSeriesName(I)).Enabled = False
                chartExcess.Series(LogSeriesName(I)).Enabled = False


            ElseIf chkListLogDisplay.GetItemChecked(I - 1) = True Then
                chartMain.Series(LogSeriesName(I)).Enabled = True
                chartExcess.Series(LogSeriesName(I)).Enabled = True


            End If

        Next


        chartMain.Refresh()
        chartExcess.Refresh()

    End Sub

#End Region

    ''' <summary>
    ''' This event is triggered by index change in the PVT well display checklist box on the bottom graph
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chkListPVTDisplay_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkListPVTDisplay.SelectedIndexChanged

        For intPVTWellnum = 0 To chkListPVTDisplay.Items.Count - 1

            If chkListPVTDisplay.GetItemChecked(intPVTWellnum) = False Then
                chartMain.Series(PVTSeriesName(intPVTWellnum + 1)).Enabled = False
                chartExcess.Series(PVTSeriesName(intPVTWellnum + 1)).Enabled = False
                ' Each PVT well also needs a "Ghost" series on the excess chart, or this lookup
                ' fails.
                chartExcess.Series("Ghost" & PVTSeriesName(intPVTWellnum + 1)).Enabled = False

            ElseIf chkListPVTDisplay.GetItemChecked(intPVTWellnum) = True Then
                chartMain.Series(PVTSeriesName(intPVTWellnum + 1)).Enabled = True
                chartExcess.Series(PVTSeriesName(intPVTWellnum + 1)).Enabled = True
                chartExcess.Series("Ghost" & PVTSeriesName(intPVTWellnum + 1)).Enabled = True

            End If

        Next

        ' Lets both charts recompute their automatic axis ranges now that series have been shown
        ' or hidden.
        chartMain.ResetAutoValues()
        chartExcess.ResetAutoValues()

        chartMain.Refresh()
        chartExcess.Refresh()


    End Sub

#End Region

#Region "Delete Layer"

    Private Sub btnDelLayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelLayer.Click

        If NoLayers <= 0 Then
            Exit Sub
        End If

        Dim newDLayer As New frmDeleteLayer()

        If newDLayer.ShowDialog(Me) = DialogResult.OK Then

            Dim K As Integer
            Dim I As Integer
            Dim J As Integer

            ' delLayer is the 1-based layer number. K is the 0-based index in both layer lists,
            ' which must stay in layer order.
            K = delLayer - 1

            ' Remove Layer from Layer List 
            chkListLayerDisplay.Items.RemoveAt(K)

            ' Remove Layer from Layers List
            cboLayerAppear.Items.RemoveAt(K)

            ' Remove Layer from MAIN GRAPH
            With chartMain
                For I = 1 To NoWells
                    ' Only series that exist are removed, so a missing series is skipped instead
                    ' of failing.
                    If Not chartMain.Series.IndexOf(LayerSeriesName(I, delLayer)) = -1 Then
                        chartMain.Series.RemoveAt(chartMain.Series.IndexOf(LayerSeriesName(I, delLayer)))
                    End If

                Next
            End With

            ' Remove Layer from EXCESS GRAPH
            With chartExcess
                For I = 1 To NoWells
                    If Not chartExcess.Series.IndexOf(LayerSeriesName(I, delLayer)) = -1 Then
                        chartExcess.Series.RemoveAt(chartExcess.Series.IndexOf(LayerSeriesName(I, delLayer)))
                    End If
                Next
            End With


            ' Remove Layer from LOG GRAPH
            With ChartLog
                For I = 1 To NoWells
                    If Not ChartLog.Series.IndexOf(LayerSeriesName(I, delLayer)) = -1 Then
                        ChartLog.Series.RemoveAt(ChartLog.Series.IndexOf(LayerSeriesName(I, delLayer)))
                    End If
                Next
            End With


            For I = 1 To NoWells

                If NoLayers > 1 Then

                    For J = 1 To NoLayers

                        ' J >= delLayer shifts every later layer down a column. For example,
                        ' deleting layer 2 of 4 copies 3 into 2, 4 into 3, and the spare column 5
                        ' into 4. The arrays need a column at NoLayers + 1.
                        If J >= K + 1 Then

                            LayerSeriesName(I, J) = LayerSeriesName(I, J + 1)

                        Else

                            If J = NoLayers Then

                                LayerSeriesName(I, J) = Nothing

                            End If

                        End If

                    Next

                ElseIf NoLayers = 1 Then
                    LayerSeriesName(I, 1) = Nothing

                End If

            Next

            If NoLayers > 1 Then

                For J = 1 To NoLayers

                    If J >= K + 1 Then

                        LayerName(J) = LayerName(J + 1)

                        For I = 1 To NoWells

                            LDepth(I, J) = LDepth(I, J + 1)

                        Next

                    Else

                        If J = NoLayers Then
                            LayerName(J) = Nothing

                            For I = 1 To NoWells
                                LDepth(I, J) = Nothing
                            Next

                        End If

                    End If

                Next

            ElseIf NoLayers = 1 Then

                LayerName(1) = Nothing

                For I = 1 To NoWells
                    LDepth(I, 1) = Nothing

                Next

            End If

            ' Decremented after the shifts, which use the old count.
            NoLayers = NoLayers - 1

            ' Resets all Layer Control Values
            Dim textbox As TextBox
            For Each ctrl In TabPanelLayer.Controls
                If TypeOf ctrl Is TextBox Then
                    textbox = CType(ctrl, TextBox)
                    textbox.Text = ""
                End If
            Next

            Move_Grid_Layer()


        End If

        ' Runs whether the dialog returned OK or not.
        newDLayer.Dispose()

    End Sub

#End Region

End Class
