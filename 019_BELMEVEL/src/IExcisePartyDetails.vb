''' <summary>
''' Declares a set of read-write excise party fields, grouped by the TraderCons, TraderSupp and
''' TraderMfgr prefixes. Every member is settable, and all are Strings except TraderMfgrInvoiceDate,
''' a Date, and the address list.
''' </summary>
Public Interface IExcisePartyDetails

#Region "Properties"

    Property TraderMfgrInvoiceDate() As Date
    Property TraderConsVATTINNO() As String
    Property TraderConsExciseRegNo() As String
    Property TraderConsRange() As String
    Property TraderConsDivision() As String
    Property TraderConsCommissionRate() As String
    Property TraderSuppExciseRegNo() As String
    Property TraderSuppRange() As String
    Property TraderSuppDivision() As String
    Property TraderSuppCommissionRate() As String
    Property TraderMfgrExciseRegNo() As String
    Property TraderMfgrRange() As String
    Property TraderMfgrDivision() As String
    Property TraderMfgrCommissionRate() As String
    Property TraderMfgrName() As String
    ''' <summary>
    ''' This is the only collection-typed member, and it is settable, unlike the ReadOnly list
    ''' connections on the voucher interfaces.
    ''' </summary>
    Property LIST_TRADERMFGRADDRESS() As ITraderMfrAddresses
    Property TraderMfgrInvoiceNo() As String
    Property TraderSuppEccNo() As String
    Property TraderConsECCNo() As String

#End Region

End Interface
