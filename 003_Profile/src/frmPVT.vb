' Declares the state of the frmPVT form: per-component constants with PC, TC and MW suffixes,
' Double input and result fields, avg/var/std triples for Pb, GOR, Bo, Co and Uo, Integer fields
' prefixed OLDlst, and the WithEvents control fields for buttons, combo boxes, FlexGrid grids,
' labels and text boxes. Only declarations appear here, so no call order is fixed by this code.
' Every non-constant field starts at its VB default until something assigns it: 0 for numbers and
' Nothing for FileName and the control references.
Imports C1.C1Excel
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports DevComponents
Imports system.text
Partial Public Class frmPVT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts as Nothing until assigned, so calling a String member on it before then throws a
    ''' NullReferenceException.
    ''' </summary>
    Private FileName As String
    ''' <summary>
    ''' Single, unlike the Double fields around it; mixing it with a Double widens it, but storing a
    ''' Double result back into it keeps only about seven significant digits.
    ''' </summary>
    Private SumMole, RemainMole As Single
    ''' <summary>
    ''' Integer and zero by default; no constant or enum declared here limits which values it may
    ''' take.
    ''' </summary>
    Private PVTSelect As Integer
    ''' <summary>
    ''' Each component gets a PC, TC and MW constant sharing one prefix, e.g. C1PC, C1TC and C1MW;
    ''' being Const, they are fixed at compile time and cannot be reassigned at run time.
    ''' </summary>
    Private Const C1PC As Double = 667.8
    Private Const C1TC As Double = 343.04
    Private Const C1MW As Double = 16.04
    Private Const C2PC As Double = 707.8
    Private Const C2TC As Double = 549.76
    Private Const C2MW As Double = 30.07
    Private Const C3PC As Double = 616.3
    Private Const C3TC As Double = 665.68
    Private Const C3MW As Double = 44.1
    ''' <summary>
    ''' NC4 and IC4 each have their own PC and TC constants, but only one C4MW is declared; the same
    ''' holds for NC5, IC5 and C5MW.
    ''' </summary>
    Private Const NC4PC As Double = 550.7
    Private Const NC4TC As Double = 765.32
    Private Const C4MW As Double = 58.12
    Private Const IC4PC As Double = 529.1
    Private Const IC4TC As Double = 734.65
    Private Const NC5PC As Double = 488.6
    Private Const NC5TC As Double = 845.4
    Private Const C5MW As Double = 72.15
    Private Const IC5PC As Double = 490.4
    Private Const IC5TC As Double = 828.77
    Private Const C6PC As Double = 436.9
    Private Const C6TC As Double = 913.4
    Private Const C6MW As Double = 86.18
    Private Const C7PC As Double = 396.8
    Private Const C7TC As Double = 972.5
    Private Const C7MW As Double = 100.2
#Region "Impurity Specific Gravity"
    'Specific Gravity Method
    Private Const H2SPC As Integer = 1306
    ''' <summary>
    ''' Unlike the Double PC constants above, H2SPC, C02PC and N2PC are Integer; in an expression
    ''' with a Double they widen exactly, so 1306 becomes 1306.0 with no rounding.
    ''' </summary>
    Private Const H2STC As Double = 672.4
    Private Const H2SMW As Double = 34.08

    ''' <summary>
    ''' The prefix is spelled C02 with a zero, so references must use C02PC, C02TC and C02MW exactly
    ''' as written.
    ''' </summary>
    Private Const C02PC As Integer = 1071
    Private Const C02TC As Double = 547.6
    Private Const C02MW As Double = 44.01

    Private Const N2PC As Integer = 493
    Private Const N2TC As Double = 227.3
    Private Const N2MW As Double = 28.01
