''' <summary>
''' An IGeneralVoucher plus one settable eSetOffClaimable choice.
''' </summary>
Public Interface IJournal
    Inherits IGeneralVoucher

#Region "Properties"

#Region "Connections"

#End Region

#Region "Local"

    Property SetOffClaimable() As eSetOffClaimable

#End Region

#End Region

End Interface
