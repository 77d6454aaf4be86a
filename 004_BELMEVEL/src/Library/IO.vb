' Shared helpers that cut path strings by character search and read free disk space through the
' Scripting FileSystemObject COM library.
Namespace Library
    Public Class IO

        Public Shared Function GetFileName(ByVal cFileName As String) As String
            Dim nPos As Integer
            Dim cRetVal As String = cFileName

            ' After the first cut no dot is left, so the result is the text before the first dot,
            ' even a dot in a folder name. For example, "C:\a.b\c.txt" becomes "C:\a" here, then
            ' "a" below.
            Do While Contains(cFileName, ".")
                nPos = InStr(cFileName, ".")
                If nPos <> 0 Then cFileName = Mid(cFileName, 1, nPos - 1)
            Loop

            Do While Contains(cFileName, "\")
                nPos = InStrRev(cFileName, "\")
                If nPos <> 0 Then cFileName = Mid(cFileName, nPos + 1)
            Loop

            GetFileName = cFileName
        End Function

        Public Shared Function GetBaseFileName(ByVal cPath As String) As String
            Dim nPos As Integer
            Dim cFileName As String = cPath

            ' Each pass cuts at the last backslash until none remains, leaving the text before the
            ' first one: "C:\dir\file.txt" gives "C:".
            Do While Contains(cFileName, "\")
                nPos = InStrRev(cFileName, "\")
                If nPos <> 0 Then cFileName = Mid(cFileName, 1, nPos - 1)
            Loop

            GetBaseFileName = cFileName
        End Function


        Public Shared Function GetDrive(ByVal cPath As String) As String
            Dim nPos As Integer
            Dim cDrive As String = cPath

            nPos = InStr(cPath, ":")
            ' The result includes the character after the colon, so "C:\x" gives "C:\". A bare
            ' "C:" fails this test and, not starting with a slash, returns "".
            If nPos <> 0 AndAlso nPos + 1 <= Len(cPath) Then
                Return Mid(cPath, 1, nPos + 1)
            End If

            If Mid$(cPath, 1, 1) = "\" OrElse Mid$(cPath, 1, 1) = "/" Then
                Return "\"
            End If

            Return ""
        End Function

        Public Shared Function GetDiskSpace(ByVal tcDrive As String, ByVal tnType As Integer) As Long
            Dim loFSO As Scripting.FileSystemObject

            loFSO = New Scripting.FileSystemObject
            ' If drive not accessible / not there then we return 4*1048576
            If Not loFSO.DriveExists(tcDrive) Then Return 4 * 1048576

            If tnType = 0 Then
                Return CLng(loFSO.GetDrive(tcDrive).AvailableSpace)
            Else
                Return CLng(loFSO.GetDrive(tcDrive).AvailableSpace)
            End If
        End Function

        Public Shared Function GetDiskSpace() As Long
            Dim tcDrive As String
            tcDrive = "C:"

            Dim fs As New Scripting.FileSystemObject

            ' AvailableSpace is in bytes; dividing by 1024 gives kilobytes, rounded by CLng and
            ' capped at Int32.MaxValue. So 3,000,000,000,000 bytes (2,929,687,500 KB) returns
            ' 2,147,483,647.
            Return Math.Min(2147483647, CLng(fs.GetDrive(tcDrive).AvailableSpace / 1024))
        End Function
        Public Shared Function GetDiskSpace(ByVal tcDrive As String) As Long

            Dim fs As New Scripting.FileSystemObject

            Return Math.Min(2147483647, CLng(fs.GetDrive(tcDrive).AvailableSpace / 1024))
        End Function
    End Class
End Namespace
