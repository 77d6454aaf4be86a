''' <summary>
''' One node of the group tree, holding child groups, the records under it and its summaries.
''' The root built by Engine has an empty Name.
''' </summary>
Public Class GroupRow
    Implements IDisposable

    Public Name As String
    Private mGroupRowCollection As GroupRowCollection
    Private mRecordRowCollection As RecordRowCollection
    Private mSummaryRow As SummaryRow
    Private mEngine As Grouping.Engine

    Public Property GroupRowCollection() As GroupRowCollection
        Get
            Return mGroupRowCollection
        End Get
        Friend Set(ByVal value As GroupRowCollection)
            mGroupRowCollection = value
        End Set
    End Property

    Public Property RecordRowCollection() As RecordRowCollection
        Get
            Return mRecordRowCollection
        End Get
        Friend Set(ByVal value As RecordRowCollection)
            mRecordRowCollection = value
        End Set
    End Property

    Public ReadOnly Property SummaryRow() As SummaryRow
        Get
            Return mSummaryRow
        End Get
    End Property

    ''' <summary>
    ''' The reference is cleared after disposing, so a second call does nothing and SummaryRow
    ''' reads Nothing afterwards.
    ''' </summary>
    Friend Sub ResetSummaries()
        ' Dispose the SummaryRow object
        If Not mSummaryRow Is Nothing Then
            mSummaryRow.Dispose()
            mSummaryRow = Nothing
        End If
    End Sub

    Public Overrides Function ToString() As String
        Return Name
    End Function

    Public Shared Function Compare(ByVal x As GroupRow, ByVal y As GroupRow) As Integer
    End Function

    ''' <summary>
    ''' Starts with empty child groups, records and summaries.
    ''' </summary>
    Public Sub New(ByVal engine As Engine, ByVal name As String)
        Me.Name = name
        Me.mEngine = engine
        mGroupRowCollection = New GroupRowCollection
        mRecordRowCollection = New RecordRowCollection
        mSummaryRow = New SummaryRow(engine)
    End Sub


#Region " IDisposable Support "
    ' Do not change or add Overridable to these methods.
    ' Put cleanup code in Dispose(ByVal disposing As Boolean).
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If

        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Private disposedValue As Boolean
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
    End Sub
#End Region
End Class
