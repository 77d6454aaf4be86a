''' <summary>
''' Represents a sequence. A sequence is used to define stages of a process in a Bill of Materials.
''' </summary>
''' <remarks></remarks>
Public Interface ISequence
    Inherits IBaseMasterEntity
#Region "Properties"
    ''' <summary>
    ''' Name is an Integer, so SaveAs also takes a number rather than text.
    ''' </summary>
    Property Name() As Integer
    Property Description() As String
    Property WorkCenter() As IWorkCenter
    Property NoOfMachines() As Decimal
    Property MachineTime() As Decimal
    Property Machine() As IMachineDefinition
    Property QueueTime() As Decimal
    Property MoveTime() As Decimal
    Property CycleTime() As Decimal
    Property PercentNextStart() As Decimal
    Property QuantityNextStart() As Decimal
    ''' <summary>
    ''' Both links point to other ISequence objects, so sequences can refer to one another.
    ''' </summary>
    Property ConcurrentSequence() As ISequence
    Property NextRunSequence() As ISequence
    ReadOnly Property RemoteID() As String
#End Region

#Region "View"
    ReadOnly Property View() As ISequenceView
#End Region

#Region "Methods"
    Sub SaveAs(ByVal newName As Integer)
#End Region

    Property Sequence() As ISequence
    Property SequenceNumber() As String
    ''' <summary>Loads the sequence's own values.</summary>
    Sub Populate()
    ''' <summary>Forgets the saved copy of the values kept for undo.</summary>
    Sub ClearMemento()
    ''' <summary>Every sequence, ordered by pOrderBy; pPopulate loads each one's values.</summary>
    Function SelectAll(Optional ByVal pOrderBy As String = "", Optional ByVal pPopulate As Boolean = False) As IList
End Interface

Public Interface ISequenceView
    Inherits IBaseMasterView
    Function CreateSequence() As ISequence
End Interface
