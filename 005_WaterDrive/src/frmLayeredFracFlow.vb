Imports C1.C1Excel
Imports System.Enum


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmLayeredFracFlow
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents mnuBar As DevComponents.DotNetBar.Bar
    Friend WithEvents btnRecentFile As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnOpen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNew As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnScreen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPDF As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnExcel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cboAppUnits As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents grpInput As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lblQi As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboWatDensityRC As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cboOilDensityRC As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblMuw As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblMuo As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblBw As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblBo As DevComponents.DotNetBar.LabelX
    Friend WithEvents grpLayerProp As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents gridLayerProps As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btnImportLayersCSV As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCalcFracFlow As DevComponents.DotNetBar.ButtonX
    Friend WithEvents grpMethod As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboLayerMethod As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents grpAverage As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents txtMobility As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblMobility As DevComponents.DotNetBar.LabelX
    Friend WithEvents txthEPkrw As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblhEPkrw As DevComponents.DotNetBar.LabelX
    Friend WithEvents txthEPkro As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txthSor As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblhEPkro As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblhSor As DevComponents.DotNetBar.LabelX
    Friend WithEvents txthSwc As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblhSwc As DevComponents.DotNetBar.LabelX
    Friend WithEvents txthPermeability As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblhPermeability As DevComponents.DotNetBar.LabelX
    Friend WithEvents txthPorosity As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblhPorosity As DevComponents.DotNetBar.LabelX
    Friend WithEvents txthThickness As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblhThickess As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents gridRelPerm As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabControl6 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel12 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem16 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel16 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControl7 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel17 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem18 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel18 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents gridPLTTable As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem19 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem17 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents btnCalcWelgeDisp As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TabControl2 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel6 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents gridWelge As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem6 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel7 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem7 As DevComponents.DotNetBar.TabItem
    Friend WithEvents grpPolyFit As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lblTerm3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTerm2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTerm1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnBestFit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControl3 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel8 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents btnImportCSVH As DevComponents.DotNetBar.ButtonX
    Friend WithEvents gridHistory As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem8 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel9 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControl4 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel10 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents gridHistoryCalc As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem10 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel11 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem11 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem9 As DevComponents.DotNetBar.TabItem
    Friend WithEvents grpHistMatch As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents udIterate As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblSTOOIPInter As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblSTOOIP As DevComponents.DotNetBar.LabelX
    Friend WithEvents lstHEaMethod As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents chkHArealSweep As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents lblHMethod As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel5 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControl5 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabPredictionSetup As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents chkUseWelgePoly As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents lblPredictionSTOOIP As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkPredfromHist As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents grpDates As DevComponents.DotNetBar.Controls.GroupPanel

    Friend WithEvents btnCopyChartHistFw As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSaveChartHistFw As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents barChartRates As DevComponents.DotNetBar.Bar
    Friend WithEvents cboPredictionChart As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents btnMarkerSizeRates As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyChartRates As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSaveChartRates As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDispHistory As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents cboPredictionChart2 As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents btnMarkerSizePWelge As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyChartPWelge As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSaveChartPWelge As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents chkOrigon As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ChartPrediction As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chartPredNpN As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chartHistFw As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chartWelge As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chartPLT As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chartRelPerm As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents btnExample As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboBestFit As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cboChartDisplay As DevComponents.DotNetBar.ComboBoxItem

    ''' <summary>
    ''' This field has no WithEvents, so no Handles clause can attach to it. Any event wiring for it
    ''' has to go through AddHandler.
    ''' </summary>
    Friend sbcProgressBar As StatusBarChild

