''' <summary>
''' The progress of a long database update (Progress): shown while it runs, hidden after.
''' </summary>
Public Class ProgressDisplay
    Private mVisible As Boolean
    Private mText As String

    Public Event VisibleChanged(ByVal visible As Boolean, ByVal text As String)

    Public ReadOnly Property Visible() As Boolean
        Get
            Return mVisible
        End Get
    End Property

    Public Sub Show(Optional ByVal text As String = "")
        mText = text
        mVisible = True
        RaiseEvent VisibleChanged(True, text)
    End Sub

    Public Sub Hide()
        mVisible = False
        RaiseEvent VisibleChanged(False, mText)
    End Sub
End Class
