Imports System.Data.SqlClient

Namespace ContactsDataSetTableAdapters
    ''' <summary>
    ''' Fills the Address table of ContactsDataSet from the Address table of the current company's
    ''' database.
    ''' </summary>
    Public Class AddressTableAdapter
        Inherits System.ComponentModel.Component

        ''' <summary>
        ''' When True, Fill and FillByName empty the table before loading it.
        ''' </summary>
        Public Property ClearBeforeFill As Boolean = True

        Public Function Fill(ByVal dataTable As ContactsDataSet.AddressDataTable) As Integer
            Return FillWith(dataTable, "SELECT * FROM [Address]", Nothing)
        End Function

        ''' <summary>
        ''' The addresses whose Name starts with the given text.
        ''' </summary>
        Public Function FillByName(ByVal dataTable As ContactsDataSet.AddressDataTable, ByVal name As String) As Integer
            Return FillWith(dataTable, "SELECT * FROM [Address] WHERE [Name] LIKE @Name", name & "%")
        End Function

        Private Function FillWith(ByVal dataTable As ContactsDataSet.AddressDataTable, ByVal sql As String, ByVal namePattern As String) As Integer
            If ClearBeforeFill Then dataTable.Clear()
            Using cn As New SqlConnection(SqlClientConnectionString(GetDatabase())), da As New SqlDataAdapter(sql, cn)
                If namePattern IsNot Nothing Then da.SelectCommand.Parameters.AddWithValue("@Name", namePattern)
                Return da.Fill(dataTable)
            End Using
        End Function
    End Class
End Namespace
