Imports C1.C1Pdf
Imports C1.Win.C1Ribbon
Imports DevComponents.DotNetBar.Controls
Imports System.Data.OleDb
Imports System.Globalization
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Drawing2D

Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

#Region "Render table row method"

    ''' <summary>
    ''' Draws one table row from a line of cells joined with ", " and returns the rectangle where
    ''' the next row starts. Each cell gets rc.Width / fields.Length; for example, 500 wide with 5
    ''' fields gives cells 100 wide.
    ''' </summary>
    Private Function RenderTableRow(ByVal font As Font, ByVal hdrFont As Font, ByVal rcPage As RectangleF, ByVal rc As RectangleF, ByVal fields() As String, ByVal DataRow As String) As RectangleF
        Dim rcCell As RectangleF = rc
        rcCell.Width = rc.Width / fields.Length
        rcCell.Height = 0

        ' Text is measured 4 points narrower on each side, so 100-wide cells wrap text at 92. The
        ' row height is that of the tallest wrapped value of the row.
        rcCell.Inflate(-4, 0)

        For Each field In DataRow.Split({", "}, StringSplitOptions.None).Take(fields.Length)
            Dim h As Single
            h = _c1pdf.MeasureString(field, font, rcCell.Width).Height
            rcCell.Height = Math.Max(rcCell.Height, h)
        Next

        ' expand rectangle back
        rcCell.Inflate(4, 0)

        ' if rectangle does not fit on the page, start new page and render table header
        If (rcCell.Bottom > rcPage.Bottom) Then
            _c1pdf.NewPage()
            ' After the page break, rc is the position just below the repeated header on the new
            ' page.
            rc = RenderTableHeader(hdrFont, rcPage, fields)

            ' move rectangle to the top of new page...
            rcCell.Y = rc.Y
        End If

        ' render table body cell
        Dim sf As StringFormat = New StringFormat
        ' Cells are centred vertically because shorter fields share the tallest field's height.
        sf.LineAlignment = StringAlignment.Center

        Dim pen As Pen = New Pen(Brushes.Gray, 0.1)

        ' numbers are aligned right
        Dim values() As String = DataRow.Split({", "}, StringSplitOptions.None)
        Dim val As String
        Dim number As Double
        Dim i As Integer = 0

        While i < fields.Length
            val = values(i)
            ' Any text that parses as a number in the current culture is right-aligned. All other
            ' text is left-aligned.
            sf.Alignment = If(Double.TryParse(val, NumberStyles.Any, CultureInfo.CurrentCulture, number), StringAlignment.Far, StringAlignment.Near)

            _c1pdf.DrawRectangle(pen, rcCell)
            rcCell.Inflate(-4, 0)
            _c1pdf.DrawString(val, font, Brushes.Black, rcCell, sf)
            rcCell.Inflate(4, 0)
            ' Moves the cell across to the next column.
            rcCell.Offset(rcCell.Width, 0)

            i += 1
        End While

        pen.Dispose()

        ' move to the next row
        rc.Offset(0, rcCell.Height)

        ' Only rc's vertical position changes, so the next row starts under this one.
        Return rc
    End Function

#End Region

#Region "Ribbon UI Control Events"
    Private Sub txtDepthAxisTitle_ChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDepthAxisTitle.ChangeCommitted
        DepthTitle = txtDepthAxisTitle.Text
        My.Settings.DepthAxisTitle = DepthTitle

        ' New default settings
        InitChartSettings(chartMain)
        InitChartSettings(chartExcess)
        InitChartSettings2(chartMobility)
    End Sub

    Private Sub txtPressureAxisTitle_ChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPressureAxisTitle.ChangeCommitted
        PressureTitle = txtPressureAxisTitle.Text
        My.Settings.PressureAxisTitle = PressureTitle

        ' New default settings
        InitChartSettings(chartMain)
        InitChartSettings(chartExcess)
        InitChartSettings2(chartMobility)
    End Sub

    ''' <summary>
    ''' Index order for both combos is 0 bar/m, 1 bar/ft, 2 psi/m, 3 psi/ft. Whichever box or combo
    ''' changes, the result is always written to txtGradientValueTo.
    ''' </summary>
    Private Sub txtGradientValueFrom_ChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGradientTo.SelectedIndexChanged, cboGradientFrom.SelectedIndexChanged, txtGradientValueFrom.ChangeCommitted, txtGradientValueTo.ChangeCommitted
        Dim provider As IFormatProvider = CultureInfo.CreateSpecificCulture("en-US")
        Dim styles As NumberStyles = NumberStyles.AllowLeadingWhite Or _
                                    NumberStyles.AllowTrailingWhite Or _
                                    NumberStyles.AllowLeadingSign Or _
                                    NumberStyles.AllowTrailingSign Or _
                                    NumberStyles.AllowDecimalPoint Or _
                                    NumberStyles.AllowThousands Or _
                                    NumberStyles.AllowExponent

        Dim doubleValueFrom As Double

        ' Parses with the en-US provider. Empty input, or text that does not parse, leaves the
        ' target text unchanged.
        If Double.TryParse(txtGradientValueFrom.Text, styles, provider, doubleValueFrom) Then
            If (cboGradientTo.SelectedIndex = 0) Then
                ' bar/m
                If (cboGradientFrom.SelectedIndex = 0) Then
                    ' When both units match, the value is only reformatted, so 12.5 becomes
                    ' "12.500000".
                    txtGradientValueTo.Text = Format(doubleValueFrom, "F6")
                ElseIf (cboGradientFrom.SelectedIndex = 1) Then
                    txtGradientValueTo.Text = Format(doubleValueFrom / feettometre, "F6")
                ElseIf (cboGradientFrom.SelectedIndex = 2) Then
                    txtGradientValueTo.Text = Format(doubleValueFrom * psitobar, "F6")
                ElseIf (cboGradientFrom.SelectedIndex = 3) Then
                    txtGradientValueTo.Text = Format(doubleValueFrom * psitobar / feettometre, "F6")
                End If
            ElseIf (cboGradientTo.SelectedIndex = 1) Then
                ' bar/ft
                If (cboGradientFrom.SelectedIndex = 0) Then
                    txtGradientValueTo.Text = Format(doubleValueFrom / metretofeet, "F6")
                ElseIf (cboGradientFrom.SelectedIndex = 1) Then
                    txtGradientValueTo.Text = Format(doubleValueFrom, "F6")
                ElseIf (cboGradientFrom.SelectedIndex = 2) Then
                    txtGradientValueTo.Text = Format(doubleValueFrom * psitobar / metretofeet, "F6")
                ElseIf (cboGradientFrom.SelectedIndex = 3) Then
                    txtGradientValueTo.Text = Format(doubleValueFrom * psitobar, "F6")
                End If
            ElseIf (cboGradientTo.SelectedIndex = 2) Then
                ' psi/m
                If (cboGradientFrom.SelectedIndex = 0) Then
                    txtGradientValueTo.Text = Format(doubleValueFrom * bartopsi, "F6")
                ElseIf (cboGradientFrom.SelectedIndex = 1) Then
                    txtGradientValueTo.Text = Format(doubleValueFrom * bartopsi / feettometre, "F6")
                ElseIf (cboGradientFrom.SelectedIndex = 2) Then
                    txtGradientValueTo.Text = Format(doubleValueFrom, "F6")
                ElseIf (cboGradientFrom.SelectedIndex = 3) Then
                    txtGradientValueTo.Text = Format(doubleValueFrom / feettometre, "F6")
                End If
            ElseIf (cboGradientTo.SelectedIndex = 3) Then
                ' psi/ft
                If (cboGradientFrom.SelectedIndex = 0) Then
                    txtGradientValueTo.Text = Format(doubleValueFrom * bartopsi / metretofeet, "F6")
                ElseIf (cboGradientFrom.SelectedIndex = 1) Then
                    txtGradientValueTo.Text = Format(doubleValueFrom * bartopsi, "F6")
                ElseIf (cboGradientFrom.SelectedIndex = 2) Then
                    txtGradientValueTo.Text = Format(doubleValueFrom / metretofeet, "F6")
                ElseIf (cboGradientFrom.SelectedIndex = 3) Then
                    txtGradientValueTo.Text = Format(doubleValueFrom, "F6")
                End If
            End If
        End If

    End Sub

    Private Sub cboX1Axis_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboX1Axis.SelectedIndexChanged, cboY1Axis.SelectedIndexChanged, cboX2Axis.SelectedIndexChanged
        ' Redraws the plot for the current well selection whenever an axis choice changes.
        Call lstWellName3_SelectedIndexChanged(lstWellName3, New EventArgs)
    End Sub
#End Region

    Private Sub lstWellName3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstWellName3.Click

    End Sub

End Class
