Partial Class frmCGMPreds
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblLayerSTOOIP As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboAppUnits As DevComponents.DotNetBar.ComboBoxItem
    Public WithEvents txtThickness As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents lblThickness As DevComponents.DotNetBar.LabelX
    Public WithEvents txtDP As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents lblDP As DevComponents.DotNetBar.LabelX
    Public WithEvents lblDistinjprod As DevComponents.DotNetBar.LabelX
    Public WithEvents txtrei As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents lblrei As DevComponents.DotNetBar.LabelX
    Public WithEvents txtDistinjprod As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtWellRadius As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents lblBo As DevComponents.DotNetBar.LabelX
    Public WithEvents lblWellRadius As DevComponents.DotNetBar.LabelX
    Public WithEvents lblBw As DevComponents.DotNetBar.LabelX
    Friend WithEvents chartSimpleProfile As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents lblWif As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblQwi_fu As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblWiBreakthrough As DevComponents.DotNetBar.LabelX
    Friend WithEvents chartBaseProfile As System.Windows.Forms.DataVisualization.Charting.Chart
End Class
