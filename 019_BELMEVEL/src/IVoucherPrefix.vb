''' <summary>
''' A voucher prefix row: its particulars string, its restart date and its view.
''' </summary>
Public Interface IVoucherPrefix
    Inherits IBaseChildEntity
    Property RestartFrom() As Date
    Property Particulars() As String
    ReadOnly Property View() As IVoucherPrefixView
End Interface
