''' <summary>
''' Child view of the IVoucherClassLedger rows that belong to one owner entity.
''' </summary>
Public Interface IVoucherClassLedgerView
    Inherits IBaseChildView
    ''' <summary>Names of the view's columns, as the entities read and set their cells by them.</summary>
    ReadOnly Property IsDefault() As String
    ReadOnly Property IsPercent() As String
    ReadOnly Property LedgerFromItem() As String
    ReadOnly Property LedgerID() As String
    ReadOnly Property OverrideDefault() As String
    ReadOnly Property Percent() As String
    ReadOnly Property RemoveIfZero() As String
    ReadOnly Property RoundingLimit() As String
    ReadOnly Property RoundingMethod() As String
    ReadOnly Property TaxClass() As String
    ReadOnly Property TypeOfCalculation() As String
    ReadOnly Property UnitID() As String
    ''' <summary>The entity the rows belong to.</summary>
    ReadOnly Property Owner() As IBaseEntity
End Interface
