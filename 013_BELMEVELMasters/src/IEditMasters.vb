''' <summary>
''' Contract for an editable master list: identification, layout on a DevExpress GridView, data
''' loading, and save and delete results returned as Booleans.
''' </summary>
Public Interface IEditMasters
    Function UniqueIdentifier() As String
    Function Title() As String
    Sub LayoutData(ByRef GridView1 As DevExpress.XtraGrid.Views.Grid.GridView)
    Function GetData() As DataTable
    Function Save() As Boolean
    Function Delete() As Boolean
End Interface
