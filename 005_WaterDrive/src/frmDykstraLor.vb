' frmDykstraLor: Dykstra-Parsons permeability variation and Lorenz coefficient from layer thickness, permeability and porosity.
Friend Class frmDykstraLor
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
        Dim example(,) As Double = {{10, 550, 0.22}, {8, 320, 0.2}, {12, 210, 0.19}, {6, 150, 0.18}, {9, 95, 0.17}, {11, 60, 0.16}, {7, 30, 0.15}}
        For i As Integer = 0 To example.GetUpperBound(0)
            gridLayers.Rows.Add(example(i, 0), example(i, 1), example(i, 2))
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
        Dim h As New List(Of Double), k As New List(Of Double), phi As New List(Of Double)
        For Each row As DataGridViewRow In gridLayers.Rows
            If row.IsNewRow Then Continue For
            Dim hv, kv, pv As Double
            If Not Double.TryParse(CStr(row.Cells(0).Value), hv) OrElse Not Double.TryParse(CStr(row.Cells(1).Value), kv) Then Continue For
            If Not Double.TryParse(CStr(row.Cells(2).Value), pv) Then pv = 1
            If hv <= 0 OrElse kv <= 0 Then Continue For
            h.Add(hv) : k.Add(kv) : phi.Add(pv)
        Next
        If h.Count < 2 Then
            MessageBox.Show("Please input at least two layers with thickness and permeability", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        txtV.Text = Format(DykstraParsonsV(h.ToArray(), k.ToArray()), "0.####")
        txtLorenz.Text = Format(LorenzCoefficient(h.ToArray(), k.ToArray(), phi.ToArray()), "0.####")
    End Sub

    ' V = (k50 - k84.1) / k50, read off the layers sorted by falling permeability against the
    ' cumulative thickness fraction (each layer at the middle of its thickness), log k linear.
    Friend Shared Function DykstraParsonsV(ByVal h() As Double, ByVal k() As Double) As Double
        Dim order() As Integer = Enumerable.Range(0, k.Length).OrderByDescending(Function(i) k(i)).ToArray()
        Dim total As Double = h.Sum()
        Dim x(order.Length - 1) As Double, y(order.Length - 1) As Double
        Dim cum As Double = 0
        For j As Integer = 0 To order.Length - 1
            x(j) = (cum + h(order(j)) / 2) / total
            y(j) = Math.Log(k(order(j)))
            cum += h(order(j))
        Next
        ' Least-squares line of log k on the cumulative fraction.
        Dim n As Integer = x.Length
        Dim sx As Double = x.Sum(), sy As Double = y.Sum()
        Dim sxx As Double = x.Sum(Function(v) v * v)
        Dim sxy As Double = Enumerable.Range(0, n).Sum(Function(j) x(j) * y(j))
        Dim b As Double = (n * sxy - sx * sy) / (n * sxx - sx * sx)
        Dim a As Double = (sy - b * sx) / n
        Dim k50 As Double = Math.Exp(a + b * 0.5)
        Dim k841 As Double = Math.Exp(a + b * 0.841)
        Return (k50 - k841) / k50
    End Function

    ' Lorenz: layers sorted by falling k/φ; twice the area between the curve of cumulative flow
    ' capacity (kh) against cumulative storage (φh) and the diagonal.
    Friend Shared Function LorenzCoefficient(ByVal h() As Double, ByVal k() As Double, ByVal phi() As Double) As Double
        Dim order() As Integer = Enumerable.Range(0, k.Length).OrderByDescending(Function(i) k(i) / phi(i)).ToArray()
        Dim totalKh As Double = Enumerable.Range(0, k.Length).Sum(Function(i) k(i) * h(i))
        Dim totalPh As Double = Enumerable.Range(0, k.Length).Sum(Function(i) phi(i) * h(i))
        Dim area As Double = 0, F As Double = 0, C As Double = 0
        For Each i As Integer In order
            Dim F2 As Double = F + k(i) * h(i) / totalKh
            Dim C2 As Double = C + phi(i) * h(i) / totalPh
            area += (F + F2) / 2 * (C2 - C)
            F = F2 : C = C2
        Next
        Return (area - 0.5) / 0.5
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
