''' <summary>
''' Marked Serializable, so its instance fields are part of its serialized form.
''' </summary>
<Serializable()> Public Class ServiceCategories
    ''' <summary>
    ''' Return the XML for all xpense categories
    ''' </summary>
    Public Function GetXML() As String

    End Function

End Class
