Namespace Global.BELMEVEL.datalayer
    ''' <summary>
    ''' A service tax category.
    ''' </summary>
    Public Class ServiceTaxClass
        Public Property ID As Integer
        Public Property Name As String
    End Class
End Namespace
