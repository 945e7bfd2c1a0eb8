' Windows form holding state for a layered flow calculation in fixed-size arrays: per-layer
' inputs, monthly history series, facility series and display flags. Disposal releases the
' designer component container before the base form.
Partial Friend Class frmLayeredFracFlow
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface


    'Input data per layer

    Dim LayerNo(10000) As Integer
    Dim Thickness(10000) As Double
    Dim Porosity(10000) As Double
    Dim Permeability(10000) As Double
    Dim Swc(10000) As Double
    Dim Sor(10000) As Double
    Dim kroep(10000) As Double
    Dim krwep(10000) As Double

    Private CalcSuccess As Boolean = False

    Private NumPolyPoints As Integer = 100
    Private ActualNpdPoints As Integer = 100

    ''' <summary>
    ''' History arrays share one index per record, each holding 5001 elements.
    ''' </summary>
    Private HistMonth(5000) As Date
    Private HistDays(5000) As Double
    Private HistOilVolume(5000) As Double
    Private HistWaterVolume(5000) As Double
    Private HistWIVolume(5000) As Double
    Private HistCumOilVolume(5000) As Double
    Private HistCumWaterVolume(5000) As Double
    Private HistCumWIVolume(5000) As Double
    Private HistOilRate(5000) As Double
    Private HistWaterRate(5000) As Double
    Private HistLiquidRate(5000) As Double
    Private HistWIRate(5000) As Double
    Private HistWatercut(5000) As Double
    Private HistNp(5000) As Double
    Private HistNpd(5000) As Double
    Private HistWid(5000) As Double
    Private Histfwe(5000) As Double
    Private HistSwe(5000) As Double
    Private LS_Solution(2) As Double

    ''' <summary>
    ''' Starts at zero, so no facility entries count as filled until it is raised; facility arrays
    ''' hold 1001 elements.
    ''' </summary>
    Private FacConPoints As Integer = 0
    Private FacDate(1000) As Date
    Private FacOil(1000) As Double
    Private FacWater(1000) As Double
    Private FacLiquid(1000) As Double
    Private FacWaterInj(1000) As Double

    Private DispHRate As Boolean = True
    Private checkOrigin As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only when disposing is True and the container
            ' exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so base disposal runs even if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
