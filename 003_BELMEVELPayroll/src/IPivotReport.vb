''' <summary>
''' Pivot report listed as a smart list. It returns its data as a table, lays it out on a pivot grid
''' passed as Object under a named layout, and refreshes it for a new date range.
''' </summary>
Public Interface IPivotReport
    Inherits ISmartList

    Function GetData() As DataTable
    Sub LayoutData(ByVal PivotGridControl As Object, ByVal view As String)

    Property Options() As IReportOptions

    Function GetFormName() As String
    Function GetRptFromDate() As Date
    Function GetRptToDate() As Date
    Sub UpdateData(ByVal pivotGridControl As Object, ByVal fromDate As Date, ByVal toDate As Date)

End Interface
