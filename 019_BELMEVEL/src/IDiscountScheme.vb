''' <summary>
''' Master record for a named discount scheme. Its detail rows are created with CreateDetail and
''' read through DiscountSchemeDetails.
''' </summary>
Public Interface IDiscountScheme
    Inherits IBaseMasterEntity

    Property DiscountSchemeName() As String
    ReadOnly Property View() As IDiscountSchemeView
    Function CreateDetail() As IDiscountSchemeDetail
    ReadOnly Property DiscountSchemeDetails() As IDiscountSchemeDetailView
    ReadOnly Property RemoteID() As String
    Overloads Sub SaveAs(ByVal newName As String)

End Interface
