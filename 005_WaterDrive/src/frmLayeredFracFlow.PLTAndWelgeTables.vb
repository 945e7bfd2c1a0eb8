' Fills the form's PLT grid and Welge grid from arrays computed elsewhere in the class, and styles
' a chart that plots cumulative layer production against cumulative thickness. Grid_PLT and
' Grid_Welge each clear the grid content, call their Init routine, then write one row per layer or
' per point, so the arrays must be filled before either is called. AppUnits picks oilfield or
' metric labels for both the PLT grid headers and the chart axis titles. The chart takes most of
' its look from the _Shared settings, and a few fixed values set here override them.
Option Strict Off
Option Explicit On
Partial Friend Class frmLayeredFracFlow
	Inherits System.Windows.Forms.Form


#Region "PLT Table"
    ''' <summary>
    ''' Rebuilds the PLT grid header from scratch. ClearFlags.All wipes styling as well as content,
    ''' so captions, widths and alignment must be set again after it. Any AppUnits value other than
    ''' "Oilfield" gets the metric captions.
    ''' </summary>
    Private Sub Init_PLT()
        With gridPLTTable
            .Clear(C1.Win.C1FlexGrid.ClearFlags.All)
            ' The header row is three default rows tall so that captions split into up to three
            ' lines with vbCrLf (for example Cumulative, Oil rate and the unit) are not cut off.
            .Rows(0).Height = 3 * .Rows.DefaultSize
            .Cols(0).Caption = "Layer" & vbCrLf & "Number"
            If AppUnits = "Oilfield" Then
                .Cols(1).Caption = "Oil rate" & vbCrLf & "[stb/d]"
                .Cols(2).Caption = "Water rate" & vbCrLf & "[stb/d]"
                .Cols(3).Caption = "Liquid rate" & vbCrLf & "[stb/d]"
                .Cols(4).Caption = "Cumulative" & vbCrLf & "Oil rate" & vbCrLf & "[stb/d]"
                .Cols(5).Caption = "Cumulative" & vbCrLf & "Water rate" & vbCrLf & "[stb/d]"
                .Cols(6).Caption = "Cumulative" & vbCrLf & "Liquid rate" & vbCrLf & "[stb/d]"
            Else
                .Cols(1).Caption = "Oil rate" & vbCrLf & "[sm³/d]"
                .Cols(2).Caption = "Water rate" & vbCrLf & "[sm³/d]"
                .Cols(3).Caption = "Liquid rate" & vbCrLf & "[sm³/d]"
                .Cols(4).Caption = "Cumulative" & vbCrLf & "Oil rate" & vbCrLf & "[sm³/d]"
                .Cols(5).Caption = "Cumulative" & vbCrLf & "Water rate" & vbCrLf & "[sm³/d]"
                .Cols(6).Caption = "Cumulative" & vbCrLf & "Liquid rate" & vbCrLf & "[sm³/d]"

            End If
            ' The fws caption is the same in both unit systems, so it is set once, outside the
            ' unit branch.
            .Cols(7).Caption = "fws" & vbCrLf & "[fraction]"
            Dim i As Integer

            ' Width -1 resets each column to the grid default before AutoSizeCols fits it.
            ' TextAlignFixed centres only the fixed header cells and leaves data cells unchanged.
            For i = 0 To .Cols.Count - 1

                .Cols(i).Width = -1
                .Cols(i).TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter


            Next i

            ' The argument 30 is extra space added to each column beyond its measured content
            ' width.
            .AutoSizeCols(30)
            .Visible = True

        End With

    End Sub

    ''' <summary>
    ''' Shows per-layer results for one selected case. SelIndex is the first index of every PLT
    ''' array and picks which computed case is displayed. The layer index starts at 1, so layer k
    ''' lands on grid row k, directly under the header row.
    ''' </summary>
    Private Sub Grid_PLT(ByVal SelIndex As Integer)

        ' Only content is cleared here, and Init_PLT then does a full clear and restores the
        ' headers. Rows left over from an earlier selection with more layers therefore never
        ' remain.
        gridPLTTable.Clear(C1.Win.C1FlexGrid.ClearFlags.Content)

        ' Initialize flex grid 
        Init_PLT()

        ' Load grid 

        With gridPLTTable
            ' With no layers, the grid keeps only its header captions.
            If NoLayers > 0 Then

                Dim Col As Integer


                ' Col is used as the row index, not a column index. The column positions 0 to 7
                ' are fixed and must match the captions set in Init_PLT.
                For Col = 1 To NoLayers
                    ' Format "#" prints the layer number with no decimals.
                    .SetData(Col, 0, Format(LayerNo(Col), "#"))
                    .SetData(Col, 1, Format(PLTOilRate(SelIndex, Col), "N2"))
                    .SetData(Col, 2, Format(PLTWaterRate(SelIndex, Col), "N2"))
                    .SetData(Col, 3, Format(PLTLiquidRate(SelIndex, Col), "N2"))
                    .SetData(Col, 4, Format(PLTCumOilRate(SelIndex, Col), "N2"))
                    .SetData(Col, 5, Format(PLTCumWaterRate(SelIndex, Col), "N2"))
                    .SetData(Col, 6, Format(PLTCumLiquidRate(SelIndex, Col), "N2"))
                    ' The last column is derived, not stored: cumulative water divided by
                    ' cumulative liquid for that layer, shown to six decimals. For example, 30
                    ' water over 120 liquid gives 0.250000.
                    .SetData(Col, 7, Format(PLTCumWaterRate(SelIndex, Col) / PLTCumLiquidRate(SelIndex, Col), "N6"))
                Next
                ' Columns are refitted after loading, because the widths of the values are only
                ' known now. This pass uses 15 of extra space, where the header-only fit in
                ' Init_PLT used 30.
                .AutoSizeCols(15)

            End If
        End With
    End Sub

