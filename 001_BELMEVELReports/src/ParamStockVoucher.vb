''' <summary>
''' The options of the stock voucher report (IParamStockVoucher), filled by its options dialog and read by
''' its report window and data builder.
''' </summary>
<Serializable()> _
Public Class ParamStockVoucher
    Inherits ReportOptionsBase
    Implements IParamStockVoucher

    ''' <summary>
    ''' The properties down to UnitForCalculation implement IParamStockVoucher. Batch and
    ''' VoucherType start at Nothing and the three IDs at 0.
    ''' </summary>
    Public Property Batch As String Implements IParamStockVoucher.Batch
    Public Property StockItemID As Integer Implements IParamStockVoucher.StockItemID
    Public Property GodownID As Integer Implements IParamStockVoucher.GodownID
    Public Property CostCentreID As Integer Implements IParamStockVoucher.CostCentreID
    Public Property VoucherType As String Implements IParamStockVoucher.VoucherType
    ''' <summary>
    ''' AllVouchers, OnlyInwardEntries and OnlyOutwardEntries are independent flags. This class does
    ''' not keep them exclusive, so code reading them decides which one wins when several are True.
    ''' </summary>
    Public Property AllVouchers As Boolean Implements IParamStockVoucher.AllVouchers
    Public Property OnlyInwardEntries As Boolean Implements IParamStockVoucher.OnlyInwardEntries
    Public Property OnlyOutwardEntries As Boolean Implements IParamStockVoucher.OnlyOutwardEntries
    Public Property ShowQty As Boolean Implements IParamStockVoucher.ShowQty
    Public Property ShowRate As Boolean Implements IParamStockVoucher.ShowRate
    Public Property ShowValue As Boolean Implements IParamStockVoucher.ShowValue
    Public Property Inwards As Boolean Implements IParamStockVoucher.Inwards
    Public Property Outwards As Boolean Implements IParamStockVoucher.Outwards
    Public Property Closing As Boolean Implements IParamStockVoucher.Closing
    Public Property DefaultValuation As Boolean Implements IParamStockVoucher.DefaultValuation
    Public Property ShowNarration As Boolean Implements IParamStockVoucher.ShowNarration
    Public Property ShowConsumption As Boolean Implements IParamStockVoucher.ShowConsumption
    ''' <summary>
    ''' ValuationMethod and UnitForCalculation start at their enums' zero values. DefaultValuation
    ''' is a separate flag that neither of them reads.
    ''' </summary>
    Public Property ValuationMethod As StockValuation.eValuationMethod Implements IParamStockVoucher.ValuationMethod
    Public Property CalledFromIMS As Boolean Implements IParamStockVoucher.CalledFromIMS
    Public Property CalledFromStockAgeingAnalysis As Boolean Implements IParamStockVoucher.CalledFromStockAgeingAnalysis
    Public Property UnitForCalculation As StockValuation.UnitForCalculation Implements IParamStockVoucher.UnitForCalculation
    ''' <summary>
    ''' FromDate and ToDate are typed Object rather than Date, so they start as Nothing and accept
    ''' any value. They are separate from the inherited StartDate and EndDate. Together with the
    ''' other properties below, they sit outside the interface.
    ''' </summary>
    Public Property FromDate As Object
    Public Property ReportName As String
    Public Property ShowConsumed As Object
    ''' <summary>
    ''' ShowDetailed and TotalColumnID exist only on this class, so code that holds the options as
    ''' an IParamStockVoucher cannot set or read them.
    ''' </summary>
    Public Property ShowDetailed As Boolean
    Public Property ToDate As Object
    Public Property TotalColumnID As Boolean
    Public Property WindowID As Object
End Class
