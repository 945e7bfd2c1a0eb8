' Partial form class that sets up the CO2 miscible flood input screen on load and handles its new,
' open, save and recent-file actions. Load fills every option list with fixed entries and default
' selections, styles the grids, and builds the grids and charts. Open and recent-file paths both
' call NewFile before LoadData, so any field the file does not set starts blank. Open and Save
' store the chosen path in both CO2FileName and m_FileName and add it to the recent list. Save and
' Open use m_MruList, which exists only after the Load handler has run.
Partial Friend Class frmCO2Flood
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface
#Region "Purpose: Allow multiple instances"
    'Purpose: Allow multiple instances 
    '---------------------------------------------------------------------------
    Private Const APP_NAME As String = "CO2 Miscible Flood Predictive Model"
    ''' <summary>
    ''' Declared WithEvents so that its OpenFile event reaches m_MruList_OpenFile; it stays Nothing
    ''' until the form's Load handler creates it.
    ''' </summary>
    Private WithEvents m_MruList As MruList
#End Region
#Region "Controls"
    Private WithEvents odlgTextFile As System.Windows.Forms.OpenFileDialog
    Private WithEvents sdlgTextFile As System.Windows.Forms.SaveFileDialog
    Private WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
#End Region
#Region "frmCO2Flood Form Events"
    ''' <summary>
    ''' The order matters: option lists get their items and default indices before the grids and
    ''' charts are built, and the economics handler is run by hand once cboIECON has its first
    ''' index.
    ''' </summary>
    Private Sub frmCO2Flood_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A trial build can still edit, open and run the model; only the Save button is disabled.
        If TrialVersion = True Then
            btnSave.Enabled = False
        End If

        ' Each branch sets the DotNetBar style for the whole application and the matching style on
        ' the four FlexGrids; a value matching none of the three strings leaves all styles
        ' unchanged.
        If myVisualStyle = "Black" Then
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Black
            Me.gridProfiles.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Black
            Me.tblPatternPerYear.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Black
            Me.gridEconomicResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Black
            Me.gridEconomicSummary.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Black
        ElseIf myVisualStyle = "Silver" Then
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Silver
            Me.gridProfiles.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
            Me.tblPatternPerYear.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
            Me.gridEconomicResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
            Me.gridEconomicSummary.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
        ElseIf myVisualStyle = "Blue" Then
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Blue
            Me.gridProfiles.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            Me.tblPatternPerYear.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            Me.gridEconomicResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            Me.gridEconomicSummary.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        End If

        With SuperTooltip1
            ' Each tooltip uses the label's current text as its header, so any later change to a
            ' label's text is not carried into its tooltip.
            .SetSuperTooltip(lblVDPL, New DevComponents.DotNetBar.SuperTooltipInfo(lblVDPL.Text, "", "Dykstra-Parsons Coefficient of reservoir heterogeneity among all layers", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon))
            .SetSuperTooltip(lblVDP, New DevComponents.DotNetBar.SuperTooltipInfo(lblVDP.Text, "", "Dykstra-Parsons Coefficient of reservoir heterogeneity for use within each layer", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon))
            .SetSuperTooltip(lblXNO, New DevComponents.DotNetBar.SuperTooltipInfo(lblXNO.Text, "", "Exponent for oil relative permeability curve", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon))
            .SetSuperTooltip(lblXNW, New DevComponents.DotNetBar.SuperTooltipInfo(lblXNW.Text, "", "Exponent for water relative permeability curve", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon))
            .SetSuperTooltip(lblXKROE, New DevComponents.DotNetBar.SuperTooltipInfo(lblXKROE.Text, "", "Relative Permeability to Oil at Connate Water Saturation", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon))
            .SetSuperTooltip(lblXKRWE, New DevComponents.DotNetBar.SuperTooltipInfo(lblXKRWE.Text, "", "Relative Permeability to Water at Residual Oil Saturation", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon))
            .SetSuperTooltip(lblSORW, New DevComponents.DotNetBar.SuperTooltipInfo(lblSORW.Text, "", "Residual Oil Saturation to Water", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon))
            .SetSuperTooltip(lblSWCN, New DevComponents.DotNetBar.SuperTooltipInfo(lblSWCN.Text, "", "Connate Water Saturation", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon))
            .SetSuperTooltip(lblYK, New DevComponents.DotNetBar.SuperTooltipInfo(lblYK.Text, "", "To include the effects of viscous fingering, the fractional flows are modified by the Koval factor, for both secondary and tertiary floods.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon))
            .SetSuperTooltip(lblBW, New DevComponents.DotNetBar.SuperTooltipInfo(lblBW.Text, "", "Water Formation Volume Factor", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon))
            .SetSuperTooltip(lblBO, New DevComponents.DotNetBar.SuperTooltipInfo(lblBO.Text, "", "Oil Formation Volume Factor", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon))
            .SetSuperTooltip(lblRS, New DevComponents.DotNetBar.SuperTooltipInfo(lblRS.Text, "", "Solution Gas Oil Ratio", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon))
            .SetSuperTooltip(lblBCO2, New DevComponents.DotNetBar.SuperTooltipInfo(lblBCO2.Text, "", "CO2 Formation Volume Factor", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon))
            .SetSuperTooltip(lblXKVH, New DevComponents.DotNetBar.SuperTooltipInfo(lblXKVH.Text, "", "Ratio of Vertical to Horizontal Permeability", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon))
        End With
        ' A new recent-file list is created on each load and is tied to btnRecentFile, with 10
        ' passed as its third argument.
        m_MruList = New MruList("EORgui CO2 Miscible Flood Predictive Model", btnRecentFile, 10)

        With cboIRES.Items
            .Add("3-D calculations (2-D + gravity, recommended for screening)")
            .Add("2-D calculations (Koval + areal sweep)")
            .Add("1-D calculations (Koval)")
        End With
        ' Index 0 selects the 3-D calculation as the default run mode.
        cboIRES.SelectedIndex = 0

        With cboIOUT.Items
            .Add("1-D summary and 3-D(or 2-D) pattern production and injection schedule for total layers")
            .Add("also 3-D(or 2-D) pattern production schedules by layer")
            .Add("also prints fractional flow results (paths) and areal sweep calcs., by layer (lengthy output)")
        End With
        ' Index 1 is the default, so the by-layer pattern schedules are selected but not the
        ' lengthy fractional flow output.
        cboIOUT.SelectedIndex = 1

        With cboISOL.Items
            .Add("CO2 solubility in water not accounted for")
            .Add("CO2 solubility in water calculated from Dodds et al, 1956")
        End With
        cboISOL.SelectedIndex = 0

        With cboArea.Items
            .Add("Acres")
            .Add("ft²")
            .Add("m²")
        End With
        cboArea.SelectedIndex = 0
        ' OldArea is set to 0, the same index just selected in cboArea, so the two agree from the
        ' start.
        OldArea = 0

        With cboLayers.Items
            .Add("2")
            .Add("3")
            .Add("4")
            .Add("5")
        End With
        ' The item text equals the index plus 2: index 0 is "2" layers, and index 3 would be "5".
        cboLayers.SelectedIndex = 0

        With lstFrequency.Items()
            .Add("Monthly")
            .Add("Semi-Annually")
            .Add("Annually")
            .Add("Raw Calculated Data")
        End With
        lstFrequency.SelectedIndex = 0

        With cboPredictionChart.Items()
            .Add("Oil Production")
            .Add("Water Production")
            .Add("Liquids Production")
            .Add("CO2 Production")
            .Add("Water Injection")
            .Add("CO2 Injection")
        End With

        cboPredictionChart.SelectedIndex = 0

        With Me.cboIECON.Items()
            .Add("Do not calculate Economic Parameters")
            .Add("Calculate Economic Parameters")
        End With
        Me.cboIECON.SelectedIndex = 0
        ' The change handler is called directly so that its effect for the default index 0 applies
        ' at startup, without relying on a change event firing for cboIECON.
        cboEconomics_SelectedIndexChanged(cboIECON, New System.EventArgs)


        With cboIDISC.Items()
            .Add("Year End Discounting Factors Used")
            .Add("Mid-Year Discounting Factors Used")
        End With
        Me.cboIDISC.SelectedIndex = 1

        With cboIPLIF.Items()
            .Add("Economic Life based on After Tax Cash Flow")
            .Add("Economic Life based on Net Operating Income")
        End With
        Me.cboIPLIF.SelectedIndex = 0

        With cboIDEBT.Items()
            .Add("No Capital Borrowing Debt Calculations")
            .Add("Capital Borrowing based on Input Data")
        End With
        Me.cboIDEBT.SelectedIndex = 0

        With Me.cboEcoChart.Items()
            ' The loop starts at 1, so EconomicsTitles(0) never appears and chart index n shows
            ' EconomicsTitles(n + 1); for example index 0 shows EconomicsTitles(1). An array with
            ' one element leaves the list empty.
            For i As Integer = 1 To EconomicsTitles.Length - 1
                .Add(EconomicsTitles(i))
            Next
        End With
        Me.cboEcoChart.SelectedIndex = 0


        ' Chart Settings

        Call Init_gridProfiles(3)
        ' At startup the patterns grid is filled through gridfill_gridPatternsPerYear with 50,
        ' while NewFile rebuilds it through Init_gridPatternsPerYear. Each chart gets the shared
        ' settings first and then its own setup.
        Call gridfill_gridPatternsPerYear(50)
        Call Init_gridEconomicResults()
        Call Init_gridEconomicSummary()
        Call InitChartSettings(ChartPrediction)
        Call InitChartPrediction()
        Call InitChartSettings(chartEconomics)
        Call InitChartEconomics()

    End Sub


#End Region
#Region "DocumentInterface Implementation Events"
    'Raised when a window is closed 
    '---------------------------------------------------------------------------

    'Raised when a window is opened 
    '---------------------------------------------------------------------------

    'Requests filepath from frmMain 
    '---------------------------------------------------------------------------
    Public Function FilePathAndOrName(ByVal pFilePathAndOrName As DocumentInterface.FilePathAndOrNameEnum) As String Implements DocumentInterface.FilePathAndOrName
    End Function

    'Requests if the document is saved 
    '---------------------------------------------------------------------------
    Public ReadOnly Property IsDocumentSaved() As Boolean Implements DocumentInterface.IsDocumentSaved
        Get
        End Get
    End Property
#End Region
#Region "New"
    'Create New Document 
    '---------------------------------------------------------------------------
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Closing goes through the normal form close, so any closing handlers elsewhere in the
        ' class still run.
        Me.Close()
    End Sub
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        'New blank file 
        Call NewFile()
    End Sub
    ''' <summary>
    ''' Resets the form to a blank document. It restores the base window title, empties text boxes,
    ''' rebuilds the four grids and hides both charts. Combo box selections keep their current
    ''' values.
    ''' </summary>
    Private Sub NewFile()

        'Clear the grid and associated arrays 
        Me.Text = APP_NAME

        Dim box As System.Windows.Forms.TextBox
        Dim ctl As System.Object
        ' Only direct children of each container are visited, so a text box nested in a further
        ' panel or group inside these containers is not cleared here.
        For Each ctl In grpReqResData.Controls
            If TypeOf ctl Is System.Windows.Forms.TextBox Then
                ' The assignment from Object to TextBox depends on the TypeOf check above and on
                ' implicit conversion being allowed.
                box = ctl
                box.Text = ""
            End If
        Next
        For Each ctl In grpOptResData.Controls
            If TypeOf ctl Is System.Windows.Forms.TextBox Then
                box = ctl
                box.Text = ""
            End If
        Next
        For Each ctl In TabPanelControls.Controls
            If TypeOf ctl Is System.Windows.Forms.TextBox Then
                box = ctl
                box.Text = ""
            End If
        Next
        For Each ctl In TabControlPanel2.Controls
            If TypeOf ctl Is System.Windows.Forms.TextBox Then
                box = ctl
                box.Text = ""
            End If
        Next
        For Each ctl In TabControlPanel8.Controls
            If TypeOf ctl Is System.Windows.Forms.TextBox Then
                box = ctl
                box.Text = ""
            End If
        Next
        For Each ctl In grpRangePriceCosts.Controls
            If TypeOf ctl Is System.Windows.Forms.TextBox Then
                box = ctl
                box.Text = ""
            End If
        Next
        For Each ctl In grpDebt.Controls
            If TypeOf ctl Is System.Windows.Forms.TextBox Then
                box = ctl
                box.Text = ""
            End If
        Next
        ' These two boxes are cleared by name, on their own, apart from the container loops above.
        txtboxResults.Text = ""
        txtTitle.Text = ""
        Call Init_gridProfiles(3)
        Call Init_gridPatternsPerYear()
        Call Init_gridEconomicResults()
        Call Init_gridEconomicSummary()
        ' The charts stay hidden until something else makes them visible again, so a blank
        ' document shows no chart left over from an earlier run.
        ChartPrediction.Visible = False
        chartEconomics.Visible = False

    End Sub
