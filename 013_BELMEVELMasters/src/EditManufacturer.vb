' Backs a master-editing grid for manufacturers: GetData loads all of tblManufacturer into a table
' kept on the instance, and Save returns that table to SaveRows keyed on ID. Since GetData alone
' sets the table, Save must follow a GetData call.
Imports AccMaster = BELMEVEL.Masters
Imports System.Data.SqlClient

Public Class EditManufacturer
    Implements IEditMasters
    Private dt As DataTable

    Public Function Delete() As Boolean Implements IEditMasters.Delete
        Return True
    End Function
    Public Function GetData() As System.Data.DataTable Implements IEditMasters.GetData
        dt = GetDataTable("select * from tblManufacturer")
        Return dt
    End Function

    Public Sub LayoutData(ByRef GridView1 As DevExpress.XtraGrid.Views.Grid.GridView) Implements IEditMasters.LayoutData

    End Sub
    Public Function Save() As Boolean Implements IEditMasters.Save
        Return SaveRows(dt, "tblManufacturer", "ID")
    End Function
    Public Function Title() As String Implements IEditMasters.Title
        Return WindowView.GetWindowNameByFormID(WindowView.GetCurrentForm)
    End Function
    Public Function UniqueIdentifier() As String Implements IEditMasters.UniqueIdentifier
        Return "ManufacturerMaster"
    End Function
End Class
