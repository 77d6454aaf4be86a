''' <summary>
''' Master record for a stock group that can point to a parent group, so groups can nest. Alias rows
''' come from CreateAliasRow and are read through the Alias view.
''' </summary>
Public Interface IStockGroup
    Inherits IBaseMasterEntity
#Region "Properties"
    Property ParentStockGroup() As IStockGroup
    Property StockGroupName() As String
#End Region

#Region "View"
    ReadOnly Property View() As IStockGroupView
#End Region

#Region "Methods"
    Function CreateAliasRow() As IAliasStockGroup
#End Region

#Region "View-Detail"
    ReadOnly Property [Alias]() As IAliasStockGroupView
#End Region
    ''' <summary>
    ''' Writable flag that groups have and IStockCategory lacks.
    ''' </summary>
    Property IsAddable() As Boolean
    ReadOnly Property RemoteID() As String
    Sub SaveAs(ByVal newName As String)
End Interface

Public Interface IStockGroupView
    Inherits IBaseMasterView
    Function CreateStockGroup() As IStockGroup
End Interface
