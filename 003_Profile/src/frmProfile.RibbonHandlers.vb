Imports System.Windows.Forms.DataVisualization.Charting
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1Command
Imports C1.Win.C1Ribbon
Imports C1.C1Excel
Imports System.IO.MemoryStream
Imports DevComponents.DotNetBar

Partial Public Class frmProfile
    Inherits C1RibbonForm

    Private Sub InitializeFontFaceComboBox()
        Dim fontFamilies As FontFamily() = Nothing
        Dim family As FontFamily = Nothing
        Dim g As Graphics = CreateGraphics()
        fontFamilies = FontFamily.GetFamilies(g)
        ' The Graphics is only needed to list the families, so it is disposed straight away.
        g.Dispose()
        For Each family In fontFamilies
            FontFaceComboBox.Items.Add(New RibbonButton(family.Name))
        Next
    End Sub

    Private Sub UpdateFontGroupBasedOnCurrentTextSelection()
        Dim selectionFont As New Font(ReportFont, ReportFontSize) ' have to give font defaults or won't show up in combo

        If selectionFont Is Nothing Then
            FontFaceComboBox.Text = ""
            FontSizeComboBox.Text = ""
        Else
            FontFaceComboBox.Text = selectionFont.FontFamily.Name
            FontSizeComboBox.Text = selectionFont.Size.ToString()
        End If
    End Sub

    Private Sub FontFaceComboBox_ChangeCommitted(sender As Object, e As EventArgs) Handles FontFaceComboBox.ChangeCommitted
        My.Settings.ReportFont = FontFaceComboBox.Text
        ReportFont = FontFaceComboBox.Text
    End Sub

    Private Sub FontSizeComboBox_ChangeCommitted(sender As Object, e As EventArgs) Handles FontSizeComboBox.ChangeCommitted
        Dim temp As String
        temp = FontSizeComboBox.Text
        ' A non-numeric size is ignored, and the saved size stays as it was.
        Dim size As Double
        If Double.TryParse(temp, size) Then
            ReportFontSize = size
            My.Settings.ReportFontSize = ReportFontSize
        End If
    End Sub

    Private Sub btnGlobalQaQi_Click(sender As Object, e As EventArgs) Handles btnGlobalQaQi.Click
        Dim temp As String
        GlobalQaQi = My.Settings.GlobalQaQi
        temp = InputBox("Please input required Global Qa/Qi value", "Set Global Qa/Qi", GlobalQaQi)
        ' If the entry isn't a number, GlobalQaQi keeps its stored value and nothing is saved.
        Dim value As Double
        If Double.TryParse(temp, value) Then
            GlobalQaQi = value
            My.Settings.GlobalQaQi = GlobalQaQi
        End If
        If GlobalQaQi > 0 Then
            txtAband.Text = GlobalQaQi
            txtFWQa.Text = GlobalQaQi
        End If
    End Sub


    Private Sub cboProfileType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboProfileType.SelectedIndexChanged
        ' Only index 1 means Well; any other index, including -1, falls back to Field.
        If cboProfileType.SelectedIndex = 1 Then
            ProfileType = "Well"
            TabField.Visible = False
            TabPageWell.Visible = True
            ' The tab is made visible before it is selected.
            TabMain.SelectedTab = TabPageWell
        Else
            ProfileType = "Field"
            TabField.Visible = True
            TabMain.SelectedTab = TabField
            TabPageWell.Visible = False
        End If
        My.Settings.ProfileType = ProfileType
    End Sub

    Private Sub cboCalcFrequency_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCalcFrequency.SelectedIndexChanged
        Select Case cboCalcFrequency.SelectedIndex
            Case 0
                ProfileFrequency = "Monthly"
                lblPlateauDuration.Text = "Plateau duration [months]"
            ' Semi-annual steps still state plateau duration in years, not half-years.
            Case 1
                ProfileFrequency = "Semi-Annual"
                lblPlateauDuration.Text = "Plateau duration [years]"
            Case 2
                ProfileFrequency = "Annual"
                lblPlateauDuration.Text = "Plateau duration [years]"
        End Select
        My.Settings.ProfileFrequency = ProfileFrequency
        ' Called after ProfileFrequency is set and saved.
        Init_Buildup()
    End Sub

    Private Sub cboUnits_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboUnits.SelectedIndexChanged
        ' Conversions run only when the index really changes. OldUnits starts at 0 (Oilfield), so
        ' picking Oilfield first converts nothing, and re-selecting the same units can't convert
        ' values twice.
        If OldUnits = cboUnits.SelectedIndex Then Exit Sub
        ' The field type comes from its combo, and the build-up and wells from their grids, as
        ' Calculate takes them, so arrays a stopped Calculate cleared are not converted over the
        ' rates shown. TabChange_BU runs only on a first rate, as it prompts on an empty grid.
        If cboFieldtype.SelectedIndex = 0 Then
            FieldType = "Oil"
        Else
            FieldType = "Gas/Gas Condensate"
        End If
        Dim firstBURate As Double
        If Double.TryParse(gridBuildUp.Item(0, 1), AllNumberStyles, curC, firstBURate) AndAlso firstBURate <> 0 Then TabChange_BU()
        TabChange_Wells1()
        If cboUnits.SelectedIndex = 1 Then
            ProfileUnits = "Metric"
            Oilfield_to_Metric()
        Else
            ProfileUnits = "Oilfield"
            Metric_to_Oilfield()
        End If
        ' Updated only after the conversion, so OldUnits always names the units the displayed
        ' values are in.
        OldUnits = cboUnits.SelectedIndex
        My.Settings.ProfileUnits = ProfileUnits
        FieldUnits(FieldType, ProfileUnits)
        ' Results shown are cleared, then recalculated from the converted inputs, so none stands
        ' under the new captions even when the recalculation stops at an input message.
        If lblTotalProduction.Text <> "" Then
            Clear_Results()
            btnCalculate_Click(btnCalculate, New System.EventArgs())
        End If

    End Sub

End Class
