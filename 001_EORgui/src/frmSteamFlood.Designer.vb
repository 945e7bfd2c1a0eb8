Partial Class frmSteamFlood
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private invC As System.Globalization.CultureInfo = System.Globalization.CultureInfo.InvariantCulture
    Private curC As System.Globalization.CultureInfo = System.Globalization.CultureInfo.CurrentCulture
    Private styles As System.Globalization.NumberStyles =
        Globalization.NumberStyles.AllowTrailingSign Or
        Globalization.NumberStyles.AllowLeadingSign Or
        Globalization.NumberStyles.AllowLeadingWhite Or
        Globalization.NumberStyles.AllowTrailingWhite Or
        Globalization.NumberStyles.AllowDecimalPoint Or
        Globalization.NumberStyles.AllowThousands Or
        Globalization.NumberStyles.AllowExponent
    Private TIAB(30) As Double
    Private UMUTB(30), UMUTL(30) As Double
    Private PTAB(200), TTAB(200), SLTAB(200), SGTAB(200) As Double
    Private ENTBL(200), ENTBG(200), ZENTRL(200), ZENTRG(200) As Double
    Private SOR(4), SWR(4) As Double
    Private DELZ(20), DELS(20) As Double
    Private TGRG(1) As Double

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
