' Backs a master-editing grid for cost centres: GetData loads the whole CostCentre table onto the
' instance and Save writes the edited table back through SaveRows.
Imports AccMaster = BELMEVEL.Masters
Imports System.Data.SqlClient

Public Class EditCostCentre
    Implements IEditMasters
    Private dt As DataTable
    Private view As ICostCentreView
    Public Function Delete() As Boolean Implements IEditMasters.Delete
        Return True
    End Function
    Public Function GetData() As System.Data.DataTable Implements IEditMasters.GetData
        dt = GetDataTable("select * from CostCentre")
        Return dt
    End Function
    Public Sub LayoutData(ByRef GridView1 As DevExpress.XtraGrid.Views.Grid.GridView) Implements IEditMasters.LayoutData

    End Sub
    Public Function Save() As Boolean Implements IEditMasters.Save
        ' The key column given here is CostCentreID, not ID as in the brand or godown editors, and
        ' the table saved is the one GetData last stored.
        Return SaveRows(dt, "CostCentre", "CostCentreID")
    End Function
    Public Function Title() As String Implements IEditMasters.Title
        Return WindowView.GetWindowNameByFormID(WindowView.GetCurrentForm)
    End Function
    Public Function UniqueIdentifier() As String Implements IEditMasters.UniqueIdentifier
        Return "CostCentreMaster"
    End Function
End Class
