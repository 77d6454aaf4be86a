' Shows a backup prompt with the estimated backup size and the target folder. On load it adds up
' the size of the company data and the common file, each scaled by the compression ratio. The
' company data is measured as a file, or as a server database when no file exists. The options and
' skip buttons are hidden unless the user is in the Administrators role. Backup and skip both drop
' a fixed set of entries from the open-forms collection and call CloseWindows; backup then returns
' OK, while skip ends the application.
Option Compare Text

Imports System.Windows.Forms.Form

Imports System.Windows.Forms
Imports System.ServiceProcess
Imports System.IO
Imports UtilityLibrary
Imports BELMEVEL.SmartList
Imports BELMEVEL.Transaction.SettingsManager
Imports SystemData = System.Data
Imports VB = Microsoft.VisualBasic


Namespace UI
Friend Class DlgBackup
    Inherits BELMEVEL.XtraBaseDialogs
    ''' <summary>
    ''' Carries out the copies in AutoBackup. Its GetChunkSize event is answered below, and
    ''' GetFreeSpaceInBytes also writes its TotalBytes.
    ''' </summary>
    Private WithEvents splitFile As SplitMerge


    ''' <summary>
    ''' ANSI Win32 call that returns the free and total byte counts of a directory's volume through
    ''' the ByRef Long arguments.
    ''' </summary>
    Private Declare Function GetDiskFreeSpaceEx Lib "kernel32" Alias "GetDiskFreeSpaceExA" (ByVal lpDirectoryName As String, ByRef lpFreeBytesAvailableToCaller As Long, ByRef lpTotalNumberOfBytes As Long, ByRef lpTotalNumberOfFreeBytes As Long) As Long

    Private DiskDrive As String

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

 
    Private Sub DlgBackup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim oDataSet As SystemData.DataSet
        Dim sDataPath As String
        Dim sBackupLocation As String
        Dim DriveLetter As String

        sDataPath = dbFile(gsCompanyFile)

        ' Keeps the drive prefix up to and including the colon, searching only the first two
        ' characters. C:\Data\co.mdf gives C:, while a UNC path such as \\srv\share gives an empty
        ' string, which skips the check below.
        DriveLetter = VB.Left(sDataPath, InStr(VB.Left(sDataPath, 2), ":"))

        ShowDiskSpaceRequired(sDataPath)

        sBackupLocation = gocustompreferences.AutoBackupLocation
        ' When the backup folder is on a different drive from the data, the title drops the first
        ' three characters of the location, so D:\Backups is shown as Backups.
        If DriveLetter <> "" AndAlso Not VB.Left(sBackupLocation, Len(DriveLetter)) = DriveLetter Then
            sBackupLocation = Mid$(sBackupLocation, 4)
            DriveLetter = sDataPath
        End If
        Me.Text = "Backup to " & sBackupLocation

        'Check if the current user have admin rights
        If hasCurrentUserAdminRights() = False Then
            Me.ButtonOptions.Visible = False
            Me.ButtonDontBackup.Visible = False
        End If
    End Sub

    Private Function hasCurrentUserAdminRights() As Boolean
        Dim wi As System.Security.Principal.WindowsIdentity = System.Security.Principal.WindowsIdentity.GetCurrent()
        Dim wp As New System.Security.Principal.WindowsPrincipal(wi)

        Try
            Return wp.IsInRole(System.Security.Principal.WindowsBuiltInRole.Administrator)
        Catch
            ' Nothing converts to False for a Boolean result, so a role check that throws counts
            ' as no admin rights and hides the buttons.
            Return Nothing
        Finally
            ' The identity is disposed in Finally, after IsInRole has run, whether it succeeded or
            ' threw.
            wi.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Closes data environments first. Only when gDLL is set does InvalidateDLLUsage decide,
    ''' through bclosing, whether every form still in the open-forms collection is closed. bclosing
    ''' starts False and nothing else here sets it.
    ''' </summary>
    Private Shared Sub CloseWindows()

        Dim bclosing As Boolean
        Dim arrFrmArray(gOpenFormsGet.Count - 1) As String 'Just in case some one adds something to the collection

        bclosing = False

        CloseDEs()

        If gDLL Then
            Call InvalidateDLLUsage(GetDLLList, bclosing)
        End If

        If bclosing Then
            Call gOpenFormsGet.CloseAll()
        End If

    End Sub

    Private Sub ButtonBackup_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonBackup.Click

        ' These entries leave the open-forms collection before CloseWindows, so a CloseAll there
        ' does not reach them. ButtonDontBackup_Click removes the same list.
        gOpenFormsGet.Remove("frmMain")
        gOpenFormsGet.Remove("AcctsFuncFormCol")
        gOpenFormsGet.Remove("RptFuncFormCol")
        gOpenFormsGet.Remove("ClassFuncFormCol")
        gOpenFormsGet.Remove("TradeFormCOl")
        gOpenFormsGet.Remove("JobsFuncFormCol")
        gOpenFormsGet.Remove("PaymentsFormCol")
        gOpenFormsGet.Remove("SendFormCol")
        gOpenFormsGet.Remove("BatchFormCol")

        CloseWindows()

        ' Setting DialogResult closes the modal dialog and makes ShowDialog return OK.
        Me.DialogResult = DialogResult.OK

    End Sub

    Private Sub ButtonDontBackup_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonDontBackup.Click


        gOpenFormsGet.Remove("frmMain")
        gOpenFormsGet.Remove("AcctsFuncFormCol")
        gOpenFormsGet.Remove("RptFuncFormCol")
        gOpenFormsGet.Remove("ClassFuncFormCol")
        gOpenFormsGet.Remove("TradeFormCOl")
        gOpenFormsGet.Remove("JobsFuncFormCol")
        gOpenFormsGet.Remove("PaymentsFormCol")
        gOpenFormsGet.Remove("SendFormCol")
        gOpenFormsGet.Remove("BatchFormCol")

        CloseWindows()
        ' Skipping the backup ends the whole application instead of returning a dialog result.
        Application.Exit()

    End Sub

    Private Sub ButtonOptions_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonOptions.Click
        Dim dlg As New DlgBackupOptions
        Using dlg

            dlg.ShowDialog()


        End Using

    End Sub

    Private Sub ShowDiskSpaceRequired(ByVal sDataLocation As String)
        Dim FileCompanySize As Long
        Dim FileCommonSize As Long
        Dim FileCommon As String


        FileCommon = AppDataFolderPath & "\" & CommonFile

        If File.Exists(gsCompanyFile) Then
            Dim oFileInfo As New FileInfo(gsCompanyFile)
            ' The estimate is the file length scaled by the compression ratio and rounded to whole
            ' bytes.
            FileCompanySize = Math.Round(oFileInfo.Length * BELMEVEL.FileCompressionRatio)
        Else
            ' The company is a database on the server: the server gives its size (8 KB pages).
            Dim pages As Object = cDBMisc.ExecuteQueryReturnField("SELECT SUM(f.size) FROM sys.master_files f JOIN sys.databases d ON d.database_id = f.database_id WHERE d.name = @p0", GetDatabase())
            ' A missing or null sum counts as zero. For example, 1280 pages give 1280 × 8192 =
            ' 10,485,760 bytes before scaling.
            FileCompanySize = If(pages Is Nothing OrElse IsDBNull(pages), 0, Math.Round(CLng(pages) * 8192 * BELMEVEL.FileCompressionRatio))
        End If

        If File.Exists(FileCommon) Then
            Dim oFileInfo As New FileInfo(FileCommon)
            FileCommonSize = Math.Round(oFileInfo.Length * BELMEVEL.FileCompressionRatio)
        Else
            FileCommonSize = 0
        End If

        lblBytes.Text = GetByteString(FileCompanySize + FileCommonSize)


    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonCancel.Click
        Me.DialogResult = DialogResult.Cancel

    End Sub

    Private Sub AutoBackup()
        Dim oDataSet As SystemData.DataSet
        Dim sDataPath As String
        Dim oParameters(0 To 3) As SPParameter
        Dim fs As Boolean
        Dim sBackupLocation As String
        Dim DataPathDriveLetter As String
        Dim BackupLocationDriveLetter As String

        fs = False
        Debug.Assert(True = True)
        sDataPath = dbFile(gsCompanyFile)
        oParameters(0) = New SPParameter(CF_paramCompanyFilePath, gsCompanyFile)
        ' Asks the stored procedure for the backup location of the current company file; the first
        ' row of the first table holds it.
        oDataSet = ExecuteStoredProcedure(CF_spCIBackupLocation, oParameters)
        If Not oDataSet Is Nothing Then
            sBackupLocation = oDataSet.Tables(0).Rows(0).Item(CF_spCIBackupLocation_Value).ToString
        End If

        ' Only the first two characters are compared, so C:\Data and C:\Backup match, while
        ' D:\Backup sets fs.
        DataPathDriveLetter = VB.Left(dbFile(gsCompanyFile), 2)
        BackupLocationDriveLetter = VB.Left(sBackupLocation, 2)

        If Not DataPathDriveLetter = BackupLocationDriveLetter Then
            fs = True
        End If

        ' On a drive mismatch the user is warned and the target falls back to the application data
        ' folder. fs is then passed to each BackupFile call.
        If fs Then
            MsgBox("Error: Backup Location is in another Local Disk." & vbNewLine & "Auto Backup aborted.", MsgBoxStyle.Critical, WARNING)
            sBackupLocation = dbFileShort(AppDataFolderPath)
        End If

        ' The company, common and second common files are backed up in this order to the same
        ' location.
        With splitFile
            .BackupFile(dbFile(gsCompanyFile), sBackupLocation, gsCompany, fs)
            .BackupFile(dbFile(gsCommonFile), sBackupLocation, gsCommon, fs)
            .BackupFile(dbFile(gsCommonFile2), sBackupLocation, gsCommon2, fs)
        End With
    End Sub

    Private Sub splitFile_GetChunkSize(ByVal sender As Object, ByVal e As BELMEVEL.GetChunkSizeEventArgs) Handles splitFile.GetChunkSize
        ' The chunk size is the free space on the backup drive, taken from the first two
        ' characters of the location; E:\Backups gives E:.
        e.ChunkSize = GetFreeSpaceInBytes(VB.Left(e.BackupLocation, 2))
    End Sub


    Private Function GetFreeSpaceInBytes(ByVal Drive As String) As Long
        Dim lngFreeBytesAvailableToCaller As Long
        Dim lngTotalBytes As Long
        Dim lngTotalFreeBytes As Long

        ' Only the space available to the calling user is returned. The total volume size is
        ' stored on splitFile, so each chunk-size request also refreshes TotalBytes.
        GetDiskFreeSpaceEx(Drive, lngFreeBytesAvailableToCaller, lngTotalBytes, lngTotalFreeBytes)

        Debug.WriteLine(GetByteString(lngFreeBytesAvailableToCaller))

        splitFile.TotalBytes = lngTotalBytes

        Return lngFreeBytesAvailableToCaller

    End Function

End Class
End Namespace