#End Region
#Region "Save"
    'Save the Document 
    '---------------------------------------------------------------------------
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' With AddExtension and DefaultExt set, a name typed without an extension gets ".CO2"
        ' added, so "run1" is saved as "run1.CO2". OverwritePrompt asks before replacing an
        ' existing file.
        With sdlgTextFile
            .Title = "Save CO2 Miscible Flood Predictive Model File As ..."
            .AddExtension = True
            .CheckPathExists = True
            .CreatePrompt = False
            .OverwritePrompt = True
            .ValidateNames = True
            .DefaultExt = "CO2"
            .Filter = "CO2 Miscible Flood Predictive Model Data (*.CO2)|*.CO2"
            If sdlgTextFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Me.Cursor = Cursors.WaitCursor
                ' Both name fields get the same path, and the path is added to the recent list
                ' before SaveData writes the file.
                CO2FileName = .FileName
                m_FileName = .FileName
                m_MruList.Add(m_FileName)
                SaveData(m_FileName)
                Me.Cursor = Cursors.Default
            End If
            ' The title is put back to a generic text after the dialog closes; the next click sets
            ' the full title again before showing it.
            .Title = "Save As ..."
        End With
    End Sub
#End Region
#Region "Load"
    'Loads the Document 
    '---------------------------------------------------------------------------
    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click

        ' CheckFileExists means only an existing file can be chosen, and RestoreDirectory puts the
        ' working directory back after the dialog closes.
        With odlgTextFile
            .CheckFileExists = True
            .CheckPathExists = True
            .DefaultExt = "CO2"
            .DereferenceLinks = True
            .Filter = "CO2 Miscible Flood Predictive Model Data (*.CO2)|*.CO2"
            .Multiselect = False
            .RestoreDirectory = True
            .ShowHelp = True
            .ShowReadOnly = False
            .Title = "Select a CO2 Miscible Flood Predictive Model File to open"
            .ValidateNames = True
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                Me.Cursor = Cursors.WaitCursor
                ' NewFile runs before the file is read, which resets the title and blanks every
                ' field, so values from the earlier document cannot stay behind in fields the file
                ' does not set.
                NewFile()
                CO2FileName = .FileName
                m_FileName = .FileName
                m_MruList.Add(m_FileName)
                LoadData(m_FileName)
                Me.Cursor = Cursors.Default
            End If
        End With
    End Sub
#End Region
#Region "Recent File OpenFile Event"
    'The recent file list has requested that this file be opened 
    '---------------------------------------------------------------------------
    Private Sub m_MruList_OpenFile(ByVal file_name As String) Handles m_MruList.OpenFile
        ' The recent list already holds this path, so unlike Open it is not added again. The form
        ' is still cleared before loading, and the same two name fields are set before LoadData
        ' reads the file.
        Me.Cursor = Cursors.WaitCursor
        Call NewFile()
        CO2FileName = file_name
        m_FileName = file_name
        Call LoadData(file_name)
        Me.Cursor = Cursors.Default
    End Sub
#End Region


End Class
