Partial Public Class frmMain

    ' The colour scheme buttons: each applies its style through SetVisualStyle and keeps it for the
    ' next start (frmMain_Load reads My.Settings.VisualStyle).
    Private Sub colorScheme_Click(ByVal sender As Object, ByVal e As EventArgs) Handles blue2007Button.Click, silver2007Button.Click, black2007Button.Click, blue2010Button.Click, silver2010Button.Click, black2010Button.Click, windows7Button.Click
        ' Windows7 is the starting value, and no test below checks windows7Button. So that button,
        ' and any other sender, selects Windows7. Each If compares the sender with a different
        ' button, so at most one of them can change the value.
        Dim style As String = "Windows7"
        If sender Is blue2007Button Then style = "Office2007Blue"
        If sender Is silver2007Button Then style = "Office2007Silver"
        If sender Is black2007Button Then style = "Office2007Black"
        If sender Is blue2010Button Then style = "Office2010Blue"
        If sender Is silver2010Button Then style = "Office2010Silver"
        If sender Is black2010Button Then style = "Office2010Black"
        ' All seven toggles are cleared before SetVisualStyle runs, so only the toggle it presses
        ' for the chosen style stays down.
        For Each b As C1.Win.C1Ribbon.RibbonToggleButton In {blue2007Button, silver2007Button, black2007Button, blue2010Button, silver2010Button, black2010Button, windows7Button}
            b.Pressed = False
        Next
        _Shared.myVisualStyle = style
        My.Settings.VisualStyle = style
        SetVisualStyle(style)
    End Sub

End Class
