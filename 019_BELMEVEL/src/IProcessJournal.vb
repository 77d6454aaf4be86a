''' <summary>
''' A stock journal used as a process step: status, sequence number, manufacturing order number and
''' a read-only use flag.
''' </summary>
Public Interface IProcessJournal
    Inherits IStockJournal

#Region "Properties"
    Property ProcessStatus() As eProcessStatus
    Property SequenceID() As Integer

    ReadOnly Property UseForProcessJournal() As Boolean
    Property ManufacturingOrderNo() As String
#End Region

End Interface
