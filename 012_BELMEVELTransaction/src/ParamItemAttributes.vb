''' <summary>
''' Declares no members, so its instances carry no data.
''' </summary>
Public Class ParamItemAttributes
End Class
