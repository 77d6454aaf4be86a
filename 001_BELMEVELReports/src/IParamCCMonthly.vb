' Carries a monthly report's options for one cost centre on top of IDisplayOptions; no Option
' lines appear here, so the project's defaults apply, and Period is typed ENUM_PERIOD.
#Region " IParamCCMonthly "
Public Interface IParamCCMonthly

    Inherits IDisplayOptions
    Property Period() As ENUM_PERIOD
    Property CostCentreID() As Integer
    Property IsLedgerWise() As Boolean
    Property IsGroupWise() As Boolean
    Property LedgerID() As Integer
    Property GroupID() As Integer
    Property ShowPercent() As Boolean
    Property ShowAverage() As Boolean
    Property ShowClosingBal() As Boolean
    Property ShowNettTrans() As Boolean
    Property FromCCBreakUp() As Boolean
    Property FromJobWorkAnalysis() As Boolean
    Property IsStockItemWise() As Boolean
    Property StockItemID() As Integer

End Interface

#End Region
