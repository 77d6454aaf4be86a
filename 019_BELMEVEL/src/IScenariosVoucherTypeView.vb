''' <summary>
''' Child view of the IScenariosVoucherType rows that belong to one owner entity.
''' </summary>
Public Interface IScenariosVoucherTypeView
    Inherits IBaseChildView
End Interface
