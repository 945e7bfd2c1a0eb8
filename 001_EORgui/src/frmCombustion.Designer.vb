Imports C1.Win.C1FlexGrid
Imports System.Globalization
Partial Class frmCombustion
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
#Region "Flags and Others"
    Dim invC As CultureInfo = CultureInfo.InvariantCulture
    Dim curC As CultureInfo = CultureInfo.CurrentCulture
    Dim styles As System.Globalization.NumberStyles = Globalization.NumberStyles.AllowDecimalPoint + Globalization.NumberStyles.AllowExponent + _
                                                       Globalization.NumberStyles.AllowLeadingSign + Globalization.NumberStyles.AllowLeadingWhite + _
                                                       Globalization.NumberStyles.AllowThousands + Globalization.NumberStyles.AllowTrailingSign + _
                                                       Globalization.NumberStyles.AllowTrailingWhite
#End Region
    'Economics arrays
    Dim eYears(50), eOVOL(50), eGVOL(50), eWVOL(50), eAIRVOL(50), eORATE(50), eGRATE(50), eWRATE(50), eAIRRATE(50), _
        eOSOLD(50), eOPRICE(50), eOSALES(50), eROY(50), ENETSALES(50), eSEVT(50), eFOC(50), eVOC(50), eEDOPEX(50), eCMLBR(50), _
        eTINC(50), eWWOC(50), ePWTC(50), ePWDC(50), eOVHD(50), eTOC(50), eNOI(50), eCNOI(50), eWC(50), eTC(50), eIC(50), _
        eCCFBT(50), eSTIT(50), eIDEP(50), eNTI(50), eFIT(50), eAATCF(50), eCCFAT(50) As Double

    Dim PATI(50) As Double

    Dim EconomicsTitles() As String = {"Year", "Oil Production, MBBL", "Waste Gas Production, MMscf", "Water Production, MBBL", _
        "Air Injected, MMscf", "Oil Production Rate, BBL/D", "Gas Production Rate, Mscf/D", "Water Production Rate, BBL/D", _
        "Air Injection Rate, Mscf/D", "Net Oil Sold (Less Royalty), MBBL", "Mean Price of Oil, $/BBL", "Gross Oil Sales,MM$", _
        "Royalty, MM$", "Net Sales,MM$", "Severance Tax/Production, MM$", "Fixed Operating Cost, MM$", "Variable Operating Cost,MM$", _
        "Electric Driver OPEX,MM$", "Compressor Maint. & Labor Cost,MM$", "Technician and Installation Cost, MM$", _
        "Well Workover Cost,MM$", "Prod Water Treating Cost,MM$", "Prod Water Disposal Cost,MM$", "Overhead, MM$", _
        "Total Operating Cost, MM$", "Net Operating Income, MM$", "Cumulative Net Operating Income, MM$", "Working Capital, MM$", _
        "Tangible Capital, MM$", "Intangible Capital, MM$", "Cumulative Cash Flow Before Taxes, MM$", "State Income Tax, MM$", _
        "Intangibles And Depreciation, MM$", "Net Taxable Income, MM$", "Federal Income Tax, MM$", "After Tax Cash Flow, MM$", _
        "Cumulative Cash Flow After Taxes, MM$"}

    Dim EcoSummaryTitles() As String = {"Project Economic Life", "Cumulative Oil Produced", "Cumulative Air/Oil Ratio", _
        "Cumulative Net Oil Sold", "Present Value of Net Oil Sold", "Present Value of Total Gross Sales", _
        "Present Value of Total Net Sales", "Total Severance Tax (PV)", "Total Fixed Operating Cost (PV)", _
        "Total Variable Operating Cost (PV)", "Total Electric Driver OPEX (PV)", "Total Compressor Maint. & Labor Cost (PV)", _
        "Total Technician and Instrumentation Cost", "Total Well Workover Cost (PV)", "Total Prod Water Treating Cost (PV)", _
        "Total Prod Water Disposal Cost (PV)", "Total Overhead (PV)", "Total Operating Cost (PV)", "Total Working Capital (PV)", _
        "Total Tangible Capital Invested (PV)", "Total Intangible Capital (PV)", "Total Capital Investment (PV)", _
        "Total Interest Expense (PV)", "Total Project Expense (PV)", "Total Loan Principal Repayment (PV)", _
        "Discounted Cost Per Disc Net Oil", "Discounted Cash Flow Before Tax", "Average Monetary Discount Rate", _
        "90% Confidence DCF", "Mean Discounted Cash Flow", "10% Confidence DCF", "Standard Deviation of the Mean DCF", _
        "Payout Based on After Tax Mean DCF", "Mean DCF Profit to Investment Ratio", "Mean DCF Profit to Expense Ratio", _
        "Mean DCF Profit Per Disc Net Oil", "Mean Investment Efficiency", "Mean DCF Rate of Return"}

    Dim EcoSummaryUnits() As String = {"Years", "MBBL", "MSCF/BBL", "MBBL", "MBBL", "MM$", "MM$", "MM$", "MM$", "MM$", _
        "MM$", "MM$", "MM$", "MM$", "MM$", "MM$", "MM$", "MM$", "MM$", "MM$", "MM$", "MM$", "MM$", "MM$", "MM$", _
        "$/BBL", "MM$", "Percent", "MM$", "MM$", "MM$", "MM$", "YEARS", "P/I", "P/E", "$/BBL", "", "Percent"}

    Dim eSummaryValues(38) As Double
End Class
