''' <summary>
''' The frame of a report window inside the main window: DockGripBox is the size the window's
''' border and caption add to its client area.
''' </summary>
Public Class ReportDockFrame

    Private ReadOnly mForm As Form

    Public Sub New(ByVal frm As Form)
        mForm = frm
    End Sub

    Public ReadOnly Property DockGripBox As Size
        Get
            Return mForm.Size - mForm.ClientSize
        End Get
    End Property

End Class
