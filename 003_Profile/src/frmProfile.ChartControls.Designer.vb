Partial Class frmProfile
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    Friend WithEvents lblCoreyNo As DevComponents.DotNetBar.LabelX
    Friend WithEvents chartWell As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chartGORNp As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chartGpTime As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chartNpfw As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chartMain As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents colorSchemeMenu As C1.Win.C1Ribbon.RibbonMenu
    Friend WithEvents blue2007Button As C1.Win.C1Ribbon.RibbonToggleButton
    Friend WithEvents silver2007Button As C1.Win.C1Ribbon.RibbonToggleButton
    Friend WithEvents black2007Button As C1.Win.C1Ribbon.RibbonToggleButton
    Friend WithEvents blue2010Button As C1.Win.C1Ribbon.RibbonToggleButton
    Friend WithEvents silver2010Button As C1.Win.C1Ribbon.RibbonToggleButton
    Friend WithEvents black2010Button As C1.Win.C1Ribbon.RibbonToggleButton
    Friend WithEvents windows7Button As C1.Win.C1Ribbon.RibbonToggleButton
    Friend WithEvents C1XLBook2 As C1.C1Excel.C1XLBook
    Friend WithEvents C1PdfDocument1 As C1.C1Pdf.C1PdfDocument
    Friend WithEvents chkFacilitiesAbandonmentF As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents lblFacAbandDateF As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtFacAbandDateF As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkWInjMaxVR As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCondCGR As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblCondCGR As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCondAPI As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblCondAPI As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkGasShrinkage As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents lblGasSF2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblGasSF As DevComponents.DotNetBar.LabelX
End Class
