' Sets up the water coning form when it opens: it fills the two density unit lists, picks starting
' units from the saved application setting, builds the recent-file list, colours the result boxes,
' loads chart marker and display settings, attaches tooltips to the input labels, prepares the two
' grids and applies the shared visual style. The load handler is the only method here with real
' work in it; the two close buttons just call Close, and the DocumentInterface members declared
' here have empty bodies. State read at load goes into form-level fields such as AppUnits,
' OLDOilDensity, OLDWatDensity and the marker and colour selections.
Option Explicit On

Imports WaterDrive._Shared
Imports DevComponents.DotNetBar

Partial Friend Class frmWConing
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' These two events are declared because DocumentInterface requires them, and they are exposed
    ''' to whatever hosts the form as a document.
    ''' </summary>
    Public Event DocumentCountDecrease As DocumentInterface.DocumentCountDecreaseEventHandler Implements DocumentInterface.DocumentCountDecrease
    Public Event DocumentCountIncrease As DocumentInterface.DocumentCountIncreaseEventHandler Implements DocumentInterface.DocumentCountIncrease

    ''' <summary>
    ''' These result text boxes all get the ResultBoxColor background in the load handler, which
    ''' sets them apart from the input boxes.
    ''' </summary>
    Public WithEvents txtBreakthroughBJ As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtCritRateBJ As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtBreakthroughSC As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtCritRateSC As DevComponents.DotNetBar.Controls.TextBoxX
    ''' <summary>
    ''' These labels sit next to the input fields, and each one gets a tooltip in the load handler
    ''' whose title is the label's own text.
    ''' </summary>
    Public WithEvents lblEPkrw As DevComponents.DotNetBar.LabelX
    Public WithEvents lblRadPerm As DevComponents.DotNetBar.LabelX
    Public WithEvents lblDrainageRadius As DevComponents.DotNetBar.LabelX
    Public WithEvents lblWatUw As DevComponents.DotNetBar.LabelX
    Public WithEvents lblPerf As DevComponents.DotNetBar.LabelX
    Public WithEvents lblOilFlowRate As DevComponents.DotNetBar.LabelX
    Public WithEvents lblEPkro As DevComponents.DotNetBar.LabelX
    Public WithEvents txtCritRate3 As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtCritRate5 As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtCritRate4 As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtCritRate2 As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtCritRate1 As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtkvkh As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtkh As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtBreakthroughSC1 As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtBreakthroughBJ1 As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtBreakthroughAct As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents lblThickness As DevComponents.DotNetBar.LabelX
    Public WithEvents lblVertPerm As DevComponents.DotNetBar.LabelX
    Public WithEvents lblWatBw As DevComponents.DotNetBar.LabelX
    Public WithEvents lblOilUo As DevComponents.DotNetBar.LabelX
    Public WithEvents lblWatDens As DevComponents.DotNetBar.LabelX
    Public WithEvents lblWellRadius As DevComponents.DotNetBar.LabelX
    Public WithEvents lblOilDens As DevComponents.DotNetBar.LabelX
    Public WithEvents lblOilBo As DevComponents.DotNetBar.LabelX
    Public WithEvents lblPoro As DevComponents.DotNetBar.LabelX
    Public WithEvents lblOilZone As DevComponents.DotNetBar.LabelX

    ''' <summary>
    ''' Runs once when the form loads and puts every control into its starting state before the user
    ''' can enter anything.
    ''' </summary>
    Private Sub frmWConing_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' AppUnits is compared to the literal strings "Oilfield" and "Metric" below, so the saved
        ' setting must match that spelling and case exactly.
        AppUnits = My.Settings.AppUnits

        ' The order of the items fixes the meaning of each index: 0 is lbs/ft³, 1 is kg/m³, 2 is
        ' gm/cc, 3 is psi/ft and 4 is bar/m.
        With cboOilDensityRC
            .Items.Add("lbs/ft³")
            .Items.Add("kg/m³")
            .Items.Add("gm/cc")
            .Items.Add("psi/ft")
            .Items.Add("bar/m")
            ' Any value other than "Oilfield", including "Metric", an empty string or an
            ' unexpected one, selects index 1 (kg/m³).
            If AppUnits = "Oilfield" Then
                .SelectedIndex = 0
            Else
                .SelectedIndex = 1
            End If
            ' The index chosen above is kept as the previous oil density unit, so the stored value
            ' agrees with the list's starting selection.
            OLDOilDensity = cboOilDensityRC.SelectedIndex
        End With

        ' Same five units in the same order as the oil list, so an index means the same unit in
        ' both lists.
        With cboWatDensityRC
            .Items.Add("lbs/ft³")
            .Items.Add("kg/m³")
            .Items.Add("gm/cc")
            .Items.Add("psi/ft")
            .Items.Add("bar/m")
            .SelectedIndex = 0
            If AppUnits = "Oilfield" Then
                .SelectedIndex = 0
            Else
                .SelectedIndex = 1
            End If
            ' The water density list keeps its own previous-unit index, separate from the oil
            ' list's.
            OLDWatDensity = cboWatDensityRC.SelectedIndex
        End With

        ' Recent File Setup
        m_MruList = New MruList("WaterDrive Vertical Well Water Coning Calculations", btnRecentFile, 10)
        ' ConingUnits gets the same AppUnits string that chose the density units above.
        ConingUnits(AppUnits)
        ' Only "Metric" and "Oilfield" change cboAppUnits. Any other value leaves its selection as
        ' it was, while the density lists above fall back to kg/m³ in that case.
        If AppUnits = "Metric" Then
            cboAppUnits.SelectedIndex = 1
        ElseIf AppUnits = "Oilfield" Then
            cboAppUnits.SelectedIndex = 0
        End If
        ' Calling the handler directly, with optCalculate0 as the sender, puts the form into
        ' whatever state that handler sets for this option without waiting for a user click.
        optCalculate0_CheckedChanged(optCalculate0, New System.EventArgs)
        ' Read Result Box Color from Settings
        Dim ResultBoxColor As Color
        ' The colour is read once and the same value goes to every result box listed below,
        ' including the updnkv control.
        ResultBoxColor = My.Settings.ResultBoxColor
        txtCritRate1.BackColor = ResultBoxColor
        txtCritRate2.BackColor = ResultBoxColor
        txtCritRate3.BackColor = ResultBoxColor
        txtCritRate4.BackColor = ResultBoxColor
        txtCritRate5.BackColor = ResultBoxColor
        txtCritRateSC.BackColor = ResultBoxColor
        txtBreakthroughSC.BackColor = ResultBoxColor
        txtBreakthroughSC1.BackColor = ResultBoxColor
        txtCritRateBJ.BackColor = ResultBoxColor
        txtBreakthroughBJ.BackColor = ResultBoxColor
        txtBreakthroughBJ1.BackColor = ResultBoxColor
        txtBreakthroughAct.BackColor = ResultBoxColor
        txtkh.BackColor = ResultBoxColor
        updnkv.BackColor = ResultBoxColor
        txtkvkh.BackColor = ResultBoxColor

        ' Marker size, marker shapes, colours and display flags are copied from settings into form
        ' fields only after both chart initialisers have run.
        InitChartSettings()
        InitChartMain()
        MarkerSize = My.Settings.MarkerSize
        SelectMarkerSC = My.Settings.MarkerSC
        SelectMarkerBJ = My.Settings.MarkerBJ
        SelectMarkerAct = My.Settings.MarkerAct
        SelectColorSC = My.Settings.ColorSC
        SelectColorBJ = My.Settings.ColorBJ
        SelectColorAct = My.Settings.ColorAct
        DispBJ = My.Settings.DispBJ
        DispSC = My.Settings.DispSC

        ' The button's checked state just mirrors the saved flag, and has the same effect as
        ' assigning DispBJ to btnDispBJ.Checked.
        If DispBJ = True Then
            btnDispBJ.Checked = True
        Else
            btnDispBJ.Checked = False
        End If

        ' Same as the BJ button: btnDispSC ends up checked exactly when DispSC is True.
        If DispSC = True Then
            btnDispSC.Checked = True
        Else
            btnDispSC.Checked = False
        End If

        ' Each tooltip's title is the label's Text at this moment. The string is passed as a
        ' value, so a later change to the label text won't change the tooltip title.
        With SuperTooltip1
            .SetSuperTooltip(Me.lblOilDens, New SuperTooltipInfo(Me.lblOilDens.Text, "", "Input Reservoir Oil Density", Nothing, Nothing, eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblWatDens, New SuperTooltipInfo(Me.lblWatDens.Text, "", "Input Reservoir Water Density", Nothing, Nothing, eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblOilUo, New SuperTooltipInfo(Me.lblOilUo.Text, "", "Input Oil Viscosity", Nothing, Nothing, eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblWatUw, New SuperTooltipInfo(Me.lblWatUw.Text, "", "Input Water Viscosity", Nothing, Nothing, eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblOilBo, New SuperTooltipInfo(Me.lblOilBo.Text, "", "Input Oil Formation Volume Factor", Nothing, Nothing, eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblWatBw, New SuperTooltipInfo(Me.lblWatBw.Text, "", "Input Water Formation Volume Factor", Nothing, Nothing, eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblOilFlowRate, New SuperTooltipInfo(Me.lblOilFlowRate.Text, "", "Input Oil Flow Rate", Nothing, Nothing, eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblWellRadius, New SuperTooltipInfo(Me.lblWellRadius.Text, "", "Input Wellbore Radius", Nothing, Nothing, eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblEPkrw, New SuperTooltipInfo(Me.lblEPkrw.Text, "", "Input Endpoint Water Relative Permeability", Nothing, Nothing, eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblEPkro, New SuperTooltipInfo(Me.lblEPkro.Text, "", "Input Endpoint Oil Relative Permeability", Nothing, Nothing, eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblPoro, New SuperTooltipInfo(Me.lblPoro.Text, "", "Input Average Reservoir Porosity", Nothing, Nothing, eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblRadPerm, New SuperTooltipInfo(Me.lblRadPerm.Text, "", "Input Reservoir Radial Permeability", Nothing, Nothing, eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblVertPerm, New SuperTooltipInfo(Me.lblVertPerm.Text, "", "Input Reservoir Vertical Permeability", Nothing, Nothing, eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblThickness, New SuperTooltipInfo(Me.lblThickness.Text, "", "Input Total Reservoir Thickness", Nothing, Nothing, eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblOilZone, New SuperTooltipInfo(Me.lblOilZone.Text, "", "Input Thickness of Oil Zone", Nothing, Nothing, eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblPerf, New SuperTooltipInfo(Me.lblPerf.Text, "", "Input Thickness of Perforated Interval", Nothing, Nothing, eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblDrainageRadius, New SuperTooltipInfo(Me.lblDrainageRadius.Text, "", "Input Drainage Boundary Radius", Nothing, Nothing, eTooltipColor.Gray))
        End With

        ' Both grids are initialised before the visual style block below sets their VisualStyle.
        Init_ResultsGrid()
        Init_History()

        ' Define Color Schemes
        If _Shared.myVisualStyle = "Office2007Blue" Then
            ' StyleManager.Style is a shared setting for the DotNetBar library, so this affects
            ' DotNetBar-styled controls beyond this form. The two C1 grids are set on their own.
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2007Blue
            C1FlexGridResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
            C1FlexHistory.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        ElseIf _Shared.myVisualStyle = "Office2007Silver" Then
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2007Silver
            C1FlexGridResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
            C1FlexHistory.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
        ElseIf _Shared.myVisualStyle = "Office2007Black" Then
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2007Black
            C1FlexGridResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Black
            C1FlexHistory.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Black
        ElseIf _Shared.myVisualStyle = "Office2010Blue" Then
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Blue
            C1FlexGridResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            C1FlexHistory.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        ElseIf _Shared.myVisualStyle = "Office2010Silver" Then
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Silver
            C1FlexGridResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
            C1FlexHistory.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
        ElseIf _Shared.myVisualStyle = "Office2010Black" Then
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Black
            C1FlexGridResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Black
            C1FlexHistory.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Black
        ElseIf _Shared.myVisualStyle = "Windows7" Then
            ' "Windows7" gives the DotNetBar controls Windows7Blue but gives both grids
            ' Office2010Blue. A style name not listed in this chain leaves both the manager and
            ' the grids unchanged.
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Windows7Blue
            C1FlexGridResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            C1FlexHistory.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        End If

        ' The cursor is set back to the default arrow as the last step of loading.
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Close runs the form's normal closing sequence, so any FormClosing handler still applies.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Close()
    End Sub

    Public Function FilePathAndOrName(ByVal pFilePathAndOrName As DocumentInterface.FilePathAndOrNameEnum) As String Implements DocumentInterface.FilePathAndOrName

    End Function

    Public ReadOnly Property IsDocumentSaved() As Boolean Implements DocumentInterface.IsDocumentSaved
        Get

        End Get
    End Property

    ''' <summary>
    ''' btnClose does the same as btnExit, so both buttons end the form the same way.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

End Class
