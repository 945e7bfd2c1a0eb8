' frmDispEfficiency: Waterflood displacement efficiency from the initial and residual oil saturations and the oil formation volume factors.
Friend Class frmDispEfficiency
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
        Dim Swc, Sor, Boi, Bo As Double
        If Not ReadValue(txtSwc, lblSwc.Text, Swc) OrElse Not ReadValue(txtSor, lblSor.Text, Sor) OrElse _
           Not ReadValue(txtBoi, lblBoi.Text, Boi) OrElse Not ReadValue(txtBo, lblBo.Text, Bo) Then Return
        If Swc < 0 OrElse Sor < 0 OrElse Swc + Sor >= 1 OrElse Boi <= 0 OrElse Bo <= 0 Then
            MessageBox.Show("Swc + Sor must be below 1, and Boi and Bo greater than zero", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        txtEd.Text = Format(DisplacementEfficiency(Swc, Sor, Boi, Bo), "0.####")
        txtEdMax.Text = Format(DisplacementEfficiency(Swc, Sor, 1, 1), "0.####")
    End Sub

    ' Ed = (Soi / Boi - Sor / Bo) / (Soi / Boi), with Soi = 1 - Swc.
    Friend Shared Function DisplacementEfficiency(ByVal Swc As Double, ByVal Sor As Double, ByVal Boi As Double, ByVal Bo As Double) As Double
        Dim Soi As Double = 1 - Swc
        Return (Soi / Boi - Sor / Bo) / (Soi / Boi)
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
