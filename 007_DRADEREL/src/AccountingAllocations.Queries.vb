' Holds a voucher's accounting allocation lines, builds the SQL batch that saves them, totals
' their amounts and compares two collections. GetSQLString is the one source of that SQL: Save
' runs it directly and GetSQL hands it out. Within the batch, each line's statement is followed by
' its own child SQL. TotalAmount splits the amounts by IsDeemedPositive.
Imports BELMEVEL
Imports System
Imports System.Xml.Serialization
Imports System.Data.SqlClient
<Serializable()>
Public Class AccountingAllocations
    Inherits GenericCollection(Of IAccountingAllocation)
    Implements IAccountingAllocations
    Friend Sub Save(ByVal VouchersID As Int32, ByVal InventoryID As Int32)
        TPLUSPLUS.DB.ExecuteNonQuery(GetSQLString())
    End Sub

    Friend Function GetSQLString() As SqlBatch

        Dim sqlString As New SqlBatch

        ' Items are read as AccountingAllocation, so an item of another IAccountingAllocation type
        ' fails the cast.
        For Each acctAlloc As AccountingAllocation In Items

            ' Writes one ACCTALLOC statement per line, with its voucher, ID, ledger, amount and
            ' two flags, and a newline so the next statement starts on its own line.
            sqlString += SqlBatch.Format(DRADERELQueries.ACCTALLOC, acctAlloc.VouchersID, acctAlloc.ID, acctAlloc.LedgerID, acctAlloc.Amount, acctAlloc.IsNormalCalculationSet, acctAlloc.IsDeemedPositive) + Environment.NewLine
            ' The line's own SQL comes right after its row, so each line's child statements stay
            ' grouped under it.
            sqlString += acctAlloc.GetSQL()

        Next

        Return sqlString

    End Function

#Region "IAccountingAllocations Members"

    ''' <summary>
    ''' Sums only the lines whose IsDeemedPositive matches IsPos. With lines of 100 (positive) and
    ''' 40 (not), TotalAmount(True) is 100 and TotalAmount() is 40.
    ''' </summary>
    Public ReadOnly Property TotalAmount(Optional ByVal IsPos As Boolean = False) As Decimal Implements IAccountingAllocations.TotalAmount
        Get
            If IsPos Then
                Return Me.FindAll(New Predicate(Of IAccountingAllocation)(Function(item) item.IsDeemedPositive = True)).Sum(Function(v) v.Amount)
            Else
                Return Me.FindAll(New Predicate(Of IAccountingAllocation)(Function(item) item.IsDeemedPositive = False)).Sum(Function(v) v.Amount)
            End If
        End Get
    End Property

    Public Shadows Function GetXML() As String Implements IAccountingAllocations.GetXML
        GetXML = XMLInterface.Serialize(Me)
    End Function

    Public Function IsValid() As Boolean Implements IAccountingAllocations.IsValid
        If Me.Count >= 0 Then
            Return True
        End If
        Return False
    End Function

    Public Shared Operator =(ByVal V1 As AccountingAllocations, ByVal V2 As AccountingAllocations) As Boolean

        'If both are nothing then return true
        If V1 Is Nothing AndAlso V2 Is Nothing Then
            Return True
        End If
        'If either of them is nothing then return false
        If V1 Is Nothing OrElse V2 Is Nothing Then
            Return False
        End If
        ' Collections of different lengths are unequal. Otherwise lines are compared pairwise by
        ' position, so the same lines in another order compare unequal.
        If Not V1.Count = V2.Count Then
            Return False
        End If
        For i As Integer = 0 To V1.Count - 1
            If Not (CObj(V1(i)) = CObj(V2(i))) Then
                Return False
            End If
        Next
        Return True
    End Operator

    Public Shared Operator <>(ByVal V1 As AccountingAllocations, ByVal V2 As AccountingAllocations) As Boolean
        Return Not V1 = V2
    End Operator

#End Region

    ''' <summary>
    ''' The SQL that saves the lines (GetSQLString).
    ''' </summary>
    Public Function GetSQL() As String Implements IAccountingAllocations.GetSQL
        Return GetSQLString()
    End Function

    ''' <summary>The total of the allocations' amounts.</summary>
    Public ReadOnly Property StandardTotalAmount() As Decimal
        Get
            Dim t As Decimal = 0
            For Each a As IAccountingAllocation In Items
                t += a.Amount
            Next
            Return t
        End Get
    End Property
End Class
