Namespace UI
    ''' <summary>
    ''' Shell helpers of the main window: icons from the program's resource folder, the log and
    ''' the home page lock.
    ''' </summary>
    Partial Public Module Resources
        ''' <summary>True while the home page may not be (re)loaded.</summary>
        Public IsHomePageBlocked As Boolean

        ''' <summary>
        ''' The icon file of that name from the resource folder as an image; a blank 16x16 image
        ''' where the file is missing.
        ''' </summary>
        Public Function LoadIcon(ByVal name As String) As Image
            Dim path As String = GetResPath(name)
            If System.IO.File.Exists(path) Then
                Using ico As New Icon(path, 16, 16)
                    Return ico.ToBitmap()
                End Using
            End If
            Return New Bitmap(16, 16)
        End Function

        ''' <summary>Writes one entry to the program's log.</summary>
        Public Sub WriteLogEntry(ByVal text As String)
            If LogManager.Log IsNot Nothing Then LogManager.Log.Error(text)
        End Sub

        ''' <summary>The full text of an exception (type, message, stack, inner exceptions).</summary>
        Public Function GetExceptionDetails(ByVal ex As Exception) As String
            Return ex.ToString()
        End Function
    End Module
End Namespace
