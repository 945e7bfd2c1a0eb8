' Prepares the WOR log form when it loads. It hides both charts, creates the recent-file list, and
' maps the shared style name onto the DotNetBar and C1FlexGrid styles. It then fills the selector
' lists with fixed choices and default selections, and copies form-level flags into the check
' states. Last, it calls the routines that set up the main chart, series options, the three grids
' and both charts. Each list is filled before its SelectedIndex is set, because setting an index
' past the item count throws.
Imports System.Math
Imports System.Data.OleDb
Imports System.ComponentModel
Imports C1.Win.C1FlexGrid
Imports WaterDrive.Classes
Imports DevComponents.DotNetBar
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Windows.Forms.VisualStyles
Partial Class frmLogWOR
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' Declared WithEvents so the form can handle the list's events. It is created in Load with the
    ''' key "WaterDrive Log WOR", the btnRecentFile button and a capacity of 10.
    ''' </summary>
    Private WithEvents m_MruList As MruList


    Public Function FilePathAndOrName(ByVal pFilePathAndOrName As DocumentInterface.FilePathAndOrNameEnum) As String Implements DocumentInterface.FilePathAndOrName

    End Function

    Public ReadOnly Property IsDocumentSaved() As Boolean Implements DocumentInterface.IsDocumentSaved
        Get

        End Get
    End Property

    Private Sub frmLogWOR_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '1. SHOW / HIDE LABELS, TEXTBOXES etc FOR THIS PARTICULAR CASE
        chartMain.Visible = False
        ' Both charts start hidden, and nothing later in this handler makes either one visible.
        ChartPrediction.Visible = False

        '2. MRU LIST INITIALIZATION
        m_MruList = New MruList("WaterDrive Log WOR", btnRecentFile, 10)

        '2. FORM LOOK AND FEEL CODE
        If _Shared.myVisualStyle = "Office2007Blue" Then
            ' The branches compare exact, case-sensitive strings. If _Shared.myVisualStyle matches
            ' none of them, neither the DotNetBar style nor any grid style is changed.
            DevComponents.DotNetBar.StyleManager.Style = eStyle.Office2007Blue
            Me.GridHistory.VisualStyle = VisualStyle.Office2007Blue
            Me.gridHistoryCalc.VisualStyle = VisualStyle.Office2007Blue
            Me.gridMidPrediction.VisualStyle = VisualStyle.Office2007Blue
        ElseIf _Shared.myVisualStyle = "Office2007Silver" Then
            DevComponents.DotNetBar.StyleManager.Style = eStyle.Office2007Silver
            Me.GridHistory.VisualStyle = VisualStyle.Office2007Silver
            Me.gridHistoryCalc.VisualStyle = VisualStyle.Office2007Silver
            Me.gridMidPrediction.VisualStyle = VisualStyle.Office2007Silver
        ElseIf _Shared.myVisualStyle = "Office2007Black" Then
            DevComponents.DotNetBar.StyleManager.Style = eStyle.Office2007Black
            Me.GridHistory.VisualStyle = VisualStyle.Office2007Black
            Me.gridHistoryCalc.VisualStyle = VisualStyle.Office2007Black
            Me.gridMidPrediction.VisualStyle = VisualStyle.Office2007Black
        ElseIf _Shared.myVisualStyle = "Office2010Blue" Then
            DevComponents.DotNetBar.StyleManager.Style = eStyle.Office2010Blue
            Me.GridHistory.VisualStyle = VisualStyle.Office2010Blue
            Me.gridHistoryCalc.VisualStyle = VisualStyle.Office2010Blue
            Me.gridMidPrediction.VisualStyle = VisualStyle.Office2010Blue
        ElseIf _Shared.myVisualStyle = "Office2010Silver" Then
            DevComponents.DotNetBar.StyleManager.Style = eStyle.Office2010Silver
            Me.GridHistory.VisualStyle = VisualStyle.Office2010Silver
            Me.gridHistoryCalc.VisualStyle = VisualStyle.Office2010Silver
            Me.gridMidPrediction.VisualStyle = VisualStyle.Office2010Silver
        ElseIf _Shared.myVisualStyle = "Office2010Black" Then
            DevComponents.DotNetBar.StyleManager.Style = eStyle.Office2010Black
            Me.GridHistory.VisualStyle = VisualStyle.Office2010Black
            Me.gridHistoryCalc.VisualStyle = VisualStyle.Office2010Black
            Me.gridMidPrediction.VisualStyle = VisualStyle.Office2010Black
        ElseIf _Shared.myVisualStyle = "Windows7" Then
            ' "Windows7" sets DotNetBar to Windows7Blue, but the three grids get Office2010Blue,
            ' because only the DotNetBar enum is given a Windows7 value here.
            DevComponents.DotNetBar.StyleManager.Style = eStyle.Windows7Blue
            Me.GridHistory.VisualStyle = VisualStyle.Office2010Blue
            Me.gridHistoryCalc.VisualStyle = VisualStyle.Office2010Blue
            Me.gridMidPrediction.VisualStyle = VisualStyle.Office2010Blue
        End If

        '3. FORM CONTROLS
        ''3.1 Some Form Variables and Statements
        YAxisType = "Log"
        ' The log and linear buttons are set as an exclusive pair, to match YAxisType = "Log" on
        ' the line above. The prediction chart's pair below gets the same log default.
        Me.btnYAxisLog.Checked = True
        Me.btnYAxisLinear.Checked = False

        Me.btnPredYAxisLog.Checked = True
        Me.btnPredYAxisLinear.Checked = False

        ' The three check boxes copy the current Calc_LOW, Calc_MID and Calc_HIGH flags. They show
        ' whatever those form-level values hold when the form loads.
        Me.chkLowPrediction.Checked = Calc_LOW
        Me.chkMidPrediction.Checked = Calc_MID
        Me.chkHighPrediction.Checked = Calc_HIGH

        ''3.1 Setup the combo box for use by the form.
        AppUnits = My.Settings.AppUnits
        ' Metric selects index 1 and Oilfield selects index 0. Any other setting value leaves the
        ' combo's selection as the designer set it, while AppUnits still holds that value.
        If AppUnits = "Metric" Then
            Me.cboAppUnits.SelectedIndex = 1
        ElseIf AppUnits = "Oilfield" Then
            Me.cboAppUnits.SelectedIndex = 0
        End If

        ' Items are added without clearing the list first, unlike the lists below, so this assumes
        ' the combo starts empty. Index 1 selects "- 6 months".
        With cboHistory
            .Items.Add("No History")
            .Items.Add("- 6 months")
            .Items.Add("- 12 months")
            .Items.Add("- 24 months")
            .Items.Add("Full History")
            .SelectedIndex = 1
        End With

        ' Index 0 makes oil production the default prediction chart.
        With cboPredictionChart
            .Items.Add("Oil Production")
            .Items.Add("Water Production")
            .Items.Add("Liquid Production")
            .SelectedIndex = 0
        End With

        ' Index 0 selects a monthly frequency.
        With lstFrequency
            .Items.Add("Monthly")
            .Items.Add("Semi-Annually")
            .Items.Add("Annually")
            .SelectedIndex = 0
        End With

        ' The Low, Mid and High cases each get the same two pairs of choices. Index 0 defaults
        ' every case to "Use decline trend" and "Constant Liquid Rate".
        With Me.cboLowInitialValue
            .Items.Clear()
            .Items.Add("Use decline trend")
            .Items.Add("Use last value")
            .SelectedIndex = 0
        End With

        With Me.cboLowConvertTime
            .Items.Clear()
            .Items.Add("Constant Liquid Rate")
            .Items.Add("Initial Oil Rate")
            .SelectedIndex = 0
        End With

        With Me.cboMidInitialValue
            .Items.Clear()
            .Items.Add("Use decline trend")
            .Items.Add("Use last value")
            .SelectedIndex = 0
        End With

        With Me.cboMidConvertTime
            .Items.Clear()
            .Items.Add("Constant Liquid Rate")
            .Items.Add("Initial Oil Rate")
            .SelectedIndex = 0
        End With

        With Me.cboHighInitialValue
            .Items.Clear()
            .Items.Add("Use decline trend")
            .Items.Add("Use last value")
            .SelectedIndex = 0
        End With

        With Me.cboHighConvertTime
            .Items.Clear()
            .Items.Add("Constant Liquid Rate")
            .Items.Add("Initial Oil Rate")
            .SelectedIndex = 0
        End With

        ''3.2 Initialize the History graphs
        InitChartMain_WOR()

        ''3.3 Initializing the prediction buttons.
        With cboHistoryChart
            ' This list is filled after InitChartMain_WOR has run. Index 0 selects "WOR Chart".
            ' Setting SelectedIndex again to the same 0 on the next step does not raise
            ' SelectedIndexChanged a second time.
            .Items.Clear()
            .Items.Add("WOR Chart")
            .Items.Add("Rates Chart")
            .SelectedIndex = 0
        End With

        ''3.4 Set the predictions selected.
        cboHistoryChart.SelectedIndex = 0
        ' The fit-select buttons take the current SelectLOW, SelectMID and SelectHIGH flags, just
        ' as the prediction check boxes took the Calc flags.
        btnFitLowSelect.Checked = SelectLOW
        btnFitMidSelect.Checked = SelectMID
        btnFitHighSelect.Checked = SelectHIGH

        ''3.5 Setup the chart options.
        Setup_ChartSeriesOptions()

        '4. INITIALIZE GRIDS
        InitGrid_History()
        ' The history, calculated-history and prediction grids are set up after the chart series
        ' options.
        InitGrid_HistoryCalc()
        InitGrid_Prediction()

        '5. SETUP CHART SETTINGS
        InitChartSettings(chartMain)
        ' One shared routine applies the same settings to both charts, even though both are still
        ' hidden at this point.
        InitChartSettings(ChartPrediction)

        '6. CURSOR - RETURN TO DEFAULT
        Me.Cursor = Cursors.Default
    End Sub
End Class
