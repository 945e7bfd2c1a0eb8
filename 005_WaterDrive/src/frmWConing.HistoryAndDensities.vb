' Keeps a production history of time against water cut in a two-column grid, converts the oil and
' water density fields between units, and handles the vertical-permeability spinner. History rows
' move from the shared arrays ActTime and ActWatercut into the grid in MoveGrid_TimeFw, and back
' into those arrays when the grid loses focus, with NoNpPoints counting the rows in use.
' btnCalcActual_Click first runs the main calculation, then interpolates the breakthrough time
' from those arrays. Each density combo box remembers its previous unit index, so every conversion
' goes from the old unit to the new one.
Imports System.Math
Imports C1.Win.C1FlexGrid
Partial Friend Class frmWConing
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

#Region " Fields "

    ''' <summary>
    ''' Receives the spinner value in updnkv_ValueChanged.
    ''' </summary>
    Public WithEvents txtVertPerm As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtOilDens As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtWatDens As DevComponents.DotNetBar.Controls.TextBoxX

#End Region

#Region " Form Events..."

    ''' <summary>
    ''' Rebuilds the history grid's layout from scratch. Row 0 is the fixed header row, so data
    ''' lives in rows 1 and up.
    ''' </summary>
    Private Sub Init_History()

        Dim I As Integer

        With C1FlexHistory
            ' ClearFlags.All removes content and styles, so the captions and alignment set below
            ' must be reapplied every time.
            .Clear(ClearFlags.All)
            ' Twice the default height leaves room for the captions to wrap onto two lines.
            .Rows(0).Height = 2 * .Rows.DefaultSize
            .Cols(0).Caption = "Time (Days)"
            .Cols(1).Caption = "fw (fraction)"
            For I = 0 To .Cols.Count - 1
                .Cols(I).Width = -1
                .Cols(I).TextAlignFixed = TextAlignEnum.CenterCenter
            Next I
        End With

    End Sub

    Private Sub MoveGrid_TimeFw()

        Dim I As Integer

        ' Init_History clears everything again right after this, so the grid always ends up with a
        ' fresh layout and no old content.
        C1FlexHistory.Clear(ClearFlags.Content)

        Init_History()
        ' Only rows 1 to NoNpPoints are filled, because the arrays are read from index 1 to match
        ' the grid's first data row. If the count is zero, the grid stays empty.
        If NoNpPoints > 0 Then
            For I = 1 To NoNpPoints
                C1FlexHistory.Item(I, 0) = ActTime(I) 'time
                C1FlexHistory.Item(I, 1) = ActWatercut(I) 'water cut
            Next I
        End If
    End Sub

    ''' <summary>
    ''' Copies the edited grid back into the shared history arrays. It is the reverse of
    ''' MoveGrid_TimeFw.
    ''' </summary>
    Private Sub TabChange_TimeFw()
        Dim I As Integer

        NoNpPoints = 0
        For I = 1 To C1FlexHistory.Rows.Count - 1
            ' A row counts as data when both its time and its water cut cells hold text.
            If CStr(C1FlexHistory.Item(I, 0)) <> "" AndAlso CStr(C1FlexHistory.Item(I, 1)) <> "" Then
                ' NoNpPoints is counted again from the grid, to the highest row index holding
                ' data, so emptying trailing rows shortens the history.
                If NoNpPoints < I Then NoNpPoints = I
                ' Double.Parse with no culture uses the current culture and throws FormatException
                ' on text that is not a number. This differs from the density fields, which are
                ' parsed with Styles and CurC.
                ActTime(I) = Double.Parse(CStr(C1FlexHistory.Item(I, 0)))
                ActWatercut(I) = Double.Parse(CStr(C1FlexHistory.Item(I, 1)))
            End If
        Next I

    End Sub

    ''' <summary>
    ''' Leaving the grid is the point where edits are saved into ActTime, ActWatercut and
    ''' NoNpPoints. Code that reads those arrays before focus leaves the grid sees the old values.
    ''' </summary>
    Private Sub C1FlexHistory_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FlexHistory.Leave

        TabChange_TimeFw()

    End Sub

    Private Sub btnCalcActual_Click(sender As Object, e As EventArgs) Handles btnCalcActual.Click
        'calculate breakthrough point
        Dim I As Integer, fbp As Double
        ' Selects the first calculation option and runs the normal calculation, so fwcalc(4) holds
        ' a fresh value before the search below.
        optCalculate1.Checked = True

        btnCalculate_Click(btnCalculate, New System.EventArgs())
        ' LOCATQ returns I, which the next line uses as the lower of two neighbouring history
        ' points around fwcalc(4).
        Call LOCATQ(ActWatercut, NoNpPoints, fwcalc(4), I)
        fbp = ActTime(I) + (((fwcalc(4) - (ActWatercut(I)))) / (ActWatercut(I + 1) - (ActWatercut(I)))) * (ActTime(I + 1) - (ActTime(I)))
        txtBreakthroughAct.Text = Format(fbp, "N1")

    End Sub

    ''' <summary>
    ''' Rescales the oil density text when the unit changes. Indexes 0 to 4 are lb/ft3, kg/m3,
    ''' g/cm3, lbm/in3 and psi/ft. Each pair of branches uses one factor, multiplied in one
    ''' direction and divided in the other.
    ''' </summary>
    Private Sub cboOilDensityRC_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOilDensityRC.SelectedIndexChanged

        ' Nothing is converted when the box is empty or the index has not really changed. The
        ' plain And evaluates both tests either way.
        If txtOilDens.Text <> "" And OLDOilDensity <> cboOilDensityRC.SelectedIndex Then
            Select Case cboOilDensityRC.SelectedIndex
                Case 0 'lb/ft3
                    If OLDOilDensity = 1 Then 'kg/m3
                        ' For example, 1000 kg/m3 times 0.062428 gives 62.428 lb/ft3. Case 1
                        ' divides by the same factor to go back.
                        txtOilDens.Text = Double.Parse(txtOilDens.Text, Styles, CurC) * 0.062428
                    ElseIf OLDOilDensity = 2 Then 'g/cm3
                        txtOilDens.Text = Double.Parse(txtOilDens.Text, Styles, CurC) * 1000 * 0.062428
                    ElseIf OLDOilDensity = 3 Then 'lbm/in3
                        txtOilDens.Text = Double.Parse(txtOilDens.Text, Styles, CurC) * 144
                    ElseIf OLDOilDensity = 4 Then 'psi/ft
                        txtOilDens.Text = Double.Parse(txtOilDens.Text, Styles, CurC) * 4.420756845755182 * 144
                    End If
                Case 1 'kg/m3
                    If OLDOilDensity = 0 Then 'lb/ft3
                        txtOilDens.Text = Double.Parse(txtOilDens.Text, Styles, CurC) / 0.062428
                    ElseIf OLDOilDensity = 2 Then 'g/cm3
                        ' g/cm3 to kg/m3 is a factor of 1000, so 1 becomes 1000. Case 2 divides by
                        ' 1000 for the reverse.
                        txtOilDens.Text = Double.Parse(txtOilDens.Text, Styles, CurC) * 1000
                    ElseIf OLDOilDensity = 3 Then 'lbm/in3
                        txtOilDens.Text = Double.Parse(txtOilDens.Text, Styles, CurC) / 0.00043352777777777774
                    ElseIf OLDOilDensity = 4 Then 'psi/ft
                        txtOilDens.Text = Double.Parse(txtOilDens.Text, Styles, CurC) / 0.0000980665
                    End If
                Case 2 'g/cm3
                    If OLDOilDensity = 0 Then 'lb/ft3
                        txtOilDens.Text = Double.Parse(txtOilDens.Text, Styles, CurC) / 62.428
                    ElseIf OLDOilDensity = 1 Then 'kg/m3
                        txtOilDens.Text = Double.Parse(txtOilDens.Text, Styles, CurC) / 1000
                    ElseIf OLDOilDensity = 3 Then 'lbm/in3
                        txtOilDens.Text = Double.Parse(txtOilDens.Text, Styles, CurC) / (0.00043352777777777774) / 1000
                    ElseIf OLDOilDensity = 4 Then 'psi/ft
                        txtOilDens.Text = Double.Parse(txtOilDens.Text, Styles, CurC) / 0.0000980665 / 1000
                    End If
                Case 3 'lbm/in3
                    If OLDOilDensity = 0 Then 'lb/ft3
                        txtOilDens.Text = Double.Parse(txtOilDens.Text, Styles, CurC) / 144
                    ElseIf OLDOilDensity = 1 Then 'kg/m3
                        txtOilDens.Text = Double.Parse(txtOilDens.Text, Styles, CurC) * 0.00043352777777777774
                    ElseIf OLDOilDensity = 2 Then 'g/cm3
                        txtOilDens.Text = Double.Parse(txtOilDens.Text, Styles, CurC) * 0.00043352777777777774 * 1000
                    ElseIf OLDOilDensity = 4 Then 'psi/ft
                        txtOilDens.Text = Double.Parse(txtOilDens.Text, Styles, CurC) * 4.420756845755182
                    End If
                Case 4 'psi/ft
                    If OLDOilDensity = 0 Then 'lb/ft3
                        txtOilDens.Text = Double.Parse(txtOilDens.Text, Styles, CurC) / 4.420756845755182 / 144
                    ElseIf OLDOilDensity = 1 Then 'kg/m3
                        txtOilDens.Text = Double.Parse(txtOilDens.Text, Styles, CurC) * 0.0000980665
                    ElseIf OLDOilDensity = 2 Then 'g/cm3
                        txtOilDens.Text = Double.Parse(txtOilDens.Text, Styles, CurC) * 0.0000980665 * 1000
                    ElseIf OLDOilDensity = 3 Then 'lbm/in3
                        txtOilDens.Text = Double.Parse(txtOilDens.Text, Styles, CurC) / 4.420756845755182
                    End If
            End Select
        End If
        ' The remembered index is updated even when no conversion ran, so the next change starts
        ' from the unit now shown.
        OLDOilDensity = cboOilDensityRC.SelectedIndex
    End Sub

    ''' <summary>
    ''' Same conversion table as the oil handler, but applied to the water density box. It keeps its
    ''' own remembered index, so the two units change independently.
    ''' </summary>
    Private Sub cboWatDensityRC_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboWatDensityRC.SelectedIndexChanged

        If txtWatDens.Text <> "" And OLDWatDensity <> cboWatDensityRC.SelectedIndex Then
            Select Case cboWatDensityRC.SelectedIndex
                Case 0 'lb/ft3
                    If OLDWatDensity = 1 Then 'kg/m3
                        ' 1000 kg/m3 becomes 62.428 lb/ft3 here, the same as for oil.
                        txtWatDens.Text = Double.Parse(txtWatDens.Text, Styles, CurC) * 0.062428
                    ElseIf OLDWatDensity = 2 Then 'g/cm3
                        txtWatDens.Text = Double.Parse(txtWatDens.Text, Styles, CurC) * 1000 * 0.062428
                    ElseIf OLDWatDensity = 3 Then 'lbm/in3
                        txtWatDens.Text = Double.Parse(txtWatDens.Text, Styles, CurC) * 144
                    ElseIf OLDWatDensity = 4 Then 'psi/ft
                        txtWatDens.Text = Double.Parse(txtWatDens.Text, Styles, CurC) * 4.420756845755182 * 144
                    End If
                Case 1 'kg/m3
                    If OLDWatDensity = 0 Then 'lb/ft3
                        txtWatDens.Text = Double.Parse(txtWatDens.Text, Styles, CurC) / 0.062428
                    ElseIf OLDWatDensity = 2 Then 'g/cm3
                        txtWatDens.Text = Double.Parse(txtWatDens.Text, Styles, CurC) * 1000
                    ElseIf OLDWatDensity = 3 Then 'lbm/in3
                        txtWatDens.Text = Double.Parse(txtWatDens.Text, Styles, CurC) / 0.00043352777777777774
                    ElseIf OLDWatDensity = 4 Then 'psi/ft
                        txtWatDens.Text = Double.Parse(txtWatDens.Text, Styles, CurC) / 0.0000980665
                    End If
                Case 2 'g/cm3
                    If OLDWatDensity = 0 Then 'lb/ft3
                        txtWatDens.Text = Double.Parse(txtWatDens.Text, Styles, CurC) / 62.428
                    ElseIf OLDWatDensity = 1 Then 'kg/m3
                        txtWatDens.Text = Double.Parse(txtWatDens.Text, Styles, CurC) / 1000
                    ElseIf OLDWatDensity = 3 Then 'lbm/in3
                        txtWatDens.Text = Double.Parse(txtWatDens.Text, Styles, CurC) / (0.00043352777777777774) / 1000
                    ElseIf OLDWatDensity = 4 Then 'psi/ft
                        txtWatDens.Text = Double.Parse(txtWatDens.Text, Styles, CurC) / 0.0000980665 / 1000
                    End If
                Case 3 'lbm/in3
                    If OLDWatDensity = 0 Then 'lb/ft3
                        txtWatDens.Text = Double.Parse(txtWatDens.Text, Styles, CurC) / 144
                    ElseIf OLDWatDensity = 1 Then 'kg/m3
                        txtWatDens.Text = Double.Parse(txtWatDens.Text, Styles, CurC) * 0.00043352777777777774
                    ElseIf OLDWatDensity = 2 Then 'g/cm3
                        txtWatDens.Text = Double.Parse(txtWatDens.Text, Styles, CurC) * 0.00043352777777777774 * 1000
                    ElseIf OLDWatDensity = 4 Then 'psi/ft
                        txtWatDens.Text = Double.Parse(txtWatDens.Text, Styles, CurC) * 4.420756845755182
                    End If
                Case 4 'psi/ft
                    If OLDWatDensity = 0 Then 'lb/ft3
                        txtWatDens.Text = Double.Parse(txtWatDens.Text, Styles, CurC) / 4.420756845755182 / 144
                    ElseIf OLDWatDensity = 1 Then 'kg/m3
                        txtWatDens.Text = Double.Parse(txtWatDens.Text, Styles, CurC) * 0.0000980665
                    ElseIf OLDWatDensity = 2 Then 'g/cm3
                        txtWatDens.Text = Double.Parse(txtWatDens.Text, Styles, CurC) * 0.0000980665 * 1000
                    ElseIf OLDWatDensity = 3 Then 'lbm/in3
                        txtWatDens.Text = Double.Parse(txtWatDens.Text, Styles, CurC) / 4.420756845755182
                    End If
            End Select
        End If
        ' Recorded every time, as for oil, so an empty box still follows the selected unit.
        OLDWatDensity = cboWatDensityRC.SelectedIndex
    End Sub

    ''' <summary>
    ''' Keeps the vertical-permeability text and the kv/kh ratio in step with the spinner.
    ''' </summary>
    Private Sub updnkv_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles updnkv.ValueChanged
        txtVertPerm.Text = updnkv.Value
        ' The ratio is spinner over horizontal permeability, shown to six decimals. For example,
        ' 10 and 100 give 0.100000. It is skipped while either text is empty.
        If txtkh.Text <> "" And updnkv.Text <> "" Then txtkvkh.Text = Format(Double.Parse(updnkv.Text, Styles, CurC) / Double.Parse(txtkh.Text, Styles, CurC), "N6")
        ' Results are recalculated only after a calculation has already succeeded, so moving the
        ' spinner before the first run does not start one.
        If CalcSuccess Then btnCalculate_Click(btnCalculate, New System.EventArgs())
    End Sub
#End Region

End Class
