' frmFitCorey: Corey relative permeability exponents and endpoints fitted to a water-oil relative permeability table.
Friend Class frmFitCorey
    Implements DocumentInterface

    ''' <summary>
    ''' Load raises DocumentCountIncrease and FormClosed raises DocumentCountDecrease, so the host's
    ''' count includes this form only while it is open.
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
        ' Six example rows of Sw, krw and kro. With Swc 0.2 and Sor 0.3 the first row maps to S =
        ' 0 and the last to S = 1, and FitPower drops both. The middle krw values fit krw = 0.25
        ' S^2 exactly.
        Dim example(,) As Double = {{0.2, 0, 0.8}, {0.3, 0.01, 0.52}, {0.4, 0.04, 0.3}, {0.5, 0.09, 0.14}, {0.6, 0.16, 0.045}, {0.7, 0.25, 0.003}}
        For i As Integer = 0 To example.GetUpperBound(0)
            gridRelPerm.Rows.Add(example(i, 0), example(i, 1), example(i, 2))
        Next
        ' This is raised after the example rows are in the grid.
        RaiseEvent DocumentCountIncrease(Me, EventArgs.Empty)
    End Sub

    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        RaiseEvent DocumentCountDecrease(Me, EventArgs.Empty)
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        Close()
    End Sub

    Private Sub btnCalculate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCalculate.Click
        Dim Swc, Sor As Double
        If Not ReadValue(txtSwc, lblSwc.Text, Swc) OrElse Not ReadValue(txtSor, lblSor.Text, Sor) Then Return
        ' Swc + Sor below 1 keeps the normalising span 1 - Swc - Sor positive, so the division
        ' further down never sees zero or a negative value.
        If Swc < 0 OrElse Sor < 0 OrElse Swc + Sor >= 1 Then
            MessageBox.Show("Swc + Sor must be below 1", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        Dim Sw As New List(Of Double), krw As New List(Of Double), kro As New List(Of Double)
        For Each row As DataGridViewRow In gridRelPerm.Rows
            ' A row is used only if all three cells parse. A blank cell becomes an empty string
            ' and fails TryParse, which keeps Sw, krw and kro the same length and index-aligned.
            If row.IsNewRow Then Continue For
            Dim s, w, o As Double
            If Double.TryParse(CStr(row.Cells(0).Value), s) AndAlso Double.TryParse(CStr(row.Cells(1).Value), w) AndAlso Double.TryParse(CStr(row.Cells(2).Value), o) Then
                Sw.Add(s) : krw.Add(w) : kro.Add(o)
            End If
        Next
        ' Normalised water saturation S = (Sw - Swc) / (1 - Swc - Sor): krw = krw' S^nw, kro = kro' (1 - S)^no.
        Dim Sn As New List(Of Double), oilS As New List(Of Double)
        For i As Integer = 0 To Sw.Count - 1
            ' Example: Sw 0.4 with Swc 0.2 and Sor 0.3 gives 0.2 / 0.5 = 0.4. Values outside 0 to
            ' 1 are kept here and filtered out by FitPower.
            Sn.Add((Sw(i) - Swc) / (1 - Swc - Sor))
        Next
        Dim endW, nw, endO, no As Double
        ' The oil fit uses 1 - S as its abscissa. Because of OrElse, the oil fit runs only if the
        ' water fit succeeds, and each fit needs two usable points of its own.
        If Not FitPower(Sn, krw, endW, nw) OrElse Not FitPower(Sn.Select(Function(v) 1 - v).ToList(), kro, endO, no) Then
            MessageBox.Show("Please input at least two rows with Sw between Swc and 1 - Sor and kr above zero", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        ' Endpoints are shown to four decimals and exponents to three.
        txtkroEnd.Text = Format(endO, "0.####")
        txtno.Text = Format(no, "0.###")
        txtkrwEnd.Text = Format(endW, "0.####")
        txtnw.Text = Format(nw, "0.###")
    End Sub

    ' Least-squares fit of ln kr = ln kr' + n ln S over the points with 0 < S < 1 and kr > 0.
    Friend Shared Function FitPower(ByVal S As List(Of Double), ByVal kr As List(Of Double), ByRef endpoint As Double, ByRef n As Double) As Boolean
        Dim x As New List(Of Double), y As New List(Of Double)
        For i As Integer = 0 To S.Count - 1
            ' Points at S = 0, S = 1 or kr = 0 are dropped because their logarithm is undefined or
            ' they pin the line.
            If S(i) > 0 AndAlso S(i) < 1 AndAlso kr(i) > 0 Then
                x.Add(Math.Log(S(i))) : y.Add(Math.Log(kr(i)))
            End If
        Next
        ' On failure, endpoint and n are left as the caller passed them.
        If x.Count < 2 Then Return False
        Dim m As Integer = x.Count
        Dim sx As Double = x.Sum(), sy As Double = y.Sum()
        Dim sxx As Double = x.Sum(Function(v) v * v)
        Dim sxy As Double = Enumerable.Range(0, m).Sum(Function(j) x(j) * y(j))
        ' If every remaining ln S is equal, the slope's denominator is zero and no line can be
        ' fitted.
        If m * sxx - sx * sx = 0 Then Return False
        n = (m * sxy - sx * sy) / (m * sxx - sx * sx)
        ' The slope is the exponent, and the intercept is ln kr'. The example krw rows give n = 2
        ' and endpoint 0.25.
        endpoint = Math.Exp((sy - n * sx) / m)
        Return True
    End Function

    ' Reads a number typed in a box; a blank or non-numeric box is named in a message.
    Private Function ReadValue(ByVal box As TextBox, ByVal caption As String, ByRef value As Double) As Boolean
        ' A failed read shows the caption, moves focus to the box and returns False, so the
        ' caller's OrElse chain stops before the next box.
        If Not Double.TryParse(box.Text, value) Then
            MessageBox.Show("Please input a value for " & caption, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            box.Focus()
            Return False
        End If
        Return True
    End Function

End Class
