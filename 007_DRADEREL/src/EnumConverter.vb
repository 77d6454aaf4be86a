' Pairs functions that convert between enumeration values and their text: a str function turns a
' value into a string, and an int function turns a string back into a value. There is a pair for
' each of tax classification, rounding, calculation type, numbering, particulars, interest style
' and balance type, from type, applicable-on, bill type, duty tax, set-off, entry style and
' status. The module keeps no state, so calls can come in any order. Every body is empty, so each
' str function returns Nothing and each int function returns the enumeration's zero value.
Imports BELMEVEL
Public Module EnumConverter

    Public Function strTaxClassification(ByVal iTax As eTaxClassification) As String

    End Function

    Public Function intTaxClassification(ByVal sTax As String) As eTaxClassification

    End Function

    Public Function strRoundingMethods(ByVal iRoundingMothod As eRoundingMethods) As String

    End Function


    Public Function intRoundingMethods(ByVal sRoundingMothod As String) As eRoundingMethods

    End Function

    ''' <summary>
    ''' Takes an Integer rather than eTypeOfCalculations, so callers pass the numeric value of the
    ''' enumeration.
    ''' </summary>
    Public Function strTypeOfCalculations(ByVal iTypeOfCalculations As Integer) As String

    End Function

    Public Function intTypeOfCalculations(ByVal sTypeOfCalculations As String) As eTypeOfCalculations

    End Function

    ''' <summary>
    ''' Takes an Integer rather than eNumberingType, so callers pass the numeric value of the
    ''' enumeration.
    ''' </summary>
    Public Function strNumberingType(ByVal iNumberingType As Integer) As String

    End Function

    Public Function intNumberingType(ByVal sNumberingType As String) As eNumberingType

    End Function

    Public Function strParticulars(ByVal iNumberingType As eParticulars) As String

    End Function

    Public Function intParticulars(ByVal sNumberingType As String) As eParticulars

    End Function

    Public Function intInterestStyle(ByVal style As String) As eStyle

    End Function

    ''' <summary>
    ''' Takes an Integer while its partner returns eStyle, so round trips convert through the
    ''' numeric value.
    ''' </summary>
    Public Function strInterestStyle(ByVal style As Integer) As String

    End Function

    Public Function strInterestBalanceType(ByVal type As eBalanceType) As String

    End Function

    Public Function intInterestBalanceType(ByVal type As String) As eBalanceType

    End Function

    Public Function strFromType(ByVal iValue As eFromType) As String

    End Function

    Public Function intFromType(ByVal sType As String) As eFromType

    End Function

    Public Function strInterestApplicableOn(ByVal iApplOn As eApplOn) As String

    End Function

    Public Function intInterestApplicableOn(ByVal sApplOn As String) As eApplOn

    End Function
    Public Function strBillType(ByVal iBillType As eBillType) As String

    End Function
    Public Function intBillType(ByVal sBillType As String) As eBillType

    End Function

    Public Function intTypeOfDutyTax(ByVal sServiceCategory As String) As eTypeOfDutyTax

    End Function
    Public Function strTypeOfDutyTax(ByVal iServiceCategory As eTypeOfDutyTax) As String

    End Function

    Public Function strSetOffClaimable(ByVal iSet As eSetOffClaimable) As String

    End Function
    Public Function intSetOffClaimable(ByVal sSet As String) As eSetOffClaimable

    End Function
    Public Function strEntryStyle(ByVal e As eEntryStyle) As String

    End Function
    Public Function intEntryStyle(ByVal str As String) As eEntryStyle

    End Function

    Public Function strStatus(ByVal e As eStatus) As String

    End Function
    Public Function intStatus(ByVal str As String) As eStatus

    End Function

End Module
