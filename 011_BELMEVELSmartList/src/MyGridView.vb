Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid

Public Class MyGridView
    Inherits DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' True for any non-empty format string; VB compares Nothing equal to "", so a null format
    ''' gives False.
    ''' </summary>
    Public Shared Function IsCondition(ByVal column As GridColumn) As Boolean
        Return column.DisplayFormat.FormatString <> ""


    End Function


    Public Sub SetIcons()
    End Sub
    Protected Overrides Sub ApplyColumnFilter(ByVal column As GridColumn, ByVal listBoxItem As FilterItem)

        MyBase.ApplyColumnFilter(column, listBoxItem)
    End Sub


    ''' <summary>
    ''' Starts setting the footers of this view's columns.
    ''' </summary>
    Public Function BeginFooterEdit() As GridColumnFooterHelper
        Return New GridColumnFooterHelper(Me)
    End Function

End Class
