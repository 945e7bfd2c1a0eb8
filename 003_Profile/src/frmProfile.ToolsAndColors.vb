Option Strict Off
Option Explicit On

Imports System
Imports System.Math
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class frmProfile
	Inherits C1.Win.C1Ribbon.C1RibbonForm

    Private Sub btnDepletionGOR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDepletionGOR.Click
        'Display depletion form
        Dim frm As New frmDepletion
        Dim sAppPath As String
        ' Refreshes the recovery and GOR boxes only when the dialog returns OK and a profile of
        ' TotalMonths months exists. fGOR is read at index 1 and at index TotalMonths as the first
        ' and last months.
        If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            If TotalMonths <> 0 Then
                txtSRecovery.Text = Format(fCumGasProd(TotalMonths), "0.00")
                txtRsi.Text = Format(fGOR(1), "0.00")
                txtRsf.Text = Format(fGOR(TotalMonths), "0.00")
                ' Assigning a NumericUpDown value outside Minimum..Maximum throws, so an
                ' out-of-range Curve leaves udCurve unchanged.
                If Curve >= udCurve.Minimum And Curve <= udCurve.Maximum Then
                    udCurve.Value = Curve
                End If
            End If
            ' Unlike btnDepletion_Click, this recalculates on OK even when TotalMonths is 0.
            btnCalculate_Click(btnCalculate, New System.EventArgs())
        End If
        frm.Dispose()
    End Sub

    Private Sub chkAssocWells_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAssocWells.CheckedChanged
        ' Keeps the enabled state of the well-details controls in step with CalcAssocWells.
        If chkAssocWells.Checked Then
            grpWellDetails.Enabled = True
            tabWellDetails.Enabled = True
            CalcAssocWells = True
        ElseIf chkAssocWells.Checked = False Then
            grpWellDetails.Enabled = False
            tabWellDetails.Enabled = False
            CalcAssocWells = False
        End If
    End Sub

    Private Sub chkAssocProduction_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAssocProduction.CheckedChanged
        ' Keeps grpAssocHydProd enabled only while CalcAssocHydProd is True.
        If chkAssocProduction.Checked Then
            grpAssocHydProd.Enabled = True
            CalcAssocHydProd = True
        ElseIf chkAssocProduction.Checked = False Then
            grpAssocHydProd.Enabled = False
            CalcAssocHydProd = False
        End If
    End Sub

    Private Sub chkAssocWaterProd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAssocWaterProd.CheckedChanged
        ' Keeps grpAssocWatProd enabled only while CalcAssocWatProd is True.
        If chkAssocWaterProd.Checked Then
            grpAssocWatProd.Enabled = True
            CalcAssocWatProd = True
        ElseIf chkAssocWaterProd.Checked = False Then
            grpAssocWatProd.Enabled = False
            CalcAssocWatProd = False
        End If
    End Sub

    Public Sub CopyListView(ByRef lvwView As ListView, ByVal sSeparator As String)


        'This function will copy all ListView rows to the clipboard
        'to paste them to E-mails or spreadsheets - this is the code you need when you do not like the "automatic" copying done by the framework
        Dim lvwItem As ListViewItem

        Dim sTempString As String = ""
        Dim sTempClipboardString As String = ""

        Dim iCount As Integer

        Dim iColCount As Integer = 0
        iColCount = lvwView.Columns.Count - 1

        If iColCount < 0 Then iColCount = 0

        Try

            With lvwView
                For Each lvwItem In .Items
                    'Write out each line from the list view
                    sTempString = lvwItem.Text & sSeparator  'All list views usually have at least one column

                    If iColCount > 0 Then
                        'Add additional columns
                        For iCount = 1 To iColCount
                            ' Only the last column has no separator after it, so each line has
                            ' exactly one field per column.
                            If iCount < iColCount Then
                                ' SubItems(iCount) throws if an item has fewer subitems than the
                                ' list has columns. The Catch then shows a message and nothing is
                                ' copied.
                                sTempString = sTempString & lvwItem.SubItems(iCount).Text & sSeparator
                            Else
                                sTempString = sTempString & lvwItem.SubItems(iCount).Text
                            End If


                        Next


                    End If

                    'Attach the line to the clipboard text
                    sTempClipboardString = sTempClipboardString & sTempString & vbNewLine
                    sTempString = ""

                Next


            End With


            If sTempClipboardString.Length > 0 Then

                ' vbNewLine is CR+LF, two characters, so this drops only the final line break. An
                ' empty list never reaches here and leaves the clipboard unchanged.
                sTempClipboardString = sTempClipboardString.Substring(0, Len(sTempClipboardString) - 2) 'Remove the last vbcrlf

                ' Passing True keeps the text on the clipboard after the application exits.
                Clipboard.SetDataObject(sTempClipboardString, True) 'Copy text


            End If


        Catch ex As Exception

            MessageBox.Show("Error while coping items", "Copy Error", MessageBoxButtons.OK)


        End Try


    End Sub
    ''' <summary>
    ''' Copies a header row followed by every item row, using the same row format as CopyListView.
    ''' </summary>
    Public Sub CopyAllListView(ByRef lvwView As ListView, ByVal sSeparator As String)

        'This function will copy the column titles and all ListView rows to the clipboard
        'to paste them to E-mails or spreadsheets - this is the code you need when you do not like the "automatic" copying done by the framework

        Dim sTempString As String = ""
        Dim sTempClipboardString As String = ""

        Dim iCount As Integer = 0
        Dim sTemp As String = ""
        Dim sTemp2 As String = ""
        Dim lvwItem As ListViewItem
        Dim sTempString2 As String = ""
        Dim sTempClipboardString2 As String = ""
        Dim iCount2 As Integer = 0
        Dim iColCount As Integer = 0
        Dim i As Integer

        Try
            With lvwView
                For iCount = 0 To .Columns.Count - 1
                    sTemp = .Columns.Item(iCount).Text
                    If iCount < .Columns.Count - 1 Then
                        sTemp2 = sTemp2 & sTemp & sSeparator
                    Else
                        sTemp2 = sTemp2 & sTemp
                    End If
                Next
            End With


            iColCount = 0
            sTempString2 = ""
            sTempClipboardString2 = ""
            iColCount = lvwView.Columns.Count - 1

            If iColCount < 0 Then iColCount = 0
            With lvwView
                For Each lvwItem In .Items
                    'Write out each line from the list view
                    sTempString2 = lvwItem.Text & sSeparator  'All list views usually have at least one column

                    If iColCount > 0 Then
                        'Add additional columns
                        For i = 1 To iColCount
                            If i < iColCount Then
                                sTempString2 = sTempString2 & lvwItem.SubItems(i).Text & sSeparator
                            Else

                                sTempString2 = sTempString2 & lvwItem.SubItems(i).Text
                            End If


                        Next

                    End If

                    'Attach the line to the clipboard text
                    sTempClipboardString2 = sTempClipboardString2 & sTempString2 & vbNewLine
                    sTempString2 = ""
                Next

            End With


            If sTempClipboardString2.Length > 0 Then

                sTempClipboardString2 = sTempClipboardString2.Substring(0, Len(sTempClipboardString2) - 2) 'Remove the last vbcrlf
                ' The header row is added only when at least one item exists. An empty list copies
                ' nothing, not even the titles.
                sTempClipboardString2 = sTemp2 & vbNewLine & sTempClipboardString2
                Clipboard.SetDataObject(sTempClipboardString2, True) 'Copy text

            End If


        Catch ex As Exception

            MessageBox.Show("Error while coping column titles", "Copy Error", MessageBoxButtons.OK)


        End Try


    End Sub
    ''' <summary>
    ''' Copies only the column titles as a single line with no trailing separator.
    ''' </summary>
    Public Sub CopyColumnHeadersInListView(ByRef lvwView As ListView, ByVal sSeparator As String)


        'This function will copy the ListView column titles to the clipboard
        'to paste them to E-mails or spreadsheets - this is the code you need when you do not like the "automatic" copying done by the framework


        Dim iCount As Byte = 0
        Dim sTemp As String = ""
        Dim sTemp2 As String = ""

        Dim iColCount As Byte = 0

        Try

            With lvwView
                ' The Byte counter holds 0 to 255. With no columns the limit of -1 does not fit a
                ' Byte, so the loop fails and the Catch message is shown.
                For iCount = 0 To .Columns.Count - 1
                    sTemp = .Columns.Item(iCount).Text
                    If iCount < .Columns.Count - 1 Then
                        sTemp2 = sTemp2 & sTemp & sSeparator
                    Else
                        sTemp2 = sTemp2 & sTemp
                    End If
                Next


            End With


            Clipboard.SetDataObject(sTemp2, True) 'Copy text

        Catch ex As Exception

            MessageBox.Show("Error while coping column titles", "Copy Error", MessageBoxButtons.OK)


        End Try


    End Sub

    ''' <summary>
    ''' Converts the area already in txtArea from the previously selected unit (OldArea) to the
    ''' newly selected one. Index order is 0 sq. miles, 1 acres, 2 sq. feet, 3 sq. km, 4 hectares, 5
    ''' sq. meters. Most paths go through square feet: 27878400 per sq. mile, 43560 per acre,
    ''' 10.7639104167097 per sq. meter.
    ''' </summary>
    Private Sub cboArea_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboArea.SelectedIndexChanged
        'This event handler controls the area conversion
        Dim val As Double


        If txtArea.Text <> "" Then
            ' Reselecting the same unit must not convert the value a second time.
            If cboArea.SelectedIndex = OldArea Then Exit Sub
            ' If the text does not parse, val is 0 and the converted text becomes "0".
            Double.TryParse(txtArea.Text, AllNumberStyles, curC, val)
            If cboArea.SelectedIndex = 0 Then 'square miles
                If OldArea = 1 Then 'acres
                    ' For example, 640 acres * 43560 / 27878400 = 1 square mile.
                    txtArea.Text = CStr(val * acrestofeet2 / miles2tofeet2)
                ElseIf OldArea = 2 Then 'sq. feet
                    txtArea.Text = CStr(val / miles2tofeet2)
                ElseIf OldArea = 3 Then 'sq. km
                    txtArea.Text = CStr(val * metre2tofeet2 * 1000000 / miles2tofeet2)
                ElseIf OldArea = 4 Then 'hectares
                    txtArea.Text = CStr(val * metre2tofeet2 * 10000 / miles2tofeet2)
                ElseIf OldArea = 5 Then  'sq. meters
                    txtArea.Text = CStr(val * metre2tofeet2 / miles2tofeet2)
                End If
            ElseIf cboArea.SelectedIndex = 1 Then  'acres
                If OldArea = 0 Then
                    txtArea.Text = CStr(val * miles2tofeet2 / acrestofeet2)
                ElseIf OldArea = 2 Then
                    txtArea.Text = CStr(val / acrestofeet2)
                ElseIf OldArea = 3 Then
                    txtArea.Text = CStr(val * metre2tofeet2 * 1000000 / acrestofeet2)
                ElseIf OldArea = 4 Then
                    txtArea.Text = CStr(val * metre2tofeet2 * 10000 / acrestofeet2)
                ElseIf OldArea = 5 Then
                    txtArea.Text = CStr(val * metre2tofeet2 / acrestofeet2)
                End If
            ElseIf cboArea.SelectedIndex = 2 Then 'Square feet
                If OldArea = 0 Then
                    txtArea.Text = CStr(val * miles2tofeet2)
                ElseIf OldArea = 1 Then
                    txtArea.Text = CStr(val * acrestofeet2)
                ElseIf OldArea = 3 Then
                    txtArea.Text = CStr(val * metre2tofeet2 * 1000000)
                ElseIf OldArea = 4 Then
                    txtArea.Text = CStr(val * metre2tofeet2 * 10000)
                ElseIf OldArea = 5 Then
                    txtArea.Text = CStr(val * metre2tofeet2)
                End If
            ElseIf cboArea.SelectedIndex = 3 Then ' Converted to sq. km
                If OldArea = 0 Then
                    ' 0.386102... is square miles per square km, so 1 sq. mile / 0.386102 = 2.59
                    ' sq. km.
                    txtArea.Text = CStr(val / 0.38610215854244506)
                ElseIf OldArea = 1 Then
                    txtArea.Text = CStr(val / 247.10538146716485)
                ElseIf OldArea = 2 Then
                    txtArea.Text = CStr(val / 10763910.4167097)
                ElseIf OldArea = 4 Then
                    txtArea.Text = CStr(val / 100)
                ElseIf OldArea = 5 Then
                    txtArea.Text = CStr(val / 1000000)
                End If
            ElseIf cboArea.SelectedIndex = 4 Then 'Converted to hectares
                If OldArea = 0 Then
                    ' 0.00386102... is square miles per hectare, so 1 sq. mile gives about 259
                    ' hectares.
                    txtArea.Text = CStr(val / 0.0038610215854244503)
                ElseIf OldArea = 1 Then
                    ' 2.4710538... is acres per hectare, so 10 acres gives about 4.047 hectares.
                    txtArea.Text = CStr(val / 2.4710538146716483)
                ElseIf OldArea = 2 Then
                    txtArea.Text = CStr(val / 107639.104167097)
                ElseIf OldArea = 3 Then
                    txtArea.Text = CStr(val * 100)
                ElseIf OldArea = 5 Then
                    txtArea.Text = CStr(val / 10000)
                End If
            ElseIf cboArea.SelectedIndex = 5 Then 'Converted to sq. meters
                If OldArea = 0 Then
                    txtArea.Text = CStr(val * miles2tofeet2 / metre2tofeet2)
                ElseIf OldArea = 1 Then
                    txtArea.Text = CStr(val * acrestofeet2 / metre2tofeet2)
                ElseIf OldArea = 2 Then
                    txtArea.Text = CStr(val / metre2tofeet2)
                ElseIf OldArea = 3 Then
                    txtArea.Text = CStr(val * 1000000)
                ElseIf OldArea = 4 Then
                    txtArea.Text = CStr(val * 10000)
                End If
            End If
        End If
        ' OldArea is updated even when txtArea is empty, so the next conversion starts from the
        ' unit now shown. An unknown index matches no branch and leaves the text unchanged.
        OldArea = cboArea.SelectedIndex
    End Sub

    Private Sub F1HelpButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F1HelpButton.Click

        'This event handler displays Help screens
        ItsThere = FileExists(Application.StartupPath & "\" & "Profilehelp.exe")
        ' The help executable is checked first, so a missing file gives a message rather than an
        ' exception from ShowHelp.
        If ItsThere Then
            Help.ShowHelp(Me, Application.StartupPath & "\" & "Profilehelp.exe")
        Else
            MessageBox.Show("Error loading help file Profilehelp.exe", "Load Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub


    Private Sub mnuReportFont_Activate(ByVal sender As Object, ByVal e As System.EventArgs)
        'This event handler displays the Font Dialog box to change font types and sizes
        ReportFont = My.Settings.ReportFont
        ReportFontSize = CSng(My.Settings.ReportFontSize)
        ' Building the Font from saved settings can throw, and the Catch reports the error with
        ' the exception text.
        Try
            With fdlgText
                .Font = New Font(ReportFont, ReportFontSize)
                .ShowEffects = False
                .AllowScriptChange = False
                .AllowSimulations = False
                .AllowVectorFonts = False
                .AllowVerticalFonts = False
                .FixedPitchOnly = False
                .FontMustExist = True
                ' The dialog only offers sizes from 4 to 48 points.
                .MaxSize = 48
                .MinSize = 4
                If .ShowDialog() = DialogResult.OK Then
                    ReportFont = .Font.Name
                    ReportFontSize = .Font.Size
                    My.Settings.ReportFont = ReportFont
                    My.Settings.ReportFontSize = ReportFontSize
                End If
            End With
        Catch err As Exception
            MessageBox.Show(err.Message, APP_NAME)
            Exit Sub
        End Try
    End Sub

    Private Sub txtFieldName_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFieldName.Leave
        ' Needs chartMain to have at least one title whenever DisplayTitle is True.
        If DisplayTitle Then  'changes the chart title if necessary
            ChartTitle = txtFieldName.Text
            chartMain.Titles(0).Text = ChartTitle
        End If
    End Sub

    Private Sub btnScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScreen.Click
        'This routine allows the user to capture the current screen
        Dim bm As Bitmap = captureForm(Me, area.clientRectangle)
        ' SetImage keeps the captured bitmap on the clipboard after the application exits.
        Clipboard.SetImage(bm)
        MessageBox.Show("Active Screen Successfully Captured to Clipboard", APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub btnWellScheduler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWellScheduler.Click
        'This event handler displays the well scheduler form
        Dim frm As New frmWellScheduler

        ' StartDate is set before the dialog opens, so the scheduler sees the start month chosen
        ' on this form.
        StartDate = FindSOCM(dtStart.Value)
        If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then


            ' ReDim without Preserve clears any earlier schedule and gives indices 0 to 150.
            ' Filling starts at 1, so CalcWells must not exceed 150.
            ReDim calcDate(150)
            ReDim calcNoWells(150)
            ReDim calcWellName(150)

            For i As Integer = 1 To CalcWells
                calcDate(i) = FindSOCM(WellsPeriod(i))
                ' Each scheduled entry stands for a single well.
                calcNoWells(i) = 1
            Next i

            NoWellSched = CalcWells
            GridFill_Wells2()



        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here.
        frm.Dispose()

    End Sub
    

    Private Sub btnActualProfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActualProfile.Click
        'This event handler displays the extract actual data form
        Dim frm As New frmActual
        Dim sAppPath As String
        If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            

        End If

        frm.Dispose()
    End Sub


    Private Sub btnBackcalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackcalculate.Click
        'This event handler displays the back calculate decline form
        Dim frm As New frmBackCalcDecline
        If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            


        End If

        frm.Dispose()
    End Sub

    Private Sub btnWellPI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWellPI.Click
        'This event handler displays the Well PI calculations
        Dim frm As New frmWellPI


        If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

        End If


        frm.Dispose()
    End Sub

    Private Sub btnDepletion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDepletion.Click
        'Display depletion form
        Dim frm As New frmDepletion
        Dim sAppPath As String
        If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

            If TotalMonths <> 0 Then
                txtSRecovery.Text = Format(fCumGasProd(TotalMonths), "0.00")
                txtRsi.Text = Format(fGOR(1), "0.00")
                txtRsf.Text = Format(fGOR(TotalMonths), "0.00")
                If Curve >= udCurve.Minimum And Curve <= udCurve.Maximum Then
                    udCurve.Value = Curve
                End If
                ' Here the recalculation runs only when TotalMonths is non-zero.
                btnCalculate_Click(btnCalculate, New System.EventArgs())
            End If


        End If

        frm.Dispose()
    End Sub

    Private Sub btnPVTCalculations_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPVTCalculations.Click
        'This event handler displays the PVT Calculations form
        Dim frm As New frmPVT
        If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

        End If

        frm.Dispose()
    End Sub
    Private Sub btnRFEstimate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRFEstimate.Click


        'This event handler displays the Recovery Factor form
        Dim frm As New frmRF

        If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

        End If

        frm.Dispose()
    End Sub
    Private Sub btnQuickVLPIPR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuickVLPIPR.Click

        'This event handler displays the Quick VLP/IPR form
        Dim frm As New frmQuickVLPIPR

        If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
        End If
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' The set...Color routines share one pattern. Each stores the colour, redraws the chart only
    ''' if a report has points, and then saves the colour to My.Settings whether or not a redraw
    ''' happened.
    ''' </summary>
    Public Sub setOilColor(ByVal SelectedColor As System.Drawing.Color)
        'This routine sets the color attribute(s) of the chart objects
        OilColor = SelectedColor
        If ReportPoints > 0 Then
            ' An unset ProfileType falls back to the saved setting, so the chart is redrawn in the
            ' last used profile type.
            If ProfileType = Nothing Then
                ProfileType = My.Settings.ProfileType
            End If
            chartMain_AddXY(ProfileType, ReportPoints)
        End If
        My.Settings.OilColor = OilColor
    End Sub

    Public Sub setGasColor(ByVal SelectedColor As System.Drawing.Color)
        'This routine sets the color attribute(s) of the chart objects
        GasColor = SelectedColor
        If ReportPoints > 0 Then
            If ProfileType = Nothing Then
                ProfileType = My.Settings.ProfileType
            End If
            chartMain_AddXY(ProfileType, ReportPoints)
        End If
        My.Settings.GasColor = GasColor

    End Sub

    Public Sub setWaterColor(ByVal SelectedColor As System.Drawing.Color)
        'This routine sets the color attribute(s) of the chart objects
        WaterProdColor = SelectedColor
        If ReportPoints > 0 Then
            If ProfileType = Nothing Then
                ProfileType = My.Settings.ProfileType
            End If
            chartMain_AddXY(ProfileType, ReportPoints)
        End If
        My.Settings.WaterProdColor = WaterProdColor

    End Sub
    Public Sub setLiquidColor(ByVal SelectedColor As System.Drawing.Color)
        'This routine sets the color attribute(s) of the chart objects
        LiquidColor = SelectedColor
        If ReportPoints > 0 Then
            If ProfileType = Nothing Then
                ProfileType = My.Settings.ProfileType
            End If
            chartMain_AddXY(ProfileType, ReportPoints)
        End If
        My.Settings.LiquidColor = LiquidColor

    End Sub

    Public Sub setWIColor(ByVal SelectedColor As System.Drawing.Color)
        'This routine sets the color attribute(s) of the chart objects
        WaterInjColor = SelectedColor
        If ReportPoints > 0 Then
            If ProfileType = Nothing Then
                ProfileType = My.Settings.ProfileType
            End If
            chartMain_AddXY(ProfileType, ReportPoints)
        End If
        My.Settings.WaterInjColor = WaterInjColor

    End Sub

    Public Sub setGIColor(ByVal SelectedColor As System.Drawing.Color)
        'This routine sets the color attribute(s) of the chart objects
        GasInjColor = SelectedColor
        If ReportPoints > 0 Then
            If ProfileType = Nothing Then
                ProfileType = My.Settings.ProfileType
            End If
            chartMain_AddXY(ProfileType, ReportPoints)
        End If
        My.Settings.GasInjColor = GasInjColor

    End Sub

    Public Sub setGasCompColor(ByVal SelectedColor As System.Drawing.Color)
        'This routine sets the color attribute(s) of the chart objects
        GasCompColor = SelectedColor
        If ReportPoints > 0 Then
            If ProfileType = Nothing Then
                ProfileType = My.Settings.ProfileType
            End If
            chartMain_AddXY(ProfileType, ReportPoints)
        End If
        My.Settings.GasCompColor = GasCompColor

    End Sub

    Public Sub setGasSalesColor(ByVal SelectedColor As System.Drawing.Color)
        'This routine sets the color attribute(s) of the chart objects
        GasSalesColor = SelectedColor
        If ReportPoints > 0 Then
            If ProfileType = Nothing Then
                ProfileType = My.Settings.ProfileType
            End If
            chartMain_AddXY(ProfileType, ReportPoints)
        End If
        My.Settings.GasSalesColor = GasSalesColor

    End Sub
    Public Sub setWellSeriesColor(ByVal SelectedColor As System.Drawing.Color)
        'This routine sets the color attribute(s) of the chart objects
        WellSeriesColor = SelectedColor
        If ReportPoints > 0 Then
            If ProfileType = Nothing Then
                ProfileType = My.Settings.ProfileType
            End If
            chartMain_AddXY(ProfileType, ReportPoints)
        End If
        My.Settings.WellSeriesColor = WellSeriesColor

    End Sub
    ''' <summary>
    ''' The "Field Profile" series must already exist on chartMain, or the lookup by name fails. The
    ''' same applies to the other series-style routines below.
    ''' </summary>
    Public Sub setGradEndColor(ByVal SelectedColor As System.Drawing.Color)
        'This routine sets the color attribute(s) of the chart objects
        SeriesEndColor = SelectedColor
        chartMain.Series("Field Profile").BackSecondaryColor = SeriesEndColor
        My.Settings.SeriesEndColor = SeriesEndColor

    End Sub

    Public Sub setBackStyle(ByVal Selected As Integer)
        'This routine sets the color attribute(s) of the chart objects
        SeriesBackGradientType = Selected
        ' Selected is cast directly to GradientStyle, so it must be one of that enumeration's
        ' values.
        chartMain.Series("Field Profile").BackGradientStyle = CType(SeriesBackGradientType, GradientStyle)
        My.Settings.SeriesBackGradientType = SeriesBackGradientType

    End Sub

    Public Sub setBorderColor(ByVal SelectedColor As System.Drawing.Color)
        'This routine sets the color attribute(s) of the chart objects
        SeriesBorderColor = SelectedColor
        chartMain.Series("Field Profile").BorderColor = SeriesBorderColor
        My.Settings.SeriesBorderColor = SeriesBorderColor

    End Sub

    Public Sub setShadow(ByVal Selected As Integer)
        'This routine sets the color attribute(s) of the chart objects
        SeriesShadowOffset = Selected
        ' ShadowOffset is in pixels, and 0 turns the shadow off.
        chartMain.Series("Field Profile").ShadowOffset = SeriesShadowOffset
        My.Settings.SeriesShadowOffset = SeriesShadowOffset

    End Sub

    ''' <summary>
    ''' Switches cumulative curves on the chart, redrawing only when report points exist. The choice
    ''' is saved to My.Settings in either case.
    ''' </summary>
    Public Sub setChartCumulatives(ByVal Selected As Boolean)
        'This routine sets the color attribute(s) of the chart objects
        ChartCumulatives = Selected
        If ReportPoints > 0 Then
            If ProfileType = Nothing Then
                ProfileType = My.Settings.ProfileType
            End If
            chartMain_AddXY(ProfileType, ReportPoints)

        End If

        My.Settings.ChartCumulatives = ChartCumulatives
    End Sub


End Class
