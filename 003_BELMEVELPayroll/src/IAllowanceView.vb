''' <summary>
''' IAllowanceView (members as its implementers declare them).
''' </summary>
Public Interface IAllowanceView
    Inherits IPaymentHeadView
End Interface
