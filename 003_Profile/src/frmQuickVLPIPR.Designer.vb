Partial Class frmQuickVLPIPR
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()
        CalcSuccess = True
        APP_NAME = "Quicklook VLP/IPR"
        PbString = New String(15) {}
        BoString = New String(15) {}
        CoString = New String(6) {}
        UoString = New String(6) {}
        PbString2 = New String(15) {}
        BoString2 = New String(15) {}
        CoString2 = New String(6) {}
        UoString2 = New String(6) {}
        cPressure = New Double(40) {}
        cGOR = New Double(40) {}
        cBo = New Double(40) {}
        cCo = New Double(40) {}
        cUo = New Double(40) {}
        cZfactor = New Double(40) {}
        cBg = New Double(40) {}
        cCg = New Double(40) {}
        cUg = New Double(40) {}
        cBw = New Double(40) {}
        cCw = New Double(40) {}
        cUw = New Double(40) {}
        MD = New Double(1000) {}
        TVD = New Double(1000) {}
        ID = New Double(1000) {}
        DepthIncrement = 100
        RateBHP_Points = 0
        iRate = New Double(100) {}
        iBHP = New Double(100) {}
        cRate = New Double(20) {}
        cPwf = New Double(20) {}
        model = 0
        nParams = 4
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents gridRateBHP As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtiRate As System.Windows.Forms.TextBox
    Friend WithEvents lbliRATE As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtiBHP As System.Windows.Forms.TextBox
    Friend WithEvents lbliBHP As DevComponents.DotNetBar.LabelX
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
#End Region

    Friend WithEvents txtSepT As System.Windows.Forms.TextBox
    Friend WithEvents lblSepT As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSepP As System.Windows.Forms.TextBox
    Friend WithEvents lblSepP As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtGasGravity As System.Windows.Forms.TextBox
    Friend WithEvents lblGasGravity As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblH2Sb As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblC02b As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblN2b As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtH2S As System.Windows.Forms.TextBox

    Friend WithEvents TabPVTData As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel5 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem5 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabPageIPR As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabPageWell As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel6 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem6 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControl4 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabIPRData As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem9 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel10 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem10 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControl3 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabWellData As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem7 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel8 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem8 As DevComponents.DotNetBar.TabItem
    Friend WithEvents lstBoCorrelation As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lstCoCorrelation As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lstUoCorrelation As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lstPbCorrelation As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lstPoints As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cboVLPChart As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents btnCalcPVT As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cboPVTChart As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents btnImportWell As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCalcHTC As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnMDIncrement As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCalcVLP As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnIPRBackCalculate As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCalcIPR As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lstPIMethod As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents chartPVT As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chartVLP As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chartIPR As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonItem
End Class
