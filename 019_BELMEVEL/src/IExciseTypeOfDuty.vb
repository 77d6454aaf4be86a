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
    ''' <summary>Saves; with isSaveAs, as a copy (a new record).</summary>
    Overloads Sub Save(ByVal isSaveAs As Boolean)
    ''' <summary>The record's key.</summary>
    ReadOnly Property Code() As Integer
    Property AliasName() As String
    ''' <summary>Deletes the record with this key.</summary>
    Sub DeleteByID(ByVal id As Integer)
    ''' <summary>The record's key (same as Code).</summary>
    ReadOnly Property ID() As Integer
End Interface

''' <summary>
''' The view is the factory for new duty types.
''' </summary>
Public Interface IExciseTypeOfDutyView
    Inherits BELMEVEL.IBaseMasterView
    Function CreateExciseTypeOfDuty() As IExciseTypeOfDuty
End Interface
