''' <summary>
''' View that makes new gratuity entities through CreateGratuity.
''' </summary>
Public Interface IGratuityView
    Inherits IBaseMasterView

#Region " Methods "

    Function CreateGratuity() As IGratuity

#End Region

End Interface
