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
    ''' This is empty here, so deleting a row has no effect for any list that does not override
    ''' it.
    ''' </summary>
    Public Overridable Sub DeleteSelectedItem(ByVal dr As DataRow)
    End Sub

    Private Sub DrillDownMasters(ByVal dr As DataRow)
    End Sub

    Private Sub DrillDownVouchers(ByVal dr As DataRow)
    End Sub

    Public Sub New()
    End Sub

    Public Sub New(ByVal queryID As String)

    End Sub

    Overridable Property VisibleColumns() As System.Collections.Generic.List(Of String) Implements Reports.Report.VisibleColumns
        Get
            Return Nothing
        End Get
        Set(ByVal value As System.Collections.Generic.List(Of String))
        End Set
    End Property

    Overridable ReadOnly Property DataSet() As System.Data.DataSet Implements Reports.Report.DataSet
        Get
            Return Nothing
        End Get
    End Property

    Protected Function GetViewQuery() As String
        Return Nothing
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
End Class
