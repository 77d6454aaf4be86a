''' <summary>
''' Read-write interest settings: a rate and rounding limit as Decimals, from and to dates, an
''' Integer InterestApplFrom, and five enum-typed choices, including the rounding method.
''' </summary>
Public Interface IInterestCollection

#Region "Properties"

    Property InterestApplFrom() As Integer

    Property InterestApplOn() As eApplOn

    Property InterestBalanceType() As eBalanceType

    Property InterestFromDate() As Date

    Property InterestFromType() As eFromType

    Property InterestRate() As Decimal

    Property InterestStyle() As eStyle

    Property InterestToDate() As Date

    Property RoundLimit() As Decimal

    Property RoundType() As eRoundingMethods
    '/////////FOR COMPATIBILITY WITH THE OLD CODE BASE ///////////
    Property Name() As String
    Property Amount() As Decimal

#End Region
End Interface
