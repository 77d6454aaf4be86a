''' <summary>
''' Pairs a message text with an integer field number, declaring mMessage and mField for them.
''' Obsolete makes each use raise a compiler warning, and Serializable lets formatters persist the
''' instance's fields.
''' </summary>
<Serializable()> <Obsolete()> Public Class ErrorMessage
    Private mMessage As String
    Private mField As Integer

    Public Sub New(ByVal msg As String, ByVal iField As Integer)
    End Sub

    Public Property Message() As String
        Get
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Property Field() As Integer
        Get
        End Get
        Set(ByVal value As Integer)
        End Set
    End Property
End Class
