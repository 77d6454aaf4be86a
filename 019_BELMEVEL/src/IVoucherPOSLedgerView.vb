''' <summary>
''' Child view of the IVoucherPOSLedger rows that belong to one owner entity.
''' </summary>
Public Interface IVoucherPOSLedgerView
    Inherits IBaseChildView
    ''' <summary>Names of the view's columns, as the entities read and set their cells by them.</summary>
    ReadOnly Property IsDefault() As String
    ReadOnly Property LedgerID() As String
    ReadOnly Property Percentage() As String
    ReadOnly Property RoundingLimit() As String
    ReadOnly Property RoundingMethod() As String
    ReadOnly Property TypeOfLedger() As String
End Interface
