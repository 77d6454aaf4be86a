Public Class SummaryDescriptorCollection
    Inherits List(Of SummaryDescriptor)
    Implements IDisposable

    Friend Engine As Engine

    ''' <summary>
    ''' Shadows List.Add so each descriptor gets its position as ID and this collection's
    ''' Engine. ID is Count before the add, so IDs run 0, 1, 2 only while nothing is removed or
    ''' inserted.
    ''' </summary>
    Public Sub Add(ByVal item As SummaryDescriptor)
        item.ID = Me.Count
        ' Engine is read at add time, so descriptors added before Engine is set keep Nothing.
        item.Engine = Engine
        MyBase.Add(item)
    End Sub

    ''' <summary>
    ''' Same ID and Engine rules as the other Add overload.
    ''' </summary>
    Public Sub Add(ByVal name As String, ByVal field As String, ByVal createSummary As SummaryDescriptor.CreateSummaryDelegate)
        Dim sd As New SummaryDescriptor

        sd.Name = name
        sd.Field = field
        sd.CreateSummary = createSummary
        sd.ID = Me.Count
        sd.Engine = Engine

        MyBase.Add(sd)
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
