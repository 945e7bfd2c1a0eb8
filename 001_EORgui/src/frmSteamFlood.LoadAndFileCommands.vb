' The Load, New, Open, Save, Close and recent-file handlers of frmSteamFlood, in the style of
' its sibling model forms. Its cases are saved by SaveData as XML (root SteamFlood_Data) in
' *.sfm files, after the family's *.pfm, *.icm and *.ifm.
Partial Friend Class frmSteamFlood
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the option lists, starts the recent-files list and sets up the grids and chart. The
    ''' order of each list is the SelectedIndex that Calculate, SaveData and LoadData use; the
    ''' counts are the text that they parse.
    ''' </summary>
    Private Sub frmSteamFlood_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        m_MruList = New MruList("EORgui Steam Flood Predictive Model", btnRecentFile, 10)

        With cboIDHT.Items
            .Add("Heat production not calculated")
            .Add("Heat production calculated")
        End With
        cboIDHT.SelectedIndex = 0

        With cboIWRIS.Items
            .Add("Summary heat loss output")
            .Add("Detailed heat loss output")
        End With
        cboIWRIS.SelectedIndex = 0

        ' Index 2 is sent to the simulator as 4.
        With cboIWRIT.Items
            .Add("Summary output")
            .Add("Summary and pattern report")
            .Add("Full output")
        End With
        cboIWRIT.SelectedIndex = 1

        ' Index 2 shows the viscosity and steam tables to be typed in.
        With cboISTAB.Items
            .Add("Internal steam tables and viscosity correlation")
            .Add("Internal steam tables, viscosity from two points")
            .Add("Input viscosity and steam tables")
        End With
        cboISTAB.SelectedIndex = 0

        With cboIHTX.Items
            .Add("Surface line heat loss not calculated")
            .Add("Surface line heat loss calculated")
        End With
        cboIHTX.SelectedIndex = 0

        With cboIRES.Items
            .Add("Frontal advance steam zone model")
            .Add("Steam zone with gravity override")
        End With
        cboIRES.SelectedIndex = 0

        With cboIUTYP.Items
            .Add("Bare tubing")
            .Add("Insulated tubing")
        End With
        cboIUTYP.SelectedIndex = 0

        With cboITYPE.Items
            .Add("Bare pipe")
            .Add("Insulated pipe")
        End With
        cboITYPE.SelectedIndex = 0

        With cboIPSUR.Items
            .Add("Still air at ambient temperature")
            .Add("Wind speed and ambient temperature input")
        End With
        cboIPSUR.SelectedIndex = 0

        ' Index 0 sends 0, index 1 the typed drop and index 2 sends -1.
        With cboDELPC.Items
            .Add("No choke pressure drop")
            .Add("Input choke pressure drop")
            .Add("Critical flow through the choke")
        End With
        cboDELPC.SelectedIndex = 0

        ' The counts are read from the text; the grids take SelectedIndex + 3 rows for the tables
        ' and SelectedIndex + 1 for the increments, within the sizes of TIAB, PTAB, DELZ and DELS.
        For i As Integer = 2 To 30
            cboNVT.Items.Add(i.ToString)
        Next
        cboNVT.SelectedIndex = 0
        For i As Integer = 2 To 200
            cboNST.Items.Add(i.ToString)
        Next
        cboNST.SelectedIndex = 0
        For i As Integer = 0 To 20
            cboNWELL.Items.Add(i.ToString)
            cboNSURF.Items.Add(i.ToString)
        Next
        cboNWELL.SelectedIndex = 0
        cboNSURF.SelectedIndex = 0

        With cboArea.Items
            .Add("Acres")
            .Add("ft" & ChrW(178))
            .Add("m" & ChrW(178))
        End With
        cboArea.SelectedIndex = 0
        OldArea = 0

        With lstFrequency.Items
            .Add("Monthly")
            .Add("Semi-Annually")
            .Add("Annually")
            .Add("Raw Calculated Data")
        End With
        lstFrequency.SelectedIndex = 0

        With cboPredictionChart.Items
            .Add("Oil Production")
            .Add("Water Production")
            .Add("Liquids Production")
            .Add("Steam Injection")
        End With
        cboPredictionChart.SelectedIndex = 0

        Init_gridProfiles(3)
        InitChartSettings(ChartPrediction)
        InitChartPrediction()

    End Sub

    ''' <summary>
    ''' Blanks every text box of the form, the results and the grids, for a new case.
    ''' </summary>
    Private Sub NewFile()
        Me.Text = APP_NAME
        ClearTextBoxes(Me)
        Init_gridProfiles(3)
        ChartPrediction.Visible = False
    End Sub

    Private Sub ClearTextBoxes(ByVal parent As Control)
        For Each ctrl As Control In parent.Controls
            If TypeOf ctrl Is TextBox Then
                ctrl.Text = ""
            Else
                ClearTextBoxes(ctrl)
            End If
        Next
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        NewFile()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        With sdlgTextFile
            .Title = "Save Steam Flood Predictive Model File As ..."
            .AddExtension = True
            .CheckPathExists = True
            .OverwritePrompt = True
            .ValidateNames = True
            .DefaultExt = "SFM"
            .Filter = "Steam Flood Predictive Model Data (*.sfm)|*.sfm"
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Me.Cursor = Cursors.WaitCursor
                SteamFileName = .FileName
                m_FileName = .FileName
                SaveData(m_FileName)
                m_MruList.Add(m_FileName)
                Me.Cursor = Cursors.Default
            End If
        End With
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        With odlgTextFile
            .CheckFileExists = True
            .CheckPathExists = True
            .DefaultExt = "SFM"
            .Filter = "Steam Flood Predictive Model Data (*.sfm)|*.sfm"
            .Multiselect = False
            .RestoreDirectory = True
            .Title = "Select a Steam Flood Predictive Model File to open"
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Me.Cursor = Cursors.WaitCursor
                NewFile()
                SteamFileName = .FileName
                m_FileName = .FileName
                m_MruList.Add(m_FileName)
                LoadData(m_FileName)
                Me.Cursor = Cursors.Default
            End If
        End With
    End Sub

    Private Sub m_MruList_OpenFile(ByVal file_name As String) Handles m_MruList.OpenFile
        Me.Cursor = Cursors.WaitCursor
        NewFile()
        SteamFileName = file_name
        m_FileName = file_name
        LoadData(file_name)
        Me.Cursor = Cursors.Default
    End Sub

End Class
