''' <summary>
''' One account group of a voucher class, with an include flag and its view.
''' </summary>
Public Interface IVoucherClassGroup
    Inherits IBaseChildEntity
    Property ClassGroup() As IAccountGroup
    Property Include() As Boolean
    ReadOnly Property View() As IVoucherClassGroupView
    Function Contains(ByVal Include As Boolean) As Boolean
End Interface