#End Region

    ''' <summary>
    ''' No initializers, so each reads 0 until assigned; dividing by one of them beforehand gives
    ''' Infinity or NaN rather than an exception, because Double division by zero does not throw.
    ''' </summary>
    Private APIGravity, GasGravityO, SepT, SepP As Double
    Private ResT, ResP, GOR, Pb, Bo As Double

    ''' <summary>
    ''' Pb, GOR, Bo, Co and Uo each get an avg, var and std field declared together, e.g. Pbavg,
    ''' Pbvar and Pbstd; Pb, GOR and Bo also have a single-value field above, while Co and Uo do
    ''' not.
    ''' </summary>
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

    ''' <summary>
    ''' Six Double fields declared one per line, each 0 until assigned.
    ''' </summary>
    Private Salinity As Double
    Private Bw As Double
    Private Cw As Double
    Private Uw As Double
    Private GWR As Double
    Private Rhow As Double
    ''' <summary>
    ''' The OLDlst fields form sets named by a prefix (Rs, Pb, Bo, Uo, Co) and a suffix (ResT, ResP,
    ''' GOR, Pb): the Bo and Uo sets have four members, the Co set three, and the Rs and Pb sets two
    ''' each, all starting at 0.
    ''' </summary>
    Private OLDlstRsResT, OLDlstRsPb As Integer
    Private OLDlstPbResT, OLDlstPbGOR As Integer
    Private OLDlstBoResP, OLDlstBoResT, OLDlstBoGOR, OLDlstBoPb As Integer
    Private OLDlstUoResP, OLDlstUoResT, OLDlstUoGOR, OLDlstUoPb As Integer
    Private OLDlstCoResP, OLDlstCoResT, OLDlstCoGOR As Integer
    ''' <summary>
    ''' WithEvents lets methods bind to these controls with Handles clauses; assigning a different
    ''' instance to such a field moves those handlers to the new object and detaches them from the
    ''' old one.
    ''' </summary>
    Friend WithEvents btnCalculateFVF As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCalculateUo As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCalculateCo As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCalculateGas As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' The W-suffixed combo boxes are separate controls from lstTemperature and lstPressure, so a
    ''' selection in one pair does not change the other.
    ''' </summary>
    Friend WithEvents lstTemperature As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lstPressure As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents btnCalculateWater As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lstTemperatureW As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lstPressureW As DevComponents.DotNetBar.Controls.ComboBoxEx
    ''' <summary>
    ''' Private and not WithEvents, so no Handles clause can attach to it; it is Nothing until
    ''' assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    ''' <summary>
    ''' A ButtonItem rather than a ButtonX, so it is an item hosted inside a DotNetBar container,
    ''' not a standalone control like the calculate buttons.
    ''' </summary>
    Friend WithEvents btnExcel As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' Five C1FlexGrid grids, one for each of Pb, Bo, Uo, Co and Rs as named in their field names.
    ''' </summary>
    Friend WithEvents gridPbCorrelation As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents gridBoCorrelation As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents gridUoCorrelation As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents gridCoCorrelation As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents gridRsCorrelation As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents lblRemainder As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTotalMole As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtH2S As System.Windows.Forms.TextBox
    Friend WithEvents txtCO2 As System.Windows.Forms.TextBox
    Friend WithEvents txtN2 As System.Windows.Forms.TextBox
    Friend WithEvents txtC7 As System.Windows.Forms.TextBox
    Friend WithEvents txtC6 As System.Windows.Forms.TextBox
    Friend WithEvents txtiC5 As System.Windows.Forms.TextBox
    Friend WithEvents txtC5 As System.Windows.Forms.TextBox
    Friend WithEvents txtiC4 As System.Windows.Forms.TextBox
    Friend WithEvents txtC4 As System.Windows.Forms.TextBox
    Friend WithEvents txtC3 As System.Windows.Forms.TextBox
    Friend WithEvents txtC2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtC1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lblZfactor As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblPsTr As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblPsPr As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtTemperature As System.Windows.Forms.TextBox
    Friend WithEvents txtPressure As System.Windows.Forms.TextBox
    Friend WithEvents txtAvgPb As System.Windows.Forms.TextBox
    Friend WithEvents lblAvgPb As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtStdPb As System.Windows.Forms.TextBox
    Friend WithEvents lblStdPb As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtGasGravity1 As System.Windows.Forms.TextBox
    Friend WithEvents lblGasGravity1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtAPIGravity1 As System.Windows.Forms.TextBox
    Friend WithEvents lblAPIGravity1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtResT1 As System.Windows.Forms.TextBox
    Friend WithEvents lblResT1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtGOR1 As System.Windows.Forms.TextBox
    Friend WithEvents lblGOR1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents txtResT2 As System.Windows.Forms.TextBox
    Friend WithEvents lblResT2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtGasGravity2 As System.Windows.Forms.TextBox
    Friend WithEvents lblGasGravity2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPressureW As System.Windows.Forms.TextBox
    Friend WithEvents txtSalinity As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents lblRhow As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblGWR As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblCw As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblUw As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblBw As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' Separate from txtGasGravity1 and txtGasGravity2; each is its own TextBox, so a value typed
    ''' into one reaches the others only if code copies it.
    ''' </summary>
    Friend WithEvents txtGasGravity As System.Windows.Forms.TextBox
    ''' <summary>
    ''' txtH2Sb, txtCO2b and txtN2b spell CO2 with a letter O, unlike the C02 constants and the
    ''' lblC02 labels, so the two spellings must not be mixed up when referring to them.
    ''' </summary>
    Friend WithEvents txtH2Sb As System.Windows.Forms.TextBox
    Friend WithEvents txtCO2b As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblGasFVF As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblExpfactor As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblGasGravity As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblGasViscosity As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblGasCompressibilty As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblGasGradient As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblH2Sb As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblC02b As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblN2b As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblC7b As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblC6b As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbliC5b As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblC5b As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbliC4b As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblC4b As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblC3b As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblC2b As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblC1b As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblRemainder0 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTotalMole0 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblH2S As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblC02 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblN2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblC7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblC6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbliC5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblC5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbliC4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblC4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblC3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblC2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblC1 As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' A SaveFileDialog only returns a chosen path; the file is written by whatever code uses that
    ''' name.
    ''' </summary>
    Friend WithEvents sdlgTextFile As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' Labels ending in 0 share names with labels lacking the 0, e.g. lblZfactor0 and lblZfactor;
    ''' they are distinct controls, and the names alone do not say which holds a caption and which a
    ''' value.
    ''' </summary>
    Friend WithEvents lblGasGradient0 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblGasCompressibilty0 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblGasViscosity0 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblGasGravity0 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblGasFVF0 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblExpfactor0 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblZfactor0 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblPsTr0 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblPsPr0 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTemperature As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblPressure As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblGasGravityG As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblH2S2b As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblC022b As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblH2S2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblC022 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblResP4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblSalinity As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTemperatureW As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblPressureW As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblRhow0 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblGWR0 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblCw0 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblUw0 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblBw0 As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' The 2-suffixed labels (lblH2S2, lblC022, lblN22 and their b forms) are distinct controls
    ''' from lblH2S, lblC02 and lblN2.
    ''' </summary>
    Friend WithEvents lblN22b As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtN2b As System.Windows.Forms.TextBox
    Friend WithEvents lblN22 As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' Two numbered sets of SepT and SepP text boxes, 1 and 2, stand beside the single SepT and
    ''' SepP Double fields.
    ''' </summary>
    Friend WithEvents txtSepT2 As System.Windows.Forms.TextBox
    Friend WithEvents lblSepT2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSepP2 As System.Windows.Forms.TextBox
    Friend WithEvents lblSepP2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSepT1 As System.Windows.Forms.TextBox
    Friend WithEvents lblSepT1 As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' A TextBox holds only strings, so any number read from these inputs has to be parsed from
    ''' Text before it can be stored in a Double field.
    ''' </summary>
    Friend WithEvents txtSepP1 As System.Windows.Forms.TextBox
End Class
