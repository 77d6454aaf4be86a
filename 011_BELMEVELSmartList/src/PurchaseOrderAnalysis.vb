' Implements the smart-list interface directly instead of inheriting BaseSmartListItem, and
' repeats that class's defaults. It has no query, so DataSet and therefore DataTable are Nothing,
' and with VisibleColumns also Nothing, ColumnLayouts is an empty list. The name, ID and section
' all come from its ReportAddIn attribute through ReportFactory.
Imports System.Data.SqlClient
Imports UtilityLibrary
Imports BELMEVEL.Reports

<ReportAddInAttribute("Purchase Order Analysis", "", "SmartList", "Custom", "5B99EB8A-FDA0-4465-92A1-66E71A64F4FE", "1", "Valnerex")> _
Public Class PurchaseOrderAnalysis
    Implements Reports.ISmartListReport
    Private mActiveView As String

    ''' <summary>
    ''' No query backs this list, so the grid gets no rows. DataTable below checks for Nothing
    ''' before reading Tables.
    ''' </summary>
    Public ReadOnly Property DataSet() As System.Data.DataSet Implements BELMEVEL.Reports.Report.DataSet
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' The setter drops the value and the getter returns Nothing, so a column choice made on the
    ''' grid isn't held here.
    ''' </summary>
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
    ''' Nothing gives any column layout no sort direction or sort index.
    ''' </summary>
    Public ReadOnly Property SortedColumns() As System.Collections.Generic.List(Of BELMEVEL.Reports.SortInfo) Implements BELMEVEL.Reports.Report.SortedColumns

        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Nothing makes ShowFooters False.
    ''' </summary>
    Public ReadOnly Property SummaryItems() As System.Collections.Generic.List(Of BELMEVEL.Reports.SummaryItem) Implements BELMEVEL.Reports.Report.SummaryItems

        Get
            Return Nothing
        End Get
    End Property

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
    ''' The body is empty, so a drill-down from a row opens nothing.
    ''' </summary>
    Public Sub DrillDown(ByVal dr As System.Data.DataRow) Implements BELMEVEL.Reports.Report.DrillDown

    End Sub
    Public Function Name() As String Implements BELMEVEL.Reports.Report.Name
        Return ReportFactory.GetAddInAttribute(Me.GetType).SmartList.Title
    End Function

    Public Function UniqueIdentifier() As String Implements BELMEVEL.Reports.Report.UniqueIdentifier
        Return ReportFactory.GetAddInAttribute(Me.GetType).SmartList.ID
    End Function

    ''' <summary>
    ''' The base class's Section returns Nothing, but this one reads the section from the attribute.
    ''' </summary>
    Public Function Section() As String Implements BELMEVEL.Reports.Report.Section
        Return ReportFactory.GetAddInAttribute(Me.GetType).SmartList.Section
    End Function

    ''' <summary>
    ''' Smart lists show as a grid.
    ''' </summary>
    Public Overridable Function getView(ByVal view As String) As Object Implements Reports.ISmartListReport.getView
        ' The view argument is ignored, and every view name gives the grid.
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
            ' With SummaryItems Nothing, AndAlso returns False before Count is read.
            Return SummaryItems IsNot Nothing AndAlso SummaryItems.Count > 0
        End Get
    End Property

    ''' <summary>
    ''' One layout per visible column, in the order of VisibleColumns, with the direction of its
    ''' entry in SortedColumns; empty when the list names no columns.
    ''' </summary>
    Public Overridable ReadOnly Property ColumnLayouts() As System.Collections.Generic.List(Of Reports.ColumnLayout) Implements Reports.ISmartListReport.ColumnLayouts
        Get
            ' This uses the base class's shared builder so layouts follow the same rule. Here it
            ' yields an empty list because VisibleColumns is Nothing.
            Return BaseSmartListItem.BuildColumnLayouts(VisibleColumns, SortedColumns)
        End Get
    End Property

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
            ' OrElse stops before Tables is read when DataSet is Nothing, which is the case here,
            ' so this returns Nothing.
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
            ' Returns True, the same as BaseSmartListItem.
            Return True
        End Get
    End Property

    Public Overridable ReadOnly Property CommandText() As String Implements Reports.ISmartListReport.CommandText
        Get
            Return Nothing
        End Get
    End Property
End Class
