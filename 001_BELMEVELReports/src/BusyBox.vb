''' <summary>
''' The busy box a report shows while it is rebuilt: Start opens the wait window with a
''' message, Stop closes it.
''' </summary>
Public Class BusyBox
    Public Shared Sub Start(ByVal message As String, ByVal size As BusyBoxDX.BusyBoxSize)
        frmWait.DoProgress(message)
    End Sub

    Public Shared Sub [Stop]()
        frmWait.DoStop()
    End Sub
End Class
