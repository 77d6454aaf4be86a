''' <summary>
''' The memorized entries of the company (table MemorizedDocuments: ID, DocumentName,
''' RemindMe, HowOften, StartDate, VoucherID, TotalAmount), read and written with parameters.
''' </summary>
Public Class MemorizeDAL
    Private ReadOnly db As New DBMisc

    ''' <summary>Every entry, or the entry with that ID.</summary>
    Public Function GetData(Optional ByVal ID As Integer = 0) As DataTable
        If ID = 0 Then Return db.GetDataTableSQL("SELECT * FROM MemorizedDocuments ORDER BY DocumentName")
        Return db.GetDataTableSQL("SELECT * FROM MemorizedDocuments WHERE ID = @p0", ID)
    End Function

    ''' <summary>A new entry, of the voucher memorized (its ID and amount).</summary>
    Public Function Insert(ByVal DocumentName As String, ByVal RemindMe As Boolean, ByVal HowOften As String, ByVal StartDate As Date, Optional ByVal VoucherID As Integer = 0, Optional ByVal TotalAmount As Decimal = 0) As Boolean
        Return db.ExecSQLQuery("INSERT INTO MemorizedDocuments (DocumentName, RemindMe, HowOften, StartDate, VoucherID, TotalAmount) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)", DocumentName, RemindMe, HowOften, StartDate, VoucherID, TotalAmount) > 0
    End Function

    ''' <summary>Writes the entry with that ID back.</summary>
    Public Function Save(ByVal ID As Integer, ByVal DocumentName As String, ByVal RemindMe As Boolean, ByVal HowOften As String, ByVal StartDate As Date) As Boolean
        Return db.ExecSQLQuery("UPDATE MemorizedDocuments SET DocumentName = @p1, RemindMe = @p2, HowOften = @p3, StartDate = @p4 WHERE ID = @p0", ID, DocumentName, RemindMe, HowOften, StartDate) > 0
    End Function

    Public Function Delete(ByVal ID As Integer) As Boolean
        Return db.ExecSQLQuery("DELETE FROM MemorizedDocuments WHERE ID = @p0", ID) > 0
    End Function
End Class
