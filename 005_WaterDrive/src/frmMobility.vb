' frmMobility: Mobility ratio of a waterflood from the endpoint relative permeabilities and viscosities.
Friend Class frmMobility
    Implements DocumentInterface

    ''' <summary>
    ''' Raised once from Form_Load, paired with the decrease raised from Form_FormClosed, so each
    ''' opened form adds one to and removes one from whatever counts these events.
    ''' </summary>
    Public Event DocumentCountIncrease As DocumentInterface.DocumentCountIncreaseEventHandler Implements DocumentInterface.DocumentCountIncrease
    Public Event DocumentCountDecrease As DocumentInterface.DocumentCountDecreaseEventHandler Implements DocumentInterface.DocumentCountDecrease

    ' The tool keeps no document, so there is nothing to save or name.
    Public ReadOnly Property IsDocumentSaved() As Boolean Implements DocumentInterface.IsDocumentSaved
        Get
            Return True
        End Get
    End Property

    Public Function FilePathAndOrName(ByVal pFilePathAndOrName As DocumentInterface.FilePathAndOrNameEnum) As String Implements DocumentInterface.FilePathAndOrName
        Return ""
    End Function

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        RaiseEvent DocumentCountIncrease(Me, EventArgs.Empty)
    End Sub

    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        RaiseEvent DocumentCountDecrease(Me, EventArgs.Empty)
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        Close()
    End Sub

    Private Sub btnCalculate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCalculate.Click
        Dim kro, krw, Uo, Uw As Double
        ' OrElse stops at the first box that fails to parse, so only that box gets the message and
        ' the focus, and the handler returns before any check or output.
        If Not ReadValue(txtkro, lblkro.Text, kro) OrElse Not ReadValue(txtkrw, lblkrw.Text, krw) OrElse _
           Not ReadValue(txtUo, lblUo.Text, Uo) OrElse Not ReadValue(txtUw, lblUw.Text, Uw) Then Return
        ' krw is not checked and may be zero, which gives a water mobility of 0 and M = 0
        ' (favourable). kro, μo and μw are divisors in MobilityRatio, so they must be positive.
        If Uo <= 0 OrElse Uw <= 0 OrElse kro <= 0 Then
            MessageBox.Show("kro and the viscosities must be greater than zero", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        ' Worked example: kro 0.8, krw 0.3, μo 2 and μw 0.5 give oil mobility 0.4, water mobility
        ' 0.6 and M = 0.6 / 0.4 = 1.5, which is reported as unfavourable.
        Dim M As Double = MobilityRatio(kro, krw, Uo, Uw)
        ' "0.####" shows up to four decimals and drops trailing zeros, so 0.4 prints as 0.4.
        txtOilMobility.Text = Format(kro / Uo, "0.####")
        txtWaterMobility.Text = Format(krw / Uw, "0.####")
        txtMobility.Text = Format(M, "0.####")
        txtDisplacement.Text = If(M <= 1, "Favourable (M <= 1)", "Unfavourable (M > 1)")
    End Sub

    ' M = (krw / μw) / (kro / μo).
    Friend Shared Function MobilityRatio(ByVal kro As Double, ByVal krw As Double, ByVal Uo As Double, ByVal Uw As Double) As Double
        ' Nothing is validated here. A zero kro or Uo makes the denominator Infinity or zero, and
        ' the result becomes 0, Infinity or NaN.
        Return (krw / Uw) / (kro / Uo)
    End Function

    ' Reads a number typed in a box; a blank or non-numeric box is named in a message.
    Private Function ReadValue(ByVal box As TextBox, ByVal caption As String, ByRef value As Double) As Boolean
        ' TryParse reads the text with the current culture and sets value to 0 on failure.
        If Not Double.TryParse(box.Text, value) Then
            MessageBox.Show("Please input a value for " & caption, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            box.Focus()
            Return False
        End If
        Return True
    End Function

End Class
