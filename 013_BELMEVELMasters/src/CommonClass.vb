Imports System.Runtime.InteropServices
Imports TP.DataAccess
''' <summary>
''' Module members are shared, so code inside this namespace can call them without the CommonClass
''' prefix.
''' </summary>
Public Module CommonClass

    ''' <summary>
    ''' A structure is copied on assignment, so a caller's changes never reach the stored ledger. A
    ''' default instance has Name as Nothing and every flag False.
    ''' </summary>
    <Serializable()> _
    Public Structure LedgerParameters
        Public Name As String
        Public IsBillwise As Boolean
        Public IsInventory As Boolean
        Public IsCostCenter As Boolean
        Public IsInterest As Boolean
        Public IsInterestOnBillwise As Boolean
        Public IsOverrideInterest As Boolean
        Public IsOverrideAdvanceInterest As Boolean
        Public IsUsedInVAT As Boolean
        Public UseForTDSDeduction As Boolean
        Public TypeOfTDSLedger As Integer
        Public TypeOfDuty As String
        Public DefaultVatTaxClass As Integer
        Public IsServiceTaxApplicable As Boolean
        Public RateOfTaxCalculation As Single
        Public IsTcsApplicable As Boolean
        Public IsTdsApplicable As Boolean
        Public TdsDeducteeTypeID As Integer
        Public TdsRateNameID As Integer 'as per type of ledger- loaded from tax rates master
        Public IsMRP As Boolean
        Public IsExempted As Boolean
        Public IgnoreTDSExemptionLimit As Boolean
        Public IgnoreSurchargeExemptionLimit As Boolean
        Public ChequeTemplateFilename As String
        Public PositionIndex As Integer ' added to rearragne Ledger List inspite of name apperence
        Public IsBankLedger As Boolean ' used for Adding payment/Reciept method
        Public IsBankODLedger As Boolean 'used to identify Od Ledger
        Public TDSRate As Decimal 'TDS Rate
        Public CurrencyID As Integer ' Added For Currency Option
        Public CalculationMethod As Integer
        Public SectionNumber As String
        Public TdsLowerRate As Decimal
        Public IsLowerNoDeductionApplicable As Boolean  'A Boolean variable to mark the no deduction applicable flag
        Public BillingAddress As Integer
        Public ShippingAddress As Integer
        Public StatementAddress As Integer
        Public IsCashLedger As Boolean
        Public MethodOfAllocation As eMethodOfAllocation

        Public ServiceCategory As eServiceCategory
        Public Nature As Char 'Nature of ledger as Cr/Dr
        Public Weight As Decimal
        Public FBTCategoryID As Integer             '// Added For FBT
        Public IsFBTApplicable As Boolean           '// Added For FBT

    End Structure

    Public Function GetLedgerParameters(ByVal ledgerID As Integer) As CommonClass.LedgerParameters
    End Function

    Public Function GetLedgerParameters(ByVal ledgerName As String) As CommonClass.LedgerParameters
    End Function

    Public Function GetLedgerParameters(ByVal value As Object) As CommonClass.LedgerParameters
    End Function

    <Serializable()> _
    Public Structure StockItemParameters
        ''' <summary>
        ''' Inside a Structure, Dim declares a Public field, just as Public does in the structure
        ''' above.
        ''' </summary>
        Dim HasUnits As Boolean
        Dim HasBatchDetails As Boolean
        Dim HasMfgDate As Boolean
        Dim HasExpiry_Date As Boolean
        Dim HasAdditionalUnit As Boolean
        Dim TrackSerialNumbers As Boolean 'to determine whether the item has serialnumber details
        Dim VatRate As Decimal
        Dim HSNCode As String
        Dim TariffType As String
        Dim IsExcise As Boolean
        Dim ItemName As String
        Dim BaseUnit As String
        Dim BAseUnitID As Integer
        Dim IsMRPInclOfTax As Boolean
        Dim RateOfMRP As Decimal
        Dim UseExpiredBatches As Boolean
        Dim DecimalPlaces As Integer
        Dim Allowcommission As Boolean
        Dim IsNotDiscountable As Boolean
        Dim NettWeight As Decimal
        Dim GrossWeight As Decimal
        Dim CommissionMaximumAmount As Decimal
        Dim PartNumber As String
        Dim Description As String
        ''' <summary>For an order voucher type: the stock item class(es) of the items it makes (one id, or ids joined by commas) and how they are used.</summary>
        Dim ParentId As Integer
        Dim ParentIds As String
        Dim UsageId As Integer

    End Structure

    ''' <summary>
    ''' The result is returned by value like the ledger parameters, so edits to it stay local.
    ''' </summary>
    Public Function GetStockItemParameters(ByVal stockItemID As Integer) As CommonClass.StockItemParameters
    End Function

#Region "CurrencyParametric"
    'This function returns the parameters of the desired currency in a UDT
    Public Structure CurrencyParameters
        ''' <summary>
        ''' Unlike the two structures above, this one has no Serializable attribute, so binary
        ''' serialization rejects it.
        ''' </summary>
        Public Symbol As String
        Public FormalName As String
        ''' <summary>
        ''' A Byte holds only 0 to 255; assigning a negative or larger value throws
        ''' OverflowException.
        ''' </summary>
        Public DecimalPlace As Byte
        Public InMillions As Boolean
        Public IsSuffix As Boolean
        Public HasSpace As Boolean
        Public DecimalSymbol As String
    End Structure

    Public Function GetCurrencyParameters(ByVal CurrencyID As Integer) As CommonClass.CurrencyParameters
    End Function

#End Region

#Region " :: GET UNITS CONVERSION TABLE "

    Public Function GetUnitsConversionTable(ByVal stockItemID As Integer) As DataTable
    End Function

    ''' <summary>
    ''' The two overloads differ only by key type: a unit name as String or a unit ID as Integer.
    ''' </summary>
    Public Function GetConversionFactor(ByVal dt As DataTable, ByVal Unit As String) As Decimal
    End Function

    Public Function GetConversionFactor(ByVal dt As DataTable, ByVal UnitID As Integer) As Decimal
    End Function

#End Region

End Module
