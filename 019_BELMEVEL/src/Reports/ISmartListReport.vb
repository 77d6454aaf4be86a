Imports System
Imports System.Collections.Generic


Namespace Reports
    ''' <summary>
    ''' A smart list: the Report members plus how the list window shows it. Members typed Object
    ''' carry grid types of the SmartList part (view kind, main view, sort columns).
    ''' </summary>
    Public Interface ISmartListReport
        Inherits ISmartReportBase, Report

        Function getView(ByVal view As String) As Object
        ReadOnly Property Title() As String
        ReadOnly Property SmartListName() As String
        ReadOnly Property AllowCustomizing() As Boolean
        ReadOnly Property AutoSave() As Boolean
        ReadOnly Property ShowFooters() As Boolean
        ReadOnly Property ColumnLayouts() As List(Of ColumnLayout)
        ReadOnly Property SortColumn1() As Object
        ReadOnly Property SortColumn2() As Object
        ReadOnly Property mainView() As Object
        ReadOnly Property DataTable() As DataTable
        ReadOnly Property View() As Object
        ReadOnly Property ParamsShouldBeHidden() As Boolean
        ReadOnly Property CommandText() As String
    End Interface
End Namespace
