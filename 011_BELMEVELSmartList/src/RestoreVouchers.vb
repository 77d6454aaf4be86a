' Lists, restores and clears deleted vouchers kept in TCHBU for the restore window through
' IRestoreData. Restore hands the chosen rows to VouchersData.InsertVouchers. The clear methods
' reset Export in TCHBU and drop the matching rows from Common.GetDeletedVouchers.
Imports TPlusPlus.General

Public Class RestoreVouchers
    Implements IRestoreData

    Public Function Title() As String Implements IRestoreData.Title
        Title = "Restore Vouchers"
    End Function

    ''' <summary>
    ''' The restore window's type list shows the title.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return Title()
    End Function

    Public Function GetData() As System.Data.DataSet Implements IRestoreData.GetData
        Dim dt As Data.DataTable
        Dim sql As String

        sql = "SELECT *, CAST(0 AS BIT) AS Export " & vbNewLine & _
              "FROM TCHBU " & vbNewLine & _
              "ORDER BY DepositDate"
        dt = Common.KeptRows(UT.GetDataTableOneConnection(sql))

        ' The grid shows this caption. GetGroupedColumns must use the new name, because the form
        ' looks the column up by it.
        dt.Columns("DepositDate").ColumnName = "Voucher Date"

        Return dt.DataSet
    End Function

    Public Function Restore(ByVal dtUpdate As System.Data.DataTable) As Integer Implements IRestoreData.Restore
        Return VouchersData.InsertVouchers(dtUpdate)
    End Function

    Public Function GetGroupedColumns() As System.Collections.Generic.List(Of String) Implements IRestoreData.GetGroupedColumns
        Dim lst As List(Of String)

        lst = New List(Of String)

        lst.Add("Voucher Date")

        Return lst
    End Function

    ''' <summary>
    ''' Each ID in IDs (e.g. "5,9" gives 5 and 9) marks its row in the in-memory deleted-vouchers
    ''' table as Deleted. Export is then reset for those rows in TCHBU.
    ''' </summary>
    Public Sub Clear(ByVal IDs As String) Implements IRestoreData.Clear
        Dim ArrIDs() As String = Nothing
        Dim strId As String
        Dim sql As String

        sql = "UPDATE TCHBU " &
            "SET Export = 0 " &
            "FROM TCHBU  " &
            "WHERE ID IN(" & IDs & ")"

        ArrIDs = IDs.Split(",")
        For Each strId In ArrIDs
            Common.GetDeletedVouchers.Select("ID=" & strId)(0).Delete()
        Next

        UT.ExecuteBK(sql)
    End Sub

    Public Sub ClearAll() Implements IRestoreData.ClearAll
        Dim sql As String

        sql = "UPDATE TCHBU " &
            "SET Export = 0"

        UT.ExecuteBK(sql)
        Common.GetDeletedVouchers.Clear()
    End Sub
End Class
