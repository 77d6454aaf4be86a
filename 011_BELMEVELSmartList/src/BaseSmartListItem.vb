Imports System.Data.SqlClient
Imports UtilityLibrary
Imports BELMEVEL.Reports

''' <summary>
''' Base for the smart-list add-ins. Each derived list must supply Name and UniqueIdentifier.
''' Every other report member it does not override returns Nothing or does nothing.
''' </summary>
Public MustInherit Class BaseSmartListItem
    Implements BELMEVEL.Reports.ISmartListReport

    Private sSQL As String
    Private qid As String
    Private mVisibleColumns As System.Collections.Generic.List(Of String)
    Private mOrderOfColumns As System.Collections.Generic.List(Of String)
    Private mSortedColumns As System.Collections.Generic.List(Of String)
    Private mGroupedColumns As System.Collections.Generic.List(Of String)
    Private mDataTable As DataTable
    Private id As String
    Private mActiveView As String
    Public MustOverride Function Name() As String Implements Reports.Report.Name
    Public MustOverride Function UniqueIdentifier() As String Implements Reports.Report.UniqueIdentifier

    ''' <summary>
    ''' Lists whose rows are master records or voucher lines override it to delete the row's
    ''' record or voucher; for the others deleting a row only takes it off the grid.
    ''' </summary>
    Public Overridable Sub DeleteSelectedItem(ByVal dr As DataRow)
    End Sub

    Private Sub DrillDownMasters(ByVal dr As DataRow)
    End Sub

    Private Sub DrillDownVouchers(ByVal dr As DataRow)
    End Sub

    Public Sub New()
    End Sub

    ''' <summary>
    ''' A list whose rows come from the list query of that window ID (GridDataProvider).
    ''' </summary>
    Public Sub New(ByVal queryID As String)
        qid = queryID
    End Sub

    Overridable Property VisibleColumns() As System.Collections.Generic.List(Of String) Implements Reports.Report.VisibleColumns
        Get
            Return Nothing
        End Get
        Set(ByVal value As System.Collections.Generic.List(Of String))
        End Set
    End Property

    ''' <summary>
    ''' The rows of the list's query from the company database; Nothing for a list without one.
    ''' </summary>
    Overridable ReadOnly Property DataSet() As System.Data.DataSet Implements Reports.Report.DataSet
        Get
            sSQL = GetViewQuery()
            If sSQL Is Nothing Then Return Nothing
            Return SqlHelper.ExecuteDataset(Utility.GetConnectionString(), CommandType.Text, sSQL)
        End Get
    End Property

    Protected Function GetViewQuery() As String
        If qid Is Nothing Then Return Nothing
        Return New GridDataProvider().getData(qid)
    End Function

    Public Overridable Function Section() As String Implements Reports.Report.Section
        Return Nothing
    End Function

    ''' <summary>
    ''' Derived lists override this to give their own sort. The base returns Nothing, so callers
    ''' must accept a missing sort list.
    ''' </summary>
    Overridable ReadOnly Property SortedColumns() As System.Collections.Generic.List(Of BELMEVEL.Reports.SortInfo) Implements Reports.Report.SortedColumns
        Get
            Return Nothing
        End Get
    End Property

    Overridable ReadOnly Property SummaryItems() As System.Collections.Generic.List(Of Reports.SummaryItem) Implements Reports.Report.SummaryItems
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Neither this nor ActiveView is Overridable, so derived lists cannot change the views
    ''' list or the active view.
    ''' </summary>
    Public Function GetViewsList() As System.Collections.IList Implements Reports.Report.GetViewsList
        Return Nothing
    End Function

    Public Property ActiveView() As String Implements Reports.Report.ActiveView
        Get
            Return Nothing
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    ''' <summary>
    ''' This is empty in the base, and none of the lists here override it, so drill-down on them
    ''' does nothing with the row.
    ''' </summary>
    Public Overridable Sub DrillDown(ByVal dr As DataRow) Implements Reports.Report.DrillDown

    End Sub
    ''' <summary>
    ''' Smart lists show as a grid.
    ''' </summary>
    Public Overridable Function getView(ByVal view As String) As Object Implements Reports.ISmartListReport.getView
        Return SmartListViews.Grid
    End Function

    Public Overridable ReadOnly Property Title() As String Implements Reports.ISmartListReport.Title
        Get
            Return Name()
        End Get
    End Property

    Public Overridable ReadOnly Property SmartListName() As String Implements Reports.ISmartListReport.SmartListName
        Get
            Return Name()
        End Get
    End Property

    Public Overridable ReadOnly Property AllowCustomizing() As Boolean Implements Reports.ISmartListReport.AllowCustomizing
        Get
            Return True
        End Get
    End Property

    Public Overridable ReadOnly Property AutoSave() As Boolean Implements Reports.ISmartListReport.AutoSave
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Footers show when the list has summary items.
    ''' </summary>
    Public Overridable ReadOnly Property ShowFooters() As Boolean Implements Reports.ISmartListReport.ShowFooters
        Get
            Return SummaryItems IsNot Nothing AndAlso SummaryItems.Count > 0
        End Get
    End Property

    ''' <summary>
    ''' One layout per visible column, in the order of VisibleColumns, with the direction of its
    ''' entry in SortedColumns; empty when the list names no columns.
    ''' </summary>
    Public Overridable ReadOnly Property ColumnLayouts() As System.Collections.Generic.List(Of Reports.ColumnLayout) Implements Reports.ISmartListReport.ColumnLayouts
        Get
            Return BuildColumnLayouts(VisibleColumns, SortedColumns)
        End Get
    End Property

    ''' <summary>
    ''' One layout per visible column, in order, with the direction and position of its entry in
    ''' the sorted columns; empty without visible columns. PurchaseOrderAnalysis, which implements
    ''' the interface directly, lays out its columns the same way.
    ''' </summary>
    Friend Shared Function BuildColumnLayouts(ByVal visibleColumns As System.Collections.Generic.List(Of String), ByVal sortedColumns As System.Collections.Generic.List(Of Reports.SortInfo)) As System.Collections.Generic.List(Of Reports.ColumnLayout)
        Dim layouts As New System.Collections.Generic.List(Of Reports.ColumnLayout)
        If visibleColumns Is Nothing Then Return layouts
        For i As Integer = 0 To visibleColumns.Count - 1
            Dim layout As New Reports.ColumnLayout With {.ColumnName = visibleColumns(i), .VisibleIndex = i}
            If sortedColumns IsNot Nothing Then
                Dim k As Integer = sortedColumns.FindIndex(Function(s) s.ColumnName = layout.ColumnName)
                If k >= 0 Then layout.SortOrderEnum = sortedColumns(k).SortOrder : layout.SortIndex = k
            End If
            layouts.Add(layout)
        Next
        Return layouts
    End Function

    Public Overridable ReadOnly Property SortColumn1() As Object Implements Reports.ISmartListReport.SortColumn1
        Get
            Return Nothing
        End Get
    End Property

    Public Overridable ReadOnly Property SortColumn2() As Object Implements Reports.ISmartListReport.SortColumn2
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Nothing: the list window keeps its own grid view.
    ''' </summary>
    Public Overridable ReadOnly Property mainView() As Object Implements Reports.ISmartListReport.mainView
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' The first table of DataSet, or Nothing without one.
    ''' </summary>
    Public Overridable ReadOnly Property DataTable() As DataTable Implements Reports.ISmartListReport.DataTable
        Get
            If DataSet Is Nothing OrElse DataSet.Tables.Count = 0 Then Return Nothing
            Return DataSet.Tables(0)
        End Get
    End Property

    Public Overridable ReadOnly Property View() As Object Implements Reports.ISmartListReport.View
        Get
            Return Nothing
        End Get
    End Property

    Public Overridable ReadOnly Property ParamsShouldBeHidden() As Boolean Implements Reports.ISmartListReport.ParamsShouldBeHidden
        Get
            Return True
        End Get
    End Property

    Public Overridable ReadOnly Property CommandText() As String Implements Reports.ISmartListReport.CommandText
        Get
            Return Nothing
        End Get
    End Property
End Class
