''' <summary>Hands the screens the company's services by the interface they ask for.</summary>
Public Class ServiceManager
    ''' <summary>Sets service to the service of type T (ICurrencyRateService or ILedgerService).</summary>
    Public Shared Sub GetService(Of T)(ByRef service As T)
        Dim found As Object
        If GetType(T) Is GetType(ICurrencyRateService) Then
            found = New CurrencyRateService()
        ElseIf GetType(T) Is GetType(ILedgerService) Then
            found = New LedgerService()
        Else
            Throw New NotSupportedException("No service of type " & GetType(T).Name & ".")
        End If
        service = CType(found, T)
    End Sub
End Class
