' Report frequency as lstFrequency lists it (layered fractional flow, reverse Welge).
Friend Enum eReportFrequencyEnum
    ''' <summary>
    ''' Each value equals the position of its caption in lstFrequency, so SelectedIndex converts
    ''' straight to the enum. Reordering the captions in the Load handler would change the mapping.
    ''' </summary>
    Monthly = 0
    SemiAnnual = 1
    Yearly = 2
End Enum

' Prediction charts as cboPredictionChart lists them.
Friend Enum eChartTypeEnum
    ''' <summary>
    ''' These values follow the order of the four cboPredictionChart captions added in the Load
    ''' handler.
    ''' </summary>
    OilRateCapacity = 0
    WaterRateCapacity = 1
    LiquidRateCapacity = 2
    WaterInjection = 3
End Enum

Partial Friend Class frmLayeredFracFlow

    ' Load: recent files, units, the lists of the combos, the charts and an empty case.
    Private Sub frmLayeredFracFlow_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        m_MruList = New MruList("WaterDrive Layered Fractional Flow Model", btnRecentFile, 10)
        FillList(cboLayerMethod, "Heterogeneous", "Homogeneous", "Stiles", "DykstraParsons")
        FillList(lstFrequency, "Monthly", "Semi-Annual", "Annual")
        ' One array fills both areal-sweep lists, so an index means the same method in either
        ' list.
        Dim Ea() As String = {"Vertical fracture, radial flow (Honarpour et al.)", "Perpendicular bisector (Habermann)", "Line drive (Koederitz and Harmon)"}
        FillList(lstPEaMethod, Ea)
        FillList(lstHEaMethod, Ea)
        FillList(cboBestFit, "Polynomial, 1st order", "Polynomial, 2nd order")
        ' Both density combos share this order. The example case sets index 2 and relies on it
        ' being g/cm³.
        Dim Density() As String = {"lb/ft³", "kg/m³", "g/cm³", "lbm/in³", "psi/ft"}
        FillList(cboOilDensityRC, Density)
        FillList(cboWatDensityRC, Density)
        ' FillItems selects nothing, so these combos start at index -1 until code or the user
        ' picks an item. cboChartDisplay is set just below.
        FillItems(cboPredictionChart.Items, "Oil Rate and Capacity", "Water Rate and Capacity", "Liquid Rate and Capacity", "Water Injection")
        FillItems(cboPredictionChart2.Items, "fws vs Npd", "Welge fwe vs Swe")
        FillItems(cboChartDisplay.Items, "fwe vs Swe", "fws vs Npd")
        cboChartDisplay.SelectedIndex = 0
        For Each ch As System.Windows.Forms.DataVisualization.Charting.Chart In {chartRelPerm, chartWelge, chartHistFw, ChartPrediction, chartPredNpN}
            InitChartSettings(ch)
        Next
        InitPLTChartSettings(chartPLT)
        InitChartRelPermXYScales()
        InitChartWelgeScales()
        InitChartPredNpdScales()
        Init_chartHistFw()
        AppUnits = My.Settings.AppUnits
        ' Any stored value other than "Metric" selects index 0, the oilfield units.
        cboAppUnits.SelectedIndex = If(AppUnits = "Metric", 1, 0)
        LayeredUnits(AppUnits)
        ' The case is cleared only after the lists, charts and units exist.
        FileNew()
        ' This is paired with the Decrease raised in FormClosed, so each open form is counted
        ' once.
        RaiseEvent DocumentCountIncrease(Me, EventArgs.Empty)
    End Sub

    Private Sub frmLayeredFracFlow_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        RaiseEvent DocumentCountDecrease(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Setting SelectedIndex to 0 needs at least one item. An empty call would throw.
    ''' </summary>
    Private Shared Sub FillList(ByVal box As ComboBox, ByVal ParamArray items() As String)
        box.Items.Clear()
        box.Items.AddRange(items)
        box.SelectedIndex = 0
    End Sub

    Private Shared Sub FillItems(ByVal list As IList, ByVal ParamArray items() As String)
        list.Clear()
        For Each s As String In items
            list.Add(s)
        Next
    End Sub

    ' The unit captions of the inputs for the chosen units.
    ' Units: the labels and the grid captions follow the choice; the calculation reads the combo.
    Private Sub cboAppUnits_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboAppUnits.SelectedIndexChanged
        AppUnits = If(cboAppUnits.SelectedIndex = 1, "Metric", "Oilfield")
        LayeredUnits(AppUnits)
        ' Changing to Metric turns "[ft]" into "[m]" and any caption containing "[bbls" into
        ' "[m³". The open bracket lets "[bbls]" and "[bbls/d]" both match. Oilfield swaps the
        ' pairs back.
        Dim units() As String = If(AppUnits = "Metric", {"[ft]", "[m]", "[bbls", "[m³"}, {"[m]", "[ft]", "[m³", "[bbls"})
        For Each g As C1.Win.C1FlexGrid.C1FlexGrid In {gridLayerProps, gridHistory, gridFacCon}
            For c As Integer = 0 To g.Cols.Count - 1
                g.Cols(c).Caption = CStr(g.Cols(c).Caption).Replace(units(0), units(1)).Replace(units(2), units(3))
            Next
        Next
    End Sub

    ''' <summary>
    ''' This only sets label captions. Grid captions are changed by the units handler.
    ''' </summary>
    Private Sub LayeredUnits(ByVal AppUnits As String)
        Dim Metric As Boolean = (AppUnits = "Metric")
        lblLength.Text = If(Metric, "Reservoir Length [m]", "Reservoir Length [ft]")
        lblWidth.Text = If(Metric, "Reservoir Width [m]", "Reservoir Width [ft]")
        lblhThickess.Text = If(Metric, "Total Thickness [m]", "Total Thickness [ft]")
        lblQi.Text = If(Metric, "Injection Rate, m³/d", "Injection Rate, mstb/d")
        lblSTOOIP.Text = If(Metric, "STOOIP [MMsm³]", "STOOIP [mmstb]")
        lblSectorSTOOIP.Text = If(Metric, "Sector STOOIP [MMsm³]", "Sector STOOIP [mmstb]")
        lblPredictionSTOOIP.Text = If(Metric, "Prediction STOOIP [MMsm³]", "Prediction STOOIP [mmstb]")
    End Sub

End Class
