''' <summary>
''' Obsolete-marked serializable exception with public AccountingAllocation and rowIndex fields for
''' throwers to fill; the constructors forward to ApplicationException, so deserializing restores
''' only the base state, not these fields.
''' </summary>
<Serializable()> _
<Obsolete()> _
Public Class AllocationException
    Inherits ApplicationException
    Public AccountingAllocation As DRADEREL.AccountingAllocations
    Public rowIndex As Integer

    Public Sub New()

    End Sub

    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub

    Public Sub New(ByVal message As String, ByVal inner As Exception)
        MyBase.New(message, inner)
    End Sub

    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub
End Class
