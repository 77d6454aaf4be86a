''' <summary>
''' The summaries of one GroupRow.
''' </summary>
Public Class SummaryRow
    Implements IDisposable

    Private mSummaries As SummaryDescriptorCollection

    Public Property Summaries() As SummaryDescriptorCollection
        Get
            Return mSummaries
        End Get
        Friend Set(ByVal value As SummaryDescriptorCollection)
            mSummaries = value
        End Set
    End Property

    Public Sub New(ByVal engine As Engine)
        ' Summaries starts as an empty collection; only code in this assembly can replace it,
        ' through the Friend setter.
        mSummaries = New SummaryDescriptorCollection
        mSummaries.Engine = engine
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Disposes each descriptor's summary result, skipping those not yet created; the
        ' descriptors and the collection stay in place.
        For Each sd As SummaryDescriptor In mSummaries
            If sd.SummaryObject IsNot Nothing Then sd.SummaryObject.Dispose()
        Next
    End Sub
End Class
