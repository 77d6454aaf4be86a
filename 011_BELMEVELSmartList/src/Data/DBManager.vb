Imports System.Data.Common

''' <summary>
''' Holds one open connection to a database of the given provider; Dispose closes it.
''' </summary>
Public Class DBManager
    Implements IDisposable

    Private ReadOnly connection As DbConnection

    Public Sub New(ByVal provider As DataProvider, ByVal connectionString As String)
        If provider = DataProvider.OleDb Then
            connection = New OleDb.OleDbConnection(connectionString)
        Else
            connection = New SqlClient.SqlConnection(connectionString)
        End If
    End Sub

    Public Sub Open()
        If connection.State <> ConnectionState.Open Then connection.Open()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        connection.Dispose()
    End Sub
End Class
