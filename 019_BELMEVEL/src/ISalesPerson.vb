''' <summary>
''' Master record for a salesperson with a commission figure and type. It has a view whose factory
''' creates new records, and an alias view whose rows come from CreateAliasRow.
''' </summary>
Public Interface ISalesPerson
    Inherits IBaseMasterEntity
#Region "Properties"
    Property SalesPersonName() As String
    Property Commission() As Decimal
    Property CommissionType() As eCommissionType
    ReadOnly Property RemoteID() As String
#End Region

#Region "Methods"
    Sub SaveAs(ByVal newName As String)
    Function CreateAliasRow() As IAliasSalesPerson
#End Region

#Region "View"
    ReadOnly Property View() As ISalesPersonView
    ReadOnly Property [Alias]() As IAliasSalesPersonView
#End Region
End Interface

''' <summary>
''' View whose only member of its own is the factory that returns a new ISalesPerson.
''' </summary>
Public Interface ISalesPersonView
    Inherits IBaseMasterView

#Region "Methods"
    Function CreateSalesPerson() As ISalesPerson
#End Region
End Interface
