''' <summary>
''' One statistics voucher type entry: an integer ID plus the STATCancelled, STATDirect and STATName
''' strings.
''' </summary>
Public Interface IStatisticsVoucherType
#Region "Properties"
    Property ID() As Integer
    Property STATCancelled() As String
    Property STATDirect() As String
    Property STATName() As String
#End Region
End Interface
