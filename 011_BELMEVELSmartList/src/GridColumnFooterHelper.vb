Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' Turns on the footers of a grid view's columns: a count in the column's footer, a count per
''' group with a caption, and the column's width.
''' </summary>
Public Class GridColumnFooterHelper
    Private ReadOnly view As GridView

    Public Sub New(ByVal view As GridView)
        Me.view = view
    End Sub

    ''' <summary>
    ''' Shows the view's footer with a count under the column.
    ''' </summary>
    Public Sub ShowColumnFooter(ByVal fieldName As String)
        view.OptionsView.ShowFooter = True
        Dim c = view.Columns.ColumnByFieldName(fieldName)
        If c Is Nothing Then Exit Sub
        c.SummaryItem.FieldName = fieldName
        c.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
    End Sub

    ''' <summary>
    ''' Counts each group's rows under the column, shown as caption and format.
    ''' </summary>
    Public Sub ShowColumnGroupFooter(ByVal fieldName As String, ByVal caption As String, ByVal displayFormat As String)
        view.GroupSummary.Add(DevExpress.Data.SummaryItemType.Count, fieldName, view.Columns.ColumnByFieldName(fieldName), caption & " " & displayFormat)
    End Sub

    ''' <summary>
    ''' Sets the width of the column whose group footer shows.
    ''' </summary>
    Public Sub ShowColumnGroupFooter(ByVal fieldName As String, ByVal width As Integer)
        Dim c = view.Columns.ColumnByFieldName(fieldName)
        If c IsNot Nothing Then c.Width = width
    End Sub
End Class
