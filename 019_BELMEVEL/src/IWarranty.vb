Public Interface IWarranty
    Inherits IBaseMasterEntity
    Property WarrantyName() As String
    Property Description() As String
    ''' <summary>
    ''' Period is a count whose unit comes from PeriodType.
    ''' </summary>
    Property Period() As Integer
    Property PeriodType() As eWarrantyType
    ReadOnly Property RemoteID() As String
    Sub SaveAs(ByVal newName As String)
    ReadOnly Property View() As IWarrantyView
End Interface
