Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Namespace Global.BELMEVEL.Common
    ''' <summary>
    ''' Helpers of the list windows that build their grids from queries: the label columns, views
    ''' built from a query's columns and filled from a stored procedure, field captions, settings
    ''' and the report layout pick.
    ''' </summary>
    Public Module CommonFunctions
        Public Const colSourceCode As String = "Source Code"
        Public Const colNoOfLabels As String = "No Of Labels"
        Public Const colLabels As String = "Labels"
        ''' <summary>
        ''' The setting that holds the font size of the data grids.
        ''' </summary>
        Public Const appDataSize As String = "DataSize"

        Public Enum RegistryKey
            Setup
        End Enum

        ''' <summary>
        ''' The company database as the list windows query it.
        ''' </summary>
        Public ReadOnly Property AppConn As AppConnection = New AppConnection

        ''' <summary>
        ''' Gives the table the columns of the query's result (the query's rows are not loaded); a
        ''' select list that is no query (the label window's column list) empties the table and
        ''' keeps its columns.
        ''' </summary>
        Public Sub BuildView(ByVal table As DataTable, ByVal query As Object)
            Dim shape As New DataTable
            table.Clear()
            Try
                Using cn As New SqlConnection(SqlClientConnectionString(GetDatabase())), da As New SqlDataAdapter(query.ToString(), cn)
                    da.FillSchema(shape, SchemaType.Source)
                End Using
            Catch ex As SqlException
                Exit Sub
            End Try
            table.Columns.Clear()
            For Each c As DataColumn In shape.Columns
                table.Columns.Add(c.ColumnName, c.DataType)
            Next
            For Each c As DataColumn In table.Columns
                c.ReadOnly = False
                c.AllowDBNull = True
            Next
        End Sub

        ''' <summary>
        ''' Loads the rows the stored procedure returns into the table (columns of the same name).
        ''' </summary>
        Public Sub GetStoredProcedure(ByVal table As DataTable, ByVal tableName As String, ByVal procedureName As String)
            Using cn As New SqlConnection(SqlClientConnectionString(GetDatabase())), cmd As New SqlCommand(procedureName, cn), da As New SqlDataAdapter(cmd)
                cmd.CommandType = CommandType.StoredProcedure
                da.MissingSchemaAction = MissingSchemaAction.Ignore
                da.Fill(table)
            End Using
        End Sub

        ''' <summary>
        ''' Removes the view's columns so the next data builds its own.
        ''' </summary>
        Public Sub DestroyDataView(ByVal view As GridView)
            view.Columns.Clear()
        End Sub

        ''' <summary>
        ''' Unbinds the grid from its data.
        ''' </summary>
        Public Sub DestroyDataControl(ByVal grid As GridControl)
            grid.DataSource = Nothing
        End Sub

        ''' <summary>
        ''' Hides the columns that only the window uses (the source code of each row).
        ''' </summary>
        Public Sub RemoveLocalColumns(ByVal view As GridView)
            Dim c = view.Columns.ColumnByFieldName(colSourceCode)
            If c IsNot Nothing Then c.Visible = False
        End Sub

        ''' <summary>
        ''' The caption of a field: its name without table and brackets, underscores as spaces
        ''' ("ITEM.[Part_No]" gives "Part No").
        ''' </summary>
        Public Function GetFieldCaption(ByVal field As String) As String
            If field Is Nothing Then Return ""
            Dim name = field.Substring(field.LastIndexOf("."c) + 1)
            Return name.Replace("[", "").Replace("]", "").Replace("_", " ").Trim()
        End Function

        ''' <summary>
        ''' An application setting (appSettings), or the default when it is not set.
        ''' </summary>
        Public Function GetAppSettings(ByVal key As String, ByVal defaultValue As Object) As Object
            Dim value = Configuration.ConfigurationManager.AppSettings(key)
            If String.IsNullOrEmpty(value) Then Return defaultValue
            Return value
        End Function

        ''' <summary>
        ''' The path with a trailing backslash.
        ''' </summary>
        Public Function Check4BackSlash(ByVal path As String) As String
            If path Is Nothing Then Return "\"
            Return If(path.EndsWith("\"), path, path & "\")
        End Function

        ''' <summary>
        ''' The values under the program's registry key (current user), by name.
        ''' </summary>
        Public Function GetRegistrySetting(ByVal key As RegistryKey) As Dictionary(Of String, String)
            Dim values As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Using k = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\BELMEVEL\" & key.ToString())
                If k IsNot Nothing Then
                    For Each name In k.GetValueNames()
                        values(name) = Convert.ToString(k.GetValue(name))
                    Next
                End If
            End Using
            Return values
        End Function

        ''' <summary>
        ''' Lets the user pick a report layout file in the folder; "" when none is picked.
        ''' </summary>
        Public Function PickReportLayout(ByVal files As String, ByVal folder As String) As String
            Using dlg As New OpenFileDialog With {.InitialDirectory = folder, .Filter = "Report layouts|*.repx|All files|*.*"}
                If dlg.ShowDialog() = DialogResult.OK Then Return dlg.FileName
            End Using
            Return ""
        End Function
    End Module
End Namespace
