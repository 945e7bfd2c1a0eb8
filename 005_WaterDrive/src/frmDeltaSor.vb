' frmDeltaSor: Reduction of the waterflood residual oil by gas trapped behind the front: Land's trapped gas, which takes the place of as much residual oil.
Friend Class frmDeltaSor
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
        Dim Sgi, SgtMax, Swc, Sor As Double
        If Not ReadValue(txtSgi, lblSgi.Text, Sgi) OrElse Not ReadValue(txtSgtMax, lblSgtMax.Text, SgtMax) OrElse _
           Not ReadValue(txtSwc, lblSwc.Text, Swc) OrElse Not ReadValue(txtSor, lblSor.Text, Sor) Then Return
        If Sgi < 0 OrElse SgtMax <= 0 OrElse Swc < 0 OrElse Swc + Sgi >= 1 OrElse SgtMax >= 1 - Swc Then
            MessageBox.Show("Saturations must lie between 0 and 1, with Sgt,max below 1 - Swc", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        Dim Sgt As Double = TrappedGas(Sgi, SgtMax, Swc)
        Dim dSor As Double = Math.Min(Sgt, Sor)
        txtSgt.Text = Format(Sgt, "0.####")
        txtDeltaSor.Text = Format(dSor, "0.####")
        txtSorg.Text = Format(Sor - dSor, "0.####")
    End Sub

    ' Land: Sgt = Sgi / (1 + C Sgi), with C = 1 / Sgt,max - 1 / (1 - Swc).
    Friend Shared Function TrappedGas(ByVal Sgi As Double, ByVal SgtMax As Double, ByVal Swc As Double) As Double
        Dim C As Double = 1 / SgtMax - 1 / (1 - Swc)
        Return Sgi / (1 + C * Sgi)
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
