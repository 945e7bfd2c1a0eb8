Partial Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    Friend WithEvents txtGradientValueFrom As C1.Win.C1Ribbon.RibbonTextBox
    Friend WithEvents cboGradientFrom As C1.Win.C1Ribbon.RibbonComboBox
    Friend WithEvents txtGradientValueTo As C1.Win.C1Ribbon.RibbonTextBox
    Friend WithEvents cboGradientTo As C1.Win.C1Ribbon.RibbonComboBox
    Friend WithEvents chartMain As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chartExcess As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chartMobility As System.Windows.Forms.DataVisualization.Charting.Chart
End Class
