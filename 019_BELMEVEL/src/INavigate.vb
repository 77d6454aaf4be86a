''' <summary>
''' Lets a screen answer whether it may be left and whether it should then close.
''' </summary>
Public Interface INavigate
    Function CanNavigateAway() As Boolean
    Function CloseOnNavigation() As Boolean
End Interface
