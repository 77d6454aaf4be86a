''' <summary>
''' Top-level holder for the statistics account list and the statistics voucher type list.
''' </summary>
Public Interface IStatisticsRoot
#Region "Properties"
    Property List_StatisticsAccounts() As IStatisticsAccounts
    Property List_StatisticsVoucherType() As IStatisticsVoucherTypes
#End Region
End Interface
