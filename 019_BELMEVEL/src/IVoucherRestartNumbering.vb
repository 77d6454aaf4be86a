''' <summary>
''' A numbering restart row: restart date, yearly, monthly or never period, starting number, view.
''' </summary>
Public Interface IVoucherRestartNumbering
    Inherits IBaseChildEntity
    Property RestartFrom() As Date
    Property Particulars() As eParticulars
    Property StartingNo() As Decimal
    ReadOnly Property View() As IVoucherRestartNumberingView
End Interface
