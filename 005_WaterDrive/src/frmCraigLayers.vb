' frmCraigLayers: Waterflood of a stratified reservoir of non-communicating layers: as each layer breaks through, in order of falling permeability, the vertical coverage and the reservoir water oil ratio (front positions as in Dykstra-Parsons' layered method).
Friend Class frmCraigLayers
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
        Dim example(,) As Double = {{10, 500}, {8, 300}, {12, 200}, {6, 120}, {9, 60}}
        For i As Integer = 0 To example.GetUpperBound(0)
            gridLayers.Rows.Add(example(i, 0), example(i, 1))
        Next
        RaiseEvent DocumentCountIncrease(Me, EventArgs.Empty)
    End Sub

    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        RaiseEvent DocumentCountDecrease(Me, EventArgs.Empty)
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        Close()
    End Sub

    Private Sub btnCalculate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCalculate.Click
        Dim M As Double
        If Not ReadValue(txtMobility, lblMobility.Text, M) Then Return
        Dim h As New List(Of Double), k As New List(Of Double)
        For Each row As DataGridViewRow In gridLayers.Rows
            If row.IsNewRow Then Continue For
            Dim hv, kv As Double
            If Double.TryParse(CStr(row.Cells(0).Value), hv) AndAlso Double.TryParse(CStr(row.Cells(1).Value), kv) AndAlso hv > 0 AndAlso kv > 0 Then
                h.Add(hv) : k.Add(kv)
            End If
        Next
        If M <= 0 OrElse h.Count < 1 Then
            MessageBox.Show("Please input M above zero and at least one layer with thickness and permeability", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        Dim coverage() As Double = Nothing, wor() As Double = Nothing
        Dim order() As Integer = LayerBreakthroughs(h.ToArray(), k.ToArray(), M, coverage, wor)
        gridResults.Rows.Clear()
        For n As Integer = 0 To order.Length - 1
            gridResults.Rows.Add(n + 1, k(order(n)), Format(coverage(n), "0.####"), If(Double.IsInfinity(wor(n)), "all water", Format(wor(n), "0.###")))
        Next
    End Sub

    ' Layers sorted by falling k. When layer n breaks through, the front in a slower layer i stands
    ' at x = (M - Sqrt(M^2 + (k_i / k_n)(1 - M^2))) / (M - 1) (x = k_i / k_n at M = 1). Flow in a
    ' layer goes as k h / (x / M + 1 - x) in oil mobility units, and as k h M once it has broken
    ' through. Returns the order of the layers.
    Friend Shared Function LayerBreakthroughs(ByVal h() As Double, ByVal k() As Double, ByVal M As Double, ByRef coverage() As Double, ByRef wor() As Double) As Integer()
        Dim order() As Integer = Enumerable.Range(0, k.Length).OrderByDescending(Function(i) k(i)).ToArray()
        Dim total As Double = h.Sum()
        ReDim coverage(order.Length - 1)
        ReDim wor(order.Length - 1)
        For n As Integer = 0 To order.Length - 1
            Dim kn As Double = k(order(n))
            Dim swept As Double = 0, qw As Double = 0, qo As Double = 0
            For j As Integer = 0 To order.Length - 1
                Dim i As Integer = order(j)
                If j <= n Then
                    swept += h(i)
                    qw += k(i) * h(i) * M
                Else
                    Dim x As Double
                    If Math.Abs(M - 1) < 0.000001 Then
                        x = k(i) / kn
                    Else
                        x = (M - Math.Sqrt(M * M + (k(i) / kn) * (1 - M * M))) / (M - 1)
                    End If
                    swept += h(i) * x
                    qo += k(i) * h(i) / (x / M + 1 - x)
                End If
            Next
            coverage(n) = swept / total
            wor(n) = If(qo > 0, qw / qo, Double.PositiveInfinity)
        Next
        Return order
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
