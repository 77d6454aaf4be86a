''' <summary>
''' General voucher with CST form details, a set-off claim setting and a reference.
''' </summary>
Public Interface ICreditNote
    Inherits IGeneralVoucher
    Inherits ICSTDetails

    Property SetOffClaimable() As eSetOffClaimable
    Property Reference() As String

End Interface
