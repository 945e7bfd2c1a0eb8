' frmRFs: Waterflood recovery factor as the product of displacement, areal and vertical sweep efficiencies.
Friend Class frmRFs
    Implements DocumentInterface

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
        Dim Ed, Ea, Ev, STOOIP As Double
        ' OrElse stops at the first unreadable box, so only that box is reported and focused.
        If Not ReadValue(txtEd, lblEd.Text, Ed) OrElse Not ReadValue(txtEa, lblEa.Text, Ea) OrElse _
           Not ReadValue(txtEv, lblEv.Text, Ev) OrElse Not ReadValue(txtSTOOIP, lblSTOOIP.Text, STOOIP) Then Return
        ' STOOIP has no range check, so a negative STOOIP yields a negative Np.
        If Ed < 0 OrElse Ed > 1 OrElse Ea < 0 OrElse Ea > 1 OrElse Ev < 0 OrElse Ev > 1 Then
            MessageBox.Show("The efficiencies must lie between 0 and 1", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        ' Because each factor lies in 0..1, RF does too. For example, Ed 0.6, Ea 0.7 and Ev 0.8
        ' give RF 0.336, and with STOOIP 100, Np is 33.6.
        Dim RF As Double = Ed * Ea * Ev
        txtRF.Text = Format(RF, "0.####")
        ' Np is in the same units as STOOIP and is shown to three decimals.
        txtNp.Text = Format(RF * STOOIP, "0.###")
    End Sub

    ' Reads a number typed in a box; a blank or non-numeric box is named in a message.
    Private Function ReadValue(ByVal box As TextBox, ByVal caption As String, ByRef value As Double) As Boolean
        ' TryParse uses the current culture and leaves value at 0 when it fails.
        If Not Double.TryParse(box.Text, value) Then
            MessageBox.Show("Please input a value for " & caption, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            box.Focus()
            Return False
        End If
        Return True
    End Function

End Class
