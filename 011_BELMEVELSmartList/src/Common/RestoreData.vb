Namespace Global.BELMEVEL.Common
    ''' <summary>
    ''' What the restore window lists: the masters that have deleted records and the deleted
    ''' vouchers (read once, then kept).
    ''' </summary>
    Public Module RestoreData
        Private deletedVouchers As DataTable

        ''' <summary>
        ''' The window IDs of the masters with deleted records kept (table TRestoreMaster).
        ''' </summary>
        Public Function GetAMemberMasters() As DataTable
            Return UT.GetDataTable("SELECT DISTINCT WindowID FROM TRestoreMaster")
        End Function

        ''' <summary>
        ''' The deleted vouchers kept (table TCHBU); the same table on every call until cleared.
        ''' </summary>
        Public ReadOnly Property GetDeletedVouchers As DataTable
            Get
                If deletedVouchers Is Nothing Then deletedVouchers = UT.GetDataTable("SELECT * FROM TCHBU")
                Return deletedVouchers
            End Get
        End Property

        ''' <summary>
        ''' The rows of a restore list still kept: the table's own Export (1 while kept, 0 once
        ''' restored or cleared) gives way to the unticked Export flag the list's query adds (read
        ''' as Export1), the box the grid shows.
        ''' </summary>
        Public Function KeptRows(ByVal dt As DataTable) As DataTable
            For i As Integer = dt.Rows.Count - 1 To 0 Step -1
                If Not CBool(dt.Rows(i)("Export")) Then dt.Rows.RemoveAt(i)
            Next
            dt.Columns.Remove("Export")
            dt.Columns("Export1").ColumnName = "Export"
            Return dt
        End Function
    End Module
End Namespace
