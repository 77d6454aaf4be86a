Imports System.Data.OleDb
''' <summary>
''' Report contract whose output is a DataSet. It is listed through ISmartList.
''' </summary>
Public Interface IReport
    Inherits ISmartList

    Function GetReport() As DataSet

    ''' <summary>Gives the window showing the report the report's options (IReportOptions).</summary>
    ReadOnly Property Context() As IServiceProvider

    ''' <summary>What the report window's grid shows: the report's data.</summary>
    ReadOnly Property DataSource() As Object

End Interface
