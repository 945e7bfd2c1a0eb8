' Holds the per-form state of the polymer economics screen: culture objects and a parse mask for
' reading numbers, fixed-size arrays for layer properties and yearly economics series, and the row
' captions and units for the economics and summary tables. The constructor builds the designer
' controls, and Dispose releases them.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports System.Globalization
Imports System.Collections.Generic
Imports System.Windows.Forms.DataVisualization.Charting
Imports C1.Win.C1FlexGrid
Partial Friend Class frmPolymer
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim invC As CultureInfo = CultureInfo.InvariantCulture
    ''' <summary>
    ''' Kept alongside the invariant culture so that text can be read or written in either format,
    ''' for example user-entered values versus stored values.
    ''' </summary>
    Dim curC As CultureInfo = CultureInfo.CurrentCulture
    ''' <summary>
    ''' A combined mask that accepts surrounding whitespace, a sign before or after the number, a
    ''' decimal point, thousands separators and an exponent, so text such as " -1,234.5E3 " can be
    ''' read as -1234500 under a culture that uses comma grouping.
    ''' </summary>
    Dim styles As System.Globalization.NumberStyles = NumberStyles.AllowLeadingWhite Or _
                NumberStyles.AllowTrailingWhite Or NumberStyles.AllowLeadingSign Or _
                NumberStyles.AllowTrailingSign Or NumberStyles.AllowDecimalPoint Or _
                NumberStyles.AllowThousands Or NumberStyles.AllowExponent

    ''' <summary>
    ''' In Visual Basic the bound is the upper index, so each array has 11 slots, indexed 0 to 10.
    ''' </summary>
    Dim PHIL(10), PERML(10), PAYL(10), SWIL(10) As Double
    ''' <summary>
    ''' Each yearly series has an upper bound of 50, so it holds 51 entries, indexed 0 to 50.
    ''' </summary>
    Dim eYears(50), eOVOL(50), eGVOL(50), eWVOL(50), ePOLYVOL(50) As Double
    Dim eORATE(50), eGRATE(50), eWRATE(50), ePOLYRATE(50), eOSOLD(50), eGSOLD(50), eOPRICE(50), eGPRICE(50) As Double
    Dim eOSALES(50), eGSALES(50), eTSALES(50), eROY(50), ENETSALES(50), eSEVT(50), eFOC(50), eVOC(50), ePOLYPUR(50), ePOLYHC(50) As Double
    Dim eWWOC(50), ePWTC(50), eOVHD(50), eTOC(50), eNOI(50), eCNOI(50), eWC(50), eTC(50), eIC(50), eCCFBT(50), eSTIT(50), eIDEP(50) As Double
    Dim eNTI(50), eFIT(50), eAATCF(50), eCCFAT(50), PATI(50) As Double

    ''' <summary>
    ''' The list has 39 captions, starting with the Year column.
    ''' </summary>
    Dim EconomicsTitles() As String = {"Year", _
        "Oil Production, MBBL", _
        "Gas Production, MMscf", _
        "Water Production, MBBL", _
        "Polymer Injected, Mlb", _
        "Oil Production Rate, BBL/D", _
        "Gas Production Rate, Mscf/D", _
        "Water Production Rate, BBL/D", _
        "Polymer Injection Rate, lb/D", _
        "Net Oil Sold (Less Royalty), MBBL", _
        "Net Gas Sold (Less Royalty), MMscf", _
        "Mean Price of Oil, $/BBL", _
        "Mean Price of Gas, $/Mscf", _
        "Gross Oil Sales,MM$", _
        "Gross Gas Sales,MM$", _
        "Total Gross Sales,MM$", _
        "Royalty, MM$", _
        "Net Sales,MM$", _
        "Severance Tax/Production, MM$", _
        "Fixed Operating Cost, MM$", _
        "Variable Operating Cost,MM$", _
        "CO2 Purchase Cost,MM$", _
        "CO2 Plant Operating Cost,MM$", _
        "Well Workover Cost,MM$", _
        "Prod Water Treating Cost,MM$", _
        "Overhead, MM$", _
        "Total Operating Cost, MM$", _
        "Net Operating Income, MM$", _
        "Cumulative Net Operating Income, MM$", _
        "Working Capital, MM$", _
        "Tangible Capital, MM$", _
        "Intangible Capital, MM$", _
        "Cumulative Cash Flow Before Taxes, MM$", _
        "State Income Tax, MM$", _
        "Intangibles And Depr, MM$", _
        "Net Taxable Income, MM$", _
        "Federal Income Tax, MM$", _
        "After Tax Cash Flow, MM$", _
        "Cumulative Cash Flow After Taxes, MM$"}

    ''' <summary>
    ''' The list has 38 captions. EcoSummaryUnits pairs with it index by index; for example, entry
    ''' 33 "Payout Based on After Tax Mean DCF" matches the unit "YEARS".
    ''' </summary>
    Dim EcoSummaryTitles() As String = {"Project Economic Life", _
        "Cumulative Gross Oil Sold", _
        "Cumulative Gross Gas Sold", _
        "Cumulative Polymer Purchased", _
        "Cumulative Oil/Polymer Ratio", _
        "Cumulative Net Oil Sold", _
        "Present Value of Net Oil Sold", _
        "Present Value of Total Gross Sales", _
        "Present Value of Total Net Sales", _
        "Total Severance Tax (PV)", _
        "Total Fixed Operating Cost (PV)", _
        "Total Variable Operating Cost (PV)", _
        "Total Polymer Purchased Cost (PV)", _
        "Total Polymer Handling Cost (PV)", _
        "Total Well Workover Cost (PV)", _
        "Total Prod Water Treating Cost (PV)", _
        "Total Overhead (PV)", _
        "Total Operating Cost (PV)", _
        "Total Working Capital (PV)", _
        "Total Tangible Capital Invested (PV)", _
        "Total Intangible Capital (PV)", _
        "Total Capital Investment (PV)", _
        "Total Interest Expense (PV)", _
        "Total Project Expense (PV)", _
        "Total Loan Principal Repayment (PV)", _
        "Discounted Cost Per Disc Net Oil", _
        "Discounted Cash Flow Before Tax", _
        "Average Monetary Discount Rate", _
        "90% Confidence DCF", _
        "Mean Discounted Cash Flow", _
        "10% Confidence DCF", _
        "Standard Deviation of the Mean DCF", _
        "Payout Based on After Tax Mean DCF", _
        "Mean DCF Profit to Investment Ratio", _
        "Mean DCF Profit to Expense Ratio", _
        "Mean DCF Profit Per Disc Net Oil", _
        "Mean Investment Efficiency", _
        "Mean DCF Rate of Return"}

    ''' <summary>
    ''' There are 38 units, the same count as the summary titles. The empty string belongs to "Mean
    ''' Investment Efficiency", which has no unit.
    ''' </summary>
    Dim EcoSummaryUnits() As String = {"Years", "MBBL", "MMSCF", "Mlb", "BBL/lb", "MBBL", "MBBL", _
        "MM$", "MM$", "MM$", "MM$", "MM$", "MM$", "MM$", "MM$", "MM$", "MM$", "MM$", "MM$", _
        "MM$", "MM$", "MM$", "MM$", "MM$", "MM$", "$/BBL", "MM$", "Percent", "MM$", "MM$", _
        "MM$", "MM$", "YEARS", "P/I", "P/E", "$/BBL", "", "Percent"}

    ''' <summary>
    ''' An upper bound of 38 gives 39 slots, one more than the number of summary titles.
    ''' </summary>
    Dim eSummaryValues(38) As Double

    ''' <summary>
    ''' InitializeComponent must run first, because it creates the controls that the rest of the
    ''' form works on.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the component
        ' list throws.
        Try
            ' Components are released only on an explicit Dispose call (disposing = True) and only
            ' once the container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
