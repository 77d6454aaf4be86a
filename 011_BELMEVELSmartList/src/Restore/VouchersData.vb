''' <summary>
''' The deleted vouchers kept for restoring (table TCHBU).
''' </summary>
Public NotInheritable Class VouchersData
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Puts back the vouchers of the table (the rows ticked, or all for Restore All; a row
    ''' ticked and unticked again stays) with their lines, each marked restored in the same
    ''' transaction; the number put back.
    ''' </summary>
    Public Shared Function InsertVouchers(ByVal dtUpdate As DataTable) As Integer
        Dim count As Integer = 0
        For Each dr As DataRow In dtUpdate.Rows
            If dr.RowState = DataRowState.Deleted OrElse (dr.RowState = DataRowState.Modified AndAlso Not CBool(dr("Export"))) OrElse IsDBNull(dr("RowData")) Then Continue For
            Dim commands = frmSmartList.InsertCommands(CStr(dr("RowData")))
            Dim restored As New BELMEVEL.General.Command("UPDATE TCHBU SET Export = 0 WHERE ID = @ID")
            restored.Parameters.Add("@ID", dr("ID"))
            commands.Add(restored)
            If BELMEVEL.General.BaseBrokers.Imports(commands.ToArray()) Then count += 1
        Next
        Return count
    End Function
End Class
