' Sets up the horizontal-well coning calculation form when it loads and opens a well schematic
' dialog on request. The load handler works in a fixed order. It applies the saved visual style,
' restores the unit system and the result-box colour, and fills the density unit lists and the
' calculation list. It then prepares the results and history grids, the critical-rate values and
' the chart, and finally attaches tooltips to the input labels. Plot marker and colour choices are
' read from settings into shared variables before the chart setup routines run, so those routines
' see the previous session's values.
Imports System.Math
Imports System.ComponentModel
Imports Microsoft.VisualBasic

Imports C1.C1Pdf
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid
Imports DevComponents.DotNetBar
Imports System.Windows.Forms.DataVisualization.Charting
Imports DevComponents.DotNetBar.Controls

Partial Friend Class frmHConing
    Inherits System.Windows.Forms.Form

    Implements DocumentInterface

    ''' <summary>
    ''' Result text boxes (critical rates, breakthrough times, kv/kh and optimum height) and input
    ''' labels are declared WithEvents here, so handlers elsewhere in the class can attach to them
    ''' with Handles clauses.
    ''' </summary>
    Public WithEvents txtTimeBT2 As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtTimeBT1 As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtOptHeight As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents lblOilDens As DevComponents.DotNetBar.LabelX
    Public WithEvents txtCritRate4 As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtCritRate3 As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtCritRate2 As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtCritRate1 As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents lblEPkro As DevComponents.DotNetBar.LabelX
    Public WithEvents lblEPkrw As DevComponents.DotNetBar.LabelX
    Public WithEvents lblWaterUw As DevComponents.DotNetBar.LabelX
    Public WithEvents lblWaterBw As DevComponents.DotNetBar.LabelX
    Public WithEvents lblOilBo As DevComponents.DotNetBar.LabelX
    Public WithEvents lblOilUo As DevComponents.DotNetBar.LabelX
    Public WithEvents lblWaterZone As DevComponents.DotNetBar.LabelX
    Public WithEvents lblGasDens As DevComponents.DotNetBar.LabelX
    Public WithEvents lblPoro As DevComponents.DotNetBar.LabelX
    Public WithEvents lblRadPerm As DevComponents.DotNetBar.LabelX
    Public WithEvents lblVertPerm As DevComponents.DotNetBar.LabelX
    Public WithEvents lblOilFlowRate As DevComponents.DotNetBar.LabelX
    Public WithEvents lblWatDens As DevComponents.DotNetBar.LabelX
    Public WithEvents lblGOC As DevComponents.DotNetBar.LabelX
    Public WithEvents lblOilZone As DevComponents.DotNetBar.LabelX
    Public WithEvents lblOWC As DevComponents.DotNetBar.LabelX
    Public WithEvents txtkvkh As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtTimeBT4 As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtTimeBT3 As DevComponents.DotNetBar.Controls.TextBoxX

    'zz declare MRU list procedure
    Private WithEvents m_MruList As MruList

    ''' <summary>
    ''' These two events satisfy the DocumentInterface contract, which the class declares it
    ''' implements.
    ''' </summary>
    Public Event DocumentCountDecrease As DocumentInterface.DocumentCountDecreaseEventHandler Implements DocumentInterface.DocumentCountDecrease
    Public Event DocumentCountIncrease As DocumentInterface.DocumentCountIncreaseEventHandler Implements DocumentInterface.DocumentCountIncrease

    Public Function FilePathAndOrName(ByVal pFilePathAndOrName As DocumentInterface.FilePathAndOrNameEnum) As String Implements DocumentInterface.FilePathAndOrName

    End Function

    Public ReadOnly Property IsDocumentSaved() As Boolean Implements DocumentInterface.IsDocumentSaved
        Get

        End Get
    End Property


#Region "Form Load and Unload Codes"

    '----------------------Form Load Procedure-------------------------------------------------------------
    Private Sub frmHConing_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Each style name maps to a matching StyleManager style and to the same style on both
        ' FlexGrids. "Windows7" pairs Windows7Blue with Office2010Blue grids. Any other value
        ' leaves both the manager and the grids at their designer defaults.
        If (myVisualStyle = "Office2007Blue") Then
            StyleManager.Style = eStyle.Office2007Blue 'zz setup form appearance
            C1FlexGridResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
            C1FlexHistory.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        ElseIf (myVisualStyle = "Office2007Silver") Then
            StyleManager.Style = eStyle.Office2007Silver
            C1FlexGridResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
            C1FlexHistory.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
        ElseIf (myVisualStyle = "Office2007Black") Then
            StyleManager.Style = eStyle.Office2007Black
            C1FlexGridResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Black
            C1FlexHistory.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Black
        ElseIf (myVisualStyle = "Office2010Blue") Then
            StyleManager.Style = eStyle.Office2010Blue 'zz setup form appearance
            C1FlexGridResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            C1FlexHistory.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        ElseIf (myVisualStyle = "Office2010Silver") Then
            StyleManager.Style = eStyle.Office2010Silver
            C1FlexGridResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
            C1FlexHistory.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
        ElseIf (myVisualStyle = "Office2010Black") Then
            StyleManager.Style = eStyle.Office2010Black
            C1FlexGridResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Black
            C1FlexHistory.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Black
        ElseIf (myVisualStyle = "Windows7") Then
            StyleManager.Style = eStyle.Windows7Blue
            C1FlexGridResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            C1FlexHistory.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        End If

        ' The MRU list is built with a title string, the btnRecentFile button and a count of 10.
        ' It is declared WithEvents so its events can be handled in this class.
        m_MruList = New MruList("WaterDrive Horizontal Well Coning Calculations", Me.btnRecentFile, 10)
        ' AppUnits is loaded from settings before ConingUnits runs, so the unit routine always
        ' receives the saved system rather than a default.
        AppUnits = My.Settings.AppUnits


        ' Oilfield maps to index 0 and Metric to index 1. Only these two exact strings select an
        ' item; any other stored value leaves the combo with no selection.
        If AppUnits = "Metric" Then
            cboAppUnits.SelectedIndex = 1
        ElseIf AppUnits = "Oilfield" Then
            cboAppUnits.SelectedIndex = 0
        End If

        ' ConingUnits is called here, after AppUnits is set and before the colour, chart and
        ' tooltip steps below.
        ConingUnits(AppUnits)

        ' All ten result boxes share one background colour from settings, which keeps computed
        ' outputs visually apart from the input boxes.
        Dim Bcolor As System.Drawing.Color = My.Settings.ResultBoxColor
        txtCritRate1.BackColor = Bcolor
        txtCritRate2.BackColor = Bcolor
        txtCritRate3.BackColor = Bcolor
        txtCritRate4.BackColor = Bcolor
        txtTimeBT1.BackColor = Bcolor
        txtTimeBT2.BackColor = Bcolor
        txtTimeBT3.BackColor = Bcolor
        txtTimeBT4.BackColor = Bcolor
        txtkvkh.BackColor = Bcolor
        txtOptHeight.BackColor = Bcolor

        ' These shared plot settings are assigned before InitChartSettings and InitChartMain run
        ' further down. Moving the chart calls above this block would leave them working from
        ' unloaded values.
        MarkerSize = My.Settings.MarkerSize 'zz retrieve setting from previous session
        SelectMarkerOR = My.Settings.MarkerOR
        SelectMarkerPa = My.Settings.MarkerPa
        SelectMarkerAct = My.Settings.MarkerAct
        SelectColorOR = My.Settings.ColorOR
        SelectColorPa = My.Settings.ColorPa
        SelectColorAct = My.Settings.ColorAct
        DispOR = My.Settings.DispOR
        DispPa = My.Settings.DispPA

        ' The toggle buttons simply mirror the saved Boolean flags: True checks the button and
        ' False unchecks it.
        If DispOR = True Then
            Me.btnDispOR.Checked = True
        Else
            Me.btnDispOR.Checked = False
        End If

        If DispPa = True Then
            Me.btnDispPA.Checked = True
        Else
            Me.btnDispPA.Checked = False
        End If


        ' Item order fixes the index meaning used by all three density combos: 0 lbs/ft³, 1 kg/m³,
        ' 2 gm/cc, 3 psi/ft, 4 bar/m. The items must be added before SelectedIndex is set, because
        ' setting an index on an empty list is out of range.
        With Me.cboGasDensityRC
            .Items.Add("lbs/ft³")
            .Items.Add("kg/m³")
            .Items.Add("gm/cc")
            .Items.Add("psi/ft")
            .Items.Add("bar/m")

            ' Unlike cboAppUnits, this test falls to the else branch for anything except
            ' "Oilfield". For example, "Metric" selects index 1 (kg/m³), and so does any
            ' unrecognised value.
            If AppUnits = "Oilfield" Then
                Me.cboGasDensityRC.SelectedIndex = 0
            Else
                Me.cboGasDensityRC.SelectedIndex = 1
            End If

            ' OLDGasDensity keeps the unit index that was in force when the form loaded; the oil
            ' and water combos below follow the same pattern.
            OLDGasDensity = Me.cboGasDensityRC.SelectedIndex
        End With

        With Me.cboOilDensityRC
            .Items.Add("lbs/ft³")
            .Items.Add("kg/m³")
            .Items.Add("gm/cc")
            .Items.Add("psi/ft")
            .Items.Add("bar/m")

            If AppUnits = "Oilfield" Then
                Me.cboOilDensityRC.SelectedIndex = 0
            Else
                Me.cboOilDensityRC.SelectedIndex = 1
            End If

            OLDOilDensity = Me.cboOilDensityRC.SelectedIndex
        End With

        With Me.cboWatDensityRC
            .Items.Add("lbs/ft³")
            .Items.Add("kg/m³")
            .Items.Add("gm/cc")
            .Items.Add("psi/ft")
            .Items.Add("bar/m")
            ' The index set here is overwritten by the If block that follows, so the final
            ' selection depends only on AppUnits.
            Me.cboWatDensityRC.SelectedIndex = 0

            If AppUnits = "Oilfield" Then
                Me.cboWatDensityRC.SelectedIndex = 0
            Else
                Me.cboWatDensityRC.SelectedIndex = 1
            End If

            OLDWatDensity = Me.cboWatDensityRC.SelectedIndex
        End With

        ' Six calculation modes are listed, and index 0 (water-coning critical rate) is the
        ' starting mode. Setting SelectedIndex raises SelectedIndexChanged, so any handler for it
        ' runs here, before the grids and chart below are initialised.
        With Me.cboCalculate
            .Items.Add("Critical Rate - Water Coning")
            .Items.Add("Critical Rate - Gas Coning")
            .Items.Add("Water Breakthough Time")
            .Items.Add("Gas Breakthough Time")
            .Items.Add("Gas & Water Breakthough Time")
            .Items.Add("Production above Critical Water Rate")
            .SelectedIndex = 0

        End With

        'zz initialize output grid
        Call Init_ResultsGrid()
        ' Both grids are prepared before the chart is hidden and before the value and chart
        ' routines run.
        Call Init_History()
        ' The chart starts hidden, so nothing is plotted until later code makes it visible.
        chartMain.Visible = False

        'zz instantiate critical rate variables
        Get_OzkanValues()
        ' Get_OzkanValues and Get_PapatValues run after the units and combos are set.
        Get_PapatValues()

        'zz initialze chart plot options
        InitChartSettings()
        InitChartMain()

        ' Each tooltip takes its header from the label's Text at this moment. If a label's text
        ' changes later, the header does not change with it. Calling SetSuperTooltip again on the
        ' same label replaces the tooltip set earlier for it.
        With SuperTooltip1
            .SetSuperTooltip(lblOilDens, New SuperTooltipInfo(Me.lblOilDens.Text, "", "Input Reservoir Oil Density", Nothing, Nothing, eTooltipColor.Yellow))
            .SetSuperTooltip(lblWatDens, New SuperTooltipInfo(Me.lblWatDens.Text, "", "Input Reservoir Water Density", Nothing, Nothing, eTooltipColor.Yellow))
            .SetSuperTooltip(lblGasDens, New SuperTooltipInfo(Me.lblGasDens.Text, "", "Input Reservoir Gas Density", Nothing, Nothing, eTooltipColor.Yellow))

            .SetSuperTooltip(lblOilUo, New SuperTooltipInfo(Me.lblOilUo.Text, "", "Input Oil Viscosity", Nothing, Nothing, eTooltipColor.Yellow))
            .SetSuperTooltip(lblWaterUw, New SuperTooltipInfo(Me.lblWaterUw.Text, "", "Input Water Viscosity", Nothing, Nothing, eTooltipColor.Yellow))

            .SetSuperTooltip(lblOilBo, New SuperTooltipInfo(Me.lblOilBo.Text, "", "Input Oil Formation Volume Factor", Nothing, Nothing, eTooltipColor.Yellow))
            .SetSuperTooltip(lblWaterBw, New SuperTooltipInfo(Me.lblWaterBw.Text, "", "Input Water Formation Volume Factor", Nothing, Nothing, eTooltipColor.Yellow))
            .SetSuperTooltip(lblOilFlowRate, New SuperTooltipInfo(Me.lblOilFlowRate.Text, "", "Input Oil Flow Rate", Nothing, Nothing, eTooltipColor.Yellow))
            .SetSuperTooltip(lblWellRadius, New SuperTooltipInfo(Me.lblWellRadius.Text, "", "Input Wellbore Radius", Nothing, Nothing, eTooltipColor.Yellow))

            .SetSuperTooltip(lblEPkrw, New SuperTooltipInfo(Me.lblEPkrw.Text, "", "Input Endpoint Water Relative Permeability", Nothing, Nothing, eTooltipColor.Yellow))
            .SetSuperTooltip(lblEPkro, New SuperTooltipInfo(Me.lblEPkro.Text, "", "Input Endpoint Oil Relative Permeability", Nothing, Nothing, eTooltipColor.Yellow))

            .SetSuperTooltip(lblEPkro, New SuperTooltipInfo(Me.lblEPkro.Text, "", "Input Endpoint Oil Relative Permeability", Nothing, Nothing, eTooltipColor.Yellow))
            .SetSuperTooltip(lblEPkrw, New SuperTooltipInfo(Me.lblEPkrw.Text, "", "Input Endpoint Water Relative Permeability", Nothing, Nothing, eTooltipColor.Yellow))
            .SetSuperTooltip(lblSwc, New SuperTooltipInfo(Me.lblSwc.Text, "", "Input Connate [Initial] Water Saturation", Nothing, Nothing, eTooltipColor.Yellow))
            .SetSuperTooltip(lblSor, New SuperTooltipInfo(Me.lblSor.Text, "", "Input Residual Oil Saturation", Nothing, Nothing, eTooltipColor.Yellow))

            .SetSuperTooltip(lblPoro, New SuperTooltipInfo(Me.lblPoro.Text, "", "Input Average Reservoir Porosity", Nothing, Nothing, eTooltipColor.Yellow))
            .SetSuperTooltip(lblRadPerm, New SuperTooltipInfo(Me.lblRadPerm.Text, "", "Input Reservoir Radial Permeability", Nothing, Nothing, eTooltipColor.Yellow))
            .SetSuperTooltip(lblVertPerm, New SuperTooltipInfo(Me.lblVertPerm.Text, "", "Input Reservoir Vertical Permeability", Nothing, Nothing, eTooltipColor.Yellow))

            .SetSuperTooltip(lblGOC, New SuperTooltipInfo(Me.lblGOC.Text, "", "Input Height between GOC and Well", Nothing, Nothing, eTooltipColor.Yellow))
            .SetSuperTooltip(lblOWC, New SuperTooltipInfo(Me.lblOWC.Text, "", "Input Height between OWC and Well", Nothing, Nothing, eTooltipColor.Yellow))
            .SetSuperTooltip(lblWellLength, New SuperTooltipInfo(Me.lblWellLength.Text, "", "Input Well Length", Nothing, Nothing, eTooltipColor.Yellow))
            .SetSuperTooltip(lblWellRadius, New SuperTooltipInfo(Me.lblWellRadius.Text, "", "Input Well Radius", Nothing, Nothing, eTooltipColor.Yellow))

            .SetSuperTooltip(lblOilZone, New SuperTooltipInfo(Me.lblOilZone.Text, "", "Input Thickness of Oil Zone", Nothing, Nothing, eTooltipColor.Yellow))
            .SetSuperTooltip(lblWaterZone, New SuperTooltipInfo(Me.lblWaterZone.Text, "", "Input Thickness of Water Zone", Nothing, Nothing, eTooltipColor.Yellow))

            .SetSuperTooltip(lblXe, New SuperTooltipInfo(Me.lblXe.Text, "", "Input Major Length [xe]", Nothing, Nothing, eTooltipColor.Yellow))
            .SetSuperTooltip(lblYe, New SuperTooltipInfo(Me.lblYe.Text, "", "Input Minor Length [ye]", Nothing, Nothing, eTooltipColor.Yellow))
        End With

        ' The cursor is reset only at the very end of loading. If any earlier step throws, this
        ' line is skipped.
        Me.Cursor = Cursors.Default

    End Sub

#End Region

    ''' <summary>
    ''' Opens the well schematic as a modal dialog owned by this form, so the caller waits until the
    ''' dialog closes.
    ''' </summary>
    Private Sub btnShowWell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowWell.Click

        Dim nForm As frmWellSchematic = New frmWellSchematic

        Dim myResult As DialogResult = nForm.ShowDialog(Me)

        ' The OK result is tested, but no action depends on it, so OK and Cancel are treated the
        ' same here.
        If (myResult = Windows.Forms.DialogResult.OK) Then


        End If

        ' A form shown with ShowDialog is hidden, not disposed, when it closes. Calling Dispose
        ' explicitly releases its handles once the result has been read.
        nForm.Dispose()

    End Sub

End Class
