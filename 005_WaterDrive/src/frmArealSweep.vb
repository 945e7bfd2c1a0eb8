' frmArealSweep: Areal sweep efficiency of a five-spot pattern at and after water breakthrough.
Friend Class frmArealSweep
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
        Dim M, WiWibt As Double
        If Not ReadValue(txtMobility, lblMobility.Text, M) OrElse Not ReadValue(txtWiWibt, lblWiWibt.Text, WiWibt) Then Return
        If M <= 0 OrElse WiWibt < 1 Then
            MessageBox.Show("M must be greater than zero and Wi/Wibt at least 1", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        Dim EaBT As Double = ArealSweepBT(M)
        txtEaBT.Text = Format(EaBT, "0.####")
        txtEa.Text = Format(ArealSweep(EaBT, WiWibt), "0.####")
    End Sub

    ' Five-spot areal sweep at breakthrough against mobility ratio (the fit the CGM prediction
    ' uses, in percent, returned as a fraction).
    Friend Shared Function ArealSweepBT(ByVal M As Double) As Double
        Return (48.65391695 + 15.61135479 * Math.Exp(-0.475960037 * M) + 70.40273403 / (1 + 70.40273403 * 0.084653583 * M)) / 100
    End Function

    ' After breakthrough the sweep grows with the log of the injected volume (Craig), up to 1.
    Friend Shared Function ArealSweep(ByVal EaBT As Double, ByVal WiWibt As Double) As Double
        Return Math.Min(1, EaBT + 0.2749 * Math.Log(WiWibt))
    End Function

    ' Reads a number typed in a box; a blank or non-numeric box is named in a message.
    Private Function ReadValue(ByVal box As TextBox, ByVal caption As String, ByRef value As Double) As Boolean
        If Not Double.TryParse(box.Text, value) Then
            MessageBox.Show("Please input a value for " & caption, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            box.Focus()
            Return False
        End If
        Return True
    End Function

End Class
