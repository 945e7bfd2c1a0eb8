' Handles the file side of the form: importing production history from comma-separated text into
' the history arrays, resetting the form to a blank state, and saving or opening .wor files.
' Opening, whether from the dialog or the most-recently-used list, first calls NewFile to clear
' grids, charts, text boxes and fitted values. It then stores the chosen path in both WORFileName
' and m_FileName before LoadData runs. Saving sets the same two names and then calls SaveData.
' Import fills HistMonth, HistOilVolume and HistWaterVolume from index 1, sets NoHistoryPoints,
' and hands the count to Grid_History and TabChange_GridHistory for display.
Imports C1.Win.C1FlexGrid
Imports System.IO
Imports System.Globalization
Imports DevComponents.DotNetBar
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Imaging
Imports System
Imports System.Runtime.InteropServices
Imports C1.Win.C1Command


Partial Friend Class frmLogWOR
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface



    Private Sub btnImportCSVH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportCSVH.Click
        Dim objReader As StreamReader = Nothing
        ' Accepted rows are stored from index 1 upward, so index 0 of each history array is never
        ' written here, and rejected lines do not advance the index.
        Dim i As Integer = 1
        Dim sLine As String
        ' Parsing is pinned to en-US so that '.' is the decimal point whatever the machine's
        ' regional settings are.
        Dim enUsCulture As IFormatProvider = CultureInfo.CreateSpecificCulture("en-US")
        Dim arrText() As Object
        Dim fileOK As Boolean

        ' The exponent flag lets a value such as "1.5E3" parse as 1500, and signs are accepted at
        ' either end.
        Dim NumberStyles As NumberStyles = _
                Globalization.NumberStyles.AllowLeadingSign Or _
                Globalization.NumberStyles.AllowDecimalPoint Or _
                Globalization.NumberStyles.AllowLeadingWhite Or _
                Globalization.NumberStyles.AllowTrailingWhite Or _
                Globalization.NumberStyles.AllowThousands Or _
                Globalization.NumberStyles.AllowTrailingSign Or _
                Globalization.NumberStyles.AllowExponent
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
                .Title = "Select a Production History File to import"
                .ValidateNames = True

                fileOK = (.ShowDialog = Windows.Forms.DialogResult.OK)

                If fileOK Then
                    objReader = New StreamReader(.OpenFile())
                    objReader.BaseStream.Seek(0, SeekOrigin.Begin)

                    ' This loop goes through and reads a line by line
                    Do While objReader.Peek() >= 0
                        sLine = objReader.ReadLine()
                        arrText = sLine.Split(",")
                        ' A line counts only if it has exactly five fields and its first field
                        ' parses as a date, so header or blank lines are skipped; the fourth and
                        ' fifth fields are never read.
                        If arrText.Length = 5 And IsDate(arrText(0)) Then

                            If arrText(0) <> "" Then
                                ' The parsed date is passed through _Shared.FindSOCM before being
                                ' stored as the month.
                                HistMonth(i) = _Shared.FindSOCM(DateTime.Parse(CType(arrText(0), String)))
                            End If
                            ' An empty oil or water field leaves whatever value the array already
                            ' holds at that index.
                            If arrText(1) <> "" Then
                                HistOilVolume(i) = Double.Parse(CType(arrText(1), String), NumberStyles, enUsCulture)
                            End If
                            If arrText(2) <> "" Then
                                HistWaterVolume(i) = Double.Parse(CType(arrText(2), String), NumberStyles, enUsCulture)
                            End If
                            ' NoHistoryPoints only changes when a row is accepted, so a file with
                            ' no valid rows leaves the previous count in place for Grid_History.
                            NoHistoryPoints = i
                            i += 1
                        End If
                    Loop
                    Grid_History(NoHistoryPoints)
                    TabChange_GridHistory()
                End If
            End With
        Catch ex As Exception
            ' A parse error aborts the loop; rows already stored stay in the arrays, but the grid
            ' is not refreshed.
            MessageBox.Show(ex.Message, Text)
        Finally
            ' The reader is Nothing when the dialog is cancelled, so it is closed only if it was
            ' opened.
            If Not (objReader Is Nothing) Then
                objReader.Close()
            End If
        End Try
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        NewFile()
    End Sub

    ''' <summary>
    ''' Shared by New, Open and the MRU handler to wipe all state before new data is entered or
    ''' loaded.
    ''' </summary>
    Private Sub NewFile()
        btnPDF.Enabled = False
        btnExcel.Enabled = False
        Text = APP_NAME
        'Setup Input Grids
        Setup_ChartSeriesOptions()
        InitGrid_History()
        InitGrid_HistoryCalc()
        InitGrid_Prediction()

        'Setup Chart
        InitChartSettings(chartMain)
        InitChartSettings(ChartPrediction)

        ' Only text boxes placed directly in these two containers are cleared; text boxes nested
        ' deeper keep their text.
        For Each c As Object In TabControlPanel1.Controls
            If TypeOf c Is TextBox Then
                Dim txt As TextBox = CType(c, TextBox)
                txt.Text = ""
            End If
        Next

        For Each c As Object In grpLogWORSettings.Controls
            If TypeOf c Is TextBox Then
                Dim txt As TextBox = CType(c, TextBox)
                txt.Text = ""
            End If
        Next

        ' Every LOW, MID and HIGH fit parameter is zeroed so nothing from the previous data set
        ' carries into the next one.
        STOOIP = 0
        NoHistoryPoints = 0
        SelectLOWPoints = 0
        SelectMIDPoints = 0
        SelectHIGHPoints = 0
        MID_Inter = 0
        MID_Slope = 0
        LOW_Inter = 0
        LOW_Slope = 0
        HIGH_Inter = 0
        HIGH_Slope = 0
        LOW_Inter_mod = 0
        MID_Inter_mod = 0
        HIGH_Inter_mod = 0
        Low_ABDEV = 0
        Mid_ABDEV = 0
        High_ABDEV = 0
        Low_InitValue = 0
        Mid_InitValue = 0
        High_InitValue = 0
        Low_FinalWOR = 0
        Mid_FinalWOR = 0
        High_FinalWOR = 0
        Low_cTime = 0
        Mid_cTime = 0
        High_cTime = 0
        Low_Rate = 0
        Mid_Rate = 0
        High_Rate = 0

        chartMain.Visible = False
        ChartPrediction.Visible = False

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Set SaveFileDialog Settings and Show Dialog
        With sdlgTextFile

            .Title = "Save Log(WOR) File As ..."
            .AddExtension = True
            .CheckPathExists = True
            .CreatePrompt = False
            .OverwritePrompt = True
            .ValidateNames = True
            .DefaultExt = "WOR"
            .Filter = "Log(WOR) Data (*.wor)|*.wor"

            If sdlgTextFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Cursor = Cursors.WaitCursor
                ' Both file-name fields are kept equal after a save, just as they are after an
                ' open.
                WORFileName = .FileName
                m_FileName = .FileName
                SaveData(m_FileName)
                Cursor = Cursors.Default
            End If
            ' The title is reset whether or not the save went ahead.
            .Title = "Save As ..."
        End With


    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click

        With odlgTextFile
            .CheckFileExists = True
            .CheckPathExists = True
            .DefaultExt = "WOR"
            .DereferenceLinks = True
            .Filter = "Log(WOR) Data (*.wor)|*.wor"
            .Multiselect = False
            .RestoreDirectory = True
            .ShowHelp = True
            .ShowReadOnly = False
            .Title = "Select a Log(WOR) File to open"
            .ValidateNames = True

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                Cursor = Cursors.WaitCursor
                ' The form is cleared before loading, so LoadData starts from zeroed values and
                ' empty grids.
                NewFile()

                WORFileName = .FileName
                m_FileName = .FileName
                ' Only files opened through this dialog are added to the MRU list; reopening from
                ' the list does not add them again.
                m_MruList.Add(m_FileName)
                mnuBar.Refresh()

                LoadData(m_FileName)
                Cursor = Cursors.Default
            End If
        End With

    End Sub
    ''' <summary>
    ''' Follows the same clear-then-load order as the Open button, with the menu refreshed after
    ''' loading.
    ''' </summary>
    Private Sub m_MruList_OpenFile(ByVal file_name As String) Handles m_MruList.OpenFile
        Cursor = Cursors.WaitCursor
        NewFile()
        WORFileName = file_name
        m_FileName = file_name
        LoadData(file_name)
        mnuBar.Refresh()
        Cursor = Cursors.Default
    End Sub
End Class
