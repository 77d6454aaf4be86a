' Dialog that lets the user pick a source folder of server data and a local destination folder,
' stores both in GlobalProperties, then runs SyncLocalData. Choosing a valid source enables
' Synchronize. The run happens on the UI thread under a progress window, and on success the
' company rows of the explorer grid are removed, closing the current one first, before the form
' returns OK. The SyncLocalData instance is kept in a field so it is disposed before the next run
' or when the form closes.
Imports System.Text
Imports Common
Imports BELMEVEL.DataSync.DBSync
Imports BELMEVEL.DataSync.MD5Helper
Imports System.IO
Imports DevExpress.XtraEditors

Public Class frmSyncLocalData
    Private Sync As SyncLocalData
    Dim SourceGUID As String

    ''' <summary>
    ''' PathCompactPathExA from shlwapi writes into pszOut a form of pszSrc that fits in cchMax
    ''' characters, terminator included; dwFlags is passed as 0.
    ''' </summary>
    Private Declare Function PathCompactPathEx Lib "shlwapi.dll" Alias "PathCompactPathExA" (ByVal pszOut As System.Text.StringBuilder, ByVal pszSrc As String, ByVal cchMax As Integer, ByVal dwFlags As Integer) As Integer

    Dim Log As LogFile

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmSyncLocalData_FormClosedReleaseSync(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Not Me.Sync Is Nothing Then
            Me.Sync.Dispose()
            Me.Sync = Nothing
        End If
    End Sub

    Private Sub btnSynchronize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSynchronize.Click
        ' Disposes any earlier task before starting another, so at most one SyncLocalData is held.
        If Not Me.Sync Is Nothing Then
            Me.Sync.Dispose()
            Me.Sync = Nothing
        End If

        Dim frm As frmProgressStatus
        Dim Task As New SyncLocalData

        frm = New frmProgressStatus()

        Me.Sync = Task

        ' Synchronisation runs to completion, under the progress window, before any company is
        ' closed.
        frm.Show()
        frm.Refresh()
        Try
            ' Runs synchronously on the UI thread. Any exception is reported with the bad-folder
            ' message, and the form stays open without closing companies.
            Task.Run(True)
        Catch ex As Exception
            frm.Close()
            MessageBox.Show("Selected folder does not contain data.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        frm.Close()

        CloseAllOpenedCompanies()

        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Me.Close()
    End Sub

    Private Sub btnSource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSource.Click
        Dim Dlg As System.Windows.Forms.FolderBrowserDialog
        Dim sCommonPath As String

        Dlg = New System.Windows.Forms.FolderBrowserDialog()
        Dlg.SelectedPath = Me.lblSource.Text
        Dlg.Description = "Select folder where the server data are located"
        If Dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.lblSource.Text = Dlg.SelectedPath
            sCommonPath = System.IO.Path.Combine(Me.lblSource.Text, "Common")

            ' Stored before the folder is checked, so an invalid choice is still recorded even
            ' though Synchronize gets disabled.
            GlobalProperties.Instance.SourceDBsFolderPath = Dlg.SelectedPath

            ' A folder counts as server data only if it has a Common subfolder containing BELMEVEL.DB.
            ' If the user cancels the dialog, the button state is left unchanged.
            If Not Directory.Exists(sCommonPath) _
                OrElse Not File.Exists(Path.Combine(sCommonPath, "BELMEVEL.DB")) Then
                MessageBox.Show("Selected folder does not contain data.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.btnSynchronize.Enabled = False
                Exit Sub
            Else
                Me.btnSynchronize.Enabled = True
            End If
        End If

    End Sub

    Private Sub btnDestination_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDestination.Click
        Dim Dlg As System.Windows.Forms.FolderBrowserDialog
        Dlg = New System.Windows.Forms.FolderBrowserDialog()
        Dlg.SelectedPath = Me.lblDestination.Text
        Dlg.Description = "Select Local DB folder"
        If Dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.lblDestination.Text = Dlg.SelectedPath
            GlobalProperties.Instance.DestinationDBsFolderPath = Dlg.SelectedPath
        End If
    End Sub

    Private Sub CloseAllOpenedCompanies()
        Dim Grid As FileGrid
        Dim rowIndex As System.Int32

        Grid = WinApplication.Instance.DBExplorer.gdCompanies
        ' Walks from the last row down so DeleteRow never shifts a row not yet visited. If closing
        ' the current row fails, the method returns, leaving that row and all lower-indexed rows.
        ' Example: with three rows and row 1 current, row 2 is deleted, then a failed close of row
        ' 1 leaves rows 0 and 1.
        For rowIndex = Grid.RowCount - 1 To 0 Step -1
            If Grid.Row(rowIndex) Is Grid.CurrentRow Then
                If CloseWorkingDatabase(CType(WindowsAPIProxyFactory.Instance.WinAPIProxy.GetFile(Grid.Row(rowIndex).CellValue(0), Me.Handle.ToInt32), CompanyXNetFile)) Then
                    WinApplication.Instance.UserInterface.SelectPage(PageNames.DataView)
                Else
                    Return
                End If
            End If
            Grid.DeleteRow(rowIndex)
        Next
    End Sub

    Private Function GetShortDisplayName(ByVal longName As String, ByVal maxLen As Integer) As String

        ' A name that fits in maxLen characters is returned unchanged. A longer one is compacted
        ' by PathCompactPathEx, which inserts an ellipsis so the text fits. The buffer and the
        ' count passed are maxLen + 1 to leave room for the terminating null.
        If Not longName Is Nothing AndAlso longName.Length <= maxLen Then
            Return longName
        End If

        Dim result As New StringBuilder(Space(maxLen), maxLen + 1)

        Dim retValue As Integer = PathCompactPathEx(result, longName, maxLen + 1, 0)

        Return result.ToString()
    End Function

End Class
