''' <summary>
''' A voucher suffix row like the prefix row, plus Contains, which takes a restart date.
''' </summary>
Public Interface IVoucherSuffix
    Inherits IBaseChildEntity
    Property RestartFrom() As Date
    Property Particulars() As String
    ReadOnly Property View() As IVoucherSuffixView
    Function Contains(ByVal RestartDate As Date) As Boolean
End Interface
