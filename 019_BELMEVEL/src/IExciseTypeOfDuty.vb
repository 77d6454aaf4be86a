''' <summary>
''' A named excise duty type that controls whether it appears in reports and on invoices.
''' </summary>
Public Interface IExciseTypeOfDuty
    Inherits BELMEVEL.IBaseMasterEntity


#Region "Properties"

    Property Name() As String
    Property Description() As String
    Property ShowInReport As Boolean
    ReadOnly Property RemoteID() As String
    Property ShowInInvoice() As Boolean

    ReadOnly Property View() As IExciseTypeOfDutyView

#End Region

    ''' <summary>
    ''' Saves under a new name; the name is the only input.
    ''' </summary>
    Sub SaveAs(ByVal newName As String)
End Interface

''' <summary>
''' The view is the factory for new duty types.
''' </summary>
Public Interface IExciseTypeOfDutyView
    Inherits BELMEVEL.IBaseMasterView
    Function CreateExciseTypeOfDuty() As IExciseTypeOfDuty
End Interface
