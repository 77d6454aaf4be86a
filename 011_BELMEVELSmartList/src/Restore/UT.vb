Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid

Namespace Global.BELMEVEL
    ''' <summary>
    ''' Queries and statements on the company database for the restore window, and the standard
    ''' look of its grids.
    ''' </summary>
    Public Module UT
        Private Function Connection() As SqlConnection
            Return New SqlConnection(SqlClientConnectionString(GetDatabase()))
        End Function

        ''' <summary>
        ''' The rows of the query, in a data set of their own.
        ''' </summary>
        Public Function GetDataSetOneConnection(ByVal sql As String) As DataSet
            Dim ds As New DataSet
            Using cn = Connection(), da As New SqlDataAdapter(sql, cn)
                da.Fill(ds)
            End Using
            Return ds
        End Function

        ''' <summary>
        ''' The rows of the query; the table belongs to a data set.
        ''' </summary>
        Public Function GetDataTableOneConnection(ByVal sql As String) As DataTable
            Return GetDataSetOneConnection(sql).Tables(0)
        End Function

        Public Function GetDataTable(ByVal sql As String) As DataTable
            Return GetDataTableOneConnection(sql)
        End Function

        ''' <summary>
        ''' Runs the statement.
        ''' </summary>
        Public Sub ExecuteBK(ByVal sql As String)
            Using cn = Connection(), cmd As New SqlCommand(sql, cn)
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        ''' <summary>
        ''' The standard look of a list grid: columns fitted to its width, footer shown.
        ''' </summary>
        Public Sub CustomizeGrid(ByVal view As GridView)
            view.OptionsView.ColumnAutoWidth = True
            view.OptionsView.ShowFooter = True
        End Sub
    End Module
End Namespace
