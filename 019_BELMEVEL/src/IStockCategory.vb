''' <summary>
''' Master record for a stock category that can point to a parent category, so categories can nest.
''' Alias rows come from CreateAliasRow and are read through the Alias view.
''' </summary>
Public Interface IStockCategory
    Inherits IBaseMasterEntity
#Region "Properties"
    ''' <summary>
    ''' Typed as IStockCategory itself. Nothing in the contract prevents a category from being its
    ''' own ancestor.
    ''' </summary>
    Property ParentStockCategory() As IStockCategory
    Property StockCategoryName() As String
#End Region

#Region "View"
    ReadOnly Property View() As IStockCategoryView
#End Region

#Region "Methods"
    Function CreateAliasRow() As IAliasStockCategory
#End Region

#Region "View-Detail"
    ReadOnly Property [Alias]() As IAliasStockCategoryView
#End Region
    Sub SaveAs(ByVal newName As String)
    ReadOnly Property RemoteID() As String
End Interface

Public Interface IStockCategoryView
    Inherits IBaseMasterView
    Function CreateStockCategory() As IStockCategory
End Interface
