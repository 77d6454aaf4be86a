''' <summary>
''' Unit master with an IsSimple flag, references to a base unit and an additional unit, a Double
''' conversion, and a decimal-place count.
''' </summary>
Public Interface IUnitOfMeasure
    Inherits IBaseMasterEntity
#Region "Properties"
    ReadOnly Property RemoteID() As String
    Property SymbolName() As String
    Property BaseUnitOfMeasure() As IUnitOfMeasure
    Property AdditionalUnitOfMeasure() As IUnitOfMeasure
    Property IsSimple() As Boolean
    Property Conversion() As Double
    Property DecimalPlaces() As Integer
    Property FormalName() As String
#End Region

#Region "View"
    ReadOnly Property View() As IUnitOfMeasureView
#End Region

#Region "Methods"
    ''' <summary>
    ''' Two SaveAs overloads: one takes a new name and a formal name, the other takes only a
    ''' conversion figure.
    ''' </summary>
    Sub SaveAs(ByVal newName As String, ByVal formalName As String)
    Sub SaveAs(ByVal conversion As Decimal)
#End Region

End Interface
Public Interface IUnitOfMeasureView
    Inherits IBaseMasterView
    Function CreateUnitOfMeasure() As IUnitOfMeasure
    ''' <summary>The units (ID, Sym), for unit lists.</summary>
    Function getUnitOfMeasureList() As DataTable
End Interface
