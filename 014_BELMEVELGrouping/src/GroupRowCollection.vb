''' <summary>
''' Child groups of one GroupRow. GroupField stays Nothing when the parameterless constructor is
''' used.
''' </summary>
Public Class GroupRowCollection
    Inherits List(Of GroupRow)
    Implements IDisposable
    Private mGroupField As String

    Public ReadOnly Property GroupField() As String
        Get
            Return mGroupField
        End Get
    End Property
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The base constructor still runs implicitly, so the list starts empty with either
    ''' constructor.
    ''' </summary>
    Public Sub New(ByVal name As String)
        mGroupField = name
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
