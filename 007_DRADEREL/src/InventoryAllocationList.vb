''' <summary>
''' The item lines of a stock journal, in grid order, also found by their Code.
''' </summary>
<Serializable()> Public Class InventoryAllocationList
    Inherits ObjectList(Of InventoryAllocation)

    ''' <summary>The line with this Code; Nothing when none has it.</summary>
    Default Public Overloads ReadOnly Property Item(ByVal code As String) As InventoryAllocation
        Get
            Return Find(Function(ia) ia.Code = code)
        End Get
    End Property

    ''' <summary>The line at this position.</summary>
    Default Public Overloads Property Item(ByVal index As Integer) As InventoryAllocation
        Get
            Return MyBase.Item(index)
        End Get
        Set(ByVal value As InventoryAllocation)
            MyBase.Item(index) = value
        End Set
    End Property

    ''' <summary>The lines, in order (a copy, so the caller may change the journal while walking it).</summary>
    Public ReadOnly Property Values As Dictionary(Of String, InventoryAllocation).ValueCollection
        Get
            Dim byPosition As New Dictionary(Of String, InventoryAllocation)
            For Each ia As InventoryAllocation In Me
                byPosition.Add(CStr(byPosition.Count), ia)
            Next
            Return byPosition.Values
        End Get
    End Property
End Class
