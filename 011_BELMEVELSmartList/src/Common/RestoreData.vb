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
    End Module
End Namespace
