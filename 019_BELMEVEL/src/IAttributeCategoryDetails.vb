''' <summary>
''' Child row holding one value of an attribute category, with a Contains check against a given
''' value.
''' </summary>
Public Interface IAttributeCategoryDetails
    Inherits IBaseChildEntity

    Property ChildValue() As String
    Function Contains(ByVal Value As String) As Boolean
    ReadOnly Property View() As IAttributeCategoryDetailsView

End Interface
