' Holds the state for one PVT form: pairs of gas composition and gas property values, pressure and
' temperature inputs, parallel arrays for each Pb, GOR, Bo, Co and Uo entry, and flags choosing
' which fluid is calculated, plus the constructor and disposal.
Partial Friend Class frmPVT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A VB array declared with (1) has two elements, indices 0 and 1.
    ''' </summary>
    Dim COne(1), C2(1), C3(1), C4(1), iC4(1), C5(1), iC5(1), C6(1), C7(1), N2(1), CO2(1), H2S(1) As Double
    Dim GasGrav(1), GasExp(1), GasBg(1), GasVisc(1), GasComp(1), GasGrad(1), GasGHV(1), GasWobbe(1), Zfact(1) As Double
    Dim PsPr(1), PsTr(1) As Double

    Dim TempPVT(3), PressurePVT(3) As Double

    ''' <summary>
    ''' Arrays in one group share an index, so (15) gives 16 aligned entries.
    ''' </summary>
    Dim PbString(15), PbsString(15) As String
    Dim CheckPb(15) As Boolean
    Dim CalcPb(15), ArrayPb(15) As Double
    Dim CalcPbSuccess(15) As Boolean
    Dim CalcPbString(15) As String

    Dim GORString(15), GORsString(15) As String
    Dim CheckGOR(15) As Boolean
    Dim CalcGOR(15), ArrayGOR(15) As Double
    Dim CalcGORSuccess(15) As Boolean
    Dim CalcGORString(15) As String

    Dim BoString(14), BosString(14) As String
    Dim CheckBo(14) As Boolean
    Dim CalcBo(14), ArrayBo(14) As Double
    Dim CalcBoSuccess(14) As Boolean
    Dim CalcBoString(14) As String

    Dim CoString(14), CosString(14) As String
    Dim CheckCo(14) As Boolean
    Dim CalcCo(14), ArrayCo(14) As Double

    Dim UoString(8), UosString(8) As String
    Dim CheckUo(8) As Boolean
    Dim CalcUo(8), ArrayUo(8) As Double

    ''' <summary>
    ''' Only gas is selected at start.
    ''' </summary>
    Dim CalculateGas As Boolean = True
    Dim CalculateOil As Boolean = False
    Dim CalculateWater As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on an explicit Dispose call and only when the
            ' designer created some.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Because this is in Finally, the base form is still disposed if releasing components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
