Imports AccMaster = BELMEVEL.Masters
Imports System.Data.SqlClient

Public Class EditLedger
    Implements IEditMasters
    Private dt As DataTable
    Private view As ILedgerView
    Public Function Delete() As Boolean Implements IEditMasters.Delete
        Return True
    End Function
    Public Function GetData() As System.Data.DataTable Implements IEditMasters.GetData
        dt = GetDataTable("select * from tblAccount")
        Return dt
    End Function
    Public Sub LayoutData(ByRef GridView1 As DevExpress.XtraGrid.Views.Grid.GridView) Implements IEditMasters.LayoutData

    End Sub
    ''' <summary>Writes the edited cells of the grid's rows back to tblAccount.</summary>
    Public Function Save() As Boolean Implements IEditMasters.Save
        For Each r As DataRow In dt.Rows
            If r.RowState <> DataRowState.Modified Then Continue For
            For Each c As DataColumn In dt.Columns
                If c.ColumnName <> "ID" AndAlso Not Equals(r(c, DataRowVersion.Original), r(c)) Then Call New DBMisc().ExecSQLQuery("UPDATE tblAccount SET [" & c.ColumnName & "] = @p0 WHERE ID = @p1", r(c), r("ID"))
            Next
        Next
        dt.AcceptChanges()
        Return True
    End Function
    Public Function Title() As String Implements IEditMasters.Title
        Return WindowView.GetWindowNameByFormID(WindowView.GetCurrentForm)
    End Function
    Public Function UniqueIdentifier() As String Implements IEditMasters.UniqueIdentifier
        Return "LedgerMaster"
    End Function
End Class
