''' <summary>A company database file.</summary>
Public Class CompanyXNetFile

    ''' <summary>
    ''' Set only through its backing field _FileName in the constructor.
    ''' </summary>
    Public ReadOnly Property FileName() As String

    Public Sub New(ByVal fileName As String)
        _FileName = fileName
    End Sub

End Class
