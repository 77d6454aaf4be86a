''' <summary>
''' Pairs display Text with a Decimal ID and optional Data; ToString returns Text, so list controls
''' show it, and the three-argument constructor reuses the two-argument one.
''' </summary>
Public Class MyItems
    Public Text As String
    Public ID As Decimal
    Public Data As Object

    Public Sub New(ByVal sText As String, ByVal iID As Decimal)
        Text = sText
        ID = iID
    End Sub


    Public Sub New(ByVal sText As String, ByVal iID As Decimal, ByVal obj As Object)
        MyClass.New(sText, iID)
        Data = obj

    End Sub

    Public Overrides Function ToString() As String
        Return Text
    End Function
End Class