#Region "Document Class Declarations"

    Private Const APP_NAME As String = "Layered Fractional Flow Model"
    ''' <summary>
    ''' A Boolean field starts False, so a new form counts as unchanged until something sets this.
    ''' </summary>
    Private m_DataDirty As Boolean
    ''' <summary>
    ''' This is Nothing until assigned, so code that reads it before a file is opened or saved must
    ''' allow for Nothing.
    ''' </summary>
    Private m_FileName As String

#End Region

#Region "Class Declarations"

    ' Units and Layer Method (Property Estimation)
    Private AppUnits As String
    Private LayeredFileName As String
    Private LayerMethod As Integer

    ' Histroy Welge Estimator Setup
    Dim FitMethod As Integer
    Dim HEaMethod As Integer
    Dim PEaMethod As Integer

    ' Layered Variables
    Dim OLDOilDensity As Integer
    Dim OLDWatDensity As Integer
    Dim OilDensUnits As Integer
    Dim WatDensUnits As Integer

    ''' <summary>
    ''' An Integer field starts at 0. If the layer arrays are sized with ReDim a(NoLayers), VB upper
    ''' bounds are inclusive, so 5 layers gives indices 0 to 5, which is six slots.
    ''' </summary>
    Dim NoLayers As Integer

    ''' <summary>
    ''' These sort copies are all Double, including sLayerNo, while LayerNo is Integer. Copying a
    ''' layer number back into LayerNo is therefore a narrowing conversion.
    ''' </summary>
    Dim sLayerNo() As Double ' Temp used sorting variables
    Dim sThickness() As Double
    Dim sPorosity() As Double
    Dim sPermeability() As Double
    Dim sSwc() As Double
    Dim sSor() As Double
    Dim skroep() As Double
    Dim skrwep() As Double

    Dim ScrollVal_RelPerm As Integer

    ' Fluid Properties
    Dim Bo As Double                            ' Oil Formation Volume Factor (dimensionless)
    Dim Bw As Double                            ' Water Formation Volume Factor (dimensionless)
    Dim Muw As Double                           ' Water Viscosity in mPa.s
    Dim Muo As Double                           ' Oil Viscosity in mPa.s

    ' Reservoir/Sector input data
    Dim GravityNumber As Double                 ' Gravity Number
    Dim SectorSTOOIP As Double                  ' STOOIP in the pattern calulated
    Dim hPhi() As Double
    Dim hPerm() As Double
    Dim hSwc() As Double
    Dim hSor() As Double
    Dim hkro() As Double
    Dim hkrw() As Double
    Dim SumhPhi() As Double                     ' Used to get average values
    Dim SumhPerm() As Double                    ' Used to get average values
    Dim SumhSwc() As Double                    ' Used to get average values
    Dim SumhSor() As Double                    ' Used to get average values
    Dim Sumhkro() As Double                    ' Used to get average values
    Dim Sumhkrw() As Double                    ' Used to get average values
    Dim Sumh() As Double                        ' Used to get average values

    Dim SumhPhi2() As Double
    Dim SumhPerm2() As Double
    Dim unSumh() As Double
    Dim unSumhPerm() As Double

    Dim hPhiSwc() As Double
    Dim SumPhiSwc() As Double
    Dim hPhiSor() As Double
    Dim SumPhiSor() As Double
    Dim SumPhiSwc2() As Double
    ' fractional flow curve paramters
    Dim GravNo() As Double                      ' Gravity Number
    Dim Mobility() As Double                    ' Mobility Ratio
    Dim fwe() As Double                         ' End point water cut
    Dim Sw() As Double
    Dim krw() As Double
    Dim kro() As Double
    Dim FloodNo() As Double
    Dim AFact() As Double
    Dim LayerNoSRT() As Double

    ''' <summary>
    ''' This array is two-dimensional and Nothing until ReDim. ReDim Preserve can change only the
    ''' last dimension, so growing the first dimension needs a plain ReDim, which discards the
    ''' contents.
    ''' </summary>
    Dim X1(,) As Double                         ' Used to store first half of fractional flow curve
    Dim X2(,) As Double                         ' Used to store second half of fractional flow curve


    ''' <summary>
    ''' The same two-dimensional ReDim Preserve rule applies here, to FracflowSum, and to the PLT
    ''' arrays below.
    ''' </summary>
    Dim FracFlow(,) As Double
    Dim FracflowSum(,) As Double
    ' Tests to  determine success

    ' Production Prediction variables
    Dim AvgPoro As Double                       ' average porosity
    Dim AvgPerm As Double                       ' average permeability
    Dim AvgSwc As Double                        ' average connate water saturation 
    Dim AvgSor As Double                        ' Average Residual Oil
    Dim Avgkro As Double                        ' Average kro
    Dim Avgkrw As Double                        ' Average Krw
    Dim AvgMobility As Double                   ' Average Mobility Ratio
    Dim ResLength As Double                     ' Reservoir length
    Dim ResWidth As Double                      ' Reservoir Width
    Dim WaterDensity As Double                  ' Water Density g/cc 
    Dim OilDensity As Double                    ' Oil Density g/cc   
    Dim Dip As Double                           ' Dip in degrees
    Dim Qwi As Double                           ' Water Injection rate
    Dim WidCorr As Double                       ' Width Correlation
    ''' <summary>
    ''' This starts at 0.0. A difference quotient divided by this step gives Infinity or NaN until
    ''' it holds a nonzero value.
    ''' </summary>
    Dim DeltaNpd As Double                      ' Difference for numerical differentiation
    Dim PoreVol As Double                       ' Pore Volume/Area/Unit Thickness
    Dim WidDash() As Double                     ' Dimensionless fractional width
    Dim NpdDash() As Double                     ' Dimensionless cumulative Oil
    Dim Np() As Double                          ' Cummulative Oil
    Dim Wi() As Double                          ' Cummulative Water injected  (Wp=Total Water Produced); QWi/QWp
    Dim TimeH() As Double                       ' Time in hours
    Dim DeltaSw() As Double                     ' Slope
    Dim Deltafw() As Double                     ' Slope
    Dim DeltafwSw() As Double                   ' Slope
    Dim Wid() As Double                         ' Fractional Width
    Dim AvgSw() As Double
    Dim Avgfw() As Double
    Dim Npd() As Double
    Dim fws() As Double
    Dim Npd_Ea() As Double
    Dim PLTOilRate(,) As Double        ' Arrays to hold Pseudo relative perm PLT info
    Dim PLTCumOilRate(,) As Double     ' Arrays to hold Pseudo relative perm PLT info
    Dim PLTWaterRate(,) As Double      ' Arrays to hold Pseudo relative perm PLT info
    Dim PLTCumWaterRate(,) As Double   ' Arrays to hold Pseudo relative perm PLT info
    Dim PLTLiquidRate(,) As Double     ' Arrays to hold Pseudo relative perm PLT info
    Dim PLTCumLiquidRate(,) As Double  ' Arrays to hold Pseudo relative perm PLT info
    Dim Swbarmin As Double                      ' Minimum Swbar
    Dim Widbt As Double                         ' Breakthrough invasion
    Dim Swbt As Double                          ' Water saturation a breakthrough
    Dim fwbt As Double                          ' Water cut at breakthrough
    Dim btPoint As Double
    ' POLYNOMIAL PREDICTIONS
    Dim Tbreak As Double                        ' Time at breakthrough (days)
    Dim NoYearsD As Double                      ' Number of (years) after breakthrough for Stage D (Npd until reservoir is depleted or economic limit reached 
    Dim NoYearsS As Double                      ' Number of (years) after breakthrough for Stage D (Npd until reservoir is depleted or economic limit reached 
    Dim Widmax As Double                        ' Maximum invasion (two phase) zone


    Dim Beta As Double                          ' Well placement location (beta)
    Dim NpdPolyA As Double                      ' Polynomial coefficents
    Dim NpdPolyB As Double                      ' Polynomial coefficents
    Dim NpdPolyC As Double                      ' Polynomial coefficents
    Dim NpdPolyD As Double                      ' Polynomial coefficents
    Dim NpdPolyE As Double                      ' Polynomial coefficents
    Dim NpdPolyF As Double                      ' Polynomial coefficents
    Dim NpdPolyG As Double                      ' Polynomial coefficents
    Dim Poly_Npd() As Double
    Dim Poly_fws() As Double
    Dim Poly_GravNo() As Double
    Dim Poly_Sw() As Double
    Dim Poly_fwe() As Double
    Dim Poly_DeltaSw() As Double
    Dim Poly_Deltafw() As Double
    Dim Poly_DeltafwSw() As Double
    Dim Poly_Wid() As Double
    Dim Poly_AvgSw() As Double                   ' Fractional Width
    Dim Poly_Avgfw() As Double

    Dim FSwc As Double
    Dim FSor As Double
    Dim Fkrw As Double
    Dim Fkro As Double
    Dim FNw As Double
    Dim FNo As Double

    Dim cPoly_Npd() As Double
    Dim cPoly_fws() As Double
    Dim cPoly_Npd_Ea() As Double
    Dim NpdPoints As Integer
    ''' <summary>
    ''' This starts False until something sets it.
    ''' </summary>
    Dim Polyfit As Boolean
    Dim PolyFitType As Integer

    ' History Variables
    Dim STOOIP As Double                           ' STOOIP
    Dim InterSTOOIP As Double                      ' Intercept STOOIP
    Dim PredictionSTOOIP As Double                 ' Prediction STOOIP
    Dim NoHistoryPoints As Integer                 ' Number of History Points

    ' Results/prediction Storage
    Dim StartDate As Date                          ' Time to start calculations from
    Dim EndDate As Date                            ' Time to start calculations from
    Dim WorkingDate As Date
    Dim CalcDates() As Date                        ' Calculation Date for loop
    Dim CalcDays() As Double                       ' Days from the beginning of production
    ''' <summary>
    ''' This starts at 0. Integer division with \ by it throws DivideByZeroException, while / on
    ''' Doubles gives Infinity, so which operator is used decides whether an unset frequency fails
    ''' loudly. The same holds for ReportFrequency.
    ''' </summary>
    Dim CalcFrequency As Integer                   ' Time between calculations
    Dim NumCalcPeriods As Integer                  ' Timer Period from first pull to last pull in days

    ' Facility Constraints
    Dim FracOil() As Double
    Dim fwcut() As Double
    Dim TopRate() As Double
    Dim BottomRate() As Double
    Dim OilRate() As Double
    Dim OilCum() As Double
    Dim LiquidRate() As Double
    Dim WaterRate() As Double
    Dim WaterInj() As Double
    Dim WaterCum() As Double
    Dim LiquidCum() As Double
    Dim WaterInjCum() As Double
    Dim OilCap() As Double
    Dim LiquidCap() As Double
    Dim WaterCap() As Double
    Dim WaterInjCap() As Double
    Dim OilCapCum() As Double
    Dim LiquidCapCum() As Double
    Dim WaterCapCum() As Double
    Dim WaterInjCapCum() As Double

    Dim PredNpd() As Double
    Dim PredWid() As Double
    Dim Predfwe() As Double
    Dim PredSwe() As Double

    ' Report Table Display Variables
    Dim ReportFrequency As Integer                 ' Time between calculations
    Dim ReportPoints As Integer
    Dim ReportDates() As Date
    Dim ReportDays() As Double
    Dim ReportOilCum() As Double
    Dim ReportWaterCum() As Double
    Dim ReportWICum() As Double
    Dim ReportOilRate() As Double
    Dim ReportWaterRate() As Double
    Dim ReportWIRate() As Double
    Dim ReportWOR() As Double
    Dim Reportfw() As Double

    Dim ReportOilCapRate() As Double
    Dim ReportWaterCapRate() As Double
    Dim ReportLiquidCapRate() As Double
    Dim ReportWICapRate() As Double

    Dim ReportOilCapCum() As Double
    Dim ReportWaterCapCum() As Double
    Dim ReportLiquidCapCum() As Double
    Dim ReportWICapCum() As Double

#End Region


End Class
