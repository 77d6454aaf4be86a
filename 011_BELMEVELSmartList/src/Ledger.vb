' Lists ledgers from the query with window ID Z00140. DataTable fills in a missing address from
' LedgerAddressDetail, and deleting a row removes the ledger by its name.
Imports BELMEVEL.Reports

<ReportAddInAttribute("Ledger", "", "SmartList", "Masters", "ccd0fe0a-8ab1-450e-8a3e-f4dffb068894", "1", "Valnerex")> _
Public Class Ledger
    Inherits BaseSmartListItem
    Public Sub New()
        MyBase.New("Z00140")
    End Sub
    Public Overrides Function Name() As String
        Return ReportFactory.GetAddInAttribute(Me.GetType).SmartList.Title
    End Function
    Protected Function getSortedColumns() As System.Collections.Generic.List(Of Reports.SortInfo)
        Return Nothing
    End Function

    Overrides ReadOnly Property SortedColumns() As System.Collections.Generic.List(Of BELMEVEL.Reports.SortInfo)
        Get
            Return getSortedColumns()
        End Get
    End Property
    ''' <summary>
    ''' Deletes the row's ledger (ledger names are unique), kept for Restore Deleted Data.
    ''' </summary>
    Public Overrides Sub DeleteSelectedItem(ByVal dr As DataRow)
        ' The key and the label both come from the "Name Of Ledger" column, matched against
        ' LEDGER.Name.
        frmSmartList.DeleteAndKeep("LEDGER", "Name", dr("Name Of Ledger"), Name() & ": " & dr("Name Of Ledger").ToString())
    End Sub
    ''' <summary>
    ''' The ledgers, each with its address: the first the ledger's address dialog keeps
    ''' (LedgerAddressDetail of the ledger's ID, its Symbol).
    ''' </summary>
    Public Overrides ReadOnly Property DataTable() As DataTable
        Get
            Dim dt As DataTable = MyBase.DataTable
            If dt Is Nothing Then Return Nothing
            ' All address rows are read in one query on each DataTable read, ordered by
            ' LedgerAddressDetailID so that FirstOrDefault picks the lowest ID for each ledger.
            Dim addresses = TPPIAPI.UT.GetDataTable("SELECT LedgerID, Address FROM LedgerAddressDetail ORDER BY LedgerAddressDetailID").Rows.Cast(Of DataRow)()
            For Each row As DataRow In dt.Rows
                ' Both sides are compared as strings, so a numeric LedgerID matches a Symbol of
                ' any type. For example, Symbol 7 with detail rows 3 and 9 takes the address of
                ' row 3.
                Dim first = addresses.FirstOrDefault(Function(a) Convert.ToString(a("LedgerID")) = Convert.ToString(row("Symbol")))
                ' An Address the query already returned is kept; only DBNull values are filled.
                If IsDBNull(row("Address")) AndAlso first IsNot Nothing Then row("Address") = first("Address")
            Next
            Return dt
        End Get
    End Property
    Public Overrides Function UniqueIdentifier() As String
        Return ReportFactory.GetAddInAttribute(Me.GetType).SmartList.ID
    End Function
End Class
