' Unit-of-measure editor behind IEditMasters. The master-editing form keys it by UniqueIdentifier,
' binds its grid to GetData, passes the grid view to LayoutData, and calls Save once pending grid
' edits are committed. dt and view hold this editor's state between those calls.
Imports BELMEVEL.Utility
Imports Microsoft.VisualBasic.Compatibility
Imports System.Data
Public Class EditUnitofMeasure
    Implements IEditMasters

    Dim dt As DataTable
    Dim view As IUnitOfMeasureView



    Public Function Delete() As Boolean Implements IEditMasters.Delete

    End Function

    Public Function GetData() As DataTable Implements IEditMasters.GetData

    End Function

    Public Sub LayoutData(ByRef GridView1 As DevExpress.XtraGrid.Views.Grid.GridView) Implements IEditMasters.LayoutData

    End Sub

    Public Function Save() As Boolean Implements IEditMasters.Save

    End Function

    Public Function Title() As String Implements IEditMasters.Title

    End Function

    Public Function UniqueIdentifier() As String Implements IEditMasters.UniqueIdentifier

    End Function
End Class