#End Region
#Region "Welge Table"
    ''' <summary>
    ''' Loads the Welge table. NoPoints is the last index of the point arrays, which are read from
    ''' index 0, so NoPoints + 1 rows are written, with point i on grid row i + 1 below the header.
    ''' </summary>
    Private Sub Grid_Welge(ByVal NoPoints As Integer)

        ' Content is cleared before Init_Welge runs and before any data is written. No values from
        ' an earlier, longer run remain beyond the new last row.
        gridWelge.Clear(C1.Win.C1FlexGrid.ClearFlags.Content)

        ' Initialize flex grid 
        Init_Welge()

        ' Load grid 

        With gridWelge
            ' A NoPoints of 0 or less leaves the table without data, even though index 0 exists in
            ' the arrays.
            If NoPoints > 0 Then

                Dim i As Integer

                For i = 0 To NoPoints
                    ' Columns 0 to 8 take Sw, fwe, DeltaSw, Deltafw, Wid, AvgSw, Avgfw, Npd and
                    ' fws in that fixed order, all at the same index i and all to six decimals.
                    .SetData(i + 1, 0, Format(Sw(i), "N6"))
                    .SetData(i + 1, 1, Format(fwe(i), "N6"))
                    .SetData(i + 1, 2, Format(DeltaSw(i), "N6"))
                    .SetData(i + 1, 3, Format(Deltafw(i), "N6"))
                    .SetData(i + 1, 4, Format(Wid(i), "N6"))
                    .SetData(i + 1, 5, Format(AvgSw(i), "N6"))
                    .SetData(i + 1, 6, Format(Avgfw(i), "N6"))
                    .SetData(i + 1, 7, Format(Npd(i), "N6"))
                    .SetData(i + 1, 8, Format(fws(i), "N6"))
                Next

            End If
        End With
    End Sub

