Imports BELMEVEL
Imports System
Imports TPLUSPLUS
<Serializable()>
Public Class BatchAllocations
    Inherits GenericCollection(Of IBatchAllocation)
    Implements IBatchAllocations

    Public Shadows Function GetXML() As String Implements IBatchAllocations.GetXML

    End Function

    Public Function IsValid() As Boolean Implements IBatchAllocations.IsValid

    End Function

    ''' <summary>
    ''' The total quantity of the batch lines.
    ''' </summary>
    Public Function GetQuantity() As Decimal Implements IBatchAllocations.GetQuantity
        Dim total As Decimal = 0
        For Each batch As IBatchAllocation In Me
            total += batch.Quantity
        Next
        Return total
    End Function

    ''' <summary>
    ''' Adds a new, empty batch line whose Code is the given number and returns it.
    ''' </summary>
    Public Overloads Function Add(ByVal code As Double) As IBatchAllocation Implements IBatchAllocations.Add
        Dim batch As New BatchAllocation()
        batch.Code = CStr(code)
        MyBase.Add(batch)
        Return batch
    End Function

    Friend Sub Save(ByVal InventoryID As Int32, ByVal StockItemID As Int32, ByVal Rate As Decimal)

    End Sub

    ''' <summary>
    ''' The save batch of the batch lines of one item line, each followed by its serial numbers.
    ''' </summary>
    Friend Function GetSQLString(ByVal VouchersID As Int32, ByVal LedgerID As Int32, ByVal InventoryID As Int32) As SqlBatch
        Dim sqlString As New SqlBatch
        For Each batch As BatchAllocation In Items
            sqlString += SqlBatch.Format(DRADERELQueries.BATCHALLOC, VouchersID, LedgerID, InventoryID, batch.BatchName, batch.GodownName, batch.Quantity, batch.Rate, batch.Amount) + Environment.NewLine
            sqlString += CType(batch.List_SerialNo, SerialNumbers).GetSQLString(VouchersID)
        Next
        Return sqlString
    End Function

    Public Shared Operator =(ByVal V1 As BatchAllocations, ByVal V2 As BatchAllocations) As Boolean

    End Operator

    Public Shared Operator <>(ByVal V1 As BatchAllocations, ByVal V2 As BatchAllocations) As Boolean

    End Operator
End Class
