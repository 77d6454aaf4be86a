' Pivot report contract keyed by view name: GetData returns that view's table, LayoutData sets up
' a grid passed as Object, and GetViewsList lists the views.
Imports System.Runtime.InteropServices.ComTypes
Imports System.Data.OleDb
Namespace Reports
Public Interface IPivotReport
    Inherits ISmartReportBase
    Function GetData(ByVal view As String) As DataTable
    Sub LayoutData(ByVal PivotGridControl As Object, ByVal view As String)
    Function GetViewsList() As IList
End Interface
End Namespace
