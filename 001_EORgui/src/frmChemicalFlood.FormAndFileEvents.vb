' Handles the chemical flood form's file and startup events: blanking the model, saving it to and
' loading it from .cml files, reopening recent files, and one-time setup when the form loads. Load
' has to run first. It creates the recent-file list and fills every choice box, and it builds the
' grids and charts that the other handlers reset or fill. New, Open and a recent-file pick all go
' through NewFile to blank the inputs, and Open and a recent-file pick then call LoadData so the
' file fills a clean form. Each path that picks a file copies the path into both ChemicalFileName
' and m_FileName before reading or writing.
Imports C1.Win.C1FlexGrid
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports System.Windows.Forms

Partial Friend Class frmChemicalFlood
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' Save dialog, whose options are set again on every Save click rather than once at startup.
    ''' </summary>
    Private WithEvents sdlgTextFile As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' Open dialog, whose options are likewise set on every Open click.
    ''' </summary>
    Private WithEvents odlgTextFile As System.Windows.Forms.OpenFileDialog

    ''' <summary>
    ''' Recent-file list, created in the Load handler, so it is Nothing until the form has loaded.
    ''' WithEvents lets its OpenFile event reach m_MruList_OpenFile.
    ''' </summary>
    Private WithEvents m_MruList As MruList

    Public Function FilePathAndOrName(ByVal pFilePathAndOrName As DocumentInterface.FilePathAndOrNameEnum) As String Implements DocumentInterface.FilePathAndOrName

    End Function
    Public ReadOnly Property IsDocumentSaved() As Boolean Implements DocumentInterface.IsDocumentSaved
        Get

        End Get
    End Property

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Close raises the form's normal closing events rather than ending the application
        ' directly.
        Me.Close()
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        ' Resets the form to an empty model without asking about unsaved input.
        Call NewFile()
    End Sub

    ''' <summary>
    ''' Returns the form to a blank state. It empties text boxes, rebuilds the result grids and
    ''' hides both charts. Open and the recent-file handler call it before LoadData, so any field
    ''' the file does not supply stays empty instead of keeping the previous model's value. Combo
    ''' box selections are not touched, so the chosen flood type, lithology, units and frequency
    ''' carry over.
    ''' </summary>
    Private Sub NewFile()
        ' Drops any file name from the caption by restoring the plain application name.
        Me.Text = APP_NAME
        ' Only the direct children of each container are checked, so a text box nested one level
        ' deeper, such as inside a panel within the group, is not cleared by these loops.
        For Each ctl As Object In grpReqResData.Controls
            If TypeOf ctl Is TextBox Then
                Dim tb As TextBox = CType(ctl, TextBox)
                tb.Text = ""
            End If
        Next
        For Each ctl As Object In grpOptResData.Controls
            If TypeOf ctl Is TextBox Then
                Dim tb As TextBox = CType(ctl, TextBox)
                tb.Text = ""
            End If
        Next
        For Each ctl As Object In grpReqResData2.Controls
            If TypeOf ctl Is TextBox Then
                Dim tb As TextBox = CType(ctl, TextBox)
                tb.Text = ""
            End If
        Next
        For Each ctl As Object In grpOptResData2.Controls
            If TypeOf ctl Is TextBox Then
                Dim tb As TextBox = CType(ctl, TextBox)
                tb.Text = ""
            End If
        Next
        ' The two tab panels are cleared the same way as the groups above.
        For Each ctl As Object In TabControlPanel2.Controls
            If TypeOf ctl Is TextBox Then
                Dim tb As TextBox = CType(ctl, TextBox)
                tb.Text = ""
            End If
        Next
        For Each ctl As Object In TabControlPanel8.Controls
            If TypeOf ctl Is TextBox Then
                Dim tb As TextBox = CType(ctl, TextBox)
                tb.Text = ""
            End If
        Next
        ' Price and cost inputs are blanked too, so a new model starts with no economic data.
        For Each ctl As Object In grpRangePriceCosts.Controls
            If TypeOf ctl Is TextBox Then
                Dim tb As TextBox = CType(ctl, TextBox)
                tb.Text = ""
            End If
        Next
        ' The results box and the title are cleared separately from the container loops.
        txtboxResults.Text = ""

        txtTitle.Text = ""
        ' The grids are reinitialised rather than just emptied, so their layout returns to the
        ' same starting shape Load gives them, apart from the patterns grid.
        Init_gridProfiles(3)
        Init_gridPatternsPerYear()
        Init_gridEconomicResults()
        Init_gridEconomicSummary()
        ' Hiding the charts keeps plots from a previous model from showing next to blank inputs.
        ChartPrediction.Visible = False
        chartEconomics.Visible = False
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' All dialog options are set before each showing, because the title is changed again after
        ' the dialog closes.
        With sdlgTextFile
            .Title = "Save Chemical Flood Predictive Model File As ..."
            .AddExtension = True
            .CheckPathExists = True
            .CreatePrompt = False
            ' Asks before replacing an existing file. Because CreatePrompt is False, a new name is
            ' accepted without a prompt.
            .OverwritePrompt = True
            .ValidateNames = True
            ' With AddExtension on, a name typed without an extension gets the default one, so
            ' "pilot" becomes "pilot.cml".
            .DefaultExt = "CML"
            .Filter = "Chemical Flood Predictive Model Data (*.cml)|*.cml"
        End With

        'If the user clicked OK in the dialog, store that file name and save the data to it
        If sdlgTextFile.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ' The wait cursor covers the whole write, and Default is restored only after SaveData
            ' returns.
            Me.Cursor = Cursors.WaitCursor

            ' Both variables receive the same path, so later code reading either one sees the file
            ' just chosen.
            ChemicalFileName = sdlgTextFile.FileName
            m_FileName = sdlgTextFile.FileName

            ' Saving writes the data but, unlike opening, does not add the path to the recent-file
            ' list.
            SaveData(m_FileName)
            Me.Cursor = Cursors.Default
        End If
        ' Resets the dialog title whether or not the user confirmed. The next Save click sets it
        ' again anyway.
        sdlgTextFile.Title = "Save As ..."
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        ' Only an existing .cml file can be chosen, and shortcuts are resolved to their target
        ' before the name is returned.
        With odlgTextFile
            .CheckFileExists = True
            .CheckPathExists = True
            .DefaultExt = "CML"
            .DereferenceLinks = True
            .Filter = "Chemical Flood Predictive Model Data (*.cml)|*.cml"
            .Multiselect = False
            ' RestoreDirectory puts the process's current directory back after the dialog closes,
            ' so browsing here does not change relative-path behaviour elsewhere.
            .RestoreDirectory = True
            ' ShowHelp adds a Help button to the dialog.
            .ShowHelp = True
            .ShowReadOnly = False
            .Title = "Select a Chemical Flood Predictive Model File to open"
            .ValidateNames = True
        End With

        ' Cancelling leaves the current model, its file name and the recent-file list unchanged.
        If odlgTextFile.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor

            ' The form is blanked first, so values from the previous model cannot survive into the
            ' newly loaded one.
            Call NewFile()
            ChemicalFileName = odlgTextFile.FileName
            m_FileName = odlgTextFile.FileName
            ' The path goes into the recent-file list before loading, so it is listed even if
            ' reading the file later fails.
            m_MruList.Add(m_FileName)
            ' LoadData reads the chosen file into the freshly cleared controls.
            LoadData(m_FileName)
            Me.Cursor = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Runs when an entry in the recent-file list is picked, receiving that entry's path. It
    ''' follows the same clear-then-load order as the Open button, but skips the dialog and does not
    ''' add the path to the list again.
    ''' </summary>
    Private Sub m_MruList_OpenFile(ByVal file_name As String) Handles m_MruList.OpenFile
        Me.Cursor = Cursors.WaitCursor
        ' Clearing before LoadData matches btnOpen_Click, so both ways of opening a file leave the
        ' form in the same state.
        Call NewFile()
        ChemicalFileName = file_name
        m_FileName = file_name
        LoadData(file_name)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' One-time form setup. It applies the trial-version limit and visual style, attaches help
    ''' tooltips, creates the recent-file list and fills each choice box with its items and default.
    ''' It then builds the grids and both charts. The other handlers rely on everything created
    ''' here, such as m_MruList and the grid layouts.
    ''' </summary>
    Private Sub frmChemicalFlood_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ii As Integer

        ' In the trial version the Save button is disabled, so btnSave_Click cannot be reached;
        ' opening files still works.
        If TrialVersion = True Then
            'Trial version - no saving allowed
            btnSave.Enabled = False
        End If

        ' The style is matched by exact, case-sensitive text. Any value other than "Black",
        ' "Silver" or "Blue" leaves the global style and all four grids at their defaults.
        If (myVisualStyle = "Black") Then
            ' The DotNetBar style is set globally, and each FlexGrid gets the matching Office 2010
            ' visual style so the grids look like the rest of the form.
            Global.DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Black
            gridProfiles.VisualStyle = VisualStyle.Office2010Black
            tblPatternPerYear.VisualStyle = VisualStyle.Office2010Black
            gridEconomicResults.VisualStyle = VisualStyle.Office2010Black
            gridEconomicSummary.VisualStyle = VisualStyle.Office2010Black
        ElseIf (myVisualStyle = "Silver") Then
            Global.DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Silver
            gridProfiles.VisualStyle = VisualStyle.Office2010Silver
            tblPatternPerYear.VisualStyle = VisualStyle.Office2010Silver
            gridEconomicResults.VisualStyle = VisualStyle.Office2010Silver
            gridEconomicSummary.VisualStyle = VisualStyle.Office2010Silver
        ElseIf (myVisualStyle = "Blue") Then
            Global.DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Blue
            gridProfiles.VisualStyle = VisualStyle.Office2010Blue
            tblPatternPerYear.VisualStyle = VisualStyle.Office2010Blue
            gridEconomicResults.VisualStyle = VisualStyle.Office2010Blue
            gridEconomicSummary.VisualStyle = VisualStyle.Office2010Blue
        End If

        ' Each tooltip uses the label's current text as its header and a longer description as its
        ' body. Because the header is read here, changing a label's text later does not update its
        ' tooltip.
        With Me.SuperTooltip1
            .SetSuperTooltip(Me.lblNPC, New DevComponents.DotNetBar.SuperTooltipInfo(Me.lblNPC.Text, _
                                                                                    "", _
                                                                                    "Original Model - Recommended For High-Water-Content And Low Viscosity Soluble-Oil Slugs Uses NPC Modifications - Recommended For Very Viscous Soluble-Oil Slugs", _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblOOIP, New DevComponents.DotNetBar.SuperTooltipInfo(Me.lblOOIP.Text, _
                                                                                    "", _
                                                                                    "Original Oil-In-Place In Developed Area", _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblCOIL, New DevComponents.DotNetBar.SuperTooltipInfo(Me.lblCOIL.Text, _
                                                                                    "", _
                                                                                    "Cumulative Oil Produced At End Of Waterflood", _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblFBW, New DevComponents.DotNetBar.SuperTooltipInfo(Me.lblFBW.Text, _
                                                                                    "", _
                                                                                    "Fraction OOIP Underlain By Bottom Water", _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblFGC, New DevComponents.DotNetBar.SuperTooltipInfo(Me.lblFGC.Text, _
                                                                                    "", _
                                                                                    "Fraction OOIP Covered By Gas Cap", _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblDSIN, New DevComponents.DotNetBar.SuperTooltipInfo(Me.lblDSIN.Text, _
                                                                                    "", _
                                                                                    "User Specified Surfactant Retention", _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblCS, New DevComponents.DotNetBar.SuperTooltipInfo(Me.lblCS.Text, _
                                                                                    "", _
                                                                                    "Injected Surfactant Concentration In Slug, Fraction", _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblVPSDS, New DevComponents.DotNetBar.SuperTooltipInfo(Me.lblVPSDS.Text, _
                                                                                    "", _
                                                                                    "Dimensionless Surfactant Slug Size", _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblEDIN, New DevComponents.DotNetBar.SuperTooltipInfo(Me.lblEDIN.Text, _
                                                                                    "", _
                                                                                    "User Specified Displacement Efficiency", _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    DevComponents.DotNetBar.eTooltipColor.Gray))
            ' The frequency list takes its tooltip header from its text at this point, before any
            ' items have been added below.
            .SetSuperTooltip(Me.lstFrequency, New DevComponents.DotNetBar.SuperTooltipInfo(Me.lstFrequency.Text, _
                                                                                   "", _
                                                                                   "Select Datapoint to Predict From", _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblSORW, New DevComponents.DotNetBar.SuperTooltipInfo(Me.lblSORW.Text, _
                                                                                    "", _
                                                                                    "Residual oil saturation to water", _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblSWC, New DevComponents.DotNetBar.SuperTooltipInfo(Me.lblSWC.Text, _
                                                                                    "", _
                                                                                    "Connate water saturation", _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblKORW, New DevComponents.DotNetBar.SuperTooltipInfo(Me.lblKORW.Text, _
                                                                                    "", _
                                                                                    "Relative permeability to water at residual oil saturation", _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblKORO, New DevComponents.DotNetBar.SuperTooltipInfo(Me.lblKORO.Text, _
                                                                                    "", _
                                                                                    "Relative permeability to oil at connate water saturation", _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblXNW, New DevComponents.DotNetBar.SuperTooltipInfo(Me.lblXNW.Text, _
                                                                                    "", _
                                                                                    "Exponent for water relative permeability curve", _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblXNO, New DevComponents.DotNetBar.SuperTooltipInfo(Me.lblXNO.Text, _
                                                                                    "", _
                                                                                    "Exponent for oil relative permeability curve", _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblVDP, New DevComponents.DotNetBar.SuperTooltipInfo(Me.lblVDP.Text, _
                                                                                    "", _
                                                                                    "Dykstra-Parsons Coefficient of Permeability Variation", _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblBOF, New DevComponents.DotNetBar.SuperTooltipInfo(Me.lblBOF.Text, _
                                                                                    "", _
                                                                                    "Final Oil Formation Volume Factor", _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblBWF, New DevComponents.DotNetBar.SuperTooltipInfo(Me.lblBWF.Text, _
                                                                                    "", _
                                                                                    "Final Water Formation Volume Factor", _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblBOI, New DevComponents.DotNetBar.SuperTooltipInfo(Me.lblBOI.Text, _
                                                                                    "", _
                                                                                    "Initial Oil Formation Volume Factor", _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblRS, New DevComponents.DotNetBar.SuperTooltipInfo(Me.lblRS.Text, _
                                                                                    "", _
                                                                                    "Solution Gas Oil Ratio", _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblXKVKH, New DevComponents.DotNetBar.SuperTooltipInfo(Me.lblXKVKH.Text, _
                                                                                    "", _
                                                                                    "Ratio of Vertical to Horizontal Permeability", _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    DevComponents.DotNetBar.eTooltipColor.Gray))
        End With

        ' The recent-file list is tied to btnRecentFile. It must exist before btnOpen_Click calls
        ' Add or a recent entry is chosen.
        m_MruList = New MruList("EORgui Chemical Flood Predictive Model", btnRecentFile, 10)

        ' Item order matters here, because the selection is read by position; a new list starts on
        ' "Micellar-Polymer".
        With cboICAUST
            .Items.Add("Micellar-Polymer")
            .Items.Add("Caustic Flood")
            .Items.Add("Caustic-Polymer Flood")
            .Items.Add("Caustic-Polymer Flood Advanced Case")
            .SelectedIndex = 0
        End With

        With cboILIT
            .Items.Add("Sandstone")
            .Items.Add("Carbonate")
            .SelectedIndex = 0
        End With

        ' These two entries repeat the two descriptions shown in the lblNPC tooltip above, and the
        ' original model is the default.
        With cboNPC
            .Items.Add("Original Model - Recommended For High-Water-Content And Low Viscosity Soluble-Oil Slugs")
            .Items.Add("Uses NPC Modifications - Recommended For Very Viscous Soluble-Oil Slugs")
            .SelectedIndex = 0
        End With

        ' The area unit starts on Acres, and OldArea is set to 0 to match that index.
        With cboArea
            .Items.Add("Acres")
            .Items.Add("ft²")
            .Items.Add("m²")
            .SelectedIndex = 0
            OldArea = 0
        End With

        ' Prediction output frequency defaults to monthly. "Raw Calculated Data" is the fourth
        ' choice, at index 3.
        With lstFrequency
            .Items.Add("Monthly")
            .Items.Add("Semi-Annually")
            .Items.Add("Annually")
            .Items.Add("Raw Calculated Data")
            .SelectedIndex = 0
        End With

        ' Chooses which quantity the prediction chart plots, starting with oil production.
        With cboPredictionChart
            .Items.Add("Oil Production")
            .Items.Add("Water Production")
            .Items.Add("Liquids Production")
            .Items.Add("Surfactant Injection")
            .Items.Add("Polymer Injection")
            .SelectedIndex = 0
        End With

        'Economics
        With cboIECON
            ' Economics starts switched off, at index 0.
            .Items.Add("Do not calculate Economic Parameters")
            .Items.Add("Calculate Economic Parameters")
            .SelectedIndex = 0
        End With
        ' The handler is called directly with cboIECON as the sender. Its logic then runs for the
        ' default selection at startup rather than depending on whether setting SelectedIndex
        ' raised the event.
        Call cboEconomics_SelectedIndexChanged(Me.cboIECON, New System.EventArgs)

        With cboIDISC
            .Items.Add("Year End Discounting Factors Used")
            .Items.Add("Mid-Year Discounting Factors Used")
            ' Discounting defaults to mid-year factors (index 1), unlike the other boxes, which
            ' all default to their first item.
            .SelectedIndex = 1
        End With

        With cboIPLIF
            ' The economic-life basis defaults to after-tax cash flow.
            .Items.Add("Economic Life based on After Tax Cash Flow")
            .Items.Add("Economic Life based on Net Operating Income")
            .SelectedIndex = 0
        End With

        With cboEcoChart

            ' The loop starts at 1, so EconomicsTitles(0) never appears in the box. With five
            ' titles, items 1 to 4 are added, and combo index 0 shows EconomicsTitles(1).
            For ii = 1 To EconomicsTitles.Length - 1
                .Items.Add(EconomicsTitles(ii))
            Next

            .SelectedIndex = 0
        End With

        ' Startup builds the patterns grid with gridfill_gridPatternsPerYear(50), while NewFile
        ' uses Init_gridPatternsPerYear instead. The other three grids are set up the same way in
        ' both places.
        Call Init_gridProfiles(3)
        Call gridfill_gridPatternsPerYear(50)
        Call Init_gridEconomicResults()
        Call Init_gridEconomicSummary()

        ' Each chart first gets the shared settings and then its own setup, so the chart-specific
        ' calls run on top of the common settings.
        InitChartSettings(ChartPrediction)
        Call InitChartPrediction()

        InitChartSettings(chartEconomics)
        Call InitChartEconomics()
    End Sub

End Class
