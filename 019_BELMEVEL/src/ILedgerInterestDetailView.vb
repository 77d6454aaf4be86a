''' <summary>
''' Child view of the ILedgerInterestDetail rows that belong to one owner entity.
''' </summary>
Public Interface ILedgerInterestDetailView
    Inherits IBaseChildView
    ''' <summary>The view that holds the rows.</summary>
    ReadOnly Property View() As ILedgerInterestDetailView
    ''' <summary>The rows of the view.</summary>
    ReadOnly Property itsTable() As DataTable
End Interface
