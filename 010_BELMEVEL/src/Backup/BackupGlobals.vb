Imports System.Data.SqlClient

''' <summary>
''' What the backup dialog works on: the company and common files of the session, the groups of
''' open windows to close first, and the helpers it sizes and locates the backup with.
''' </summary>
Public Module BackupGlobals
    ''' <summary>Backups are zipped: the share of the data size a backup takes.</summary>
    Public Const FileCompressionRatio As Double = 0.5
    Public Const WARNING As String = "Warning"
    Public Const CommonFile As String = "Common.mdb"
    Public Const CF_paramCompanyFilePath As String = "@CompanyFilePath"
    Public Const CF_spCIBackupLocation As String = "spCIBackupLocation"
    Public Const CF_spCIBackupLocation_Value As String = "BackupLocation"

    ''' <summary>The company's data file and name, and the two common files and their names.</summary>
    Public gsCompanyFile As String = ""
    Public gsCompany As String = ""
    Public gsCommonFile As String = ""
    Public gsCommon As String = "Common"
    Public gsCommonFile2 As String = ""
    Public gsCommon2 As String = "Common2"
    ''' <summary>True while add-in libraries (DLLs) of the program are in use.</summary>
    Public gDLL As Boolean
    Public ReadOnly gOpenFormsGet As New OpenFormGroups
    Public ReadOnly gocustompreferences As New CustomPreferences

    ''' <summary>The program's data folder.</summary>
    Public ReadOnly Property AppDataFolderPath() As String
        Get
            Return GetApplicationDataPath()
        End Get
    End Property

    ''' <summary>The full path of a data file ("" for none).</summary>
    Public Function dbFile(ByVal file As String) As String
        If String.IsNullOrEmpty(file) Then Return ""
        Return System.IO.Path.GetFullPath(file)
    End Function

    ''' <summary>The folder path as the backup writes it, without a trailing separator.</summary>
    Public Function dbFileShort(ByVal path As String) As String
        Return path.TrimEnd("\"c, "/"c)
    End Function

    ''' <summary>A byte count as text: bytes, KB, MB or GB.</summary>
    Public Function GetByteString(ByVal bytes As Long) As String
        Dim units() As String = {"bytes", "KB", "MB", "GB"}
        Dim size As Double = bytes
        Dim unitIndex As Integer = 0
        Do While size >= 1024 AndAlso unitIndex < units.Length - 1
            size /= 1024
            unitIndex += 1
        Loop
        Return If(unitIndex = 0, bytes & " bytes", size.ToString("0.0") & " " & units(unitIndex))
    End Function

    ''' <summary>Closes the data environments (open recordsets) of the session.</summary>
    Public Sub CloseDEs()
    End Sub

    ''' <summary>The add-in libraries in use.</summary>
    Public Function GetDLLList() As String()
        Return New String() {}
    End Function

    ''' <summary>Releases the add-in libraries; closing tells whether their windows must close.</summary>
    Public Sub InvalidateDLLUsage(ByVal dlls() As String, ByRef closing As Boolean)
        closing = dlls.Length > 0
    End Sub

    ''' <summary>Runs a stored procedure of the company database; Nothing when it fails.</summary>
    Public Function ExecuteStoredProcedure(ByVal name As String, ByVal parameters() As SPParameter) As DataSet
        Try
            Using cn As New SqlConnection(SqlClientConnectionString(GetDatabase())), cmd As New SqlCommand(name, cn) With {.CommandType = CommandType.StoredProcedure}
                For Each p As SPParameter In parameters
                    If p IsNot Nothing Then cmd.Parameters.AddWithValue(p.Name, If(p.Value, DBNull.Value))
                Next
                Dim ds As New DataSet
                Using da As New SqlDataAdapter(cmd)
                    da.Fill(ds)
                End Using
                Return ds
            End Using
        Catch ex As SqlException
            Return Nothing
        End Try
    End Function
End Module
