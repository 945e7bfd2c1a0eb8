Option Explicit On

Imports System
Imports System.IO
Imports System.Globalization


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmCO2Flood
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents mnuBar As DevComponents.DotNetBar.Bar
    Friend WithEvents btnRecentFile As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnOpen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNew As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnScreen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TabMain As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabPanelReservoirData As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents grpOptResData As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents btnOptional As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnClearOptional As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtVWAT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblVWAT As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtVISC As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblVISC As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtVOIL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblVOIL As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSALN As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblSALN As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtBW As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblBW As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtBCO2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblBCO2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtBO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblBO As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtRS As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblRS As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSGG As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblSGG As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtYK As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblYK As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtVDP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblVDP As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblLayers As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboLayers As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txtTRES As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblTRES As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPRES As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblPRES As DevComponents.DotNetBar.LabelX
    Friend WithEvents grpReqResData As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents txtSORW As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblSORW As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSWCN As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblSWCN As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtXNW As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblXNW As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtXNO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblXNO As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtXKRWE As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblXKRWE As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtXKROE As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblXKROE As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtAPI As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblAPI As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtVDPL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblVDPL As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtXKVH As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblXKVH As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtTHICK As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblTHICK As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPERM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblPERM As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPOROS As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblPOROS As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboArea As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txtArea As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblArea As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtDEPTH As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblDepth As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabReservoirData As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControl2 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents txtboxResults As System.Windows.Forms.RichTextBox
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents ChartPrediction As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents lblSelectChart As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboPredictionChart As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents TabControlPanel5 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents gridProfiles As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabPanelControls As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents btnCalcQwi As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnResetDefaults As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnClearAllProd As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtPVMAX As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblPVMAX As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtHPVWSI As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblHPVWSI As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblWAG As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtQRES As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblQRES As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtDELC3 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblDELC3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtDELTR As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblDELTR As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtFOINIT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblFOINIT As DevComponents.DotNetBar.LabelX
    Friend WithEvents grpDates As DevComponents.DotNetBar.Controls.GroupPanel
    ''' <summary>
    ''' lstFrequency is a ComboBoxEx, so its choice is read through the combo box selection, not a
    ''' list box.
    ''' </summary>
    Friend WithEvents lstFrequency As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblFrequency As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtSStartDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents lblStartDate As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' NumericUpDown holds its Value as Decimal and throws ArgumentOutOfRangeException if set
    ''' outside Minimum to Maximum. A WAG value from a file has to be in that range before it is
    ''' assigned to this control.
    ''' </summary>
    Friend WithEvents udWAG As System.Windows.Forms.NumericUpDown
    Friend WithEvents TabControls As DevComponents.DotNetBar.TabItem
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCalculate As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblTitle As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboISOL As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblSOLUBILITY As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtTitle As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cboIOUT As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblRecoveryCalc As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblResults As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboIRES As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents ctmnuTable As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ctmnuCopyProfile As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ctmnuCopyChartPrediction As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ctmnuSaveChartPrediction As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cboIECON As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblEconomics As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabPanelEconomics As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabEconomicSetup As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents txtM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblM As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblIDISC As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblIYPL As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtIYCS As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtIYPL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblIYCS As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem6 As DevComponents.DotNetBar.TabItem
    Friend WithEvents cboIDISC As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cboIPLIF As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblIPLIF As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboIDEBT As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblIDEBT As DevComponents.DotNetBar.LabelX
    Friend WithEvents grpDebt As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents txtNYPAID As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblNYPAID As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtNYRRPY As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblNYRRPY As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtDBTINT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblDBTINT As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPCTDBT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblPCTDBT As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabControlPanel8 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents txtCPIPL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX30 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPCAP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX31 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPFOC As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX32 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPDPM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX33 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPIPEL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX34 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCOSTRT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX27 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtWTCOST As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX26 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtWOCOST As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX25 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCSCAP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX24 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCSEP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX23 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabItem8 As DevComponents.DotNetBar.TabItem
    Friend WithEvents txtWCAP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX29 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtUNCO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX28 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtESCWO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX22 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtESCCI As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX15 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtESCCT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX16 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtESCTR As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX17 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtESCFO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX18 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtESCPI As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX19 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtESCPG As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX20 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtESCPO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX21 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtDTIM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtXSTX As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtXFIT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtXSEV As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtXROY As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtXINF As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtXDR As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents grpPatterns As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents tblPatternPerYear As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents grpRangePriceCosts As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents LabelX36 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCIPH As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblPOM As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCIPM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtPOL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtCIPL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtPOM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblCIPM As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX37 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCTPH As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtPOH As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtCTPM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX38 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCTPL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblPGM As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblCTPM As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPGL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtTRPH As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtPGM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtTRPM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtPGH As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtTRPL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblPIM As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTRPM As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPIL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtOPCH As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtPIM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtOPCM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtPIH As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtOPCL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblFOCM As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblOPCM As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtFOCL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtFOCH As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtFOCM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TabControlPanel7 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabEconomicResults As DevComponents.DotNetBar.TabItem
    Friend WithEvents gridEconomicResults As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabControl3 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel9 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem7 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel10 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem9 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControl4 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel11 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents gridEconomicSummary As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem10 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel6 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem5 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel12 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chartEconomics As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents cboEcoChart As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents TabItem11 As DevComponents.DotNetBar.TabItem
    Friend WithEvents chkEconCutoff As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ctmnuCopyEconomics1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ctmnuCopyEconomics2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ctmnuCopyChartEconomics As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ctmnuSaveChartEconomics As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnExample As DevComponents.DotNetBar.ButtonItem

#Region "Variables"

    ''' <summary>
    ''' sbcProgressBar is Friend, so it is visible across the assembly. The fields declared with Dim
    ''' below are Private to this form.
    ''' </summary>
    Friend sbcProgressBar As StatusBarChild
    ''' <summary>
    ''' A Boolean field starts False, so a new form reports no unsaved changes until code sets this
    ''' flag.
    ''' </summary>
    Dim m_DataDirty As Boolean
    ''' <summary>
    ''' m_FileName is Nothing until set. A Nothing string throws on .Length but compares equal to ""
    ''' under VB's = operator, so String.IsNullOrEmpty covers both.
    ''' </summary>
    Dim m_FileName As String


    Dim AppUnits As String
    Dim CO2FileName As String
    Dim OldArea As Integer
    Dim OldUnits As Integer
    Dim AreaUnits As Integer
    Dim CaseTitle As String
    Dim RowNo As Integer
    Dim ColNo As Integer


    'other vars
    Dim IRES As Double
    ''' <summary>
    ''' IOUT, ISOL and IECON, and IRES above, hold choices but are typed Double. Whole numbers are
    ''' exact in a Double, so equality tests on them hold as long as only whole values are stored.
    ''' </summary>
    Dim IOUT As Double
    Dim ISOL As Double 'solubility of CO2
    Dim IECON As Double
    Dim ICHK As Double 'check file for errors (for future)

    'Reservoir Data Variables
    Dim PRES As Double 'initial reservoir pressure (psi)
    Dim TRES As Double 'reservoir temperature (F)
    Dim POROS As Double 'decimal porosity
    Dim THICK As Double 'reservoir thickness (ft)
    Dim AREA As Double 'flow area (acres)
    Dim PERM As Double 'absolute permeability, md
    Dim DEPTH As Double 'depth from surface to reservoir midpoint (ft)
    Dim XKVH As Double 'ratio of vertical to horizontal permeability, decimal
    Dim SALN As Double 'water salinity (ppm)
    Dim BO As Double 'initial oil formation vol. factor, RB/STB
    Dim RS As Double 'solution GOR, SCF/STB
    Dim BW As Double 'formation volume factor for water RB/STB
    Dim BCO2 As Double 'formation volume factor for CO2
    Dim API As Double 'oil density, API
    Dim SGG As Double 'gas specific gravity, (air=1)
    Dim FOINIT As Double 'initial fraction of flow area open for flooding
    Dim DELTR As Double 'minimum fractional increment for Tracer Attack Depth
    Dim DELC3 As Double ' minimum fractional increment for gas migratio
    Dim QRES As Double 'restoration rate, fraction of production rate
    Dim WAG As Double

    Dim HPVWSI As Double 'historical cumulative pore volumes of water injected
    Dim PVMAX As Double 'cumulative pore volumes of water to be injected

    'Optional Reservoir Data
    Dim VWAT As Double 'Viscosity of native water at reservoir pressure and temperature, cp
    Dim VOIL As Double 'kinematic viscosity of native oil at reservoir conditions, cp
    Dim VISC As Double 'viscosity of native gas at reservoir pressure and temperature, vs.
    Dim VDP As Double 'Dykstra-Parsons coefficient for reservoir layering
    Dim YK As Double 'bulk rock permeability for native oil zone, md
    Dim VDPL As Double 'Layered Dykstra-Parsons coefficient for reservoir layering, decimal
    ''' <summary>
    ''' LAYERS is a count kept in a Double. When it becomes a loop bound, CInt rounds halves to
    ''' even, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Dim LAYERS As Double 'number of reservoir layers

    'Special Relative Permeability Options
    Dim XNO As Double 'coefficient in Corey's formula for oil rel-perm
    Dim XNW As Double 'coefficient in Corey's formula for water rel-perm
    Dim XKROE As Double 'rel-perm of oil at environment saturation
    Dim XKRWE As Double 'rel-perm of water at environment saturation
    Dim SWCN As Double 'arreducible water saturation, decimal pore volume
    Dim SORW As Double ' residual oil to water flood, decimal pore volume

    'Time Variables
    Dim ImportRows() As String
    Dim TimeYRS() As Double 'time, yrs
    Dim DimTime() As Double 'Drill Dimension Time
    Dim OilRate() As Double 'Oil Rate, STB/Yr
    Dim GasRate() As Double ' Gas Rate, MSCF/Yr
    Dim WaterRate() As Double 'Water Rate, BBL/Day
    Dim CO2Rate() As Double 'CO2 Rate, MSCF/Yr
    Dim CumOil() As Double 'Cum Oil Prod, MSTB
    Dim CumGas() As Double 'Cum Gas Prod, MMSCF
    Dim CumWater() As Double 'Cum Water Prod, MBBL
    Dim CumCO2() As Double 'Cum CO2 Prod, MMSCF
    Dim OilRec1() As Double 'Oil Recovery Type 1 (CO2_EOR_CONFINED)
    Dim OilRec2() As Double 'Oil Recovery Type 2 (CO2_EOR_NON_CONFINED)
    Dim WOR() As Double 'WaterOil Ratio
    Dim GOR() As Double 'Gas Oil Ratio
    Dim WIRate() As Double 'Water Injection Rate, MBBL
    Dim CO2IRate() As Double 'CO2 Injection Rate, MMSCF
    Dim CumWI() As Double 'Cum Water Injection ,
    Dim CumCO2I() As Double 'Cum CO2 Injection, MMSCF
    Dim HCPVWater() As Double 'Cum Water HCPV/fraction Oil in Place, dimensionless
    Dim HCPVCO2() As Double 'Cum CO2 HCPV/fraction Oil in Place, dimensionless
    Dim HCPVTotal() As Double 'Total Cum HCPV (Water + CO2), dimensionless
    Dim WAGRatio() As Double 'Water Alternating Gas Injection ratio, dimensionless

    Dim NoCalcPoints As Integer

    'Calculated Time Variables
    Dim cTimeYRS() As Double 'time, yrs
    Dim cDimTime() As Double 'Drill Dimension Time
    Dim cOilRate() As Double 'Oil Rate, STB/Yr
    Dim cGasRate() As Double ' Gas Rate, MSCF/Yr
    Dim cWaterRate() As Double 'Water Rate, BBL/Day
    Dim cCO2Rate() As Double 'CO2 Rate, MSCF/Yr
    Dim cCumOil() As Double 'Cum Oil Prod, MSTB
    Dim cCumGas() As Double 'Cum Gas Prod, MMSCF
    Dim cCumWater() As Double 'Cum Water Prod, MBBL
    Dim cCumCO2() As Double 'Cum CO2 Prod, MMSCF
    Dim cOilRec1() As Double 'Oil Recovery Type 1 (CO2_EOR_CONFINED)
    Dim cOilRec2() As Double 'Oil Recovery Type 2 (CO2_EOR_NON_CONFINED)
    Dim cWOR() As Double 'WaterOil Ratio
    Dim cGOR() As Double 'Gas Oil Ratio
    Dim cWIRate() As Double 'Water Injection Rate, MBBL
    Dim cCO2IRate() As Double 'CO2 Injection Rate, MMSCF
    Dim cCumWI() As Double 'Cum Water Injection MBBL
    Dim cCumCO2I() As Double 'Cum CO2 Injection, MMSCF
    Dim cHCPVWater() As Double 'Cum Water HCPV/fraction Oil in Place, dimensionless
    Dim cHCPVCO2() As Double 'Cum CO2 HCPV/fraction Oil in Place, dimensionless
    Dim cHCPVTotal() As Double 'Total Cum HCPV (Water + CO2), dimensionless
    Dim cWAGRatio() As Double 'Water Alternating Gas Injection ratio, dimensionless


    'Control Data
    Dim StartDate As DateTime 'Start Date for calculations
    ''' <summary>
    ''' An unassigned DateTime field holds DateTime.MinValue. Comparing or subtracting an end date
    ''' before it is set gives a huge span rather than an error.
    ''' </summary>
    Dim EndDate As DateTime 'End Date for calculations
    Dim WorkingDate As DateTime 'Working Date for loops
    Dim CalcDates() As DateTime 'Array of Calc Dates
    Dim CalcDays() As Double 'number of days since start date
    ''' <summary>
    ''' These codes mean 1, 4 and 12 periods per year. Ten years then give 10 periods yearly, 40
    ''' quarterly and 120 monthly.
    ''' </summary>
    Dim CalcFrequency As Integer ' 1 = Yearly , 2 = Quarterly, 3 = Monthly
    Dim NumCalcPeriods As Integer 'Number of Calculations Periods
    Dim ReportPoints As Integer 'Number of periods selected to report


    ''' <summary>
    ''' The Report arrays also start as Nothing. ReDim without Preserve clears the old values, so
    ''' resizing between runs drops earlier results.
    ''' </summary>
    Dim ReportDates() As DateTime 'Array of Report Dates
    Dim ReportDays() As Double 'number of days since start date
    Dim ReportOilCum() As Double
    Dim ReportGasCum() As Double
    Dim ReportWaterCum() As Double
    Dim ReportWICum() As Double
    Dim ReportCO2Cum() As Double
    Dim ReportCO2ICum() As Double
    Dim ReportOilRec1() As Double 'Oil Recovery Type 1 (CO2_EOR_CONFINED)
    Dim ReportOilRec2() As Double 'Oil Recovery Type 2 (CO2_EOR_NON_CONFINED)
    Dim ReportWOR() As Double 'WaterOil Ratio
    Dim Reportfw() As Double 'WaterOil Ratio Slope
    Dim ReportGOR() As Double 'Gas Oil Ratio
    Dim ReportDimTime() As Double 'Drill Dimension Time
    Dim ReportOilRate() As Double 'Oil Rate, STB/Yr
    Dim ReportGasRate() As Double ' Gas Rate, MSCF/Yr
    Dim ReportWaterRate() As Double 'Water Rate, BBL/Day
    Dim ReportWIRate() As Double 'Water Injection Rate, MBBL
    Dim ReportCO2Rate() As Double 'CO2 Rate, MSCF/Yr
    Dim ReportCO2IRate() As Double 'CO2 Injection Rate, MMSCF
    Dim ReportHCPVWater() As Double 'Cum Water HCPV/fraction Oil in Place, dimensionless
    Dim ReportHCPVCO2() As Double 'Cum CO2 HCPV/fraction Oil in Place, dimensionless
    Dim ReportHCPVTotal() As Double 'Total Cum HCPV (Water + CO2), dimensionless
    Dim ReportWAGRatio() As Double 'Water Alternating Gas Injection ratio, dimensionless


    Dim MYears As Integer
    Dim ISTATE As Integer
    Dim IDIST As Integer 'Pattern Selection; 1,2,3 irreg; 4-6 geometric
    ''' <summary>
    ''' IOUT2 is an Integer, separate from the Double IOUT. Moving a value from IOUT into it rounds
    ''' to the nearest whole number, with halves going to the even one.
    ''' </summary>
    Dim IOUT2 As Integer 'Check output; 0 no check file; 1 print check file
    Dim IFIT As Integer 'Curve Fit; 1 yes 2 no
    Dim IDAT As Integer
    Dim NCT As Integer
    Dim NCI As Integer

    Dim IDISC As Integer
    Dim ISO As Integer 'CO2 Solubility
    Dim ICO2 As Integer
    Dim IPLIF As Integer
    Dim IYPL As Integer
    Dim IYCS As Integer
    Dim IDEBT As Integer
    Dim PCTDBT As Double
    Dim DBTINT As Double
    Dim NYRRPY As Double
    Dim NYPAID As Double
    'Input Economic Data
    Dim CSEP As Double
    Dim CSCAP As Double
    Dim WOCOST As Double
    Dim WTCOST As Double
    Dim WCAP As Double
    Dim UNCO As Double
    Dim COSTRT As Double
    Dim CPIPL As Double
    Dim PIPEL As Double
    Dim PCAP As Double
    Dim PDPM As Double
    Dim PFOC As Double
    Dim XDR As Double
    Dim XINF As Double
    Dim XROY As Double
    Dim XSEV As Double
    Dim XFIT As Double
    Dim XTCR As Double
    Dim DTIM As Double
    Dim XSTX As Double
    Dim ESCPO As Double
    Dim ESCPG As Double
    Dim ESCPI As Double
    Dim ESCFO As Double
    Dim ESCTR As Double
    Dim ESCCT As Double
    Dim ESCCI As Double
    Dim ESCWO As Double

    ''' <summary>
    ''' The PATI_String fields are five separate strings, not an array. Code that fills or reads
    ''' them cannot loop by index and must name each one.
    ''' </summary>
    Dim PATI_String1 As String
    Dim PATI_String2 As String
    Dim PATI_String3 As String
    Dim PATI_String4 As String
    Dim PATI_String5 As String

    ''' <summary>
    ''' Each of these quantities comes as three fields ending in L, M and H, and each field has a
    ''' text box of the same name, for example POL and txtPOL. Adding a quantity means adding all
    ''' three fields and their boxes.
    ''' </summary>
    Dim POL As Double
    Dim POM As Double
    Dim POH As Double

    Dim PGL As Double
    Dim PGM As Double
    Dim PGH As Double

    Dim PIL As Double
    Dim PIM As Double
    Dim PIH As Double

    Dim FOCL As Double
    Dim FOCM As Double
    Dim FOCH As Double

    Dim OPCL As Double
    Dim OPCM As Double
    Dim OPCH As Double

    Dim TRPL As Double
    Dim TRPM As Double
    Dim TRPH As Double

    Dim CTPL As Double
    Dim CTPM As Double
    Dim CTPH As Double

    Dim CIPL As Double
    Dim CIPM As Double
    Dim CIPH As Double


    'Economics Data to be stored in Flexgrid

#End Region
#Region "Document Interface"
    ''' <summary>
    ''' Both events use the delegate types of DocumentInterface so the Implements clauses match.
    ''' RaiseEvent on either one does nothing when no handler is attached.
    ''' </summary>
    Public Event DocumentCountDecrease As DocumentInterface.DocumentCountDecreaseEventHandler Implements DocumentInterface.DocumentCountDecrease
    Public Event DocumentCountIncrease As DocumentInterface.DocumentCountIncreaseEventHandler Implements DocumentInterface.DocumentCountIncrease
#End Region

End Class
