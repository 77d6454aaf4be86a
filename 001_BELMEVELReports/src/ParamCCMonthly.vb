''' <summary>
''' The options of the cc monthly report (IParamCCMonthly), filled by its options dialog and read by
''' its report window and data builder.
''' </summary>
<Serializable()> _
Public Class ParamCCMonthly
    Inherits ReportOptionsBase
    Implements IParamCCMonthly

    ''' <summary>
    ''' Period and the Periodicity property further down are stored apart; neither reads or sets the
    ''' other. A Periodicity left unset is Daily, the enum's first member.
    ''' </summary>
    Public Property Period As ENUM_PERIOD Implements IParamCCMonthly.Period
    ''' <summary>
    ''' CostCentreID, LedgerID, GroupID and StockItemID start at 0 until something assigns them.
    ''' </summary>
    Public Property CostCentreID As Integer Implements IParamCCMonthly.CostCentreID
    Public Property IsLedgerWise As Boolean Implements IParamCCMonthly.IsLedgerWise
    Public Property IsGroupWise As Boolean Implements IParamCCMonthly.IsGroupWise
    Public Property LedgerID As Integer Implements IParamCCMonthly.LedgerID
    Public Property GroupID As Integer Implements IParamCCMonthly.GroupID
    Public Property ShowPercent As Boolean Implements IParamCCMonthly.ShowPercent
    Public Property ShowAverage As Boolean Implements IParamCCMonthly.ShowAverage
    Public Property ShowClosingBal As Boolean Implements IParamCCMonthly.ShowClosingBal
    Public Property ShowNettTrans As Boolean Implements IParamCCMonthly.ShowNettTrans
    Public Property FromCCBreakUp As Boolean Implements IParamCCMonthly.FromCCBreakUp
    Public Property FromJobWorkAnalysis As Boolean Implements IParamCCMonthly.FromJobWorkAnalysis
    Public Property IsStockItemWise As Boolean Implements IParamCCMonthly.IsStockItemWise
    Public Property StockItemID As Integer Implements IParamCCMonthly.StockItemID
    ''' <summary>
    ''' The properties from here down have no Implements clause, so code holding only an
    ''' IParamCCMonthly cannot reach them. ShowClosingBalance, ShowNettTransaction and
    ''' ShowPercentage keep values separate from ShowClosingBal, ShowNettTrans and ShowPercent
    ''' above.
    ''' </summary>
    Public Property CostCentre As String
    Public Property Periodicity As Periodicity
    Public Property ShowClosingBalance As Boolean
    Public Property ShowNettTransaction As Boolean
    Public Property ShowPercentage As Boolean
End Class
