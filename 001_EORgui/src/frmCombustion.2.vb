' Handles the in-situ combustion predictive model form: it clears the inputs for a new case, opens
' and saves .icm files through file dialogs and a recent-file list, and sets up the combo boxes,
' grids and charts when the form loads. Both open paths, the Open button and a recent-file pick,
' clear the form with NewFile before LoadData fills it. Both also set PolymerFileName and
' m_FileName to the same path, as Save does. m_MruList exists only after frmCombustion_Load has
' created it, so its OpenFile event cannot reach m_MruList_OpenFile before the form has loaded.
Imports System
Imports System.IO
Imports System.Windows.Forms
Imports System.Math
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Text
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports VB = Microsoft.VisualBasic
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports C1.Win.C1FlexGrid

Partial Friend Class frmCombustion
    Inherits System.Windows.Forms.Form
    Implements EORgui.DocumentInterface


    ''' <summary>
    ''' NewFile puts this back as the window caption whenever the form is cleared.
    ''' </summary>
    Private Const APP_NAME As String = "Insitu Combustion Predictive Model"  'Name of the Applicaiton

    ''' <summary>
    ''' Created in frmCombustion_Load; its OpenFile event is handled by m_MruList_OpenFile, which
    ''' loads the chosen file.
    ''' </summary>
    Private WithEvents m_MruList As MruList     'Most-Recently-Used list

    ''' <summary>
    ''' Both dialogs are given their settings just before each ShowDialog call rather than once at
    ''' load.
    ''' </summary>
    Private WithEvents odlgTextFile As OpenFileDialog
    Private WithEvents sdlgTextFile As SaveFileDialog

    Private WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip

#Region " DocumentInterface "


    Public Function FilePathAndOrName(ByVal pFilePathAndOrName As EORgui.DocumentInterface.FilePathAndOrNameEnum) As String Implements EORgui.DocumentInterface.FilePathAndOrName

    End Function

    Public ReadOnly Property IsDocumentSaved() As Boolean Implements EORgui.DocumentInterface.IsDocumentSaved
        Get

        End Get
    End Property

#End Region


    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        NewFile()
    End Sub

    ''' <summary>
    ''' Controls lists only a group box's direct children, so only text boxes placed straight inside
    ''' the two group boxes are blanked. Text boxes inside nested containers, and other control
    ''' types such as combo boxes, keep their values.
    ''' </summary>
    Private Sub NewFile()

        Me.Text = APP_NAME

        For Each X In Me.grpReqResData.Controls
            If TypeOf (X) Is TextBox Then
                Dim Box As TextBox = CType(X, TextBox)
                Box.Text = ""
            End If
        Next

        For Each X In Me.grpOptResData.Controls
            If TypeOf (X) Is TextBox Then
                Dim Box As TextBox = CType(X, TextBox)
                Box.Text = ""
            End If
        Next

        txtboxResults.Text = ""
        txtTitle.Text = ""
        ' Rebuilds the profile grid with the same argument the load handler uses, so a cleared
        ' case starts from the grid's startup layout.
        Init_gridProfiles(3)
        ' The chart stays hidden until a new prediction is drawn, so an old plot is not shown
        ' beside blank inputs.
        ChartPrediction.Visible = False

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        'First Excute an SaveAs
        With sdlgTextFile
            .Title = "Save Insitu Combustion Predictive Model File As ..."
            .AddExtension = True
            .CheckPathExists = True
            .CreatePrompt = False
            .OverwritePrompt = True
            .ValidateNames = True
            .DefaultExt = "ICM"
            .Filter = "Insitu Combustion Predictive Model Data (*.icm)|*.icm"
        End With

        ' A cancelled dialog returns before any assignment, so both stored file names keep the
        ' previous path.
        If sdlgTextFile.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Cursor = Cursors.WaitCursor
            ' PolymerFileName and m_FileName get the same path here, as in both open paths.
            PolymerFileName = sdlgTextFile.FileName
            m_FileName = sdlgTextFile.FileName
            SaveData(m_FileName)
            Cursor = Cursors.Default

        End If

        sdlgTextFile.Title = "Save As ..."

    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        With odlgTextFile
            .CheckFileExists = True
            .CheckPathExists = True
            .DefaultExt = "ICM"
            .DereferenceLinks = True
            .Filter = "Insitu Combustion Predictive Model Data (*.icm)|*.icm"
            .Multiselect = False
            .RestoreDirectory = True
            .ShowHelp = True
            .ShowReadOnly = False
            .Title = "Select an Insitu Combustion Predictive Model File to open"
            .ValidateNames = True
        End With

        If odlgTextFile.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Cursor = Cursors.WaitCursor
            ' Clearing first means any field the file does not set is left blank rather than
            ' keeping the previous case's value.
            NewFile()
            PolymerFileName = odlgTextFile.FileName
            m_FileName = odlgTextFile.FileName
            ' Only this path adds the file to the recent list; opening from the list itself does
            ' not add it again.
            m_MruList.Add(m_FileName)
            LoadData(m_FileName)
            Cursor = Cursors.Default

        End If


    End Sub

    Private Sub m_MruList_OpenFile(ByVal file_name As String) Handles m_MruList.OpenFile
        ' Handle the user selecting a new file from the list.
        Cursor = Cursors.WaitCursor
        NewFile()
        PolymerFileName = file_name
        m_FileName = file_name
        LoadData(file_name)
        Cursor = Cursors.Default
    End Sub

