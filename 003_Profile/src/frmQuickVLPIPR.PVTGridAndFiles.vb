' Fills the PVT results grid from the computed property arrays and handles the form's new, open
' and save actions. Grid_PVTCalc reads index 1 to 40 of each array, which hold field units. It
' converts them to metric only when AppUnits is "Metric". FileNew blanks the shared inputs and the
' text boxes on three tabs and hides the PVT chart and grid. Opening calls FileNew before LoadData
' so values from the previous case do not carry over. Saving writes through SaveData to the chosen
' path. Both actions store that path in m_FileName.
Imports DevComponents.DotNetBar
Imports C1.Win.C1FlexGrid
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class frmQuickVLPIPR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the whole grid on every call. Row 0 is the header and rows 1 to 40 come from
    ''' elements 1 to 40 of each c-array, so each array needs at least 41 elements.
    ''' </summary>
    Private Sub Grid_PVTCalc()
        Dim i As Integer, j As Integer
        Dim t As C1FlexGrid = gridPVTCalculate

        With t
            .Clear(ClearFlags.All)      'clear grid before each calculations in case any variables changed
            ' One header row plus 40 data rows.
            .Rows.Count = 41
            .Cols.Count = 12            'up to 3 phases: oil, gas, water
            ' Double height lets the two-line captions, split by vbNewLine, show in full.
            .Rows(0).Height = 2 * .Rows.DefaultSize
            ' Only the exact text "Metric" selects metric captions and conversion; any other value
            ' gets field units.
            If AppUnits = "Metric" Then
                .Cols(0).Caption = "Pressure" & vbNewLine & "[bar]"
                .Cols(1).Caption = "Oil GOR" & vbNewLine & "[sm³/sm³]"
                .Cols(2).Caption = "Oil Bo" & vbNewLine & "[rm³/sm³]"
                .Cols(3).Caption = "Oil Co" & vbNewLine & "[1/bar]"
                .Cols(4).Caption = "Oil µo" & vbNewLine & "[cP]"
                .Cols(5).Caption = "Z factor"
                .Cols(6).Caption = "Gas Bg" & vbNewLine & "[rm³/sm³]"
                .Cols(7).Caption = "Gas Cg" & vbNewLine & "[1/bar]"
                .Cols(8).Caption = "Gas µg" & vbNewLine & "[cP]"
                .Cols(9).Caption = "Water Bw" & vbNewLine & "[rm³/sm³]"
                .Cols(10).Caption = "Water Cw" & vbNewLine & "[1/bar]"
                .Cols(11).Caption = "Water µw" & vbNewLine & "[cP]"
            Else
                .Cols(0).Caption = "Pressure" & vbNewLine & "[psi]"
                .Cols(1).Caption = "Oil GOR" & vbNewLine & "[scf/stb]"
                .Cols(2).Caption = "Oil Bo" & vbNewLine & "[rb/stb]"
                .Cols(3).Caption = "Oil Co" & vbNewLine & "[1/psi]"
                .Cols(4).Caption = "Oil µo" & vbNewLine & "[cP]"
                .Cols(5).Caption = "Z factor"
                .Cols(6).Caption = "Gas Bg" & vbNewLine & "[rcf/scf]"
                .Cols(7).Caption = "Gas Cg" & vbNewLine & "[1/psi]"
                .Cols(8).Caption = "Gas µg" & vbNewLine & "[cP]"
                .Cols(9).Caption = "Water Bw" & vbNewLine & "[rb/stb]"
                .Cols(10).Caption = "Water Cw" & vbNewLine & "[1/psi]"
                .Cols(11).Caption = "Water µw" & vbNewLine & "[cP]"
            End If
            'set format for each column
            .Cols(0).Format = "N2"
            .Cols(1).Format = "N2"
            .Cols(2).Format = "N4"
            ' Scientific format keeps small compressibilities readable, e.g. 1.2345E-005 instead
            ' of 0.0000 under N4.
            .Cols(3).Format = "E4"
            .Cols(4).Format = "N4"
            .Cols(5).Format = "N6"
            .Cols(6).Format = "N6"
            .Cols(7).Format = "E4"
            .Cols(8).Format = "N4"
            .Cols(9).Format = "N4"
            .Cols(10).Format = "E4"
            .Cols(11).Format = "N4"

            For i = 1 To 40
                If AppUnits = "Metric" Then 'Convert back to metric units
                    ' Arrays are in psi; 0.06894747 bar per psi, so 3000 psi shows as 206.84 bar.
                    t(i, 0) = cPressure(i) * 0.06894747
                    ' Factor is cubic feet in m³ over barrels in m³, about 0.1781, so 1000 scf/stb
                    ' becomes about 178.11 sm³/sm³.
                    t(i, 1) = cGOR(i) * 0.028316846591999994 / 0.15898730400000016
                    ' Bo is a volume ratio and viscosity is in cP in both systems, so these are
                    ' copied without conversion.
                    t(i, 2) = cBo(i)
                    ' A per-psi value times psi per bar gives per bar, e.g. 1E-05 1/psi becomes
                    ' 1.4504E-04 1/bar.
                    t(i, 3) = cCo(i) * 14.503795425705976
                    t(i, 4) = cUo(i)
                    ' Gas columns with a zero or negative value get an empty cell rather than a 0.
                    If cZfactor(i) > 0 Then
                        t(i, 5) = cZfactor(i)
                    Else
                        t(i, 5) = ""
                    End If
                    If cBg(i) > 0 Then
                        ' Bg is a volume ratio in both unit systems, so only Cg among the gas
                        ' values is converted.
                        t(i, 6) = cBg(i)
                    Else
                        t(i, 6) = ""
                    End If
                    If cCg(i) > 0 Then
                        t(i, 7) = cCg(i) * 14.503795425705976
                    Else
                        t(i, 7) = ""
                    End If
                    If cUg(i) > 0 Then
                        t(i, 8) = cUg(i)
                    Else
                        t(i, 8) = ""
                    End If
                    ' Water columns are always written, even when zero, unlike the gas columns
                    ' above.
                    t(i, 9) = cBw(i)
                    t(i, 10) = cCw(i) * 14.503795425705976
                    t(i, 11) = cUw(i)
                Else
                    ' Field branch writes the arrays unchanged, which shows their stored unit
                    ' system.
                    t(i, 0) = cPressure(i)
                    t(i, 1) = cGOR(i)
                    t(i, 2) = cBo(i)
                    t(i, 3) = cCo(i)
                    t(i, 4) = cUo(i)
                    If cZfactor(i) > 0 Then
                        t(i, 5) = cZfactor(i)
                    Else
                        t(i, 5) = ""
                    End If
                    If cBg(i) > 0 Then
                        t(i, 6) = cBg(i)
                    Else
                        t(i, 6) = ""
                    End If
                    If cCg(i) > 0 Then
                        t(i, 7) = cCg(i)
                    Else
                        t(i, 7) = ""
                    End If
                    If cUg(i) > 0 Then
                        t(i, 8) = cUg(i)
                    Else
                        t(i, 8) = ""
                    End If
                    t(i, 9) = cBw(i)
                    t(i, 10) = cCw(i)
                    t(i, 11) = cUw(i)
                End If
            Next

            'align the grid columns and rows and format
            For j = 0 To .Cols.Count - 1
                ' Width -1 returns each column to the grid's default width.
                .Cols(j).Width = -1
                .Cols(j).TextAlignFixed = TextAlignEnum.CenterCenter
                .Cols(j).TextAlign = TextAlignEnum.RightCenter
            Next
            ' Pressure is centred after the loop; all other data columns stay right-aligned.
            .Cols(0).TextAlign = TextAlignEnum.CenterCenter
            ' Shown only once filled; FileNew hides it again.
            .Visible = True
        End With
    End Sub

    Private Sub txtResP_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtResP.Leave
        ' Keeps the reservoir pressure on two tabs in step; leaving a box empty does not blank the
        ' other one.
        If txtResP.Text <> "" Then txtIPRPres.Text = txtResP.Text
    End Sub

    Private Sub txtIPRPres_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIPRPres.Leave
        If txtIPRPres.Text <> "" Then txtResP.Text = txtIPRPres.Text
    End Sub

    Private Sub cboPVTChart_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPVTChart.SelectedIndexChanged
        ' SelectedIndex can be -1 when nothing is selected, and it is passed on as is.
        Series_AddXYPVT(cboPVTChart.SelectedIndex)
    End Sub

    Private Sub cboVLPChart_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboVLPChart.SelectedIndexChanged
        Series_AddXYVLP(cboVLPChart.SelectedIndex)
    End Sub

    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNew.Click
        FileNew()
    End Sub

    ''' <summary>
    ''' Resets the form to an empty case. It is also run before every load.
    ''' </summary>
    Public Sub FileNew()
        Dim txt As TextBox, obj As Object
        Dim cmb As ComboBox, chk As CheckBox

        ActualIPRFileName = ""
        Shared_Variables.ResPi = 0
        Shared_Variables.ResTi = 0
        Shared_Variables.SepP = 0
        Shared_Variables.SepT = 0
        Shared_Variables.APIGravity = 0
        Shared_Variables.GOR = 0
        Shared_Variables.GasGravity = 0
        ' Each correlation list goes back to its first entry, so each list needs at least one
        ' item.
        lstPbCorrelation.SelectedIndex = 0
        lstBoCorrelation.SelectedIndex = 0
        lstCoCorrelation.SelectedIndex = 0
        lstUoCorrelation.SelectedIndex = 0
        Shared_Variables.N2 = 0
        Shared_Variables.H2S = 0
        Shared_Variables.CO2 = 0
        Salinity = 0
        chartPVT.Visible = False
        gridPVTCalculate.Visible = False
        ' Drops any file name from the title bar.
        Text = APP_NAME

        ' Only TextBoxes that sit directly on the tab page are cleared; boxes inside nested
        ' containers keep their text.
        For Each obj In TabPVTData.Controls
            If TypeOf obj Is TextBox Then
                txt = CType(obj, TextBox)
                txt.Text = ""
            End If
        Next

        For Each obj In TabWellData.Controls
            If TypeOf obj Is TextBox Then
                txt = CType(obj, TextBox)
                txt.Text = ""
            End If
        Next

        For Each obj In TabIPRData.Controls
            If TypeOf obj Is TextBox Then
                txt = CType(obj, TextBox)
                txt.Text = ""
            End If
        Next

        ' Excel export stays off after a reset, since no results remain to export.
        btnExcel.Enabled = False
    End Sub

    Private Sub btnOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOpen.Click
        Dim odlg As OpenFileDialog = odlgTextFile
        Dim ex As Exception

        With odlg
            .CheckFileExists = True
            .CheckPathExists = True
            .DefaultExt = "IPR"
            .DereferenceLinks = True
            .Filter = "Quicklook VLP IPR Data (*.ipr)|*.ipr"
            .Multiselect = False
            .RestoreDirectory = True
            .ShowHelp = True
            .ShowReadOnly = False
            .Title = "Select a file to open"
            .ValidateNames = True

            ' Runs only on OK. A cancelled dialog leaves the current case untouched.
            If odlg.ShowDialog() = DialogResult.OK Then
                Me.Cursor = Cursors.WaitCursor
                Try
                    FileNew()
                    ' m_FileName is set before loading, so it holds the new path even if LoadData
                    ' throws. The form is then left cleared or only partly loaded.
                    m_FileName = odlg.FileName
                    LoadData(m_FileName)
                    Me.Cursor = Cursors.Default
                Catch ex
                    Me.Cursor = Cursors.Default
                    MessageBox.Show("Error loading file " & odlg.FileName & vbNewLine & ex.Message, "Load Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally
                End Try
                ' Repeats the cursor reset so both the success and error paths end with the
                ' default cursor.
                Me.Cursor = Cursors.Default
            End If
        End With
    End Sub


    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        Dim sdlg As SaveFileDialog = sdlgTextFile
        Dim ex As Exception

        With sdlg
            .Title = "Save Quicklook VLP IPR File As ..."
            .AddExtension = True
            .CheckPathExists = True
            .CreatePrompt = False
            .OverwritePrompt = True
            .ValidateNames = True
            .DefaultExt = "IPR"
            .Filter = "Quicklook VLP IPR Data (*.ipr)|*.ipr"
            ' sdlg and sdlgTextFile are the same dialog. Seeding it with the last opened path
            ' makes Save default to overwriting that file, with the overwrite prompt as the check.
            sdlgTextFile.FileName = odlgTextFile.FileName
            If sdlgTextFile.ShowDialog() = DialogResult.OK Then
                Me.Cursor = Cursors.WaitCursor
                Try
                    m_FileName = sdlg.FileName
                    ' A failed save is reported, but m_FileName already points at the new path.
                    SaveData(m_FileName)
                    Me.Cursor = Cursors.Default
                Catch ex
                    Me.Cursor = Cursors.Default
                    MessageBox.Show("Error saving file " & sdlg.FileName & vbNewLine & ex.Message, "Save Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally
                End Try
            End If
            .Title = "Save As ..."
        End With
    End Sub
End Class
