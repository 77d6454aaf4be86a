Imports System.IO
Imports BELMEVEL.DataSync.MD5Helper

Namespace DBSync

    ''' <summary>
    ''' Brings the local databases up to date with the server's data: every file of the server
    ''' data folder (GlobalProperties.SourceDBsFolderPath) that is missing in the local folder
    ''' (DestinationDBsFolderPath) or differs from it (MD5) is copied there.
    ''' </summary>
    Public Class SyncLocalData
        Implements IDisposable

        ''' <summary>Number of files copied by the last Run.</summary>
        Public ReadOnly Property FilesCopied() As Integer

        ''' <summary>Copies the changed files; with includeSubFolders the whole tree (Common\...).</summary>
        Public Sub Run(ByVal includeSubFolders As Boolean)
            Dim source As String = GlobalProperties.Instance.SourceDBsFolderPath
            Dim destination As String = GlobalProperties.Instance.DestinationDBsFolderPath
            _FilesCopied = 0
            Dim options As SearchOption = If(includeSubFolders, SearchOption.AllDirectories, SearchOption.TopDirectoryOnly)
            For Each sourceFile As String In Directory.GetFiles(source, "*", options)
                Dim target As String = Path.Combine(destination, sourceFile.Substring(source.TrimEnd(Path.DirectorySeparatorChar).Length + 1))
                If Not File.Exists(target) OrElse MD5Hash.GetFileHash(target) <> MD5Hash.GetFileHash(sourceFile) Then
                    Directory.CreateDirectory(Path.GetDirectoryName(target))
                    File.Copy(sourceFile, target, True)
                    _FilesCopied += 1
                End If
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

End Namespace
