''' <summary>
''' IAllowance (members as its implementers declare them).
''' </summary>
Public Interface IAllowance
    Inherits IPaymentHead
    ReadOnly Property View() As IAllowanceView
    Property AffectsESIC() As Boolean
    Property AffectsPF() As Boolean
    Property UseForGratuity() As Boolean
End Interface
