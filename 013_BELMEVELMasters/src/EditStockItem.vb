' Stock-item editor that plugs into the master-editing form through IEditMasters. The form keys it
' by UniqueIdentifier, binds the grid to GetData and then hands the grid view to LayoutData. It
' calls Save after committing edits. Besides dt and view, the class keeps a grid view and a
' combo-box repository item. It also has a private Customize step for grid changes specific to
' stock items.
Imports BELMEVEL.Utility
Imports System.Data
Imports DevExpress.XtraEditors.Repository
Public Class EditStockItem
    Implements IEditMasters

    Dim dt As DataTable
    Dim view As IStockItemView
    Dim g As DevExpress.XtraGrid.Views.Grid.GridView
    Dim x As RepositoryItemComboBox


    Public Function Delete() As Boolean Implements IEditMasters.Delete

    End Function

    Public Function GetData() As DataTable Implements IEditMasters.GetData

    End Function

    Public Sub LayoutData(ByRef GridView1 As DevExpress.XtraGrid.Views.Grid.GridView) Implements IEditMasters.LayoutData

    End Sub

    ''' <summary>
    ''' Custom modificatin for the StockItem master
    ''' </summary>
    Private Sub Customize(ByVal GridView1 As DevExpress.XtraGrid.Views.Grid.GridView)
    End Sub

    Public Function Save() As Boolean Implements IEditMasters.Save

    End Function

    Public Function Title() As String Implements IEditMasters.Title

    End Function

    Public Function UniqueIdentifier() As String Implements IEditMasters.UniqueIdentifier

    End Function

End Class
