' Input form for an infill predictive model: it builds the inputs, runs file New, Open and Save,
' and reopens recent files. Load fills every choice list, sets tooltips and the visual style,
' creates the recent-file list and prepares the chart and grids. Open, Save and the recent-file
' handler all write the chosen path into both PolymerFileName and m_FileName before calling
' LoadData or SaveData, so those two fields hold the current document path. Both load paths call
' NewFile first, so values the file does not supply start blank instead of keeping the previous
' document's entries.
Option Strict Off
Option Explicit On

Partial Friend Class frmInfill
   Inherits System.Windows.Forms.Form
    Implements DocumentInterface
	
   ''
   '' ApplicationName:
   ''
    Public Event DocumentCountDecrease As DocumentInterface.DocumentCountDecreaseEventHandler Implements DocumentInterface.DocumentCountDecrease
    Public Event DocumentCountIncrease As DocumentInterface.DocumentCountIncreaseEventHandler Implements DocumentInterface.DocumentCountIncrease

    ''' <summary>
    ''' The save and open dialogs are kept as fields, so settings from one use carry over to the
    ''' next click.
    ''' </summary>
    Private WithEvents sdlgTextFile As System.Windows.Forms.SaveFileDialog
    Private WithEvents odlgTextFile As System.Windows.Forms.OpenFileDialog
    Private WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip

	
   ''' <summary>
   ''' Builds the form's starting state. Each combo box gets a fixed item order and a selected
   ''' index, so other code that reads these indexes depends on the order of the Add calls here.
   ''' </summary>
   Private Sub frmInfill_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim X As Integer

        ' In the trial build only saving is disabled; opening, the recent-file list and New still
        ' work.
        If TrialVersion = True Then
            Me.btnSave.Enabled = False
        End If

        ' Only "Black", "Silver" and "Blue" change the shared style; any other value leaves the
        ' current style as it is.
        If myVisualStyle = "Black" Then
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Black
        ElseIf myVisualStyle = "Silver" Then
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Silver
        ElseIf myVisualStyle = "Blue" Then
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Blue
        End If


        With SuperTooltip1
            ' Each tooltip uses the label's own text as its heading and a fixed description as its
            ' body.
            .SetSuperTooltip(lblVXNO, New DevComponents.DotNetBar.SuperTooltipInfo(lblVXNO.Text, "", "Exponent for oil relative permeability curve", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2007))
            .SetSuperTooltip(lblVXNW, New DevComponents.DotNetBar.SuperTooltipInfo(lblVXNW.Text, "", "Exponent for water relative permeability curve", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2007))
            .SetSuperTooltip(lblXKROE, New DevComponents.DotNetBar.SuperTooltipInfo(lblXKROE.Text, "", "Relative permeability to oil at connate water saturation", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2007))
            .SetSuperTooltip(lblXKRWE, New DevComponents.DotNetBar.SuperTooltipInfo(lblXKRWE.Text, "", "Relative permeability to water at residual oil saturation", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2007))
            .SetSuperTooltip(lblVSWC, New DevComponents.DotNetBar.SuperTooltipInfo(lblVSWC.Text, "", "Connate water saturation", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2007))
            .SetSuperTooltip(lblVSORW, New DevComponents.DotNetBar.SuperTooltipInfo(lblVSORW.Text, "", "Residual oil saturation to water", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2007))
            .SetSuperTooltip(lblDYKST, New DevComponents.DotNetBar.SuperTooltipInfo(lblDYKST.Text, "", "Dykstra-Parsons Coefficient of Permeability Variation", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2007))
            .SetSuperTooltip(lblVREFP, New DevComponents.DotNetBar.SuperTooltipInfo(lblVREFP.Text, "", "Pressure at which porosity and oil and water densities are entered", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2007))
            .SetSuperTooltip(lblGORV, New DevComponents.DotNetBar.SuperTooltipInfo(lblGORV.Text, "", "Solution Gas Oil Ratio. For default enter 0 or leave blank", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2007))
            .SetSuperTooltip(lblBOI, New DevComponents.DotNetBar.SuperTooltipInfo(lblBOI.Text, "", "Oil Formation Volume Factor. For default enter 0 or leave blank", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2007))
            .SetSuperTooltip(lblBWI, New DevComponents.DotNetBar.SuperTooltipInfo(lblBWI.Text, "", "Water Formation Volume Factor. For default enter 0 or leave blank", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2007))
            .SetSuperTooltip(lblVRATE1, New DevComponents.DotNetBar.SuperTooltipInfo(lblVRATE1.Text, "", "Infill injection rate for the entire pattern [ STB water/day ]", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2007))
            .SetSuperTooltip(lblCUTMAX, New DevComponents.DotNetBar.SuperTooltipInfo(lblCUTMAX.Text, "", "Water cut to end each case - both infill and non-infill", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2007))
            .SetSuperTooltip(lblVDW100, New DevComponents.DotNetBar.SuperTooltipInfo(lblVDW100.Text, "", "The distance between wells (in feet) at which continuity is 1.0", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2007))

        End With

        '' MRU:
        '' Calling a user-defined function that initializes an instance of the m_MruList (MRU List object).
        '' The arguments for the user-defined function are the name of the application using the MRU
        '' and an argument with a declared variable (make sure you declare it) as the name of the button
        '' on the menu that holds the MRU File List, and last as the maximum number of MRU files you
        '' want to display on the menu/toolbar.
        m_MruList = New MruList("EORgui Infill Predictive Model", btnRecentFile, 10)

        With cboIARRP
            .Items.Add("Do not output simulator grid arrays with timestep data")
            .Items.Add("Output simulator grid arrays with timestep data")
            .SelectedIndex = 0
        End With
        With cboISTRMP
            .Items.Add("Do not output streamtube calculations")
            .Items.Add("Output numerical depiction of streamtubes")
            .Items.Add("Also output tables of tube/cell volumes")
            .SelectedIndex = 0
        End With
        With cboIGOIN
            .Items.Add("Do not plug back")
            .Items.Add("Plug back any layer exceeding watercut limit")
            .SelectedIndex = 0
        End With
        With cboLayers
            ' Items are the integers 1 to 20, so the layer count is SelectedIndex + 1.
            For X = 1 To 20
                .Items.Add(X)
            Next
            ' Index 9 selects 10 layers.
            .SelectedIndex = 9
        End With
        With cboLayerCalc
            .Items.Add("Input VDP - Equal Thickness")
            .Items.Add("Input VDP - Equal Permeability Thickness")
            .Items.Add("Input Multiple Layers")
            .SelectedIndex = 0
        End With
        With cboArea
            .Items.Add("Acres")
            .Items.Add("ft" & ChrW(178))
            .Items.Add("m" & ChrW(178))
            .SelectedIndex = 0
            ' OldArea is set to 0 to match the Acres entry selected just above.
            OldArea = 0
        End With
        With cboIPAT9V
            .Items.Add("5-spot to 5-spot")
            .Items.Add("5-spot to 9-spot")
            .SelectedIndex = 0
        End With
        With lstFrequency
            .Items.Add("Monthly")
            .Items.Add("Semi-Annually")
            .Items.Add("Annually")
            .Items.Add("Raw Calculated Data")
            .SelectedIndex = 0
        End With

        With cboPredictionChart
            .Items.Add("Non-Infill Oil Production")
            .Items.Add("Non-Infill Water Production")
            .Items.Add("Non-Infill Liquids Production")
            .Items.Add("Infill Oil Production")
            .Items.Add("Infill Water Production")
            .Items.Add("Infill Liquids Production")
            .SelectedIndex = 0
        End With

        ' The prediction chart is set up once here; NewFile only hides it and does not rebuild it.
        InitChartSettings(ChartPrediction)
        InitChartPrediction()


        ' With the default of 10 layers (index 9), this gives 2 + 9 = 11 rows, one more than the
        ' layer count. The row count is set before Init_gridLayers runs.
        gridLayers.Rows.Count = 2 + cboLayers.SelectedIndex
        Init_gridLayers()
        Init_gridProfiles(3)
   End Sub
	
    Public Function FilePathAndOrName(ByVal pFilePathAndOrName As DocumentInterface.FilePathAndOrNameEnum) As String Implements DocumentInterface.FilePathAndOrName

    End Function

    Public ReadOnly Property IsDocumentSaved() As Boolean Implements DocumentInterface.IsDocumentSaved
        Get
        End Get
    End Property

    Private Sub btnClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
	
   Private Sub btnNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnNew.Click
	  NewFile
   End Sub

   ''' <summary>
   ''' Resets the form to an empty document. It clears only TextBox controls that sit directly in
   ''' the two data group boxes and the controls panel, so combo-box selections and controls nested
   ''' deeper stay as they were.
   ''' </summary>
   Private Sub NewFile()
        ' Putting back the plain application name drops any file name shown in the caption.
        Text = APP_NAME

        ''clear out input area dataentry textboxes
        ''note that requires special handling for combo boxes, list boxes and check boxes.
        For Each i As Object In grpReqResData.Controls
            If TypeOf i Is TextBox Then
                Dim TB As TextBox = CType(i, TextBox)
                TB.Text = ""
            End If
        Next i

        For Each i As Object In grpOptResData.Controls
            If TypeOf i Is TextBox Then
                Dim TB As TextBox = CType(i, TextBox)
                TB.Text = ""
            End If
        Next i

        For Each i As Object In TabPanelControls.Controls
            If TypeOf i Is TextBox Then
                Dim TB As TextBox = CType(i, TextBox)
                TB.Text = ""
            End If
        Next

        ' The results text, the title and both grids are reset apart from the panel loops, because
        ' they are not direct TextBox children of those containers.
        txtboxResults.Text = ""
        txtTitle.Text = ""
        Init_gridLayers()
        Init_gridProfiles(3)
        ' The chart is hidden rather than cleared.
        ChartPrediction.Visible = False
    End Sub

    ''' <summary>
    ''' Asks for an .ifm path and writes the current inputs to it. OverwritePrompt asks before an
    ''' existing file is replaced, and AddExtension appends ".ifm" when the user types no extension.
    ''' </summary>
    Private Sub btnSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnSave.Click
        With sdlgTextFile
            .Title = "Save Infill Predictive Model File As ..."
            .AddExtension = True
            .CheckPathExists = True
            .CreatePrompt = False
            .OverwritePrompt = True
            .ValidateNames = True
            .DefaultExt = "IFM"
            .Filter = "Infill Predictive Model Data (*.ifm)|*.ifm"

            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.Cursor = Cursors.WaitCursor
                ' Both path fields are updated before SaveData, so a later Open or Save sees the
                ' new name even though this path is not added to the recent-file list here.
                PolymerFileName = .FileName
                m_FileName = .FileName
                SaveData(m_FileName)
                Me.Cursor = Cursors.Default
            End If

            ' The title is reset after the dialog closes, whether the user clicked OK or Cancel.
            .Title = "Save As ..."
        End With
    End Sub

    ''' <summary>
    ''' Lets the user pick one existing .ifm file and loads it. CheckFileExists means the dialog
    ''' returns OK only for a file that is present.
    ''' </summary>
    Private Sub btnOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnOpen.Click
        With odlgTextFile
            .CheckFileExists = True
            .CheckPathExists = True
            .DefaultExt = "IFM"
            .DereferenceLinks = True
            .Filter = "Infill Predictive Model Data (*.ifm)|*.ifm"
            .Multiselect = False
            .RestoreDirectory = True
            .ShowHelp = True
            .ShowReadOnly = False
            .Title = "Select an Infill Predictive Model File to open"
            .ValidateNames = True

            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.Cursor = Cursors.WaitCursor
                ' The form is cleared before loading, so fields absent from the file come out
                ' empty.
                NewFile()
                PolymerFileName = .FileName
                m_FileName = .FileName
                ' The path joins the recent-file list before LoadData runs, so it stays listed
                ' even if loading then fails.
                m_MruList.Add(m_FileName)
                LoadData(m_FileName)
                Me.Cursor = Cursors.Default
            End If
        End With
    End Sub


   ''' <summary>
   ''' Runs when an entry in the recent-file list is picked. It follows the same clear-then-load
   ''' order as Open but skips the file dialog and does not add the path to the list again.
   ''' </summary>
   Private Sub m_MruList_OpenFile(ByVal file_name As String) Handles m_MruList.OpenFile
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		NewFile
		PolymerFileName = file_name
        m_FileName = file_name
        LoadData(file_name)
		Me.Cursor = System.Windows.Forms.Cursors.Default
	End Sub
End Class
