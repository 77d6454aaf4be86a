''' <summary>
''' Child view of the IVoucherPrefix rows that belong to one owner entity.
''' </summary>
Public Interface IVoucherPrefixView
    Inherits IBaseChildView
    ''' <summary>Names of the view's columns, as the entities read and set their cells by them.</summary>
    ReadOnly Property Particulars() As String
    ReadOnly Property RestartFrom() As String
End Interface
