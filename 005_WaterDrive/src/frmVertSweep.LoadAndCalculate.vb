Partial Class frmVertSweep
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ' The form keeps no document, so there is nothing to save or name.
    Public ReadOnly Property IsDocumentSaved() As Boolean Implements DocumentInterface.IsDocumentSaved
        Get
            ' No document is held, so there is never anything unsaved.
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Returns an empty string for every requested part, since nothing has a file path.
    ''' </summary>
    Public Function FilePathAndOrName(ByVal pFilePathAndOrName As DocumentInterface.FilePathAndOrNameEnum) As String Implements DocumentInterface.FilePathAndOrName
        Return ""
    End Function

    Private Sub frmVertSweep_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Hands the arrays that VerticalSweep reads to Setup_DPCoeffs on load, before any
        ' Calculate click can use them.
        Setup_DPCoeffs(RSw, Mratio, WOR1, WOR5, WOR25, WOR100)
        cboMethod.Items.Clear()
        cboMethod.Items.Add("Watercut")
        cboMethod.Items.Add("Water Oil Ratio")
        ' Index 0 starts the form in watercut mode, so txtfw is read and txtWOR is written.
        cboMethod.SelectedIndex = 0
        ' Pairs with the decrease raised in FormClosed, so each open form is counted once.
        RaiseEvent DocumentCountIncrease(Me, EventArgs.Empty)
    End Sub

    Private Sub frmVertSweep_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        RaiseEvent DocumentCountDecrease(Me, EventArgs.Empty)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' Val returns 0 for blank or non-numeric text, so an empty box sends the code on to derive
        ' the ratio from the permeabilities and viscosities.
        Dim Mobility As Double = Val(txtMobility.Text)
        If Mobility <= 0 Then
            If Val(txtkro.Text) <= 0 OrElse Val(txtUw.Text) <= 0 Then
                MessageBox.Show("Please input the mobility ratio, or kro, krw and the viscosities", Me.Text)
                Return
            End If
            ' For example, krw 0.3 and Uw 0.5 against kro 0.8 and Uo 2 give 0.6 / 0.4 = 1.5.
            Mobility = (Val(txtkrw.Text) / Val(txtUw.Text)) / (Val(txtkro.Text) / Val(txtUo.Text))
            ' Writing the value back means the next click reuses it instead of deriving it again,
            ' until the box is cleared.
            txtMobility.Text = Format(Mobility, "0.###")
        End If
        Dim WORvalue As Double
        If cboMethod.SelectedIndex = 0 Then
            Dim fw As Double = Val(txtfw.Text)
            If fw <= 0 OrElse fw >= 1 Then
                MessageBox.Show("Watercut must lie between 0 and 1", Me.Text)
                Return
            End If
            ' For example, fw 0.8 gives WOR 0.8 / 0.2 = 4, and the WOR branch maps 4 back to 0.8.
            WORvalue = fw / (1 - fw)
            txtWOR.Text = Format(WORvalue, "0.###")
        Else
            WORvalue = Val(txtWOR.Text)
            If WORvalue <= 0 Then
                MessageBox.Show("Please input a positive WOR", Me.Text)
                Return
            End If
            txtfw.Text = Format(WORvalue / (1 + WORvalue), "0.###")
        End If
        ' Val of a blank Dykstra or Swc box is 0, which passes V = 0 and no Swc correction.
        txtEv.Text = Format(VerticalSweep(Mobility, Val(txtDykstra.Text), WORvalue, Val(txtSwc.Text)), "0.####")
    End Sub

    ''' <summary>
    ''' Vertical sweep from the Dykstra-Parsons tables: R(1 - Sw) at the permeability variation V
    ''' and mobility ratio M for WOR 1, 5, 25 and 100, corrected for Swc as in the extended method,
    ''' then interpolated in log WOR (held at the end tables outside 1 to 100).
    ''' </summary>
    Friend Function VerticalSweep(ByVal Mobility As Double, ByVal V As Double, ByVal WORvalue As Double, ByVal Swc As Double) As Double
        Dim tables()(,) As Double = {WOR1, WOR5, WOR25, WOR100}
        ' Row count of each table; Vr below is sized to it with index 0 unused.
        Dim rows() As Integer = {9, 10, 11, 11}
        Dim wors() As Double = {1, 5, 25, 100}
        Dim swcFactor() As Double = {1, 0.72, 0.52, 0.4}
        ' Columns are spaced 1/20 of a decade in M, with column 21 at M = 1, so M is clamped to
        ' 0.1..100; M = 2 gives col 27.02.
        Dim col As Double = Math.Min(61, Math.Max(1, 21 + 20 * Math.Log10(Mobility)))
        ' Capping k at 60 keeps k + 1 within column 61 when col is 61; for M = 2 this gives k = 27
        ' and frac = 0.02.
        Dim k As Integer = Math.Min(60, CInt(Math.Floor(col)))
        Dim frac As Double = col - k
        Dim Ev(3) As Double
        For t As Integer = 0 To 3
            Dim tb(,) As Double = tables(t)
            Dim Vr(rows(t)) As Double
            For i As Integer = 1 To rows(t)
                Vr(i) = tb(i, k) + frac * (tb(i, k + 1) - tb(i, k))
            Next
            ' V falls as R(1 - Sw) rises down the rows.
            Dim Rec As Double
            If V >= Vr(1) Then
                Rec = RSw(1)
            ElseIf V <= Vr(rows(t)) Then
                Rec = RSw(rows(t))
            Else
                For i As Integer = 1 To rows(t) - 1
                    If V <= Vr(i) AndAlso V >= Vr(i + 1) Then
                        ' Linear in V between the bracketing rows.
                        Rec = RSw(i) + (Vr(i) - V) / (Vr(i) - Vr(i + 1)) * (RSw(i + 1) - RSw(i))
                        Exit For
                    End If
                Next
            End If
            ' The Swc correction weakens as WOR rises: Swc 0.2 divides by 0.8 at WOR 1 but by 0.92
            ' at WOR 100.
            Ev(t) = Rec / (1 - swcFactor(t) * Swc)
        Next
        If WORvalue <= wors(0) Then Return Ev(0)
        If WORvalue >= wors(3) Then Return Ev(3)
        For t As Integer = 0 To 2
            If WORvalue <= wors(t + 1) Then
                ' For example, WOR 10 lies between 5 and 25 with f = (1 − 0.699) / (1.398 − 0.699)
                ' ≈ 0.43.
                Dim f As Double = (Math.Log10(WORvalue) - Math.Log10(wors(t))) / (Math.Log10(wors(t + 1)) - Math.Log10(wors(t)))
                Return Ev(t) + f * (Ev(t + 1) - Ev(t))
            End If
        Next
        Return Ev(3)
    End Function

End Class
