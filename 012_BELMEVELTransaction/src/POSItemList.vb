' Supplies a lookup form with its title and data query through ILookupDataProvider. The
' constructor stores an item name, stock group, stock category and a selection criteria string,
' and DataQuery builds its query text by appending that criteria string to a fixed column list and
' set of joins.
Imports TPPIAPI
Public Class POSItemList
    Implements ILookupDataProvider
    Private sItemName As String
    Private iStockGroupID As Integer
    Private iStockCategoryID As Integer
    Private sSelectionCriteria As String
    Public Sub New(ByVal ItemName As String, ByVal StockGroupID As Integer, ByVal StockCategoryID As Integer, ByVal SelectionCriteria As String)
        sItemName = ItemName
        iStockGroupID = StockGroupID
        iStockCategoryID = StockCategoryID
        sSelectionCriteria = SelectionCriteria
    End Sub
    Public Function DataQuery() As String Implements BELMEVEL.ILookupDataProvider.DataQuery
        ' The text begins at the column list with no leading SELECT, and the criteria string is
        ' appended verbatim after "posflag=1 ", so it must be a valid continuation such as an AND
        ' clause. The posflag test on stockbatch drops stock rows with no batch despite the left
        ' join, and an item with several flagged batches appears once per batch.
        Return "ckselected as Checkflag,stock.ledger as [Item Name],stockbatch.barcode as [Bar Code],stock.model as [Model],stockgroupdesc as [Stock Group],stockcategorydesc as [Stock Category] from stock left join stockgroup on stock.stockgroup=stockgroup.stockgroupid left join stockcategory on stock.stockcategory=stockcategory.stockcategoryid left join stockbatch on stock.name=stockbatch.parent where stockbatch.posflag=1 " & sSelectionCriteria
    End Function

    Public ReadOnly Property FormTitle() As String Implements BELMEVEL.ILookupDataProvider.FormTitle
        Get
            Return "Item List Authorization"
        End Get
    End Property

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ''' <summary>
    ''' Calls Dispose(True) and then suppresses finalization; repeated calls only set disposedValue
    ''' again.
    ''' </summary>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region
#End Region

End Class
