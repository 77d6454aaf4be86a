''' <summary>
''' Marks a class as an add-in of the program, under the add-in's name.
''' </summary>
<AttributeUsage(AttributeTargets.Class)> _
Public Class AddInAttribute
    Inherits Attribute

    Private mName As String

    Public Sub New(ByVal name As String)
        mName = name
    End Sub

    Public ReadOnly Property Name() As String
        Get
            Return mName
        End Get
    End Property

End Class
