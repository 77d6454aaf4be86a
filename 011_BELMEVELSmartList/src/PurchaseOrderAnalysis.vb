Imports System.Data.SqlClient
Imports UtilityLibrary
Imports BELMEVEL.Reports

''' <summary>
''' This class implements the interface directly instead of deriving from BaseSmartListItem, so
''' base members such as DeleteSelectedItem do not apply. It is filed under Custom.
''' </summary>
<ReportAddInAttribute("Purchase Order Analysis", "", "SmartList", "Custom", "5B99EB8A-FDA0-4465-92A1-66E71A64F4FE", "1", "Valnerex")> _
Public Class PurchaseOrderAnalysis
    Implements Reports.ISmartListReport
    Private mActiveView As String

    ''' <summary>
    ''' This returns Nothing, so the list supplies no data set of its own.
    ''' </summary>
    Public ReadOnly Property DataSet() As System.Data.DataSet Implements BELMEVEL.Reports.Report.DataSet
        Get
            Return Nothing
        End Get
    End Property

    Public Property VisibleColumns() As System.Collections.Generic.List(Of String) Implements BELMEVEL.Reports.Report.VisibleColumns

        Get
            Return Nothing
        End Get
        Set(ByVal value As System.Collections.Generic.List(Of String))
        End Set
    End Property


    Protected Function getSortedColumns() As System.Collections.Generic.List(Of String)
        Return Nothing
    End Function

    ''' <summary>
    ''' This returns Nothing directly, so no sort order is supplied.
    ''' </summary>
    Public ReadOnly Property SortedColumns() As System.Collections.Generic.List(Of BELMEVEL.Reports.SortInfo) Implements BELMEVEL.Reports.Report.SortedColumns

        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' No summary totals are supplied, since this returns Nothing.
    ''' </summary>
    Public ReadOnly Property SummaryItems() As System.Collections.Generic.List(Of BELMEVEL.Reports.SummaryItem) Implements BELMEVEL.Reports.Report.SummaryItems

        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' This returns Nothing, so no view choices are offered for this list.
    ''' </summary>
    Public Function GetViewsList() As System.Collections.IList Implements BELMEVEL.Reports.Report.GetViewsList
        Return Nothing
    End Function

    Public Property ActiveView() As String Implements BELMEVEL.Reports.Report.ActiveView

        Get
            Return Nothing
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    ''' <summary>
    ''' This is Public and not Overridable, and it does nothing with the row it is given.
    ''' </summary>
    Public Sub DrillDown(ByVal dr As System.Data.DataRow) Implements BELMEVEL.Reports.Report.DrillDown

    End Sub
End Class
