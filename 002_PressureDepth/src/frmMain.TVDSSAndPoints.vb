Imports C1.Win.C1FlexGrid
Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

#Region "Member Variables"
#End Region

#Region "Recent Document List"
#End Region

    Private Sub lstLogName2_Click(sender As System.Object, e As System.EventArgs) Handles lstLogName2.Click

    End Sub

#Region "MSF Main Tab - Pressure Depth Sub-Tab"


    Private Sub chkTVDSS_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkTVDSS.CheckedChanged

        'Sets the boolean variable depending on if the user wants to plot on a TVDSS result
        If chkTVDSS.Checked = True Then
            ' TVDSS is stored as 1 or 0 rather than a Boolean and saved to the settings so the
            ' choice is kept for the next session.
            TVDSS = 1
        Else
            TVDSS = 0
        End If
        My.Settings.TVDSS = TVDSS

        'Changes the column labels depending on if the TVDSS or original depth measurement was selected
        If TVDSS = 1 Then

            ' DepthUnits 0 means feet; any other value gives metres.
            If DepthUnits = 0 Then lblPVTDepth.Text = "Depth [ft tvdss]" Else lblPVTDepth.Text = "Depth [m tvdss]"

            If DepthUnits = 0 Then lblGradMinDepth.Text = "Minimum Depth [ft tvdss]" Else lblGradMinDepth.Text = "Minimum Depth [m tvdss]"
            If DepthUnits = 0 Then lblGradMaxDepth.Text = "Maximum Depth [ft tvdss]" Else lblGradMaxDepth.Text = "Maximum Depth [m tvdss]"

            With Me.gridPressureDepth
                ' The depth column is column 3 here, column 1 in gridLayers and column 0 in
                ' gridLogs; vbCrLf splits each caption over two lines.
                If DepthUnits = 0 Then .Cols(3).Caption = "Depth" & vbCrLf & "[ft tvdss]" Else .Cols(3).Caption = "Depth" & vbCrLf & "[m tvdss]"
            End With

            With gridLayers
                If DepthUnits = 0 Then .Cols(1).Caption = "Depth" & vbCrLf & "[ft tvdss]" Else .Cols(1).Caption = "Depth" & vbCrLf & "[m tvdss]"
            End With

            With Me.gridLogs
                If DepthUnits = 0 Then .Cols(0).Caption = "Depth" & vbCrLf & "[ft tvdss]" Else .Cols(0).Caption = "Depth" & vbCrLf & "[m tvdss]"

            End With

        Else

            If DepthUnits = 0 Then lblPVTDepth.Text = "Depth [ft tvd]" Else lblPVTDepth.Text = "Depth [m tvd]"

            If DepthUnits = 0 Then lblGradMinDepth.Text = "Minimum Depth [ft tvd]" Else lblGradMinDepth.Text = "Minimum Depth [m tvd]"
            If DepthUnits = 0 Then lblGradMaxDepth.Text = "Maximum Depth [ft tvd]" Else lblGradMaxDepth.Text = "Maximum Depth [m tvd]"

            With Me.gridPressureDepth
                If DepthUnits = 0 Then .Cols(3).Caption = "Depth" & vbCrLf & "[ft tvd]" Else .Cols(3).Caption = "Depth" & vbCrLf & "[m tvd]"
            End With

            With gridLayers
                If DepthUnits = 0 Then .Cols(1).Caption = "Depth" & vbCrLf & "[ft tvd]" Else .Cols(1).Caption = "Depth" & vbCrLf & "[m tvd]"

            End With

            With Me.gridLogs
                If DepthUnits = 0 Then .Cols(0).Caption = "Depth" & vbCrLf & "[ft tvd]" Else .Cols(0).Caption = "Depth" & vbCrLf & "[m tvd]"

            End With

        End If

    End Sub

    Private Sub btnEnableAllPoints_Click(sender As System.Object, e As System.EventArgs) Handles btnEnableAllPoints.Click

        'If the well name is not selected then do nothing
        If Me.lstWellName.SelectedIndex = -1 Then Exit Sub
        ' Well numbers are 1-based in NoPoints_PD and Checked, while the combo box index is
        ' 0-based.
        WellSelect = Val(Me.lstWellName.SelectedIndex) + 1

        'Initialize styles for use in enabling and disabling points in the flexgrid
        Dim newStyle As CellStyle = Me.gridPressureDepth.Styles.Add("Control")
        newStyle.BackColor = Color.FromKnownColor(System.Drawing.KnownColor.Control)
        newStyle = Me.gridPressureDepth.Styles.Add("Window")
        newStyle.BackColor = Color.FromKnownColor(System.Drawing.KnownColor.Window)

        'For each row which is not empty, set the "checked" property to true
        For i As Integer = 1 To NoPoints_PD(WellSelect)
            ' Only rows with both a depth (column 3) and a column 4 value are changed; partly
            ' filled rows keep their state.
            If Not CStr(Me.gridPressureDepth(i, 3)) = "" And Not CStr(Me.gridPressureDepth(i, 4)) = "" Then
                Checked(WellSelect, i) = True
                ' Column 0 holds the row's check box and mirrors the Checked array.
                Me.gridPressureDepth(i, 0) = Checked(WellSelect, i)
                ' Columns 1 to 10 are shaded with the Control colour when a point is off and the
                ' Window colour when it is on.
                Dim cr As CellRange = gridPressureDepth.GetCellRange(i, 1, i, 10)
                If Checked(WellSelect, i) = False Then
                    cr.Style = gridPressureDepth.Styles("Control")
                Else
                    cr.Style = gridPressureDepth.Styles("Window")
                End If
            End If
        Next

        'Draw the graph
        Tab_Change()

    End Sub

    Private Sub btnDisbleAllPoints_Click(sender As System.Object, e As System.EventArgs) Handles btnDisableAllPoints.Click

        'If the well name is not selected then do nothing
        If Me.lstWellName.SelectedIndex = -1 Then Exit Sub
        WellSelect = Val(Me.lstWellName.SelectedIndex) + 1

        'Initialize styles for use in enabling and disabling points in the flexgrid
        Dim newStyle As CellStyle = Me.gridPressureDepth.Styles.Add("Control")
        newStyle.BackColor = Color.FromKnownColor(System.Drawing.KnownColor.Control)
        newStyle = Me.gridPressureDepth.Styles.Add("Window")
        newStyle.BackColor = Color.FromKnownColor(System.Drawing.KnownColor.Window)

        'For each row which is not empty, set the "checked" property to False
        For i As Integer = 1 To NoPoints_PD(WellSelect)
            ' Same rule as enabling: rows without both depth and column 4 values are not changed.
            If Not CStr(Me.gridPressureDepth(i, 3)) = "" And Not CStr(Me.gridPressureDepth(i, 4)) = "" Then
                Checked(WellSelect, i) = False
                Me.gridPressureDepth(i, 0) = Checked(WellSelect, i)
                Dim cr As CellRange = gridPressureDepth.GetCellRange(i, 1, i, 10)
                If Checked(WellSelect, i) = False Then
                    cr.Style = gridPressureDepth.Styles("Control")
                Else
                    cr.Style = gridPressureDepth.Styles("Window")
                End If
            End If
        Next

        'Draw the Graph
        Tab_Change()

    End Sub
#End Region

End Class
