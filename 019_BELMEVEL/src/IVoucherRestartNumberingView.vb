''' <summary>
''' Child view of the IVoucherRestartNumbering rows that belong to one owner entity.
''' </summary>
Public Interface IVoucherRestartNumberingView
    Inherits IBaseChildView
    ''' <summary>Names of the view's columns, as the entities read and set their cells by them.</summary>
    ReadOnly Property Particulars() As String
    ReadOnly Property RestartFrom() As String
    ReadOnly Property StartingNo() As String
End Interface
