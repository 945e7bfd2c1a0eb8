Imports DevComponents.DotNetBar

''' <summary>
''' Form whose code applies the saved visual style each time it loads, choosing among seven named
''' styles.
''' </summary>
Public Class frmWellSchematic

    ''' <summary>
    ''' Load runs before the form is first shown, so the style is chosen before anything is drawn.
    ''' Setting the style here means every new instance re-reads myVisualStyle.
    ''' </summary>
    Private Sub frmWellSchematic_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Maps the saved style name onto the shared StyleManager; an unrecognised name leaves the
        ' current style unchanged.
        If myVisualStyle = "Office2007Blue" Then
            StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2007Blue
        ElseIf myVisualStyle = "Office2007Silver" Then
            StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2007Silver
        ElseIf myVisualStyle = "Office2007Black" Then
            StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2007Black
        ElseIf myVisualStyle = "Office2010Blue" Then
            StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Blue
        ElseIf myVisualStyle = "Office2010Silver" Then
            StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Silver
        ElseIf myVisualStyle = "Office2010Black" Then
            StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Black
        ElseIf myVisualStyle = "Windows7" Then
            StyleManager.Style = DevComponents.DotNetBar.eStyle.Windows7Blue
        End If
    End Sub

End Class
