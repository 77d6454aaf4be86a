Imports System.Data.OleDb
''' <summary>
''' Report contract whose output is a DataSet. It is listed through ISmartList.
''' </summary>
Public Interface IReport
    Inherits ISmartList

    Function GetReport() As DataSet

End Interface
