' Backs a master-editing grid for brands: GetData loads every row and column of tblBrand and keeps
' that table on the instance, and Save writes the same table back through SaveRows, matching on
' the ID column. Save works on whatever GetData last loaded, so GetData must run first.
Imports AccMaster = BELMEVEL.Masters
Imports System.Data.SqlClient

Public Class EditBrand
    Implements IEditMasters
    Private dt As DataTable
    Private view As IBrandView
    Public Function GetData() As System.Data.DataTable Implements IEditMasters.GetData
        dt = GetDataTable("select * from tblBrand")
        Return dt
    End Function
    Public Sub LayoutData(ByRef GridView1 As DevExpress.XtraGrid.Views.Grid.GridView) Implements IEditMasters.LayoutData

    End Sub
    Public Function Save() As Boolean Implements IEditMasters.Save
        Return SaveRows(dt, "tblBrand", "ID")
    End Function
    Public Function Title() As String Implements IEditMasters.Title
        Return WindowView.GetWindowNameByFormID(WindowView.GetCurrentForm)
    End Function
    Public Function UniqueIdentifier() As String Implements IEditMasters.UniqueIdentifier
        Return "BrandMaster"
    End Function
    Public Function Delete() As Boolean Implements IEditMasters.Delete
        Return True
    End Function
End Class
