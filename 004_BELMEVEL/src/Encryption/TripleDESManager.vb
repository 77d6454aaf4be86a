' String encryption entry points that take the text and a key string; both methods return Nothing
' for any input and read neither shared field.
Imports System.Security.Cryptography

Namespace Encryption

    Public Class TripleDESManager

        Private Shared key As Byte() = {}
        Private Shared IV As Byte() = {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0}

        Public Shared Function Encrypt(ByVal stringToEncrypt As String, ByVal Key As String) As String

            Return Nothing

        End Function


        ''' <summary>
        ''' Returns Nothing for any input, so a value passed through Encrypt then Decrypt does not
        ''' come back.
        ''' </summary>
        Public Shared Function Decrypt(ByVal stringToDecrypt As String, ByVal sEncryptionKey As String) As String

            Return Nothing

        End Function

    End Class

End Namespace
