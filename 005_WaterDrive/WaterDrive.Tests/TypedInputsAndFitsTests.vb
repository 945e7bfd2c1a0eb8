Imports WaterDrive
Imports System.Windows.Forms.DataVisualization.Charting

' Inputs typed as a user types them and the best fits the tools show, through the forms' own
' handlers.
<Collection("Forms")>
Public Class TypedInputsAndFitsTests

    <Fact>
    Sub LayeredFacilitiesRowTypedLeftToRight()
        Dim f As Form = Opened(GetType(frmLayeredFracFlow))
        ' The grid is held as Object, so its cells are indexed late-bound.
        Dim g As Object = Member(f, "gridFacCon")
        ' Each cell typed and left in turn, as Enter moves to the next one; the row counts once
        ' its water injection is in.
        For Each cell In {"0=Jan-2018", "1=20000", "2=60000", "3=80000", "4=90000"}
            g(1, CInt(cell.Split("="c)(0))) = cell.Split("="c)(1)
            ' The Leave handler runs after each cell, as it would when Enter moves to the next
            ' cell; this is how each typed value is committed.
            CallPrivate(f, "gridFacCon_Leave", g, EventArgs.Empty)
        Next
        Assert.Equal(1, CInt(Member(f, "FacConPoints")))
        ' FacWaterInj is read from index 1, and its first row holds the water injection typed in
        ' column 4.
        Assert.Equal(90000, CType(Member(f, "FacWaterInj"), Double())(1))
        f.Close()
    End Sub

    <Fact>
    Sub LayeredNewCaseRepaintsTheDateBoxItEmpties()
        Dim f As Form = Opened(GetType(frmLayeredFracFlow))
        Member(f, "TabControl1").SelectedTabIndex = 4          ' Prediction, its setup in front
        Member(f, "dtSStartDate").Value = New Date(2018, 1, 1)
        Member(f, "dtSEndDate").Value = New Date(2020, 12, 1)
        Dim box As Control = CType(Member(f, "dtSEndDate"), Control)
        ' Focus and DoEvents let the date box take focus before New is clicked, so the check
        ' covers a box that was focused when it was emptied.
        box.Focus()
        Application.DoEvents()
        Dim painted As Boolean = False
        ' The flag is set only if the box is repainted after New empties it.
        AddHandler box.Paint, Sub() painted = True
        Click(f, "btnNew_Click")
        Assert.Equal("", box.Text)
        Assert.True(painted, "the emptied box still shows its old date")
        f.Close()
    End Sub

    <Fact>
    Sub LayerAssistantCalculatesWithTheSmallestLag()
        Dim f As Form = Opened(GetType(frmLayerAssist))
        Click(f, "btnExample_Click")
        ' A lag of 5 is the smallest lag the test name refers to.
        Member(f, "udVarLag").Value = 5
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalculate_Click")))
        Assert.True(Number(f, "txtNoLayers") >= 1)
        f.Close()
    End Sub

    <Fact>
    Sub LogWORPredictsOnATypedMidTrend()
        Dim f As Form = Opened(GetType(frmLogWOR))
        Click(f, "btnExample_Click")
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalculate_Click")))
        SetText(f, "txtMidGradient", "0.5")
        SetText(f, "txtMidIntercept", "-1.2")
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalcPred_Click")))
        ' log10(WOR) rises by the typed gradient for each million barrels produced.
        Dim wor() As Double = CType(Member(f, "calcMid_WOR"), Double()), cum() As Double = CType(Member(f, "calcMid_OilCum"), Double())
        ' Worked example: with a gradient of 0.5, a rise of 2,000,000 in cum between points 1 and
        ' 12 gives a log10 ratio of 1, that is, a tenfold WOR.
        Assert.Equal(0.5 * (cum(12) - cum(1)) / 1000000.0, Math.Log10(wor(12) / wor(1)), 6)
        Assert.False(Double.IsInfinity(Number(f, "txtMid_RemRec")))
        f.Close()
    End Sub

    <Fact>
    Sub ReverseWelgeShowsItsFittedCoefficients()
        Dim f As Form = Opened(GetType(frmRevWelge))
        SetText(f, "txtSwc", "0.2") : SetText(f, "txtSor", "0.25") : SetText(f, "txtBo", "1.2") : SetText(f, "txtBw", "1")
        Dim Sw() As Double = CType(Member(f, "SelectSw"), Double()), fw() As Double = CType(Member(f, "Selectfw"), Double())
        ' Points on fw = -1 + 4 Sw - 2.5 Sw².
        For i As Integer = 1 To 4
            ' Sw runs from 0.5 to 0.8; at Sw 0.5, fw = -1 + 2 - 0.625 = 0.375. Four exact points
            ' on one quadratic fix its three coefficients.
            Sw(i) = 0.4 + 0.1 * i : fw(i) = -1 + 4 * Sw(i) - 2.5 * Sw(i) * Sw(i)
        Next
        SetMember(f, "SelectNumberPoints", 4)
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnBestFit_Click")))
        Assert.Equal(-1, Number(f, "txtSwea"), 4)
        Assert.Equal(4, Number(f, "txtSweb"), 4)
        Assert.Equal(-2.5, Number(f, "txtSwec"), 4)
        f.Close()
    End Sub

    <Fact>
    Sub LayeredExampleBestFitGivesACurve()
        Dim f As Form = Opened(GetType(frmLayeredFracFlow))
        Click(f, "btnExample_Click")
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalcFracFlow_Click")))
        For order As Integer = 0 To 1
            ' Index 0 fills Poly_fwe and index 1 fills Poly_fws; both orders are checked.
            Member(f, "cboBestFit").SelectedIndex = order
            Assert.Empty(AnswerDialogs(Sub() Click(f, "btnBestFit_Click")))
            Dim c() As String = {Text(f, "txtSwea"), Text(f, "txtSweb"), Text(f, "txtSwec")}
            ' The coefficients must not all read 1 in N6 format, so a fit that leaves every box at
            ' 1 fails here.
            Assert.False(c.All(Function(t) t = Format(1, "N6")), "order " & (order + 1) & ": " & String.Join(" / ", c))
            Dim curve() As Double = CType(Member(f, If(order = 0, "Poly_fwe", "Poly_fws")), Double())
            ' Every curve value must be a number from 0 to 1 inclusive.
            Assert.True(curve.All(Function(v) Not Double.IsNaN(v) AndAlso v >= 0 AndAlso v <= 1), "order " & (order + 1))
            Assert.True(CType(Member(f, "chartWelge"), Chart).Series("Bestfit Prediction Function").Points.Count > 0)
        Next
        f.Close()
    End Sub

    <Fact>
    Sub MarkerSizeTypedAsWordsLeavesTheSizeAsItWas()
        For Each tool In {Tuple.Create(GetType(frmHeterogeneity), "btnMarkerSizeInput_Click"), Tuple.Create(GetType(frmLayerAssist), "btnMarkerSize_Click")}
            Dim f As Form = Opened(tool.Item1)
            Click(f, "btnExample_Click")
            ' The setting is read before the click, so any change the dialog makes can be seen
            ' afterwards.
            Dim saved As Integer = CInt(WaterDrive.My.MySettings.Default.MarkerSize)
            ' The marker-size box is answered with words, as a user may type them.
            Dim t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   For Each box As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       ' Only a modal window holding a text box is answered; any
                                       ' other open form is skipped.
                                       Dim input As TextBox = If(box.Modal, box.Controls.OfType(Of TextBox).FirstOrDefault(), Nothing)
                                       If input Is Nothing Then Continue For
                                       input.Text = "large"
                                       ' Setting DialogResult on a modal form closes it, which
                                       ' returns control to the handler with "large" typed in.
                                       box.DialogResult = DialogResult.OK
                                   Next
                               End Sub
            t.Start()
            Try
                Click(f, tool.Item2)
            Finally
                ' The timer is stopped in Finally, so it cannot answer dialogs in later tests even
                ' if the click throws.
                t.Stop()
                t.Dispose()
            End Try
            Assert.Equal(saved, CInt(WaterDrive.My.MySettings.Default.MarkerSize))
            f.Close()
        Next
    End Sub

    <Fact>
    Sub LayerAssistantSaveWithAnUnreadableToleranceKeepsTheFile()
        Dim f As Form = Opened(GetType(frmLayerAssist))
        Click(f, "btnExample_Click")
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "p005tolerance.lad")
        ' The first save, made with valid inputs, writes the file that the second save must leave
        ' readable.
        CallPrivate(f, "SaveData", file)
        ' Saving again over the same file while the tolerance box holds words.
        SetText(f, "txtLayerTolerance", "one")
        ' The second save must raise exactly one message.
        Assert.Single(AnswerDialogs(Sub() CallPrivate(f, "SaveData", file)))
        Click(f, "btnNew_Click")
        AnswerDialogs(Sub() CallPrivate(f, "LoadData", file))
        ' The reload must find the 151 points that the first save wrote, so the refused save left
        ' the file readable.
        Assert.Equal(151, CInt(Member(f, "ImpPoints")))
        f.Close()
    End Sub

End Class
