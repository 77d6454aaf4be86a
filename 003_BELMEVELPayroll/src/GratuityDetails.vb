''' <summary>
''' Implements IGratuityDetails with three read-write Integer properties (MonthsFrom, MonthsTo and
''' EligibilityDaysForGratuity), and declares one private Integer field for each of these
''' properties.
''' </summary>
Public Class GratuityDetails
    Implements IGratuityDetails

    Private mMonthsFrom As Integer
    Private mMonthsTo As Integer

    Private mEligibilityDaysForGratuity As Integer
    Public Property MonthsFrom() As Integer Implements IGratuityDetails.MonthsFrom
        Get


        End Get
        Set(ByVal value As Integer)

        End Set
    End Property

    Public Property MonthsTo() As Integer Implements IGratuityDetails.MonthsTo
        Get

        End Get
        Set(ByVal value As Integer)

        End Set
    End Property

    Public Property EligibilityDaysForGratuity() As Integer Implements IGratuityDetails.EligibilityDaysForGratuity
        Get

        End Get
        Set(ByVal value As Integer)

        End Set
    End Property
End Class
