Imports System.IO

''' <summary>Start of the Bridge program and the state and helpers its wizard shares.</summary>
Public Module modMain

    Public RunState As Studio_RunState = Studio_RunState.Running

    ''' <summary>True when the converted data is to be set up for several users (BridgeSetup.exe).</summary>
    Public bConvertIntoMulti As Boolean

    ''' <summary>Folder of the company databases.</summary>
    Public DataBasePath As String = WorkingDirectory

    ''' <summary>Path of the lookup (settings) database.</summary>
    Public LookupPath As String

    ''' <summary>Connection to the export database and the command run against the lookup database.</summary>
    Public cnExport As ADODB.Connection
    Public cmd As ADODB.Command

    Public Sub Main()
        System.Windows.Forms.Application.EnableVisualStyles()
        System.Windows.Forms.Application.Run(New frmWizard)
    End Sub

    ''' <summary>True when the company data is kept on SQL Server (registry Bridge\SQL\UseSQLServer).</summary>
    Public Function SQLSettings() As Boolean
        Return CBool(GetSetting("Bridge", "SQL", "UseSQLServer", "False"))
    End Function

    ''' <summary>True when the Bridge creates Jet databases itself (not on SQL Server).</summary>
    Public Function iCreateDataBase() As Boolean
        Return Not SQLSettings()
    End Function

    ''' <summary>Gives the form the Bridge's skin (registry Bridge\Options\Skin).</summary>
    Public Sub Skinning(ByVal frm As DevExpress.XtraEditors.XtraForm)
        frm.LookAndFeel.SetSkinStyle(GetSetting("Bridge", "Options", "Skin", "Blue"))
    End Sub

    ''' <summary>The skin's colour, the end of the wizard header's gradient.</summary>
    Public Function EnterSkinColor() As Color
        Return Color.SteelBlue
    End Function

    Public Sub Error_Msg(ByVal ex As Exception)
        MsgBox(ex.Message, MsgBoxStyle.Critical, "BELMEVEL.Bridge")
    End Sub

    ''' <summary>Opens the database file (Jet connection string, reaching the database stand-in).</summary>
    Public Function OpenDatabase(ByVal fileName As String) As ADODB.Connection
        Dim cn As New ADODB.Connection
        cn.Open("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & fileName)
        Return cn
    End Function

    ''' <summary>The database file, after checking that it exists.</summary>
    Public Function mCheckDb(ByVal fileName As String) As String
        If Not File.Exists(fileName) Then Throw New FileNotFoundException("Database not found.", fileName)
        Return fileName
    End Function

    ''' <summary>
    ''' Compacts a Jet database into destination. The databases are kept by the database
    ''' stand-in, which needs no compaction, so there is nothing to do.
    ''' </summary>
    Public Sub Compact(ByVal source As Object, ByVal destination As String, Optional ByVal password As String = "", Optional ByVal forMultiUser As Boolean = False)
    End Sub

    ''' <summary>Points cmd at the lookup database.</summary>
    Public Sub cmddb(ByVal databasePath As String)
        cmd = New ADODB.Command With {.ActiveConnection = OpenDatabase(databasePath)}
    End Sub

    ''' <summary>Keeps a copy (.bak) of the export file before it is changed.</summary>
    Public Sub BackupExportFile(ByVal fileName As String)
        If File.Exists(fileName) Then File.Copy(fileName, fileName & ".bak", True)
    End Sub

    ''' <summary>Keeps a copy (.bak) of the Tally data file before it is imported.</summary>
    Public Sub BackupTallyFile(ByVal fileName As String)
        If File.Exists(fileName) Then File.Copy(fileName, fileName & ".bak", True)
    End Sub

    ''' <summary>Creates the export database (exptop.mdb) in the working folder.</summary>
    Public Sub ExportDatabaseStructure()
        Dim exportFile As String = Path.Combine(WorkingDirectory, "exptop.mdb")
        Directory.CreateDirectory(WorkingDirectory)
        If Not File.Exists(exportFile) Then File.Create(exportFile).Close()
    End Sub

End Module
