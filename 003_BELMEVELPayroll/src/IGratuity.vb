''' <summary>
''' Gratuity master: the days counted per month and the list of month-range rows that set
''' eligibility days.
''' </summary>
Public Interface IGratuity
    Inherits IBaseMasterEntity

#Region " Properties "

    Property GratuityDaysOfAMonth() As Decimal
    ReadOnly Property GratuityDetailsCollection() As Generic.List(Of GratuityDetails)
    ReadOnly Property View() As IGratuityView
#End Region

End Interface
