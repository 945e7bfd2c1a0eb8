' Declares the instance state of a partial Windows form class: string and numeric PVT tables,
' well-geometry and per-node arrays, rate arrays, IPR scalars, curve-fitting inputs and the
' DotNetBar menu and tab controls. Every field is instance-level, so all parts of the partial
' class share the same values. The VB alias lets runtime functions be called as VB.Name when a
' form member would otherwise hide that name.
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Math
Imports C1.Win.C1FlexGrid
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports C1.C1Excel
Imports alglibnet2
Imports System.Windows.Forms.Form
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting


Partial Public Class frmQuickVLPIPR
  Inherits System.Windows.Forms.Form

#Region "Private Variables"

  ''' <summary>
  ''' As a Boolean field, CalcSuccess starts as False and reads as a failure until something sets
  ''' it.
  ''' </summary>
  Private CalcSuccess As Boolean
  Private APP_NAME As String
  Private AppUnits As String
  Private ActualIPRFileName As String
  Private m_FileName As String

  'Vogel Variables
  Private Salinity As Double

  'PVT Variables
  Private PbString() As String
  ''' <summary>
  ''' These PVT values are held as String arrays, so they must be converted before any arithmetic.
  ''' Like every array field here, each stays Nothing until it is sized or assigned.
  ''' </summary>
  Private BoString() As String
  Private CoString() As String
  Private UoString() As String

  'PVT Variables
  Private PbString2() As String
  ''' <summary>
  ''' This second set of string tables is separate from the first, and nothing ties the two sets to
  ''' the same length.
  ''' </summary>
  Private BoString2() As String
  Private CoString2() As String
  Private UoString2() As String

  ''' <summary>
  ''' These twelve parallel Double arrays are not tied to one length by their declarations. Code
  ''' that reads them with one shared index depends on their lengths being kept equal.
  ''' </summary>
  Private cPressure() As Double
  Private cGOR() As Double
  Private cBo() As Double
  Private cCo() As Double
  Private cUo() As Double
  Private cZfactor() As Double
  Private cBg() As Double
  Private cCg() As Double
  Private cUg() As Double
  Private cBw() As Double
  Private cCw() As Double
  Private cUw() As Double

  'VLP Variables
  'Input Parameters
  Private WHP As Double
  ''' <summary>
  ''' These scalars default to 0 until they are set. LiqPoints and ScrollValWell are Integers and
  ''' the rest are Doubles.
  ''' </summary>
  Private Watercut As Double
  Private ProdGOR As Double
  Private WBDiameter As Double
  Private Roughness As Double
  Private GeoGrad As Double
  Private HeatTransC As Double
  Private MinRate As Double
  Private MaxRate As Double
  Private LiqPoints As Integer
  Private ScrollValWell As Integer

  'Calculation Parameter
  Private NoNodePoints As Integer

  'Well Parameter
  Private MD() As Double
  Private TVD() As Double
  Private ID() As Double
  Private MDSegment() As Double
  Private TotMDSegment() As Double
  Private TVDSegment() As Double
  Private Inclination() As Double
  Private EarthT() As Double

  'Rate Parameter
  Private OilRate() As Double
  Private WaterRate() As Double
  Private LiquidRate() As Double
  Private GasRate() As Double
  Private MassRate() As Double

  'Arrays
  Private SpecHeatL() As Double
  ''' <summary>
  ''' ACoeff, Tfl and Pfl are two-dimensional. ReDim Preserve can change only their last dimension.
  ''' </summary>
  Private CorrFact() As Double
  Private ACoeff(,) As Double
  Private Tfl(,) As Double
  Private Pfl(,) As Double
  Private ResArea() As Double

  'Flowing Condition Properties
  Private nZfactor(,) As Double
  ''' <summary>
  ''' Each of these property grids is two-dimensional and needs two indices. Each is sized on its
  ''' own.
  ''' </summary>
  Private nBg(,) As Double
  Private nDensg(,) As Double
  Private nUg(,) As Double
  Private nPb(,) As Double
  Private nCob(,) As Double
  Private nBob(,) As Double
  Private nUob(,) As Double
  Private nRhob(,) As Double
  Private nRsp(,) As Double
  Private nCop(,) As Double
  Private nBop(,) As Double
  Private nUop(,) As Double
  Private nRhop(,) As Double
  Private nSTop(,) As Double
  Private nRswb(,) As Double
  Private nCwb(,) As Double
  Private nBwb(,) As Double
  Private nRswp(,) As Double
  Private nCwp(,) As Double
  Private nBwp(,) As Double
  Private nUwp(,) As Double
  Private nRhwp(,) As Double
  Private nSTwp(,) As Double

  ''' <summary>
  ''' The Integer counts start at 0. Upper bounds in VB are inclusive, so ReDim a(n) gives n + 1
  ''' elements. For example, a count of 10 gives indices 0 through 10.
  ''' </summary>
  Private DepthIncrement As Double
  Private NoTotalNodes As Integer
  Private NodeMD() As Double
  Private NodeTVD() As Double
  Private NodeIncl() As Double
  Private NodeMDSeg() As Double
  Private NodeTVDSeg() As Double
  Private NodeTotMDSeg() As Double
  Private CalcMD() As Double
  Private CalcTVD() As Double
  Private CalcID() As Double
  Private MDIncrement As Double
  Private NumCalcPoints As Integer

  'IPR Variables
  Private PIMethod As Integer
  ''' <summary>
  ''' PIMethod is an Integer. The other IPR scalars are Doubles and default to 0.
  ''' </summary>
  Private RateBHP_Points As Integer
  Private iRate() As Double
  Private iBHP() As Double
  Private cRate() As Double
  Private cPwf() As Double
  Private IPRPres As Double
  Private ConstPI As Double
  Private Qmax As Double
  Private Fet_C As Double
  Private Fet_n As Double

  Private x() As Double
  Private y() As Double

  'Private Curve Fitting Variables
  Private xRange() As Double
  Private yRange() As Double
  Private xTitle As String
  Private yTitle As String
  Private infoData As String
  Private infoModel As String
  ''' <summary>
  ''' An ArrayList stores its items as Object, so Double values read back need a conversion such as
  ''' CDbl. Both lists are Nothing until a New ArrayList is assigned.
  ''' </summary>
  Private dataX As ArrayList
  Private dataY As ArrayList
  Private model As Integer
  Private nParams As Integer
  Private xGuess() As Double
  Private solution() As Double

  Private WellType As String

#End Region

#Region "Form Controls"
  ''' <summary>
  ''' WithEvents lets methods attach to these controls through Handles clauses. Assigning a new
  ''' object to the field moves those handlers onto it.
  ''' </summary>
  Friend WithEvents menuBar As DevComponents.DotNetBar.Bar
  Friend WithEvents btnOpen As DevComponents.DotNetBar.ButtonItem
  Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonItem
  Friend WithEvents btnNew As DevComponents.DotNetBar.ButtonItem
  Friend WithEvents btnScreen As DevComponents.DotNetBar.ButtonItem
  Friend WithEvents btnExcel As DevComponents.DotNetBar.ButtonItem
  Friend WithEvents cboUnits As DevComponents.DotNetBar.ComboBoxItem
  Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
  Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
  Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
  Friend WithEvents TabControl2 As DevComponents.DotNetBar.TabControl
#End Region

#Region "Component Objects"
  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer
#End Region

End Class
