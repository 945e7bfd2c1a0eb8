Public Class frmAreaRadius
    ''' <summary>
    ''' Scratch values that each handler overwrites. Input is first converted to feet or ft², but
    ''' after a handler returns they may hold display units, so do not read them elsewhere.
    ''' </summary>
    Private Area As Double
    Private Radius As Double
    Private Length As Double

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim params As CreateParams = MyBase.CreateParams
            Const CS_DROPSHADOW As Int32 = &H20000
            params.ClassStyle = params.ClassStyle Or CS_DROPSHADOW
            Return params
        End Get
    End Property

    Private Sub frmAreaRadius_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboArea.Items.Add("Acres")
        cboArea.Items.Add("ft²")
        cboArea.Items.Add("m²")

        ' Setting SelectedIndex raises SelectedIndexChanged, but the text boxes are still empty,
        ' so the handlers do nothing.
        cboArea.SelectedIndex = 0

        cboRadius.Items.Add("ft")
        cboRadius.Items.Add("m")

        cboRadius.SelectedIndex = 0

        cboLength.Items.Add("ft")
        cboLength.Items.Add("m")

        cboLength.SelectedIndex = 0

    End Sub

    Private Sub cboArea_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboArea.SelectedIndexChanged
        ' Changing the unit keeps the typed number and reads it in the new unit; only the other
        ' two boxes are recomputed. Text that does not parse is read by Val, which takes only a
        ' leading number, so other text counts as 0.
        If txtArea.Text <> "" Then
            If cboArea.SelectedIndex = 0 Then       'Convert area from acres to ft²
                ' 43560 ft² per acre; 0.09290304 m² per ft² (0.3048 squared). One acre gives a
                ' radius of √(43560/π) ≈ 117.75 ft and a side of √43560 ≈ 208.71 ft.
                Area = ReadNumber(txtArea.Text) * 43560
            ElseIf cboArea.SelectedIndex = 1 Then   'Use ft² as is
                Area = ReadNumber(txtArea.Text)
            ElseIf cboArea.SelectedIndex = 2 Then   'Convert area from m² to ft²
                Area = ReadNumber(txtArea.Text) / 0.09290304
            End If

            If cboRadius.SelectedIndex = 0 Then     'Return radius in ft.
                Radius = Math.Sqrt(Area / Math.PI)
            ElseIf cboRadius.SelectedIndex = 1 Then 'Return radius in m
                Radius = Math.Sqrt(Area / Math.PI) * feettometre
            End If
            txtRadius.Text = Radius

            If cboLength.SelectedIndex = 0 Then      'Return length in ft.
                Length = Math.Sqrt(Area)
            ElseIf cboLength.SelectedIndex = 1 Then 'Return length in m.
                Length = Math.Sqrt(Area) * feettometre
            End If
            txtLength.Text = Length

        End If
    End Sub

    Private Sub cboRadius_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRadius.SelectedIndexChanged
        If txtRadius.Text <> "" Then
            If cboRadius.SelectedIndex = 0 Then 'Use radius in ft
                Radius = ReadNumber(txtRadius.Text)
            ElseIf cboRadius.SelectedIndex = 1 Then 'Convert radius from m to ft
                Radius = ReadNumber(txtRadius.Text) / feettometre
            End If

            If cboArea.SelectedIndex = 0 Then   'Convert area to acres
                Area = (Math.PI * (Radius ^ 2)) / 43560
            ElseIf cboArea.SelectedIndex = 1 Then   'Use area in ft²
                Area = (Math.PI * (Radius ^ 2))
            ElseIf cboArea.SelectedIndex = 2 Then   'Convert area to m²
                Area = (Math.PI * (Radius ^ 2)) * 0.09290304
            End If
            txtArea.Text = Area

            If cboLength.SelectedIndex = 0 Then
                ' Side of the square with the same area, √(πr²); r = 100 ft gives about 177.25 ft.
                Length = Math.Sqrt((Math.PI * (Radius ^ 2)))
            Else
                Length = Math.Sqrt((Math.PI * (Radius ^ 2))) * feettometre
            End If
            txtLength.Text = Length


        End If
    End Sub

    Private Sub cboLength_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLength.SelectedIndexChanged
        If txtLength.Text <> "" Then
            If cboLength.SelectedIndex = 0 Then 'Use length in ft
                Length = ReadNumber(txtLength.Text)
            ElseIf cboLength.SelectedIndex = 1 Then 'Convert length from m to ft
                Length = ReadNumber(txtLength.Text) / feettometre
            End If

            If cboArea.SelectedIndex = 0 Then   'Convert area to acres
                Area = (Length ^ 2) / 43560
            ElseIf cboArea.SelectedIndex = 1 Then   'Use area in ft²
                Area = (Length ^ 2)
            ElseIf cboArea.SelectedIndex = 2 Then   'Convert area to m²
                Area = (Length ^ 2) * 0.09290304
            End If
            txtArea.Text = Area

            If cboRadius.SelectedIndex = 0 Then
                ' Radius of the circle with the same area, L/√π.
                Radius = Math.Sqrt((Length ^ 2) / Math.PI)
            Else
                Radius = Math.Sqrt((Length ^ 2) / Math.PI) * feettometre
            End If
            txtRadius.Text = Radius

        End If

    End Sub

    ''' <summary>
    ''' Recalculates from the box just left, using its current unit.
    ''' </summary>
    Private Sub txtArea_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtArea.Leave
        Call cboArea_SelectedIndexChanged(cboArea, New System.EventArgs)
    End Sub

    Private Sub txtRadius_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRadius.Leave
        Call cboRadius_SelectedIndexChanged(cboRadius, New System.EventArgs)
    End Sub

    Private Sub txtLength_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLength.Leave
        Call cboLength_SelectedIndexChanged(cboLength, New System.EventArgs)
    End Sub

    Private Function ReadNumber(ByVal s As String) As Double
        Dim d As Double
        If Double.TryParse(s, Globalization.NumberStyles.Float, Globalization.CultureInfo.CurrentCulture, d) Then Return d
        Return Val(s)
    End Function
End Class
