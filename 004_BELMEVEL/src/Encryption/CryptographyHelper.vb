' Shared Encrypt and Decrypt entry points between strings and byte arrays; neither reads the Key
' field, and each returns Nothing.
Imports System.Security.Cryptography

Namespace Encryption

    Public Class CryptographyHelper

        Private Shared Key As String

        Shared Sub New()

        End Sub

        ''' <summary>
        ''' Returns Nothing whatever value is, so callers must handle a Nothing result.
        ''' </summary>
        Public Shared Function Encrypt(ByVal value As String) As Byte()

            Return Nothing

        End Function


        Public Shared Function Decrypt(ByVal value As Byte()) As String

            Return Nothing

        End Function

    End Class

End Namespace
