' Prepares the Dykstra–Parsons recovery prediction window when it loads, and closes it on request.
' The Load handler runs once per form instance. It first applies the chosen visual theme to the
' shared DotNetBar style manager and to all five FlexGrids. It then restores the saved unit system
' and sets up the recent-files list. After that it fills the report, flood-pattern and chart
' selector lists, initialises every chart and attaches help tooltips to the input labels. The form
' also carries the DocumentInterface members, so other code can query it in the same way as other
' document windows.
Partial Friend Class frmDPRecPreds : Inherits System.Windows.Forms.Form
    Implements DocumentInterface
    ''' <summary>
    ''' Declared WithEvents so the form can handle events raised by the list. It is only assigned in
    ''' the Load handler, so it is Nothing before Load has run.
    ''' </summary>
    Private WithEvents m_MruList As MruList ' The MRU list 

    ''' <summary>
    ''' Close lets the usual FormClosing and FormClosed events run, so any closing logic elsewhere
    ''' in the class still applies.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


    Public Function FilePathAndOrName(ByVal pFilePathAndOrName As DocumentInterface.FilePathAndOrNameEnum) As String Implements DocumentInterface.FilePathAndOrName

    End Function

    Public ReadOnly Property IsDocumentSaved() As Boolean Implements DocumentInterface.IsDocumentSaved
        Get

        End Get
    End Property

    Private Sub frmDPRecPreds_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The theme name is matched against six Office names plus "Windows7". If the value matches
        ' none of them, nothing is assigned, and the shared style and the grids keep whatever they
        ' had before. The shared StyleManager is a type-level setting, while each grid's style is
        ' set one by one, so a grid added to the form later must be added to every branch.
        If myVisualStyle = "Office2007Blue" Then
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2007Blue
            Me.gridEWORRecovery.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
            Me.gridExtendedProfile.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
            Me.gridRelPerms.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
            Me.gridSimpleProfile.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
            Me.gridSWORRecovery.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        ElseIf myVisualStyle = "Office2007Silver" Then
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2007Silver
            Me.gridEWORRecovery.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
            Me.gridExtendedProfile.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
            Me.gridRelPerms.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
            Me.gridSimpleProfile.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
            Me.gridSWORRecovery.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
        ElseIf myVisualStyle = "Office2007Black" Then
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2007Black
            Me.gridEWORRecovery.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Black
            Me.gridExtendedProfile.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Black
            Me.gridRelPerms.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Black
            Me.gridSimpleProfile.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Black
            Me.gridSWORRecovery.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Black
        ElseIf myVisualStyle = "Office2010Blue" Then
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Blue
            Me.gridEWORRecovery.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            Me.gridExtendedProfile.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            Me.gridRelPerms.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            Me.gridSimpleProfile.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            Me.gridSWORRecovery.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        ElseIf myVisualStyle = "Office2010Silver" Then
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Silver
            Me.gridEWORRecovery.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
            Me.gridExtendedProfile.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
            Me.gridRelPerms.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
            Me.gridSimpleProfile.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
            Me.gridSWORRecovery.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
        ElseIf myVisualStyle = "Office2010Black" Then
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Black
            Me.gridEWORRecovery.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Black
            Me.gridExtendedProfile.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Black
            Me.gridRelPerms.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Black
            Me.gridSimpleProfile.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Black
            Me.gridSWORRecovery.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Black
        ElseIf myVisualStyle = "Windows7" Then
            ' "Windows7" is the only branch where the two libraries get different names: DotNetBar
            ' uses Windows7Blue, and the grids use Office2010Blue.
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Windows7Blue
            Me.gridEWORRecovery.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            Me.gridExtendedProfile.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            Me.gridRelPerms.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            Me.gridSimpleProfile.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            Me.gridSWORRecovery.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        End If

        ' The saved unit system is copied into the shared AppUnits value. "Metric" selects index 1
        ' and "Oilfield" selects index 0, which matches the order of the items in cboAppUnits. Any
        ' other stored value leaves the combo's selection unchanged.
        AppUnits = My.Settings.AppUnits
        If AppUnits = "Metric" Then
            cboAppUnits.SelectedIndex = 1
        ElseIf AppUnits = "Oilfield" Then
            cboAppUnits.SelectedIndex = 0
        End If

        ' DPUnits is called with the stored value, not with the combo's selection. So it still
        ' gets a value even when the setting matched neither unit name.
        DPUnits(AppUnits)

        ' The list is built here rather than in its declaration because btnRecentFile only exists
        ' once the designer code has run, which happens before Load. The title string and the
        ' limit of 10 are passed through unchanged.
        Me.m_MruList = New MruList("WaterDrive Dykstra–Parsons Recovery Performance Methods", btnRecentFile, 10)

        ' The saved colour is kept in SetResultColor as well as painted onto the three result
        ' boxes, so other code can reuse the same colour.
        SetResultColor = My.Settings.ResultBoxColor
        txtBreakthoughTime.BackColor = SetResultColor
        txtBreakthoughTime3.BackColor = SetResultColor
        txtMobility.BackColor = SetResultColor

        ' The items are listed in this order, so index 0 means Monthly, 1 Semi-Annually and 2
        ' Annually. Code that reads SelectedIndex depends on this order.
        With Me.cboReport
            .Items.Add("Monthly")
            .Items.Add("Semi-Annually")
            .Items.Add("Annually")
            .SelectedIndex = 0
        End With

        ' The flood patterns are listed in this order, so index 0 means Five Spot. This default
        ' selection is made before the charts are initialised below.
        With Me.lstMethod
            .Items.Add("Five Spot")
            .Items.Add("Direct Line Drive")
            .Items.Add("Staggered Line Drive")
            .SelectedIndex = 0
        End With

        ' The simple and extended chart selectors list the same five items in the same order. A
        ' given index therefore names the same quantity in both, for example index 4 is Watercut
        ' in each.
        With Me.cboSimplePredictionChart
            .Items.Add("Oil Production")
            .Items.Add("Water Production")
            .Items.Add("Liquids Production")
            .Items.Add("Water Injection")
            .Items.Add("Watercut")
            .SelectedIndex = 0
        End With

        With Me.cboExtendedPredictionChart
            .Items.Add("Oil Production")
            .Items.Add("Water Production")
            .Items.Add("Liquids Production")
            .Items.Add("Water Injection")
            .Items.Add("Watercut")
            .SelectedIndex = 0
        End With

        ' The series options and the Setup_DPCoeffs call run before any chart is set up. Each
        ' chart gets the common InitChartSettings pass before its own Init routine. Because of
        ' that order, any setting that both passes touch ends up with the chart-specific value.
        Setup_ChartSeriesOptions()
        frmVertSweep.Setup_DPCoeffs(RSw, Mratio, WOR1, WOR5, WOR25, WOR100)
        InitChartSettings(chartSWORRecovery)
        InitChartSettings(chartEWORRecovery)
        InitChartSettings(chartSimpleProfile)
        InitChartSettings(chartExtendedProfile)
        InitChartSettings(chartRelPerm)
        Init_chartSWORRecovery()
        Init_chartEWORRecovery()
        Init_chartSimpleProfile()
        Init_chartExtendedProfile()
        ' Init_RelPerms runs just before Init_chartRelPerm, so it comes ahead of the
        ' relative-permeability chart's own setup.
        Init_RelPerms()
        Init_chartRelPerm()
        ' The Y-axis mode and both linear toolbar buttons are set together, so the axis state and
        ' the buttons agree at start-up for the simple and extended views alike.
        YAxisType = "Linear"
        Me.btnYAxisLinear.Checked = True
        Me.btnYAxisLinearE.Checked = True

        ' Each tooltip takes its header from the label's current text and adds a gray body with
        ' the input description. A label whose text is changed after this point keeps the old
        ' header. Labels not listed here get no tooltip.
        With Me.SuperTooltip1
            .SetSuperTooltip(Me.lblDykstra, New DevComponents.DotNetBar.SuperTooltipInfo(Me.lblDykstra.Text, "", "Input Dykstra-Parsons Permeability Variation [between 0 and 1]", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblUo, New DevComponents.DotNetBar.SuperTooltipInfo(Me.lblUo.Text, "", "Input Oil Viscosity", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblUw, New DevComponents.DotNetBar.SuperTooltipInfo(Me.lblUw.Text, "", "Input Water Viscosity", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblBo, New DevComponents.DotNetBar.SuperTooltipInfo(Me.lblBo.Text, "", "Input Current Oil Formation Volume Factor", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblBw, New DevComponents.DotNetBar.SuperTooltipInfo(Me.lblBw.Text, "", "Input Water Formation Volume Factor", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblkro, New DevComponents.DotNetBar.SuperTooltipInfo(Me.lblkro.Text, "", "Input Endpoint Oil Relative Permeability", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblkrw, New DevComponents.DotNetBar.SuperTooltipInfo(Me.lblkrw.Text, "", "Input Endpoint Water Relative Permeability", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblSwc, New DevComponents.DotNetBar.SuperTooltipInfo(Me.lblSwc.Text, "", "Input Connate [Initial] Water Saturation", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblSor, New DevComponents.DotNetBar.SuperTooltipInfo(Me.lblSor.Text, "", "Input Residual Oil Saturation", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblPorosity, New DevComponents.DotNetBar.SuperTooltipInfo(Me.lblPorosity.Text, "", "Input Average Reservoir Porosity", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblSTOOIP, New DevComponents.DotNetBar.SuperTooltipInfo(Me.lblSTOOIP.Text, "", "Input Stock Tank Oil Originally in Place [STOOIP]", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblSg, New DevComponents.DotNetBar.SuperTooltipInfo(Me.lblSg.Text, "", "Input Initial Gas Saturation", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblQi, New DevComponents.DotNetBar.SuperTooltipInfo(Me.lblQi.Text, "", "Input Injection Rate", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(Me.lblMobility, New DevComponents.DotNetBar.SuperTooltipInfo(Me.lblMobility.Text, "", "Input or Calculate Endpoint Mobility Ratio", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
        End With

    End Sub

End Class
