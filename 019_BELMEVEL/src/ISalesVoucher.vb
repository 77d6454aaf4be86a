''' <summary>
''' Sales voucher contract: a general voucher with CST details and a reference string.
''' </summary>
Public Interface ISalesVoucher
    Inherits IGeneralVoucher
    Inherits ICSTDetails

#Region "Properties"
    Property Reference() As String
#End Region
End Interface
