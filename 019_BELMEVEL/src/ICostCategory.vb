''' <summary>
''' Master record for a cost category, with flags for allocating revenue and non-revenue items. Its
''' alias rows are created through CreateAliasRow and read through Alias.
''' </summary>
Public Interface ICostCategory
    Inherits IBaseMasterEntity

    ReadOnly Property [Alias]() As IAliasCostCategoryView
    Property CategoryName() As String
    Property AllocateRevenue() As Boolean
    Property AllocateNonRevenue() As Boolean
    ReadOnly Property View() As ICostCategoryView
    Function CreateAliasRow() As IAliasCostCategory
    ReadOnly Property RemoteID() As String
    Overloads Sub SaveAs(ByVal newName As String)

End Interface
