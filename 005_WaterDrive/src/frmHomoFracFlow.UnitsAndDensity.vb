' Partial form class that keeps the homogeneous-fracture flow inputs consistent with the chosen
' units. HomoFracUnits switches the captions between oilfield and metric wording and converts the
' thickness, length, width and injection-rate values already typed. The two combo handlers rescale
' the oil or water density text when the user picks another density unit. Each handler reads the
' previously selected index from OLDOilDensity or OLDWatDensity, uses the old and new pair to
' choose a factor, and then stores the new index for the next change.
Partial Friend Class frmHomoFracFlow
    Inherits System.Windows.Forms.Form
	Implements DocumentInterface

    ''' <summary>
    ''' These controls are declared WithEvents so the Handles clauses on this form can bind to them;
    ''' the two density text boxes are the only ones the combo handlers read and rewrite.
    ''' </summary>
    Public WithEvents lblThickness As DevComponents.DotNetBar.LabelX
    Public WithEvents txtThickness As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents lblLength As DevComponents.DotNetBar.LabelX
    Public WithEvents txtLength As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtWatDens As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents lblWidth As DevComponents.DotNetBar.LabelX
    Public WithEvents txtOilDens As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtWidth As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents lblBoi As DevComponents.DotNetBar.LabelX
    Public WithEvents lblQi As DevComponents.DotNetBar.LabelX
    Public WithEvents txtQi As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents lblBw As DevComponents.DotNetBar.LabelX
    Public WithEvents lblBo As DevComponents.DotNetBar.LabelX
    Public WithEvents lblCritRate As DevComponents.DotNetBar.LabelX
    Public WithEvents lblSTOOIP As DevComponents.DotNetBar.LabelX
    Public WithEvents lblNpS As DevComponents.DotNetBar.LabelX
    Public WithEvents lblNpbtS As DevComponents.DotNetBar.LabelX
    Public WithEvents lblNp As DevComponents.DotNetBar.LabelX
    Public WithEvents lblNpbt As DevComponents.DotNetBar.LabelX

    ''' <summary>
    ''' Only the exact string "Oilfield" selects oilfield captions; any other value, including an
    ''' empty string, selects metric. The method assumes the boxes currently hold values in the
    ''' opposite system, because calling it twice with the same argument converts them again.
    ''' </summary>
    Private Sub HomoFracUnits(ByVal AppUnits As String)

        If AppUnits = "Oilfield" Then

            lblThickness.Text = "Reservoir Thickness [ft]"
            ' Only non-empty boxes are converted, and non-numeric text makes Double.Parse throw.
            ' The result is re-rounded to four decimals with "N4", so switching back and forth
            ' repeatedly can drift in the last digits.
            If txtThickness.Text <> "" Then txtThickness.Text = Format(Double.Parse(txtThickness.Text, _Shared.styles, _Shared.curC) / feettometre, "N4")
            lblLength.Text = "Reservoir Length [ft]"
            If txtLength.Text <> "" Then txtLength.Text = Format(Double.Parse(txtLength.Text, _Shared.styles, _Shared.curC) / feettometre, "N4")
            lblWidth.Text = "Reservoir Width [ft]"
            If txtWidth.Text <> "" Then txtWidth.Text = Format(Double.Parse(txtWidth.Text, _Shared.styles, _Shared.curC) / feettometre, "N4")

            ' Only the captions of the formation volume factors change here; their values are left
            ' as typed.
            lblBoi.Text = "Initial Oil FVF, Boi [rb/stb]"
            lblBo.Text = "Current Oil FVF, Bo [rb/stb]"
            lblBw.Text = "Water FVF, Bw [rb/stb]"
            lblQi.Text = "Injection Rate [stb/d]"
            ' For example, 1000 sm³/d becomes 1000 × 6.2898104115282 = 6289.81 after "N2".
            ' Switching back gives 6289.81 / 6.2898104115282 ≈ 1000.00.
            If txtQi.Text <> "" Then txtQi.Text = Format(Double.Parse(txtQi.Text, _Shared.styles, _Shared.curC) * 6.2898104115282, "N2")

            lblSTOOIP.Text = "STOOIP [mmstb]"
            ' The STOOIP box is emptied rather than converted, so a figure worked out under the
            ' old units is not left under the new caption.
            txtSTOOIP.Text = ""
            lblCritRate.Text = "Critical WI rate [mstb/d]"

            ' Both pairs of Np captions, with and without the S suffix, are relabelled together so
            ' they keep the same wording.
            lblNpbt.Text = "Np, bbl [bt] "
            lblNp.Text = "Np, bbl [ultimate] "
            lblNpbtS.Text = "Np, bbl [bt] "
            lblNpS.Text = "Np, bbl [ultimate] "
        Else

            ' This branch applies the inverse of each oilfield conversion: lengths are multiplied
            ' by feettometre instead of divided.
            lblThickness.Text = "Reservoir Thickness [m]"
            If txtThickness.Text <> "" Then txtThickness.Text = Format(Double.Parse(txtThickness.Text, _Shared.styles, _Shared.curC) * feettometre, "N4")
            lblLength.Text = "Reservoir Length [m]"
            If txtLength.Text <> "" Then txtLength.Text = Format(Double.Parse(txtLength.Text, _Shared.styles, _Shared.curC) * feettometre, "N4")
            lblWidth.Text = "Reservoir Width [m]"
            If txtWidth.Text <> "" Then txtWidth.Text = Format(Double.Parse(txtWidth.Text, _Shared.styles, _Shared.curC) * feettometre, "N4")

            lblBoi.Text = "Initial Oil FVF, Boi [rm³/sm³]"
            lblBo.Text = "Current Oil FVF, Bo [rm³/sm³]"
            lblBw.Text = "Water FVF, Bw [rm³/sm³]"
            lblQi.Text = "Injection Rate [sm³/d]"
            ' This divides by the same factor the oilfield branch multiplies by, so a round trip
            ' restores the rate to within the two-decimal rounding.
            If txtQi.Text <> "" Then txtQi.Text = Format(Double.Parse(txtQi.Text, _Shared.styles, _Shared.curC) / 6.2898104115282, "N2")

            lblSTOOIP.Text = "STOOIP [MMm³]"
            txtSTOOIP.Text = ""
            lblCritRate.Text = "Critical WI rate [sm³/d]"

            lblNpbt.Text = "Np, sm³ [bt] "
            lblNp.Text = "Np, sm³ [ultimate] "
            lblNpbtS.Text = "Np, sm³ [bt] "
            lblNpS.Text = "Np, sm³ [ultimate] "

        End If

    End Sub

    ''' <summary>
    ''' The factor is picked from the pair of the previous index (OLDOilDensity) and the new index.
    ''' The result is written with CStr instead of a fixed format, so full double precision is kept
    ''' between switches.
    ''' </summary>
    Private Sub cboOilDensityRC_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboOilDensityRC.SelectedIndexChanged
        ' An empty box, text that is not a number, or an unchanged index leaves the text alone.
        Dim dens As Double
        ' The And operator evaluates both sides. If the combo has no selection (index -1), no
        ' branch below matches and the text stays unchanged. A later switch away from -1 also
        ' matches no pair, so that first switch leaves the value unconverted.
        If Double.TryParse(txtOilDens.Text, _Shared.styles, _Shared.curC, dens) And OLDOilDensity <> cboOilDensityRC.SelectedIndex Then

            If cboOilDensityRC.SelectedIndex = 0 Then
                If OLDOilDensity = 1 Then
                    ' For example, a value of 1000 at index 1 becomes 1000 × 0.062428 = 62.428 at
                    ' index 0.
                    txtOilDens.Text = CStr(Double.Parse(txtOilDens.Text, _Shared.styles, _Shared.curC) * 0.062428)
                ElseIf OLDOilDensity = 2 Then
                    txtOilDens.Text = CStr(Double.Parse(txtOilDens.Text, _Shared.styles, _Shared.curC) * 1000.0 * 0.062428)
                ElseIf OLDOilDensity = 3 Then
                    ' Index 0 is 144 times index 3, so a value of 0.5 at index 3 becomes 72 at
                    ' index 0.
                    txtOilDens.Text = CStr(Double.Parse(txtOilDens.Text, _Shared.styles, _Shared.curC) * 144.0)
                ElseIf OLDOilDensity = 4 Then
                    txtOilDens.Text = CStr(Double.Parse(txtOilDens.Text, _Shared.styles, _Shared.curC) * 144.0 * 4.420756845755182)
                End If
            ElseIf cboOilDensityRC.SelectedIndex = 1 Then
                If OLDOilDensity = 0 Then
                    txtOilDens.Text = CStr(Double.Parse(txtOilDens.Text, _Shared.styles, _Shared.curC) / 0.062428)
                ElseIf OLDOilDensity = 2 Then
                    txtOilDens.Text = CStr(Double.Parse(txtOilDens.Text, _Shared.styles, _Shared.curC) * 1000.0)
                ElseIf OLDOilDensity = 3 Then
                    ' Every factor here follows one chain: 0.062428 / 144 = 0.00043352777…, and
                    ' dividing that by 4.420756845755182 gives 0.0000980665. Converting A to B and
                    ' back therefore returns the original value up to floating-point error.
                    txtOilDens.Text = CStr(Double.Parse(txtOilDens.Text, _Shared.styles, _Shared.curC) / 0.00043352777777777774)
                ElseIf OLDOilDensity = 4 Then
                    txtOilDens.Text = CStr(Double.Parse(txtOilDens.Text, _Shared.styles, _Shared.curC) / 0.0000980665)
                End If
            ElseIf cboOilDensityRC.SelectedIndex = 2 Then
                If OLDOilDensity = 0 Then
                    ' Dividing by 62.428 is the same as dividing by 0.062428 and then by 1000, so
                    ' index 2 is always 1000 times smaller than index 1.
                    txtOilDens.Text = CStr(Double.Parse(txtOilDens.Text, _Shared.styles, _Shared.curC) / 62.428)
                ElseIf OLDOilDensity = 1 Then
                    txtOilDens.Text = CStr(Double.Parse(txtOilDens.Text, _Shared.styles, _Shared.curC) / 1000.0)
                ElseIf OLDOilDensity = 3 Then
                    txtOilDens.Text = CStr(Double.Parse(txtOilDens.Text, _Shared.styles, _Shared.curC) / 0.00043352777777777774 / 1000.0)
                ElseIf OLDOilDensity = 4 Then
                    txtOilDens.Text = CStr(Double.Parse(txtOilDens.Text, _Shared.styles, _Shared.curC) / 0.0000980665 / 1000.0)
                End If
            ElseIf cboOilDensityRC.SelectedIndex = 3 Then
                If OLDOilDensity = 0 Then
                    txtOilDens.Text = CStr(Double.Parse(txtOilDens.Text, _Shared.styles, _Shared.curC) / 144.0)
                ElseIf OLDOilDensity = 1 Then
                    txtOilDens.Text = CStr(Double.Parse(txtOilDens.Text, _Shared.styles, _Shared.curC) * 0.00043352777777777774)
                ElseIf OLDOilDensity = 2 Then
                    txtOilDens.Text = CStr(Double.Parse(txtOilDens.Text, _Shared.styles, _Shared.curC) * 0.00043352777777777774 * 1000.0)
                ElseIf OLDOilDensity = 4 Then
                    ' Index 3 is 4.420756845755182 times index 4, and the reverse case below
                    ' divides by the same number.
                    txtOilDens.Text = CStr(Double.Parse(txtOilDens.Text, _Shared.styles, _Shared.curC) * 4.420756845755182)
                End If
            ElseIf cboOilDensityRC.SelectedIndex = 4 Then
                If OLDOilDensity = 0 Then
                    txtOilDens.Text = CStr(Double.Parse(txtOilDens.Text, _Shared.styles, _Shared.curC) / 144.0 / 4.420756845755182)
                ElseIf OLDOilDensity = 1 Then
                    txtOilDens.Text = CStr(Double.Parse(txtOilDens.Text, _Shared.styles, _Shared.curC) * 0.0000980665)
                ElseIf OLDOilDensity = 2 Then
                    txtOilDens.Text = CStr(Double.Parse(txtOilDens.Text, _Shared.styles, _Shared.curC) * 0.0000980665 * 1000.0)
                ElseIf OLDOilDensity = 3 Then
                    txtOilDens.Text = CStr(Double.Parse(txtOilDens.Text, _Shared.styles, _Shared.curC) / 4.420756845755182)
                End If
            End If
        End If

        ' The stored index is updated even when the text did not parse. An unparseable or empty
        ' value is then treated as belonging to the newly chosen unit.
        OLDOilDensity = cboOilDensityRC.SelectedIndex
    End Sub

    ''' <summary>
    ''' This mirrors the oil handler exactly, with the same factors and index pairs, but it tracks
    ''' its own previous index in OLDWatDensity, so the two density units change independently.
    ''' </summary>
    Private Sub cboWatDensityRC_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboWatDensityRC.SelectedIndexChanged
        Dim dens As Double
        If Double.TryParse(txtWatDens.Text, _Shared.styles, _Shared.curC, dens) And OLDWatDensity <> cboWatDensityRC.SelectedIndex Then

            If cboWatDensityRC.SelectedIndex = 0 Then
                If OLDWatDensity = 1 Then
                    ' For example, 1000 at index 1 becomes 62.428 at index 0, the same as for oil.
                    txtWatDens.Text = CStr(Double.Parse(txtWatDens.Text, _Shared.styles, _Shared.curC) * 0.062428)
                ElseIf OLDWatDensity = 2 Then
                    txtWatDens.Text = CStr(Double.Parse(txtWatDens.Text, _Shared.styles, _Shared.curC) * 1000.0 * 0.062428)
                ElseIf OLDWatDensity = 3 Then
                    txtWatDens.Text = CStr(Double.Parse(txtWatDens.Text, _Shared.styles, _Shared.curC) * 144.0)
                ElseIf OLDWatDensity = 4 Then
                    txtWatDens.Text = CStr(Double.Parse(txtWatDens.Text, _Shared.styles, _Shared.curC) * 144.0 * 4.420756845755182)
                End If
            ElseIf cboWatDensityRC.SelectedIndex = 1 Then
                If OLDWatDensity = 0 Then
                    txtWatDens.Text = CStr(Double.Parse(txtWatDens.Text, _Shared.styles, _Shared.curC) / 0.062428)
                ElseIf OLDWatDensity = 2 Then
                    txtWatDens.Text = CStr(Double.Parse(txtWatDens.Text, _Shared.styles, _Shared.curC) * 1000.0)
                ElseIf OLDWatDensity = 3 Then
                    txtWatDens.Text = CStr(Double.Parse(txtWatDens.Text, _Shared.styles, _Shared.curC) / 0.00043352777777777774)
                ElseIf OLDWatDensity = 4 Then
                    txtWatDens.Text = CStr(Double.Parse(txtWatDens.Text, _Shared.styles, _Shared.curC) / 0.0000980665)
                End If
            ElseIf cboWatDensityRC.SelectedIndex = 2 Then
                If OLDWatDensity = 0 Then
                    txtWatDens.Text = CStr(Double.Parse(txtWatDens.Text, _Shared.styles, _Shared.curC) / 62.428)
                ElseIf OLDWatDensity = 1 Then
                    txtWatDens.Text = CStr(Double.Parse(txtWatDens.Text, _Shared.styles, _Shared.curC) / 1000.0)
                ElseIf OLDWatDensity = 3 Then
                    txtWatDens.Text = CStr(Double.Parse(txtWatDens.Text, _Shared.styles, _Shared.curC) / 0.00043352777777777774 / 1000.0)
                ElseIf OLDWatDensity = 4 Then
                    txtWatDens.Text = CStr(Double.Parse(txtWatDens.Text, _Shared.styles, _Shared.curC) / 0.0000980665 / 1000.0)
                End If
            ElseIf cboWatDensityRC.SelectedIndex = 3 Then
                If OLDWatDensity = 0 Then
                    txtWatDens.Text = CStr(Double.Parse(txtWatDens.Text, _Shared.styles, _Shared.curC) / 144.0)
                ElseIf OLDWatDensity = 1 Then
                    txtWatDens.Text = CStr(Double.Parse(txtWatDens.Text, _Shared.styles, _Shared.curC) * 0.00043352777777777774)
                ElseIf OLDWatDensity = 2 Then
                    txtWatDens.Text = CStr(Double.Parse(txtWatDens.Text, _Shared.styles, _Shared.curC) * 0.00043352777777777774 * 1000.0)
                ElseIf OLDWatDensity = 4 Then
                    txtWatDens.Text = CStr(Double.Parse(txtWatDens.Text, _Shared.styles, _Shared.curC) * 4.420756845755182)
                End If
            ElseIf cboWatDensityRC.SelectedIndex = 4 Then
                If OLDWatDensity = 0 Then
                    txtWatDens.Text = CStr(Double.Parse(txtWatDens.Text, _Shared.styles, _Shared.curC) / 144.0 / 4.420756845755182)
                ElseIf OLDWatDensity = 1 Then
                    txtWatDens.Text = CStr(Double.Parse(txtWatDens.Text, _Shared.styles, _Shared.curC) * 0.0000980665)
                ElseIf OLDWatDensity = 2 Then
                    txtWatDens.Text = CStr(Double.Parse(txtWatDens.Text, _Shared.styles, _Shared.curC) * 0.0000980665 * 1000.0)
                ElseIf OLDWatDensity = 3 Then
                    txtWatDens.Text = CStr(Double.Parse(txtWatDens.Text, _Shared.styles, _Shared.curC) / 4.420756845755182)
                End If
            End If
        End If

        ' This is always recorded last, so the next change converts from the unit the text box now
        ' holds.
        OLDWatDensity = cboWatDensityRC.SelectedIndex
    End Sub

End Class
