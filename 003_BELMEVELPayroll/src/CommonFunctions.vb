''' <summary>
''' Helpers of the payroll report windows.
''' </summary>
Public Module CommonFunctions
    ''' <summary>True when grid's data is not held in a table the grid can read at once (no
    ''' DataTable, DataView or DataSet), i.e. it comes in on demand.</summary>
    Public Function IsVirtualDataSource(ByVal grid As DevExpress.XtraGrid.GridControl) As Boolean
        Dim source As Object = grid.DataSource
        Return Not (TypeOf source Is DataTable OrElse TypeOf source Is DataView OrElse TypeOf source Is DataSet)
    End Function
End Module