Private Sub frmCombustion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Dim i As Integer

    ' In the trial version the Save button is disabled, so btnSave_Click cannot run; opening files
    ' still works.
    If TrialVersion = True Then
        Me.btnSave.Enabled = False
    End If

    ' Sets the global DotNetBar style and the four FlexGrid styles to match. Any value other than
    ' these three leaves every style at its default.
    If myVisualStyle = "Black" Then
        DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Black
        gridProfiles.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Black
        tblPatternPerYear.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Black
        gridEconomicResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Black
        gridEconomicSummary.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Black
    ElseIf myVisualStyle = "Silver" Then
        DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Silver
        gridProfiles.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
        tblPatternPerYear.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
        gridEconomicResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
        gridEconomicSummary.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
    ElseIf myVisualStyle = "Blue" Then
        DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Blue
        gridProfiles.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        tblPatternPerYear.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        gridEconomicResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        gridEconomicSummary.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
    End If

    With SuperTooltip1
    End With
    m_MruList = New MruList("EORgui Insitu Combustion Predictive Model", Me.btnRecentFile, 10)

    With Me.cboArea
        .Items.Add("Acres")
        .Items.Add("ft" & ChrW(178))
        .Items.Add("m" & ChrW(178))
        .SelectedIndex = 0
        ' OldArea starts at the same index as the selection, 0 for Acres, so the stored unit and
        ' the combo begin in step.
        OldArea = 0
    End With

    With Me.lstFrequency
        .Items.Add("Monthly")
        .Items.Add("Semi-Annually")
        .Items.Add("Annually")
        .Items.Add("Raw Calculated Data")
        .SelectedIndex = 0
    End With

    With cboPredictionChart
        .Items.Add("Oil Production")
        .Items.Add("Water Production")
        .Items.Add("Liquids Production")
        .Items.Add("Waste Gas Production")
        .Items.Add("Air Injection")
        .Items.Add("Water Injection")
        .SelectedIndex = 0
    End With

    'The following is change to zero for if there were NO economic calculations.
    With cboIECON
        .Items.Add("Do not calculate Economic Parameters")
        .Items.Add("Calculate Economic Parameters")
        .SelectedIndex = 0
    End With
    'generate change index code to show all layers of menu.
    cboEconomics_SelectedIndexChanged(cboIECON, New System.EventArgs())

    With cboIDISC
        .Items.Add("Year End Discounting Factors Used")
        .Items.Add("Mid-Year Discounting Factors Used")
        ' Index 1 is the second item added, mid-year discounting.
        .SelectedIndex = 1  'set to mid-year
    End With

    With cboIPLIF
        .Items.Add("Economic Life based on After Tax Cash Flow")
        .Items.Add("Economic Life based on Net Operating Income")
        .SelectedIndex = 0  'set to After Tax Cash Flow
    End With

    With Me.cboEcoChart
        ' The loop starts at 1, so element 0 of EconomicsTitles is never listed. Chart item 0
        ' therefore shows EconomicsTitles(1), and the list holds Length - 1 items.
        For i = 1 To EconomicsTitles.Length - 1
            .Items.Add(EconomicsTitles(i))
        Next
        .SelectedIndex = 0
    End With

    ' This grid setup comes after every combo box has its items and selection, so the grids are
    ' built once the selections exist.
    Init_gridProfiles((3))
    gridfill_gridPatternsPerYear(50)   '50 years

    Init_gridEconomicResults()
    Init_gridEconomicSummary()

    ' Each chart is given the shared settings from InitChartSettings before its own initializer
    ' runs.
    InitChartSettings(ChartPrediction)
    InitChartPrediction()

    InitChartSettings(chartEconomics)
    InitChartEconomics()

End Sub
End Class
