' Holds stock lines and writes them, with their batch allocations, into one SQL batch: each line's
' INVENTORYALLOC statement is followed by the statements from its BatchAllocations, keyed by that
' line's voucher, ledger and ID. Some read-only values query the database for the parent voucher
' instead of reading the items, so they need ParentVoucher set and see only saved rows. The
' overridden ListModified receives each change event through the handler GenericCollection
' attaches.
Imports BELMEVEL
Imports System
Imports System.Data
Imports System.Xml.Serialization
Imports System.Data.SqlClient
Imports TPLUSPLUS
<Serializable()>
Public Class InventoryAllocations
    Inherits GenericCollection(Of IInventoryAllocation)
    Implements IInventoryAllocations
    ''' <summary>
    ''' Typed overload for the concrete class: each item is passed to the predicate as
    ''' InventoryAllocation, so every item must be one; matches come back in collection order in a
    ''' new list.
    ''' </summary>
    Public Overloads Function FindAll(match As Predicate(Of InventoryAllocation)) As List(Of InventoryAllocation)
        Dim Lst As New List(Of InventoryAllocation)
        For Each invAlloc As IInventoryAllocation In Me
            If match(invAlloc) = True Then
                Lst.Add(invAlloc)
            End If
        Next
        Return Lst
    End Function
    Public Shadows Function GetXML() As String Implements IInventoryAllocations.GetXML
        Return XMLInterface.Serialize(Me)
    End Function

    Public Function IsValid() As Boolean Implements IInventoryAllocations.IsValid
        If Me.Count >= 0 Then
            Return True
        End If
    End Function

    Private Function GetLastIndex(ByVal VouchersID As Int32) As Int32
        ' The next free ID is the highest stored ID plus one for the rows picked by
        ' InventoryLastIndex; for example a highest ID of 4 gives 5. If the reader yields no row
        ' the result is 0.
        Dim dr As IDataReader = DB.Fill("SELECT MAX(ID) FROM InventoryAllocation WHERE " & DRADERELQueries.InventoryLastIndex(VouchersID))
        If dr.Read Then
            Return CType(dr(0), Int32) + 1
        End If
        Return 0
    End Function

    Private Function GetVoucherTypeAbbr(ByVal VouchersID As Int32) As String
        ' Reads a single value from the VoucherTypeAbbr query and returns it as a string.
        Return CStr(TPLUSPLUS.DB.ExecuteScalar(DRADERELQueries.VoucherTypeAbbr(VouchersID)))
    End Function

    Friend Sub Save(ByVal VouchersID As Int32, ByVal VoucherID As Int32, ByVal LedgerID As Int32)
        TPLUSPLUS.DB.ExecuteNonQuery(GetSQLString())
    End Sub

    ''' <summary>
    ''' Default property: allocs(2) is True when every line has tax classification 2. The loop stops
    ''' at the first mismatch, and an empty collection gives True.
    ''' </summary>
    Default Public ReadOnly Property IsAllItemsofSameVatTaxclassification(ByVal Taxclassification As Integer) As Boolean Implements IInventoryAllocations.IsAllItemsofSameVatTaxclassification
        Get
            For Each InvAlloc As IInventoryAllocation In Items
                If InvAlloc.Taxclassification <> Taxclassification Then
                    Return False
                End If

            Next
            Return True
        End Get
    End Property
    Public ReadOnly Property TotalAmount() As Decimal Implements IInventoryAllocations.TotalAmount
        Get
            ' Sums the saved amounts for the parent voucher, not the lines held in memory.
            Return CDec(TPLUSPLUS.DB.ExecuteScalar("SELECT SUM(A.Amount) FROM InventoryAllocation A WHERE A.Vouchersid=" & Me.ParentVoucher.PrimaryKeyID & " "))
        End Get
    End Property

    Public ReadOnly Property IsMRPRate() As Boolean Implements IInventoryAllocations.IsMRPRate
        Get
            ' Reads the first column of the first row for the parent voucher; any nonzero value is
            ' True, so 3 gives True and 0 gives False. With no row the getter ends without a
            ' Return and yields the default False.
            With DB.Fill(DRADERELQueries.MRPRATEQUERY(Me.ParentVoucher.PrimaryKeyID))
                If .Read Then
                    Return CBool(CType(.GetValue(0), Int32)) 'SQL Server returns a 32-bit integer. No need to check > 0
                End If
            End With
        End Get
    End Property

    Friend Function GetSQLString() As SqlBatch
        Dim sqlString As New SqlBatch
        For Each invAlloc As InventoryAllocation In Items
            ' The batch and accounting allocation counts are written with each line, so they
            ' reflect the line's lists at the moment the SQL is built.
            sqlString += SqlBatch.Format(DRADERELQueries.INVENTORYALLOC, invAlloc.LedgerID, invAlloc.VouchersID, invAlloc.ID, invAlloc.ReferenceID, invAlloc.Amount, invAlloc.BatchAllocations.Count, invAlloc.AccountingAllocations.Count, invAlloc.VatClassification, invAlloc.ReferenceAllocation, invAlloc.AdditionalCost, invAlloc.StockItemID, invAlloc.Quantity, invAlloc.Rate, invAlloc.Discount) + Environment.NewLine
            ' List_BatchAllocations must be a BatchAllocations for this cast to succeed; its
            ' statements come right after the parent line.
            sqlString += CType(invAlloc.List_BatchAllocations, BatchAllocations).GetSQLString(invAlloc.VouchersID, invAlloc.LedgerID, invAlloc.ID)
        Next
        Return sqlString
    End Function

    Public Shared Operator =(ByVal V1 As InventoryAllocations, ByVal V2 As InventoryAllocations) As Boolean

        'If both are nothing then return true
        If V1 Is Nothing AndAlso V2 Is Nothing Then
            Return True
        End If
        'If either of them is nothing then return false
        If V1 Is Nothing OrElse V2 Is Nothing Then
            Return False
        End If
        If Not V1.Count = V2.Count Then
            Return False
        End If
        For i As Integer = 0 To V1.Count - 1
            ' Order-sensitive: the i-th lines of both collections are compared directly.
            If Not (V1(i) = V2(i)) Then
                Return False
            End If
        Next
        Return True
    End Operator

    Public Shared Operator <>(ByVal V1 As InventoryAllocations, ByVal V2 As InventoryAllocations) As Boolean
        Return Not V1 = V2
    End Operator

    ''' <summary>
    ''' Runs for every ListChanged event this collection raises and passes it on to the base
    ''' handler.
    ''' </summary>
    Public Overrides Sub ListModified(sender As Object, e As System.ComponentModel.ListChangedEventArgs)
        MyBase.ListModified(sender, e)
    End Sub
    ''' <summary>
    ''' The SQL that saves the lines (GetSQLString).
    ''' </summary>
    Public Function GetSQL() As String Implements IInventoryAllocations.GetSQL
        Return GetSQLString()
    End Function

End Class
