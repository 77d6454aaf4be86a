Namespace Global.ElraTra
''' <summary>
''' The temporary folder the attachment screens write an attachment's content into before it is
''' opened.
''' </summary>
Public NotInheritable Class Reports

    ''' <summary>The folder temporary files go to.</summary>
    Public Shared Function TempReportLocation() As String
        Return System.IO.Path.GetTempPath()
    End Function

    ''' <summary>Writes content to fileName in the temporary folder and returns the file's path.</summary>
    Public Shared Function WriteToTempFile(ByVal content As Byte(), ByVal fileName As String) As String
        Dim path As String = System.IO.Path.Combine(TempReportLocation(), fileName)
        System.IO.File.WriteAllBytes(path, content)
        Return path
    End Function
End Class
End Namespace
