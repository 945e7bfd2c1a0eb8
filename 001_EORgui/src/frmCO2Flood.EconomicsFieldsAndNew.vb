Imports C1.Win.C1FlexGrid

Partial Class frmCO2Flood
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface
    ''' <summary>
    ''' Fixed invariant culture, available for parsing or formatting numbers the same way on every
    ''' machine whatever the user's regional settings.
    ''' </summary>
    Dim invC As System.Globalization.CultureInfo = System.Globalization.CultureInfo.InvariantCulture
    ''' <summary>
    ''' Reads the thread's culture once, when the form's fields are initialized, so a later change
    ''' to the thread culture is not seen through this field.
    ''' </summary>
    Dim curC As System.Globalization.CultureInfo = System.Globalization.CultureInfo.CurrentCulture
    ''' <summary>
    ''' This mix accepts input such as " 1,250.5 ", "-3E2" or "12-". Under the invariant culture the
    ''' first gives 1250.5 and the second gives -300. Under a culture that uses a comma for
    ''' decimals, the two separators trade roles.
    ''' </summary>
    Dim styles As Globalization.NumberStyles = Globalization.NumberStyles.AllowLeadingWhite Or Globalization.NumberStyles.AllowTrailingWhite Or Globalization.NumberStyles.AllowLeadingSign Or Globalization.NumberStyles.AllowTrailingSign Or Globalization.NumberStyles.AllowDecimalPoint Or Globalization.NumberStyles.AllowThousands Or Globalization.NumberStyles.AllowExponent

    ''' <summary>
    ''' Each array is declared with upper bound 50, so it holds 51 Doubles, indices 0 to 50, all
    ''' starting at zero. The shared As Double in each declaration list types every array in the
    ''' list.
    ''' </summary>
    Dim eYears(50), eOVOL(50), eGVOL(50), eWVOL(50), eCO2VOL(50), eCO2VOLPUR(50), eORATE(50), eGRATE(50), eWRATE(50) As Double
    ''' <summary>
    ''' Same 51-slot layout as the line above. Code that fills these arrays must stay within index
    ''' 50, or an IndexOutOfRangeException is thrown.
    ''' </summary>
    Dim eCO2RATE(50), eCO2RATEPUR(50), eOSOLD(50), eGSOLD(50), eOPRICE(50), eGPRICE(50), eOSALES(50), eGSALES(50), eTSALES(50), eROY(50), ENETSALES(50) As Double
    ''' <summary>
    ''' Also 51 slots each. Together with the lines above and below there are 41 such arrays, one
    ''' for each entry in EconomicsTitles.
    ''' </summary>
    Dim eSEVT(50), eFOC(50), eVOC(50), eCO2PUR(50), eCO2PLT(50), eWWOC(50), ePWTC(50), eOVHD(50), eTOC(50), eNOI(50), eCNOI(50), eWC(50) As Double
    ''' <summary>
    ''' The last group of 51-slot arrays, which brings the count to 41.
    ''' </summary>
    Dim eTC(50), eIC(50), eCCFBT(50), eSTIT(50), eIDEP(50), eNTI(50), eFIT(50), eAATCF(50), eCCFAT(50) As Double
    ''' <summary>
    ''' PATI has no row in EconomicsTitles.
    ''' </summary>
    Dim PATI(50) As Double

    ''' <summary>
    ''' Holds 41 row labels, beginning with "Year". Unlike the summary list, each label carries its
    ''' own unit after the comma, so no separate units list is needed for these rows.
    ''' </summary>
    Dim EconomicsTitles() As String = {"Year", "Oil Production, MBBL", "Gas Production, MMscf", "Water Production, MBBL", "CO2 Production, MMscf", "CO2 Purchased, MMscf", _
                                       "Oil Production Rate, BBL/D", "Gas Production Rate, Mscf/D", "Water Production Rate, BBL/D", "CO2 Production Rate, Mscf/D", _
                                       "CO2 Purchase Rate, Mscf/D", "Net Oil Sold (Less Royalty), MBBL", "Net Gas Sold (Less Royalty), MMscf", "Mean Price of Oil, $/BBL", _
                                       "Mean Price of Gas, $/Mscf", "Gross Oil Sales,MM$", "Gross Gas Sales,MM$", "Total Gross Sales,MM$", "Royalty, MM$", "Net Sales,MM$", _
                                       "Severance Tax/Production, MM$", "Fixed Operating Cost, MM$", "Variable Operating Cost,MM$", "CO2 Purchase Cost,MM$", "CO2 Plant Operating Cost,MM$", _
                                       "Well Workover Cost,MM$", "Prod Water Treating Cost,MM$", "Overhead, MM$", "Total Operating Cost, MM$", "Net Operating Income, MM$", "Cumulative Net Operating Income, MM$", _
                                       "Working Capital, MM$", "Tangible Capital, MM$", "Intangible Capital, MM$", "Cumulative Cash Flow Before Taxes, MM$", "State Income Tax, MM$", _
                                       "Intangibles And Depr, MM$", "Net Taxable Income, MM$", "Federal Income Tax, MM$", "After Tax Cash Flow, MM$", "Cumulative Cash Flow After Taxes, MM$"}
    ''' <summary>
    ''' Holds 41 summary labels without units. The matching unit for each label sits in
    ''' EcoSummaryUnits at the same index.
    ''' </summary>
    Dim EcoSummaryTitles() As String = {"Project Economic Life", "Cumulative Gross Oil Sold", "Cumulative Gross Gas Sold", "Cumulative CO2 Purchased", "Cumulative CO2 Produced", _
                                        "Cumulative CO2/Oil Ratio (Gross)", "Cumulative CO2/Oil Ratio (Net)", "Cumulative Net Oil Sold", "Present Value of Net Oil Sold", _
                                        "Present Value of Total Gross Sales", "Present Value of Total Net Sales", "Total Severance Tax (PV)", "Total Fixed Operating Cost (PV)", _
                                        "Total Variable Operating Cost (PV)", "Total CO2 Purchased Cost (PV)", "Total CO2 Treating Cost (PV)", "Total Well Workover Cost (PV)", "Total Prod Water Treating Cost (PV)", "Total Overhead (PV)", _
                                        "Total Operating Cost (PV)", "Total Working Capital (PV)", "Total Tangible Capital Invested (PV)", "Total Intangible Capital (PV)", "Total Capital Investment (PV)", _
                                        "Total Interest Expense (PV)", "Total Project Expense (PV)", "Total Loan Principal Repayment (PV)", "Discounted Cost Per Disc Net Oil", _
                                        "Discounted Cash Flow Before Tax", "Average Monetary Discount Rate", "90% Confidence DCF", "Mean Discounted Cash Flow", "10% Confidence DCF", "Standard Deviation of the Mean DCF", _
                                        "Payout Based on After Tax Mean DCF", "Mean DCF Profit to Investment Ratio", _
                                        "Mean DCF Profit to Expense Ratio", "Mean DCF Profit Per Disc Net Oil", "Mean Investment Efficiency", "Actual Oil Price", "Mean DCF Rate of Return"}
    ''' <summary>
    ''' Each unit pairs by position with EcoSummaryTitles, and both lists hold 41 entries. Adding or
    ''' removing a summary row means editing both lists at the same index.
    ''' </summary>
    Dim EcoSummaryUnits() As String = {"Years", "MBBL", "MMSCF", "MMSCF", "MMCSF", "MSCF/BBL", "MSCF/BBL", "MBBL", "MBBL", "MM$", "MM$", "MM$", "MM$", "MM$", "MM$", _
                                       "MM$", "MM$", "MM$", "MM$", "MM$", "MM$", "MM$", "MM$", "MM$", "MM$", "MM$", "MM$", "$/BBL", "MM$", "Percent", _
                                       "MM$", "MM$", "MM$", "MM$", "YEARS", "P/I", "P/E", "$/BBL", _
                                       "", "$/BBL", "Percent"}

    ''' <summary>
    ''' Holds 42 values, indices 0 to 41.
    ''' </summary>
    Dim eSummaryValues(41) As Double

    ''' <summary>
    ''' In VB the field initializers above run before this body, so the arrays and title lists
    ''' already exist when InitializeComponent builds the controls. Any code that touches the
    ''' controls must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' DebuggerNonUserCode lets the debugger step over this method when only user code is being
    ''' debugged.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try exists only so that the Finally block runs. No exception is caught here, so any
        ' error still propagates to the caller after the base form is disposed.
        Try
            ' Child components are released only on an explicit Dispose, never when the finalizer
            ' runs.
            If disposing AndAlso components IsNot Nothing Then
                ' The components container holds the non-visual components added through the
                ' designer. Disposing it releases each of them in a single call.
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form still releases its handle even if a component
            ' throws while disposing.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
