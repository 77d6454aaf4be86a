#Region " Class RecordFilter "
''' <summary>
''' One comparison rule: the named field compared with CompareValue using CompareOperator. A
''' Nothing CompareValue turns the rule off. Otherwise the value must have exactly the field's
''' run-time type, or ApplyFilter throws NotSupportedException.
''' </summary>
Public Class RecordFilter
    Implements IDisposable

    Private mFieldName As String
    Private mCompareOperator As FilterOperator
    Private mCompareValue As Object

    Public Property FieldName() As String
        Get
            Return mFieldName
        End Get
        Set(ByVal Value As String)
            mFieldName = Value
        End Set
    End Property

    Public Property CompareOperator() As FilterOperator
        Get
            Return mCompareOperator
        End Get
        Set(ByVal Value As FilterOperator)
            mCompareOperator = Value
        End Set
    End Property
    Public Property CompareValue() As Object
        Get
            Return mCompareValue
        End Get
        Set(ByVal Value As Object)
            mCompareValue = Value
        End Set
    End Property

    Public Sub New(ByVal FieldName As String, _
                   ByVal CompareOperator As FilterOperator, _
                   ByVal CompareValue As Object)
        Me.mFieldName = FieldName
        Me.mCompareOperator = CompareOperator
        Me.mCompareValue = CompareValue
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
#End Region


#Region " Class RecordFilterCollection "

''' <summary>
''' Rules in this list are ANDed. Their order only decides which failing rule stops the check
''' first.
''' </summary>
Public Class RecordFilterCollection
    Inherits List(Of RecordFilter)
    Implements IDisposable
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

#End Region
