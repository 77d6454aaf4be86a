''' <summary>
''' A typed GenericCollection of DiscountScheme entries, with a Friend Save routine.
''' </summary>
Public Class DiscountSchemeCollection
    Inherits GenericCollection(Of DiscountScheme)
    Friend Function Save() As Boolean

    End Function
End Class
