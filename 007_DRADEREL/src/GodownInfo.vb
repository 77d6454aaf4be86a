''' <summary>
''' A godown as an allocation refers to it: its ID as text (Code) and its name.
''' </summary>
<Serializable()> Public Class GodownInfo
    ''' <summary>The godown's ID, as text.</summary>
    Public Property Code As String
    Public Property Name As String

    Public Sub New()
    End Sub

    Public Sub New(ByVal id As Integer, ByVal name As String)
        Change(id, name)
    End Sub

    ''' <summary>Points the reference at another godown.</summary>
    Public Sub Change(ByVal id As Integer, ByVal name As String)
        Code = CStr(id)
        Me.Name = name
    End Sub
End Class
