' Draws the coning results on the chart and grid, resets the form to an empty case, and handles
' opening and saving .cnh files. chartMain_AddXY and GridFill both read the same arrays at indexes
' 1 to 40, so timeOzkan, timePapa, fwcalc and timeRatio must be filled before either is called.
' NewFile zeros the shared inputs, clears text boxes, resets the grid and history, and hides the
' chart. Opening a file, whether from the Open button or the recent-file list, calls NewFile
' before LoadData, so a load always starts from that empty state.
Imports DevComponents.DotNetBar
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Color
Imports C1.Win.C1FlexGrid

Partial Friend Class frmHConing
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    Private WithEvents odlgTextFile As System.Windows.Forms.OpenFileDialog
    Private WithEvents sdlgTextFile As System.Windows.Forms.SaveFileDialog

    ' The document's data.

    Private Sub chartMain_AddXY()
        Dim I As Integer
        With chartMain
            'Ozkan and Raghavan ,Papatzacos
            If .Series.IndexOf("Ozkan and Raghavan") > -1 Then
                .Series.RemoveAt(.Series.IndexOf("Ozkan and Raghavan"))
            End If
            If .Series.IndexOf("Papatzacos") > -1 Then
                .Series.RemoveAt(.Series.IndexOf("Papatzacos"))
            End If
            If .Series.IndexOf("Actual") > -1 Then
                .Series.RemoveAt(.Series.IndexOf("Actual"))
            End If
            .Series.Add("Ozkan and Raghavan")
            .Series.Add("Papatzacos")
            .Series("Ozkan and Raghavan").IsVisibleInLegend = True
            .Series("Ozkan and Raghavan").ChartType = DataVisualization.Charting.SeriesChartType.Line
            .Series("Ozkan and Raghavan").MarkerStyle = SelectMarkerOR
            .Series("Ozkan and Raghavan").BorderWidth = 2
            .Series("Ozkan and Raghavan").Color = SelectColorOR
            .Series("Papatzacos").IsVisibleInLegend = True
            .Series("Papatzacos").ChartType = DataVisualization.Charting.SeriesChartType.Line
            .Series("Papatzacos").BorderWidth = 2
            .Series("Papatzacos").MarkerStyle = SelectMarkerPa
            .Series("Papatzacos").Color = SelectColorPa
            .Series("Ozkan and Raghavan").MarkerSize = _Shared.MarkerSize
            .Series("Papatzacos").MarkerSize = _Shared.MarkerSize

            ' Both correlation curves share fwcalc as the water cut on Y and differ only in their
            ' time arrays on X. Indexes run 1 to 40, so index 0 of each array is never plotted.
            For I = 1 To 40
                .Series("Ozkan and Raghavan").Points.AddXY(timeOzkan(I), fwcalc(I))
                .Series("Papatzacos").Points.AddXY(timePapa(I), fwcalc(I))
            Next
            ' Measured points are drawn only when some exist. After NewFile, NoNpPoints is 0 and
            ' the old Actual series has already been removed above, so no stale points remain.
            If NoNpPoints > 0 Then
                .Series.Add("Actual")
                .Series("Actual").IsVisibleInLegend = True
                .Series("Actual").MarkerStyle = SelectMarkerAct
                .Series("Actual").ChartType = DataVisualization.Charting.SeriesChartType.Point
                .Series("Actual").BorderWidth = 2
                .Series("Actual").MarkerSize = _Shared.MarkerSize
                .Series("Actual").Color = SelectColorAct
                For I = 1 To NoNpPoints
                    .Series("Actual").Points.AddXY(ActTime(I), ActWatercut(I))
                Next
            End If

            .Invalidate()
            ' ResetAutoValues makes the axes recompute their automatic limits, so a new data range
            ' is not clipped by the scale of the previous plot.
            .ResetAutoValues()
            .Refresh()

            .Visible = True
            ' The series are filled even when hidden, so showing or hiding a curve only needs
            ' Enabled to change and not a redraw of the points.
            .Series("Ozkan and Raghavan").Enabled = DispOR
            .Series("Papatzacos").Enabled = DispPa
        End With
        chartMain.Visible = True
    End Sub

    Private Sub GridFill()
        Dim t As Integer
        With C1FlexGridResults
            .Clear(ClearFlags.All)
            ' The header row is made twice the default height because the captions below split
            ' onto two lines with vbCrLf.
            .Rows(0).Height = 2 * .Rows.DefaultSize
            .Cols(0).Caption = "t/t(bt)"
            .Cols(1).Caption = "Ozkan and Raghavan" & vbCrLf & "Time (days)"
            .Cols(2).Caption = "Papatzacos" & vbCrLf & "Time (days)"
            .Cols(3).Caption = "Kuo and DesBrisay" & vbCrLf & "fw (fraction)"

            ' Grid row t shows array index t, so rows 1 to 40 line up with the plotted points.
            ' Ratios and water cut get four decimals and times one, so 0.123456 shows as 0.1235
            ' and 152.37 days as 152.4.
            For t = 1 To 40
                C1FlexGridResults(t, 0) = Format(timeRatio(t), "N4")
                C1FlexGridResults(t, 1) = Format(timeOzkan(t), "N1")
                C1FlexGridResults(t, 2) = Format(timePapa(t), "N1")
                C1FlexGridResults(t, 3) = Format(fwcalc(t), "N4")
            Next

            For t = 0 To .Cols.Count - 1
                .Cols(t).TextAlignFixed = TextAlignEnum.CenterCenter
            Next
            .AutoSizeCols(15)
        End With
    End Sub

    Private Sub NewFile()
        ' The export buttons stay off until new results exist.
        btnPDF.Enabled = False
        btnExcel.Enabled = False
        Thickness = 0
        GOCThickness = 0
        OWCThickness = 0
        WellLength = 0
        WellRadius = 0
        Xe = 0
        Ye = 0
        kh = 0
        kv = 0
        Poro = 0
        Muo = 0
        Bo = 0
        Rhow = 0
        Rhoo = 0
        Rhog = 0
        Sor = 0
        Swc = 0
        OilRate = 0
        Muw = 0
        Bw = 0
        EPkrw = 0
        EPkro = 0
        ' Clearing the measured-point count makes the next chart draw skip the Actual series.
        NoNpPoints = 0

        Me.Text = APP_NAME

        ' Controls holds only direct children, so a text box nested inside another container on
        ' this panel is not cleared. That is why each group box is walked on its own.
        For Each ctlItem As Object In Me.TabControlPanel1.Controls
            If TypeOf ctlItem Is System.Windows.Forms.TextBox Then
                Dim txtBox As TextBox
                txtBox = CType(ctlItem, TextBox)
                txtBox.Text = ""
            End If
        Next

        For Each ctlItem As Object In Me.grpCritRate.Controls
            If TypeOf ctlItem Is System.Windows.Forms.TextBox Then
                Dim txtBox As TextBox
                txtBox = CType(ctlItem, TextBox)
                txtBox.Text = ""
            End If
        Next

        For Each ctlItem As Object In Me.grpTimeBT.Controls
            If TypeOf ctlItem Is System.Windows.Forms.TextBox Then
                Dim txtBox As TextBox
                txtBox = CType(ctlItem, TextBox)
                txtBox.Text = ""
            End If
        Next


        For Each ctlItem As Object In Me.grpOptHeight.Controls
            If TypeOf ctlItem Is System.Windows.Forms.TextBox Then
                Dim txtBox As TextBox
                txtBox = CType(ctlItem, TextBox)
                txtBox.Text = ""
            End If
        Next

        Init_ResultsGrid()
        Init_History()

        chartMain.Visible = False


    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        NewFile()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        With sdlgTextFile
            .Title = "Save Horizontal Well Water Coning File As ..."
            .AddExtension = True
            .CheckPathExists = True
            .CreatePrompt = False
            ' OverwritePrompt asks the user before replacing an existing file, and AddExtension
            ' appends .cnh when the typed name has none.
            .OverwritePrompt = True
            .ValidateNames = True

            .DefaultExt = "CNH"
            .Filter = "Horizontal Water Coning Data (*.cnh)|*.cnh"

            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.Cursor = Cursors.WaitCursor

                ' Both name fields get the chosen path, and it goes onto the recent-file list
                ' before the data are written.
                ConingFileName = .FileName
                m_FileName = .FileName

                m_MruList.Add(m_FileName)

                SaveData(m_FileName)

                Me.Cursor = Cursors.Default
            End If

            .Title = "Save As ..."
        End With
    End Sub


    Private Sub btnOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpen.Click

        With odlgTextFile
            .CheckFileExists = True
            .CheckPathExists = True
            .DefaultExt = "CNH"
            .DereferenceLinks = True
            .Filter = "Horizontal Water Coning Data (*.cnh)|*.cnh"
            .Multiselect = False
            .RestoreDirectory = True
            .ShowHelp = True
            .ShowReadOnly = False
            .Title = "Select a Horizontal Well Water Coning File to open"
            .ValidateNames = True

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                Me.Cursor = Cursors.WaitCursor

                ' The form is reset before loading, so any value the file does not set stays zero
                ' rather than keeping the previous case.
                NewFile()
                ConingFileName = .FileName
                m_FileName = .FileName

                m_MruList.Add(m_FileName)
                ' The menu is redrawn so the new recent-file entry shows at once.
                mnuBar.Refresh()
                LoadData(m_FileName)
                Me.Cursor = Cursors.Default
            End If
        End With
    End Sub

    ''' <summary>
    ''' Reopens a recent file through the same reset-then-load path as the Open button.
    ''' </summary>
    Private Sub m_MruList_OpenFile(ByVal file_name As String) Handles m_MruList.OpenFile
        Me.Cursor = Cursors.WaitCursor

        NewFile()
        LoadData(file_name)
        mnuBar.Refresh()
        ConingFileName = file_name
        Me.Cursor = Cursors.Default
    End Sub


End Class
