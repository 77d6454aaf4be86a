''' <summary>
''' Holds an order's terms as a single block of text.
''' </summary>
Public Interface IOrderTerm

    Property OrderTerms() As String

End Interface
