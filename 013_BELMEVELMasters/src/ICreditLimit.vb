''' <summary>
''' Credit limit of an account group (CreditLimit), handed out by ICreditLimitView.
''' </summary>
Public Interface ICreditLimit
    Inherits IBaseMasterEntity

    ReadOnly Property View() As ICreditLimitView
    Property AccountGroup() As IAccountGroup

End Interface
