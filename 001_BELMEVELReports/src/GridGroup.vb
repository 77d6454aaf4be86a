''' <summary>
''' One group line of the item movement analysis (a supplier, buyer or transfer): a row keyed by
''' its name, whose figures read as group(0) effective rate, group(1) basic rate, group(2) amount
''' (as frmItemMovementAnalysis reads them). Guess from that caller, the only one.
''' </summary>
<Serializable()> Public Class GridGroup
    Inherits Collection.ItemMovementAnalysis.Row

    ''' <summary>The group's key (its name).</summary>
    Public ReadOnly Property Key() As String
        Get
            Return Name
        End Get
    End Property

    ''' <summary>The stock group the item belongs to (0: none, shown with quantity decimals).</summary>
    Public Property ItemGroup() As Integer

    Default Public ReadOnly Property Item(ByVal index As Integer) As Decimal
        Get
            Select Case index
                Case 0 : Return EffectiveRate
                Case 1 : Return BasicRate
                Case Else : Return Value
            End Select
        End Get
    End Property
End Class
