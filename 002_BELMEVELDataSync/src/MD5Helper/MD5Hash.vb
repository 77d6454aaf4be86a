Imports System.IO
Imports System.Security.Cryptography

Namespace MD5Helper

    ''' <summary>MD5 digests used to tell changed database files.</summary>
    Public Module MD5Hash

        ''' <summary>The MD5 digest of a file's contents as a hex string.</summary>
        Public Function GetFileHash(ByVal fileName As String) As String
            Using md5 As MD5 = MD5.Create(), stream As FileStream = File.OpenRead(fileName)
                Return BitConverter.ToString(md5.ComputeHash(stream))
            End Using
        End Function

    End Module

End Namespace
