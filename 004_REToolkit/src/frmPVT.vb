Imports C1.Win.C1FlexGrid
Imports C1.C1Excel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmPVT
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cboMuo As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txtResP6 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents grpBo As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents Label3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboBo As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents btnOilCalculate As DevComponents.DotNetBar.ButtonX
    Friend WithEvents grpPb As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents Label1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboPb As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents TabItem7 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel9 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents chartOil As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents ctmnuGas As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuCopyTableGas As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuCopyChartGas As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuSaveChartGas As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ctmnuOil As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuCopyTableOil As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuCopyChartOil As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuSaveChartOil As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuCopyTableWater As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ctmnuCopyTableWater As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuCopyChartWater As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuSaveChartWater As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cboOilChart As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents TabItem9 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel8 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents gridOil As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem8 As DevComponents.DotNetBar.TabItem
    Friend WithEvents lblwPSteps As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents btnOpen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNew As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGas As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnOil As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnWater As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuScreen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cboAppUnits As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PanelOil As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabPageAdv1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents gridRsCorrelation As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents lblAPIGravity2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSepT2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtAPIGravity2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblSepT2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblGasGravity2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSepP2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtGasGravity2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblSepP2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupBox14 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents txtwPSteps As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtwMinPress As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblwMinPress As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSalinity As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblSalinity As DevComponents.DotNetBar.LabelX
    Friend WithEvents lstTemperatureW As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lstPressureW As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txtTemperatureW As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblTemperatureW As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPressureW As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblPressureW As DevComponents.DotNetBar.LabelX
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents odlgTextFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents sdlgTextFile As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Button1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CheckBox1 As DevComponents.DotNetBar.Controls.CheckBoxX

    Private AppUnits As String              'Application level units
    Private FileName As String
    Private SumMole As Double
    Private RemainMole As Double

    'Create variable arrays based on number of chart points selected
    Private PVTSelect As Integer
    ''' <summary>
    ''' Critical pressures in this table are in psia and critical temperatures in degrees Rankine.
    ''' For example, methane's 343.04 R is 343.04 - 459.67 = -116.63 deg F. Each literal has a
    ''' decimal point, so the constant without an As clause takes the type Double; written as 668 it
    ''' would be an Integer.
    ''' </summary>
    Const C1PC = 667.8                      'Critical pressure for Methane    '
    Const C1TC = 343.04                     'Critical temprature for Methane  '
    Const C1MW = 16.04                      'Molecular weight for C1          '
    ''' <summary>
    ''' Heating values are in BTU per standard cubic foot of gas, so 1010.0 is methane's value per
    ''' scf.
    ''' </summary>
    Const C1HW = 1010.0                     ' Heating Value
    Const C2PC = 707.8                      'Critical pressure for Ethane     '
    Const C2TC = 549.76                     'Critical temperature for Ethane  '
    Const C2MW = 30.07                      'Molecular weight for C2          '
    Const C2HW = 1769.6                     ' Heating Value
    Const C3PC = 616.3                      'Critical pressure for C3         '
    Const C3TC = 665.68                     'Critical temperature for C3      '
    Const C3MW = 44.1                       'Molecular weight for C3          '
    Const C3HW = 2516.1                     ' Heating Value
    Const NC4PC = 550.7                     'Critical pressure for nC4        '
    Const NC4TC = 765.32                    'Critical temperature for nC4     '
    ''' <summary>
    ''' Only one butane molecular weight is declared. nC4 and iC4 are isomers with the same
    ''' molecular formula, so this value serves both and there is no IC4MW.
    ''' </summary>
    Const C4MW = 58.12                      'Molecular weight for C4          '
    Const NC4HW = 3262.3                    ' Heating Value
    Const IC4PC = 529.1                     'Critical pressure for iC4        '
    Const IC4TC = 734.65                    'Critical temperature for iC4     '
    Const IC4HW = 3251.9                    ' Heating Value
    Const NC5PC = 488.6                     'Critical pressure for NC5         '
    Const NC5TC = 845.4                     'Critical temperature for NC5      '
    ''' <summary>
    ''' Only one pentane molecular weight is declared. nC5 and iC5 are isomers with the same
    ''' molecular formula, so this value serves both and there is no IC5MW.
    ''' </summary>
    Const C5MW = 72.15                      'Molecular weight for C5           '
    Const NC5HW = 4008.9                    ' Heating Value
    Const IC5PC = 490.4                     'Critical pressure for iC5         '
    Const IC5TC = 828.77                    'Critical temperature for iC5      '
    Const IC5HW = 4000.9                    ' Heating Value
    Const C6PC = 436.9                      'Critical pressure for C6          '
    Const C6TC = 913.4                      'Critical temperature for C6       '
    Const C6MW = 86.18                      'Molecular weight for C6           '
    Const C6HW = 4755.9                     ' Heating Value
    Const C7PC = 396.8                      'Critical pressure for C7          '
    Const C7TC = 972.5                      'Critical temperature for C7       '
    Const C7MW = 100.2                      'Molecular weight for C7           '
    Const C7HW = 5502.5                     ' Heating Value
    Const H2SPC = 1306.0                    'Critical pressure for H2S         '
    Const H2STC = 672.4                     'Critical temperature for H2S      '
    Const H2SMW = 34.08                     'Molecular weight for H2S          '
    ''' <summary>
    ''' A zero heating value adds nothing to any sum of fraction times heating value. CO2 and N2
    ''' below are zero as well.
    ''' </summary>
    Const H2SHW = 0.0                       ' Heating Value
    ''' <summary>
    ''' The constants spell carbon dioxide with a zero (C02), while the composition array and text
    ''' boxes use the letter O (CO2), so search for both spellings when tracing it.
    ''' </summary>
    Const C02PC = 1071.0                    'Critical pressure for CO2         '
    Const C02TC = 547.6                     'Critical temperature for CO2      '
    Const C02MW = 44.01                     'Molecular weight for CO2          '
    Const C02HW = 0.0                       ' Heating Value
    Const N2PC = 493.0                      'Critical pressure for N2          '
    Const N2TC = 227.3                      'Critical temperature for N2       '
    Const N2MW = 28.01                      'Molecular weight for N2          '
    Const N2HW = 0.0                        ' Heating Value
    ''' <summary>
    ''' Multiply joules by this to get BTU: 1055.06 J x BTUpJ is about 1.0 BTU, and 1,000,000 J is
    ''' about 947.8 BTU.
    ''' </summary>
    Const BTUpJ As Double = 0.0009478169879134378

    Private APIGravity As Double            ' API Gravity of the oil in API
    Private GasGravityO As Double
    Private SepT As Double                  'Separator Condition - Temperature
    Private SepP As Double                  'Separator Condition - Pressure
    Private ResT As Double                  'Reservoir temperature in deg F or deg C
    Private ResP As Double                  'Reservoir pressure in psi or kPa
    Private GOR As Double                   'Solution Gas-Oil Ratio in SCF/bbl or sm3/sm3
    Private Pb As Double
    Private Bo As Double

    Private Pbavg As Double
    Private Pbvar As Double
    Private Pbstd As Double

    Private GORavg As Double
    Private GORvar As Double
    Private GORstd As Double

    Private Boavg As Double
    Private Bovar As Double
    Private Bostd As Double

    Private Coavg As Double
    Private Covar As Double
    Private Costd As Double

    Private Uoavg As Double
    Private Uovar As Double
    Private Uostd As Double

    Private Salinity As Double
    Private Bw As Double
    Private Cw As Double
    Private Uw As Double
    Private GWR As Double
    Private Rhow As Double

    Private OLDlstRsResT As Integer
    Private OLDlstRsPb As Integer
    Private OLDlstPbResT As Integer
    Private OLDlstPbGOR As Integer
    Private OLDlstBoResP As Integer
    Private OLDlstBoResT As Integer
    Private OLDlstBoGOR As Integer
    Private OLDlstBoPb As Integer
    Private OLDlstUoResP As Integer
    Private OLDlstUoResT As Integer
    Private OLDlstUoGOR As Integer
    Private OLDlstUoPb As Integer
    Private OLDlstCoResP As Integer
    Private OLDlstCoResT As Integer
    Private OLDlstCoGOR As Integer
    Private OLDlstHV As Integer

    ''' <summary>
    ''' These result arrays are unsized until a calculation sizes them, so reading one before a
    ''' calculation throws a NullReferenceException.
    ''' </summary>
    Private cgPressure() As Double          'BH gas pressure
    Private cPsPr() As Double               'BH gas psuedo reduced pressure
    Private cZfactor() As Double            'BH gas Z-factor
    Private cBg() As Double                 'BH Gas formation volume factor
    Private cCg() As Double
    Private cUg() As Double
    Private cGasExp() As Double             'BH gas expansion factor
    Private coPressure() As Double          'oil pressure
    Private cPb() As Double                 'Bubble point pressure
    Private cRs() As Double                 'Solution gas oil ratio
    Private cBo() As Double                 'Oil formation volume factor
    Private cMuo() As Double                'Oil viscosity
    Private cCo() As Double
    Private cwPressure() As Double
    Private cRw() As Double                 'Solution gas water ratio
    Private cBw() As Double                 'water formation volume factor
    Private cMuw() As Double                'Water viscosity
    Private cCw() As Double

    Private MinPress As Double
    Private NumSteps As Integer

    ''' <summary>
    ''' Handlers must match the delegate signatures declared in DocumentInterface.
    ''' </summary>
    Public Event DocumentCountDecrease As DocumentInterface.DocumentCountDecreaseEventHandler Implements DocumentInterface.DocumentCountDecrease
    Public Event DocumentCountIncrease As DocumentInterface.DocumentCountIncreaseEventHandler Implements DocumentInterface.DocumentCountIncrease

End Class
