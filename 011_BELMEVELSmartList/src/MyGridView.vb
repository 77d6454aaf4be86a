Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid

Public Class MyGridView
    Inherits DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>View settings the screens set: drag and drop onto the view, the filter panel's
    ''' Apply button, a footer kept in view while scrolling, and Excel-like formatting on export.</summary>
    Public Property AllowDrop As Boolean
    Public Property ApplyFilterButtonEnabled As Boolean
    Public Property FooterIsFixed As Boolean
    Public Property FormatExcel As Boolean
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
