''' <summary>The groups of open windows by name, closed before a backup.</summary>
Public Class OpenFormGroups
    Inherits Dictionary(Of String, Form)

    ''' <summary>Closes every window of the groups and forgets them.</summary>
    Public Sub CloseAll()
        For Each f As Form In Values
            If Not f.IsDisposed Then f.Close()
        Next
        Clear()
    End Sub
End Class
