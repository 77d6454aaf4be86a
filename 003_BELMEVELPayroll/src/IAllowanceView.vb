''' <summary>
''' IAllowanceView (members as its implementers declare them).
''' </summary>
Public Interface IAllowanceView
    Inherits IPaymentHeadView
    Function GetXML() As String
End Interface
