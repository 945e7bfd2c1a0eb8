' frmFwWOR: Reservoir watercut converted to reservoir and surface water oil ratios and surface watercut.
Friend Class frmFwWOR
    Implements DocumentInterface

    ''' <summary>
    ''' The host is told when this form opens and closes, through Form_Load and Form_FormClosed.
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
        Dim fw, Bo, Bw As Double
        If Not ReadValue(txtfw, lblfw.Text, fw) OrElse Not ReadValue(txtBo, lblBo.Text, Bo) OrElse Not ReadValue(txtBw, lblBw.Text, Bw) Then Return
        ' Keeping fw below 1 keeps 1 - fw nonzero. An fw of 0 gives zero for all three outputs.
        If fw < 0 OrElse fw >= 1 OrElse Bo <= 0 OrElse Bw <= 0 Then
            MessageBox.Show("fw must lie from 0 to below 1, and Bo and Bw must be greater than zero", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        ' Example: fw 0.8 gives 0.8 / 0.2 = 4 reservoir barrels of water per barrel of oil.
        Dim WORres As Double = fw / (1 - fw)
        ' Converting to surface scales by Bo / Bw. With Bo 1.2 and Bw 1.0, 4 becomes 4.8.
        Dim WORsurf As Double = WORres * Bo / Bw
        txtWORres.Text = Format(WORres, "0.####")
        txtWORsurf.Text = Format(WORsurf, "0.####")
        ' The surface watercut is taken back from the surface ratio: 4.8 / 5.8 = 0.8276.
        txtfwsurf.Text = Format(WORsurf / (1 + WORsurf), "0.####")
    End Sub

    ' Reads a number typed in a box; a blank or non-numeric box is named in a message.
    Private Function ReadValue(ByVal box As TextBox, ByVal caption As String, ByRef value As Double) As Boolean
        ' A failed read names the field, focuses its box and returns False, so the remaining boxes
        ' are not read.
        If Not Double.TryParse(box.Text, value) Then
            MessageBox.Show("Please input a value for " & caption, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            box.Focus()
            Return False
        End If
        Return True
    End Function

End Class
