Partial Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    Private WithEvents txtGradientsRange As C1.Win.C1Ribbon.RibbonTextBox
    Private WithEvents txtLogsRange As C1.Win.C1Ribbon.RibbonTextBox
    Private WithEvents size8Button As C1.Win.C1Ribbon.RibbonButton
    Private WithEvents size9Button As C1.Win.C1Ribbon.RibbonButton
    Private WithEvents size10Button As C1.Win.C1Ribbon.RibbonButton
    Private WithEvents size11Button As C1.Win.C1Ribbon.RibbonButton
    Private WithEvents size12Button As C1.Win.C1Ribbon.RibbonButton
    Private WithEvents size14Button As C1.Win.C1Ribbon.RibbonButton
    Private WithEvents size16Button As C1.Win.C1Ribbon.RibbonButton
    Private WithEvents size18Button As C1.Win.C1Ribbon.RibbonButton
    Private WithEvents size20Button As C1.Win.C1Ribbon.RibbonButton
    Private WithEvents size22Button As C1.Win.C1Ribbon.RibbonButton
    Private WithEvents size24Button As C1.Win.C1Ribbon.RibbonButton
    Private WithEvents size26Button As C1.Win.C1Ribbon.RibbonButton
    Private WithEvents size28Button As C1.Win.C1Ribbon.RibbonButton
    Private WithEvents size36Button As C1.Win.C1Ribbon.RibbonButton
    Private WithEvents size48Button As C1.Win.C1Ribbon.RibbonButton
    Private WithEvents size72Button As C1.Win.C1Ribbon.RibbonButton
    Private WithEvents txtDepthAxisTitle As C1.Win.C1Ribbon.RibbonTextBox
    Private WithEvents txtPressureAxisTitle As C1.Win.C1Ribbon.RibbonTextBox
    Friend WithEvents barMainChart As DevComponents.DotNetBar.Bar
    Friend WithEvents mbtnRegression As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mbtnSelectPoints As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mbtnEndSelectionFit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mbtnEndSelection As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mbtnStretchPVT As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mbtnCalcIntercept As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mbtnCalcDP As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mbtnDelIntercept As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mbtnXYAxisValue As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mbtnUnzoom As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents barExcessChart As DevComponents.DotNetBar.Bar
    Friend WithEvents lblWellName2 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents lstWellName2 As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents lblPVTName2 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents lstPVTName2 As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents lblLogName2 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents lstLogName2 As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents mbtn2StretchPVT As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mbtn2XYAxisValue As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mbtn2Unzoom As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents barMobilityChart As DevComponents.DotNetBar.Bar
    Friend WithEvents lblWellName3 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents lstWellName3 As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents lblY1Axis As DevComponents.DotNetBar.LabelItem
    Friend WithEvents cboY1Axis As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents lblX1Axis As DevComponents.DotNetBar.LabelItem
    Friend WithEvents cboX1Axis As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents lblX2Axis As DevComponents.DotNetBar.LabelItem
    Friend WithEvents cboX2Axis As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents mbtn3Unzoom As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents barLog As DevComponents.DotNetBar.Bar
    Friend WithEvents mbtnMoveLayer As DevComponents.DotNetBar.ButtonItem

End Class
