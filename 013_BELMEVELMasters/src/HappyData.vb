''' <summary>
''' Holds a scheme name with a day value and a from-to time window.
''' </summary>
Public Structure HappyData
    Public Scheme As String
    Public Days As Byte
    Public FromTime As DateTime
    Public ToTime As DateTime
End Structure
