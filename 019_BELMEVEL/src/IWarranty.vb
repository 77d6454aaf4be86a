''' <summary>
''' A warranty master with name, description, a period and its type, a read-only remote ID and view,
''' SaveAs under a new name, and a table of warranty periods.
''' </summary>
Public Interface IWarranty
    Inherits IBaseMasterEntity
    Property WarrantyName() As String
    Property Description() As String
    Property Period() As Integer
    Property PeriodType() As eWarrantyType
    ReadOnly Property RemoteID() As String
    Sub SaveAs(ByVal newName As String)
    ReadOnly Property View() As IWarrantyView
    ''' <summary>The warranty periods (WARRANTY_PERIOD_ID, WARRANTY_PERIOD).</summary>
    Function GetWarranty() As DataTable
End Interface
