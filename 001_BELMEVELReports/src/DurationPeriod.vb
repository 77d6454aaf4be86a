''' <summary>
''' One ageing period of the bills reports: from and to, in days.
''' </summary>
<Serializable()> Public Class DurationPeriod
    Public Property [From] As Integer
    Public Property [To] As Integer
End Class