#End Region
#Region "Welge Graph"
    ''' <summary>
    ''' Applies the shared chart look to the given chart and sets up its plot area for cumulative
    ''' production against cumulative thickness. The chart must already contain a chart area named
    ''' "ChartArea1" and a legend named "Legend1", because every setting is looked up by those
    ''' names.
    ''' </summary>
    Private Sub InitPLTChartSettings(ByVal chartName As System.Windows.Forms.DataVisualization.Charting.Chart)
        With chartName
            .BackColor = _Shared.ChartBackColor
            .BackSecondaryColor = _Shared.ChartBackGradientEndColor
            .BackGradientStyle = _Shared.ChartBackGradientType
            .BorderColor = _Shared.ChartBorderColor
            .BorderlineDashStyle = _Shared.ChartBorderStyle
            .BorderWidth = _Shared.ChartBorderWidth
            .AntiAliasing = DataVisualization.Charting.AntiAliasingStyles.All
            ' When transparency is on, the plot area and the legend drop their own fills, so the
            ' chart's outer background shows through. Otherwise they take the shared inner-chart
            ' colours and gradient.
            If _Shared.Transparent = True Then
                .ChartAreas("ChartArea1").BackColor = Color.Transparent
                .ChartAreas("ChartArea1").BackSecondaryColor = Color.Transparent
                .ChartAreas("ChartArea1").BackGradientStyle = DataVisualization.Charting.GradientStyle.None
                .Legends("Legend1").BackColor = Color.Transparent
                .Legends("Legend1").BackSecondaryColor = Color.Transparent
                .Legends("Legend1").BackGradientStyle = DataVisualization.Charting.GradientStyle.None


            Else
                .ChartAreas("ChartArea1").BackColor = _Shared.ChartChartBackColor
                .ChartAreas("ChartArea1").BackSecondaryColor = _Shared.ChartChartBackGradientEndColor
                .ChartAreas("ChartArea1").BackGradientStyle = _Shared.ChartChartBackGradientType
                .Legends("Legend1").BackColor = _Shared.ChartChartBackColor
                .Legends("Legend1").BackSecondaryColor = _Shared.ChartChartBackGradientEndColor
                .Legends("Legend1").BackGradientStyle = _Shared.ChartChartBackGradientType
            End If

            .ChartAreas("ChartArea1").AxisX.TitleForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisX2.TitleForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY.TitleForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY2.TitleForeColor = _Shared.ChartAxisLabelColor

            .ChartAreas("ChartArea1").AxisX.LabelStyle.ForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisX2.LabelStyle.ForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY.LabelStyle.ForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY2.LabelStyle.ForeColor = _Shared.ChartAxisLabelColor

            ' All four axes label with two fixed decimals, so 1234.5 shows as 1234.50.
            .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F2"
            .ChartAreas("ChartArea1").AxisX2.LabelStyle.Format = "F2"
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F2"
            .ChartAreas("ChartArea1").AxisY2.LabelStyle.Format = "F2"

            .ChartAreas("ChartArea1").AxisX.LineColor = _Shared.ChartAxisXLineColor
            .ChartAreas("ChartArea1").AxisX2.LineColor = _Shared.ChartAxisXLineColor
            .ChartAreas("ChartArea1").AxisY.LineColor = _Shared.ChartAxisYLineColor
            .ChartAreas("ChartArea1").AxisY2.LineColor = _Shared.ChartAxisYLineColor
            .ChartAreas("ChartArea1").AxisX.MajorGrid.LineColor = _Shared.ChartAxisXMajorGridLineColor
            .ChartAreas("ChartArea1").AxisX2.MajorGrid.LineColor = _Shared.ChartAxisXMajorGridLineColor
            .ChartAreas("ChartArea1").AxisY.MajorGrid.LineColor = _Shared.ChartAxisYMajorGridLineColor
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineColor = _Shared.ChartAxisYMajorGridLineColor
            .ChartAreas("ChartArea1").AxisX.LineDashStyle = _Shared.ChartAxisXLineStyle
            .ChartAreas("ChartArea1").AxisX2.LineDashStyle = _Shared.ChartAxisXLineStyle
            .ChartAreas("ChartArea1").AxisY.LineDashStyle = _Shared.ChartAxisYLineStyle
            .ChartAreas("ChartArea1").AxisY2.LineDashStyle = _Shared.ChartAxisYLineStyle
            .ChartAreas("ChartArea1").AxisX.MajorGrid.LineDashStyle = _Shared.ChartAxisXMajorGridLineStyle
            .ChartAreas("ChartArea1").AxisX2.MajorGrid.LineDashStyle = _Shared.ChartAxisXMajorGridLineStyle
            .ChartAreas("ChartArea1").AxisY.MajorGrid.LineDashStyle = _Shared.ChartAxisYMajorGridLineStyle
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineDashStyle = _Shared.ChartAxisYMajorGridLineStyle

            .ChartAreas("ChartArea1").AxisX.LineWidth = _Shared.ChartAxisXLineWidth
            .ChartAreas("ChartArea1").AxisX2.LineWidth = _Shared.ChartAxisXLineWidth
            .ChartAreas("ChartArea1").AxisY.LineWidth = _Shared.ChartAxisYLineWidth
            .ChartAreas("ChartArea1").AxisY2.LineWidth = _Shared.ChartAxisYLineWidth
            .ChartAreas("ChartArea1").AxisX.MajorGrid.LineWidth = _Shared.ChartAxisXMajorGridLineWidth
            .ChartAreas("ChartArea1").AxisX2.MajorGrid.LineWidth = _Shared.ChartAxisXMajorGridLineWidth
            .ChartAreas("ChartArea1").AxisY.MajorGrid.LineWidth = _Shared.ChartAxisYMajorGridLineWidth
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineWidth = _Shared.ChartAxisYMajorGridLineWidth

            .ChartAreas("ChartArea1").ShadowOffset = _Shared.ChartShadowOffset

            ' Scroll bars use the system Control colours by name. Only their line colour follows
            ' the matching axis line colour.
            .ChartAreas("ChartArea1").AxisX.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisX.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisX.ScrollBar.LineColor = _Shared.ChartAxisXLineColor
            .ChartAreas("ChartArea1").AxisY.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.LineColor = _Shared.ChartAxisYLineColor

            .ChartAreas("ChartArea1").AxisX.RoundAxisValues()
            .ChartAreas("ChartArea1").AxisX2.RoundAxisValues()
            .ChartAreas("ChartArea1").AxisY.RoundAxisValues()
            .ChartAreas("ChartArea1").AxisY2.RoundAxisValues()
            .ChartAreas("ChartArea1").IsSameFontSizeForAllAxes = True

            .ChartAreas("ChartArea1").AxisX.TitleFont = New System.Drawing.Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("ChartArea1").AxisX2.TitleFont = New System.Drawing.Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.TitleFont = New System.Drawing.Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("ChartArea1").AxisY2.TitleFont = New System.Drawing.Font(_Shared.AxisFont, _Shared.AxisFontSize)

            .ChartAreas("ChartArea1").AxisX.LabelStyle.Font = New System.Drawing.Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("ChartArea1").AxisX2.LabelStyle.Font = New System.Drawing.Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Font = New System.Drawing.Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("ChartArea1").AxisY2.LabelStyle.Font = New System.Drawing.Font(_Shared.AxisFont, _Shared.AxisFontSize)

            ' Cursor and selection positions snap to steps of 0.01 axis units, in line with the
            ' two-decimal labels.
            .ChartAreas("ChartArea1").CursorX.Interval = 0.01
            .ChartAreas("ChartArea1").CursorY.Interval = 0.01

            ' The primary X and Y axes are set back to True near the end of this method, and the
            ' later value wins. Only X2 and Y2 keep False.
            .ChartAreas("ChartArea1").AxisX.IsStartedFromZero = False
            .ChartAreas("ChartArea1").AxisX2.IsStartedFromZero = False
            .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = False
            .ChartAreas("ChartArea1").AxisY2.IsStartedFromZero = False
            ' Reversing Y and Y2 puts zero thickness at the top, so cumulative thickness grows
            ' downward.
            .ChartAreas("ChartArea1").AxisY.IsReversed = True
            .ChartAreas("ChartArea1").AxisY2.IsReversed = True

            .ChartAreas("ChartArea1").AxisX.ScaleView.Zoomable = True
            .ChartAreas("ChartArea1").AxisY.ScaleView.Zoomable = True
            ' NaN leaves the smallest scroll step unset instead of fixing it to a size.
            .ChartAreas("ChartArea1").AxisX.ScaleView.SmallScrollMinSize = Double.NaN
            .ChartAreas("ChartArea1").AxisY.ScaleView.SmallScrollMinSize = Double.NaN
            .ChartAreas("ChartArea1").AxisX.ScrollBar.IsPositionedInside = True
            .ChartAreas("ChartArea1").AxisY.ScrollBar.IsPositionedInside = True


            ' Fixed minimums of 0 anchor both primary axes at the origin whatever the data range.
            ' The maximums stay automatic.
            .ChartAreas("ChartArea1").AxisX.Minimum = 0
            .ChartAreas("ChartArea1").AxisY.Minimum = 0

            .ChartAreas("ChartArea1").Position.Auto = True
            .ChartAreas("ChartArea1").InnerPlotPosition.Auto = True

            .ChartAreas("ChartArea1").AxisX.IsMarginVisible = True
            .ChartAreas("ChartArea1").AxisY.LabelStyle.IsEndLabelVisible = True

            .ChartAreas("ChartArea1").AxisY.Enabled = DataVisualization.Charting.AxisEnabled.True
            ' As in the PLT grid, any unit setting other than "Oilfield" gives metric axis titles.
            If AppUnits = "Oilfield" Then
                .ChartAreas("ChartArea1").AxisY.Title = "Cumulative Thickness [ft]"
                .ChartAreas("ChartArea1").AxisX.Title = "Cumulative Layer Production [stb/d]"
            Else
                .ChartAreas("ChartArea1").AxisY.Title = "Cumulative Thickness [m]"
                .ChartAreas("ChartArea1").AxisX.Title = "Cumulative Layer Production [m³/d]"
            End If

            .Legends("Legend1").BorderColor = Color.Black
            .Legends("Legend1").BorderWidth = 1
            .Legends("Legend1").BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid
            .Legends("Legend1").Font = New System.Drawing.Font(_Shared.LegendFont, _Shared.LegendFontSize)
            .Legends("Legend1").IsEquallySpacedItems = True
            .Legends("Legend1").IsTextAutoFit = False
            .Legends("Legend1").Position.Auto = True
            ' Legend options are matched as exact strings, and any value not recognised falls to
            ' the last branch. A blank or misspelled setting therefore gives Table style here,
            ' Right docking and Far alignment below.
            If _Shared.LegendType = "Row" Then
                .Legends("Legend1").LegendStyle = DataVisualization.Charting.LegendStyle.Row
            ElseIf _Shared.LegendType = "Column" Then
                .Legends("Legend1").LegendStyle = DataVisualization.Charting.LegendStyle.Column
            Else : .Legends("Legend1").LegendStyle = DataVisualization.Charting.LegendStyle.Table

            End If
            If _Shared.LegendDock = "Top" Then
                .Legends("Legend1").Docking = DataVisualization.Charting.Docking.Top
            ElseIf _Shared.LegendDock = "Bottom" Then
                .Legends("Legend1").Docking = DataVisualization.Charting.Docking.Bottom
            ElseIf _Shared.LegendDock = "Left" Then
                .Legends("Legend1").Docking = DataVisualization.Charting.Docking.Left
            Else : .Legends("Legend1").Docking = DataVisualization.Charting.Docking.Right


            End If
            If _Shared.LegendAlign = "Near" Then
                .Legends("Legend1").Alignment = StringAlignment.Near
            ElseIf _Shared.LegendAlign = "Center" Then
                .Legends("Legend1").Alignment = StringAlignment.Center
            Else
                .Legends("Legend1").Alignment = StringAlignment.Far
            End If

            ' An empty InsideChartArea places the legend outside the plot area, docked to the
            ' chart edge.
            If _Shared.LegendPlace = "Inside" Then
                .Legends("Legend1").InsideChartArea = "ChartArea1"
            Else
                .Legends("Legend1").InsideChartArea = ""
            End If

            ' This closing block repeats several earlier settings. Because it runs last, its
            ' values are the ones that take effect, which matters for IsStartedFromZero when the
            ' earlier lines are edited.
            .ChartAreas("ChartArea1").Position.Auto = True
            .ChartAreas("ChartArea1").InnerPlotPosition.Auto = True

            .ChartAreas("ChartArea1").AxisX.RoundAxisValues()
            .ChartAreas("ChartArea1").AxisY.RoundAxisValues()
            ' Enabling both the cursor and selection on each axis lets the user drag out a range.
            ' Together with the zoomable scale views, this zooms the plot to that range.
            .ChartAreas("ChartArea1").CursorX.IsUserSelectionEnabled = True
            .ChartAreas("ChartArea1").CursorX.IsUserEnabled = True
            .ChartAreas("ChartArea1").CursorY.IsUserSelectionEnabled = True
            .ChartAreas("ChartArea1").CursorY.IsUserEnabled = True
            .ChartAreas("ChartArea1").AxisX.IsStartedFromZero = True
            .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = True
            .ChartAreas("ChartArea1").AxisX.IsMarginVisible = True
            .ChartAreas("ChartArea1").AxisX.ScaleView.Zoomable = True
            .ChartAreas("ChartArea1").AxisY.ScaleView.Zoomable = True
            .ChartAreas("ChartArea1").AxisX.ScrollBar.IsPositionedInside = True
            .ChartAreas("ChartArea1").AxisY.ScrollBar.IsPositionedInside = True
            .AntiAliasing = DataVisualization.Charting.AntiAliasingStyles.All
        End With
    End Sub

#End Region

End Class
