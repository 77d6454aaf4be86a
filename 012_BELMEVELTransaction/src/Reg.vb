Imports Microsoft.Win32

''' <summary>
''' Registry look-ups of the file types attachments have.
''' </summary>
Public Module Reg
    ''' <summary>The open command registered for a file extension (without the dot); "" when none.</summary>
    Public Function GetExtHandler(ByVal sExtension As String) As String
        Using ext As RegistryKey = Registry.ClassesRoot.OpenSubKey("." & sExtension)
            If ext Is Nothing OrElse ext.GetValue("") Is Nothing Then Return String.Empty
            Using cmd As RegistryKey = Registry.ClassesRoot.OpenSubKey(CStr(ext.GetValue("")) & "\shell\open\command")
                If cmd Is Nothing Then Return String.Empty
                Return CStr(cmd.GetValue("", String.Empty))
            End Using
        End Using
    End Function
End Module
