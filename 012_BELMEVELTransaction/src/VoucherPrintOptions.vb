''' <summary>
''' Carries one voucher's print choices as public fields. Serializable lets the .NET formatters save
''' and restore an instance. AccountsPrinting reads VoucherRef and IsNarrations to decide on its
''' optional rows. VoucherPrintFactory's default options set only VoucherId and IsNarrations, so
''' every other field starts at False, 0 or Nothing.
''' </summary>
<Serializable()> _
Public Class VoucherPrintOptions
    Public Declaration As String
    ''' <summary>
    ''' Even when this is False, AccountsPrinting still prints the reference row if the voucher's
    ''' reference is non-empty.
    ''' </summary>
    Public VoucherRef As Boolean
    Public IsCompName As Boolean
    Public IsCompAddress As Boolean
    Public IsPrePrinted As Boolean
    ''' <summary>
    ''' AccountsPrinting also prints the narration when it is given no options object at all.
    ''' </summary>
    Public IsNarrations As Boolean
    Public VoucherWidth As Single
    Public VoucherHeight As Single
    ''' <summary>
    ''' VoucherPrintFactory sets this to the voucher ID it was built with.
    ''' </summary>
    Public VoucherId As Integer
    Public Abbr As String
    Public ShowBillWise As Boolean
    Public ShowCostCentre As Boolean
    Public ShowInitials As Boolean
    Public PaymentModeTop As Boolean
    Public ReceiptModeTop As Boolean
    Public FullLedgerDetails As Boolean
    Public IsInvoice As Boolean
    Public PrintVoucherFormat As Boolean
    Public DocumentTitle As String
    Public CustomTitle As String
    Public SubTitle As String
    Public OrderDetails As Boolean
    Public PaymentDelivery As Boolean
    Public DispatchDetails As Boolean
    Public TaxAnalysis As Boolean
    Public VATAnalysisOfItems As Boolean
    Public CompTaxRegNo As Boolean
    Public ByersTaxRegNo As Boolean
    Public Qty As Boolean
    Public ActualQty As Boolean
    Public Rate As Boolean
    Public BatchDetails As Boolean
    Public ItemDutyRate As Boolean
    Public SubTotal As Boolean
    Public Jurisdiction As String
    Public CountryOfOrigin As String
    Public ExportDetails As Boolean
    Public ShowVATColumn As Boolean
    Public VoucherTypeID As Integer
    Public PrintDateAndTime As Boolean
    Public GeneratedBy As String
    Public bShowAltUnits As Boolean
    Public bShowTailUnits As Boolean
    Public ShowMRPColumn As Boolean
    Public ShowItemDesciptionOnly As Boolean
    Public PrintAsTDSChallan As Boolean
    Public IsRegularAssessment As Boolean
    Public PrintSerialNumbers As Boolean
    Public PrintAsFBTChallan As Boolean
    Public bIsChequePrinting As Boolean
    Public PrintSupplierInfo As Boolean
    Public PrintCompanyServiceTaxNo As Boolean
    Public NetRate As Boolean
    Public ShowAttributes As Boolean
    ' The print template's item-detail settings (read from its "DisplayQuantity", "Valuation",
    ' "AltQtyDisp", "ShowActualBilled", "Precision", "HideUnderline", "ShowZero*Fields" entries).
    Public displayqty As Boolean
    ''' <summary>
    ''' Unlike the Boolean switches around them, valuation, altqtydisp, Precision and Numeric hold
    ''' integer settings.
    ''' </summary>
    Public valuation As Integer
    Public altqtydisp As Integer
    Public ShowActualBilled As Boolean
    Public Precision As Integer
    Public Numeric As Integer
    Public hideUnderline As Boolean
    Public bShowZeroAmount As Boolean
    Public bShowZeroQty As Boolean
    Public HasCalledAfterSave As Boolean
End Class
