' Holds the form's working state as fixed-size Double arrays and a few numeric settings, with a
' constructor that builds the designer controls and a Dispose override that frees them.
Imports System.Math
Partial Friend Class frmCGMPreds
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ' program data  
    Dim RelPermInput As Integer = 1

    ' derived/global variables  

    Dim bt_Wi_WiBT(27), s_Winj(20), s_ro(20), s_r(20), s_iw(20), s_iwbar(20), s_Dt(20), s_sumDt(20), f_Winj(20), f_Ea(20), f_CondRatio(20), f_iw(20), f_iwbar(20), f_Dt(20), f_sumDt(20), f_qo(20), f_Np(20), bt_Winj(27), bt_Ea(27), bt_Qi_QiBT(27), bt_Qi(27), bt_dfwdSw(27), bt_Sw2(27), bt_fw2(27), bt_Sw2bar(27), bt_DNpnewly(27), bt_WORs(27), bt_Ed(27), bt_Np(27), bt_Wp(27), bt_krw(27), bt_Mob(27), bt_CR(27), bt_Qwi(27), bt_Qo(27), bt_Qw(27), bt_iwbar(27), bt_Dt(27), bt_sumDt(27), c_sumDt(66), c_iw(66), c_Qo(66), c_Qw(66), c_Np(66), c_Wp(66), c_Winj(66), c_Er(66), c_WOR(66) As Double
    ''' <summary>
    ''' VB array bounds are upper indexes, so each of these arrays has 1001 elements (0 to 1000),
    ''' and P has 8.
    ''' </summary>
    Dim Sw(1000), krw(1000), kro(1000), lThickness(1000), lPermeability(1000), lPorosity(1000), lPermPoro(1000), lPoroThick(1000), lPermThick(1000), P(7) As Double
    Dim NIters As Integer = 10000
    Dim FitTolerance As Double = 0.0001
    ''' <summary>
    ''' SumSqTrace uses the same 10000 bound as NIters.
    ''' </summary>
    Dim Params(20), SumSqTrace(10000) As Double
    ''' <summary>
    ''' mWORr and the arrays after it stop at index 9, one short of mWOR's 10.
    ''' </summary>
    Dim mWOR(10), mEv(10), mWORs(10), mWORr(9), fw2(9), mEa(9), Sw2(9), Sw2bar(9), dfwdSw2(9), mEd(9), mNp(10), mEr(10) As Double

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose, not during finalization, and
            ' only if the designer created any.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally makes sure the base form is disposed even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
