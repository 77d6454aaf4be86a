''' <summary>
''' Process journal: a stock journal of a manufacturing process, with the process status, its
''' sequence and the manufacturing order it belongs to.
''' </summary>
<Serializable()> _
Public Class ProcessJournal
    Inherits StockJournal
    Implements BELMEVEL.IProcessJournal

    Private mProcessStatus As BELMEVEL.eProcessStatus
    Private mSequenceID As Integer
    Private mManufacturingOrderNo As String

    Public Property ProcessStatus() As BELMEVEL.eProcessStatus Implements BELMEVEL.IProcessJournal.ProcessStatus
        Get
            Return mProcessStatus
        End Get
        Set(ByVal value As BELMEVEL.eProcessStatus)
            mProcessStatus = value
        End Set
    End Property

    Public Property SequenceID() As Integer Implements BELMEVEL.IProcessJournal.SequenceID
        Get
            Return mSequenceID
        End Get
        Set(ByVal value As Integer)
            mSequenceID = value
        End Set
    End Property

    ''' <summary>A process journal is always entered through a voucher type used for process journals.</summary>
    Public ReadOnly Property UseForProcessJournal() As Boolean Implements BELMEVEL.IProcessJournal.UseForProcessJournal
        Get
            Return True
        End Get
    End Property

    Public Property ManufacturingOrderNo() As String Implements BELMEVEL.IProcessJournal.ManufacturingOrderNo
        Get
            Return mManufacturingOrderNo
        End Get
        Set(ByVal value As String)
            mManufacturingOrderNo = value
        End Set
    End Property
End Class
