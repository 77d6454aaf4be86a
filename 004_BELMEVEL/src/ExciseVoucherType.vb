''' <summary>
''' Autogenerate runs no statements and returns nothing, so calling it changes no state.
''' </summary>
Public Class ExciseVoucherType

    Public Sub Autogenerate()

    End Sub

End Class
