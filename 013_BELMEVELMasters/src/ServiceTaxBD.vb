Imports System.Data.SqlClient
Imports BELMEVEL.datalayer

''' <summary>
''' Reads the service tax categories of the company database the connection string names.
''' </summary>
Public Class ServiceTaxBD
    Private ReadOnly mConnection As String

    Public Sub New(ByVal connection As String)
        mConnection = connection
    End Sub

    ''' <summary>
    ''' Fills categories with the stored service tax categories (by name) and returns it.
    ''' </summary>
    Public Function FillServiceTaxCombo(ByVal categories As List(Of ServiceTaxClass)) As List(Of ServiceTaxClass)
        categories.Clear()
        Using cn As New SqlConnection(mConnection)
            cn.Open()
            Using cmd As New SqlCommand("SELECT ID, Name FROM ServiceTaxCategory ORDER BY Name", cn)
                Using r As SqlDataReader = cmd.ExecuteReader()
                    While r.Read()
                        categories.Add(New ServiceTaxClass With {.ID = r.GetInt32(0), .Name = If(r.IsDBNull(1), "", r.GetString(1))})
                    End While
                End Using
            End Using
        End Using
        Return categories
    End Function
End Class
