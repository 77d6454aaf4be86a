''' <summary>
''' A home page layout (default, basic, accounts): the order of its panels, kept in the view's
''' settings file, and a reset to the layout's own order.
''' </summary>
Public Interface IHomepageView
    Property ArrangeOrder() As String
    Sub Reset()
End Interface
