Imports EORgui

' The Infill layer grid stores a row when the grid is left, and a Quick Screen case comes back
' whole from its file.
Public Class LayerGridAndCaseFileTests

    <Fact>
    Sub AnInfillLayerRowIsStoredOnlyWhenComplete()
        Dim f As Form = ModelFormTests.Opened(GetType(frmInfill))
        Dim layers As Object = Member(f, "gridLayers")
        ' h is the array object itself. The later checks see new values only if gridLayers_Leave
        ' writes into this same array.
        Dim h As Double() = CType(Member(f, "VH1"), Double())
        Dim before As Double = h(1)
        ' Only column 1 is filled, so the row is incomplete and VH1(1) must keep its earlier
        ' value.
        layers(1, 1) = "50"
        CallPrivate(f, "gridLayers_Leave", Nothing, EventArgs.Empty)
        Assert.Equal(before, h(1))
        ' With columns 2 and 3 also filled, a second Leave stores all three values.
        layers(1, 2) = "0.2" : layers(1, 3) = "100"
        CallPrivate(f, "gridLayers_Leave", Nothing, EventArgs.Empty)
        Assert.Equal(50, h(1))
        Assert.Equal(0.2, CType(Member(f, "VPHI"), Double())(1))
        Assert.Equal(100, CType(Member(f, "VKX"), Double())(1))
        f.Close()
    End Sub

    <Fact>
    Sub AQuickScreenCaseOpensWithEveryField()
        Dim f As Form = ModelFormTests.Opened(GetType(frmQuickScreen))
        Dim file As String = Path.Combine(Path.GetTempPath(), "p001every.eqs")
        ' Deleting the old file first means the open below can only read this save.
        IO.File.Delete(file)
        Dim values As New Dictionary(Of String, String) From {{"txtTitle", "Case B"}, {"txtAPI", "40"}, {"txtVISO", "0.3"},
            {"txtOilSaturation", "0.6"}, {"txtDepth", "7000"}, {"txtTemperature", "150"}, {"txtPERM", "100"}}
        For Each kv In values
            CType(Member(f, kv.Key), TextBox).Text = kv.Value
        Next
        Dim lists As New Dictionary(Of String, Integer) From {{"cboFormation", 1}, {"cboThickness", 2}, {"cboComposition", 2}}
        For Each kv In lists
            CType(Member(f, kv.Key), ComboBox).SelectedIndex = kv.Value
        Next
        AnswerFileDialog(CType(Member(f, "sdlgTextFile"), FileDialog), file, Sub() Press(f, "btnSave"))
        ' btnNew clears the form, so the values checked afterwards come back from the file.
        Press(f, "btnNew")
        Assert.Empty(AnswerFileDialog(CType(Member(f, "odlgTextFile"), FileDialog), file, Sub() Press(f, "btnOpen")))
        For Each kv In values
            Assert.Equal(kv.Value, CType(Member(f, kv.Key), TextBox).Text)
        Next
        For Each kv In lists
            Assert.Equal(kv.Value, CType(Member(f, kv.Key), ComboBox).SelectedIndex)
        Next
        ' Takes the temporary path off m_MruList, so later tests do not carry it in their
        ' recent-file list.
        Member(f, "m_MruList").Remove(file)
        f.Close()
    End Sub

    <Fact>
    Sub ASteamFloodTableRowWithEmptyCellsIsStoredWhenTheGridIsLeft()
        Dim f As Form = ModelFormTests.Opened(GetType(frmSteamFlood))
        Dim steam As Object = Member(f, "gridSteam")
        ' Fills only columns 0 and 1 of row 1. Unlike the Infill layer grid, the row is still
        ' stored with its other cells empty.
        steam(1, 0) = "100" : steam(1, 1) = "328"
        CallPrivate(f, "gridSteam_Leave", Nothing, EventArgs.Empty)
        Assert.Equal(100, CType(Member(f, "PTAB"), Double())(1))
        Assert.Equal(328, CType(Member(f, "TTAB"), Double())(1))
        Dim viscosity As Object = Member(f, "gridViscosity")
        viscosity(1, 0) = "200" : viscosity(1, 1) = "2"
        CallPrivate(f, "gridViscosity_Leave", Nothing, EventArgs.Empty)
        Assert.Equal(200, CType(Member(f, "TIAB"), Double())(1))
        Assert.Equal(2, CType(Member(f, "UMUTB"), Double())(1))
        f.Close()
    End Sub

End Class
