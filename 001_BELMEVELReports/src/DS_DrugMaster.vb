''' <summary>
''' The stock item names the excise register dialogs list: table tblStockItemName with the
''' item's name and whether it is locked.
''' </summary>
<Serializable()> Public Class DS_DrugMaster
    Inherits DataSet

    Private ReadOnly mTable As New tblStockItemNameDataTable

    Public Sub New()
        DataSetName = "DS_DrugMaster"
        Tables.Add(mTable)
    End Sub

    Public ReadOnly Property tblStockItemName As tblStockItemNameDataTable
        Get
            Return mTable
        End Get
    End Property

    ''' <summary>Stock item names: StockItemID, StockItemName, IsLock (0 or 1).</summary>
    <Serializable()> Public Class tblStockItemNameDataTable
        Inherits DataTable

        Public Sub New()
            TableName = "tblStockItemName"
            Columns.Add("StockItemID", GetType(Integer))
            Columns.Add("StockItemName", GetType(String))
            Columns.Add("IsLock", GetType(Integer))
        End Sub

        Public ReadOnly Property StockItemNameColumn As DataColumn
            Get
                Return Columns("StockItemName")
            End Get
        End Property

        Public ReadOnly Property IsLockColumn As DataColumn
            Get
                Return Columns("IsLock")
            End Get
        End Property
    End Class
End Class
