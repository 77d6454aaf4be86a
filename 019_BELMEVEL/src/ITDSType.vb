''' <summary>
''' Live object holding an account number, circle and place as strings.
''' </summary>
Public Interface ITDSType
    Inherits ILiveObject
#Region "Properties"
    Property AccountNumber() As String
    Property Circle() As String
    Property Place() As String
#End Region
End Interface
