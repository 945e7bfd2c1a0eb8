' Holds the working state of a PVT form, split across partial class files. Three flags pick which
' fluid is calculated, and a new form starts with only gas set. Per-component gas values and
' derived gas properties are kept in small typed arrays. Each of the Pb, GOR, Bo, Co and Uo groups
' has a parallel set of string, flag, calculated and stored arrays. The constructor builds the
' designer controls, and Dispose releases them.
Partial Public Class frmPVT
    Inherits System.Windows.Forms.Form

    Private CalculateGas As Boolean = True
    Private CalculateOil As Boolean = False
    Private CalculateWater As Boolean = False
    '-------------------------------------------------------------------------------------
    'Calculate Gas Properties
    '-------------------------------------------------------------------------------------
    Dim COne() As Single = New Single(1) {}
    ''' <summary>
    ''' New Single(1) sets an upper bound of 1, so each of these arrays holds two values, at indices
    ''' 0 and 1.
    ''' </summary>
    Dim C2() As Single = New Single(1) {}
    Dim C3() As Single = New Single(1) {}
    Dim C4() As Single = New Single(1) {}
    Dim iC4() As Single = New Single(1) {}
    Dim C5() As Single = New Single(1) {}
    Dim iC5() As Single = New Single(1) {}
    Dim C6() As Single = New Single(1) {}
    Dim C7() As Single = New Single(1) {}
    Dim N2() As Single = New Single(1) {}
    Dim CO2() As Single = New Single(1) {}
    Dim H2S() As Single = New Single(1) {}
    Dim GasGrav() As Double = New Double(1) {}
    Dim GasExp() As Double = New Double(1) {}
    Dim GasBg() As Double = New Double(1) {}
    Dim GasVisc() As Double = New Double(1) {}
    Dim GasComp() As Double = New Double(1) {}
    Dim GasGrad() As Double = New Double(1) {}

    Dim Zfact() As Double = New Double(1) {}
    Dim PsPr() As Double = New Double(1) {}
    Dim PsTr() As Double = New Double(1) {}
    'PVT Temperature & Pressure Array: 4 values
    Dim TempPVT() As Double = New Double(3) {}
    Dim PressurePVT() As Double = New Double(3) {}

    ''' <summary>
    ''' Arrays within a group share one length (Pb and GOR 16, Bo and Co 15, Uo 9), so one index
    ''' reaches the same entry in each.
    ''' </summary>
    Dim PbString() As String = New String(15) {}
    Dim CheckPb() As Boolean = New Boolean(15) {}
    Dim CalcPb() As Double = New Double(15) {}
    Dim ArrayPb() As Double = New Double(15) {}
    Dim GORString() As String = New String(15) {}
    Dim CheckGOR() As Boolean = New Boolean(15) {}
    Dim CalcGOR() As Double = New Double(15) {}
    Dim ArrayGOR() As Double = New Double(15) {}
    Dim BoString() As String = New String(14) {}
    Dim CheckBo() As Boolean = New Boolean(14) {}
    Dim CalcBo() As Double = New Double(14) {}
    Dim ArrayBo() As Double = New Double(14) {}
    Dim CoString() As String = New String(14) {}
    Dim CheckCo() As Boolean = New Boolean(14) {}
    Dim CalcCo() As Double = New Double(14) {}
    Dim ArrayCo() As Double = New Double(14) {}
    Dim UoString() As String = New String(8) {}
    Dim CheckUo() As Boolean = New Boolean(8) {}
    Dim CalcUo() As Double = New Double(8) {}
    Dim ArrayUo() As Double = New Double(8) {}

    ''' <summary>
    ''' InitializeComponent has to run before any control on the form is touched.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' components stays Nothing when the designer added no components, so it is checked
            ' before being disposed.
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        ' The base Dispose runs whether or not disposing is True, so the form's own resources are
        ' always released.
        MyBase.Dispose(disposing)
    End Sub

End Class
