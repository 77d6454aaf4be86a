''' <summary>
''' Converts each option enum to its display name and back: the _Name and str functions go from enum
''' to text, the _ID and int functions go from text to enum.
''' </summary>
Public Module enumConverter
    ''' <summary>
    ''' A String function that returns Nothing gives a null reference. VB's = operator treats it as
    ''' equal to "", but calling its Length or Trim method throws.
    ''' </summary>
    Public Function TaxClassification_Name(ByVal iTax As eTaxClassification) As String
        Return Nothing
    End Function
    ''' <summary>
    ''' Return Nothing in a function typed as an enum yields the member whose value is 0, never a
    ''' null reference.
    ''' </summary>
    Public Function TaxClassification_ID(ByVal sTax As String) As eTaxClassification
        Return Nothing
    End Function


    ''' <summary>
    ''' Every eRoundingMethods value gives a null String, even a value outside the declared members,
    ''' so &amp; concatenation shows "" and String.IsNullOrEmpty reports True.
    ''' </summary>
    Public Function RoundingMethods_Name(ByVal iRoundingMothod As eRoundingMethods) As String
        Return Nothing
    End Function
    ''' <summary>
    ''' The text is never read, so Nothing, "" and unknown names all give the member whose value is
    ''' 0; if eRoundingMethods declares no such member, the result is a bare 0 whose ToString is
    ''' "0".
    ''' </summary>
    Public Function RoundingMethods_ID(ByVal sRoundingMothod As String) As eRoundingMethods
        Return Nothing
    End Function

    ''' <summary>
    ''' TypeOfCalculations_ID(TypeOfCalculations_Name(v)) gives the 0-valued member for every v: a
    ''' value of 3 goes to Nothing and comes back as 0, so only a 0 survives a round trip.
    ''' </summary>
    Public Function TypeOfCalculations_Name(ByVal iTypeOfCalculations As eTypeOfCalculations) As String
        Return Nothing
    End Function
    Public Function TypeOfCalculations_ID(ByVal sTypeOfCalculations As String) As eTypeOfCalculations
        Return Nothing
    End Function

    ''' <summary>
    ''' The = operator calls the result equal to "", but the shared String.Equals(result, "")
    ''' returns False, so the two kinds of comparison disagree on this result.
    ''' </summary>
    Public Function NumberingType_Name(ByVal iNumberingType As eNumberingType) As String
        Return Nothing
    End Function
    ''' <summary>
    ''' The sNumberingType text is not read: "1" and "" both give the eNumberingType member numbered
    ''' 0.
    ''' </summary>
    Public Function NumberingType_ID(ByVal sNumberingType As String) As eNumberingType
        Return Nothing
    End Function

    ''' <summary>
    ''' The result is Nothing for each eParticulars value, and Particulars_ID maps that Nothing back
    ''' to the 0-valued eParticulars member.
    ''' </summary>
    Public Function Particulars_Name(ByVal iNumberingType As eParticulars) As String
        Return Nothing
    End Function
    Public Function Particulars_ID(ByVal sNumberingType As String) As eParticulars
        Return Nothing
    End Function

    ''' <summary>
    ''' The parameter named Val hides the Visual Basic Val conversion function inside this body.
    ''' </summary>
    Public Function EvaluateValuationMethod(ByVal Val As String) As eStockItemValuationMethod
        ' Text holding a number, such as "2", still gives the member with value 0, not the member
        ' numbered 2.
        Return Nothing
    End Function

    ''' <summary>
    ''' GetStringValuationMethod gives Nothing for each valuation method, so EvaluateValuationMethod
    ''' of its result is the 0-valued member.
    ''' </summary>
    Public Function GetStringValuationMethod(ByVal Val As eStockItemValuationMethod) As String
        Return Nothing
    End Function

    ''' <summary>
    ''' VB names are case-insensitive, so the lowercase val parameter also hides the Val function
    ''' here; the result is the 0-valued eStockItemCostingMethod for every input.
    ''' </summary>
    Public Function EvaluateCostingMethod(ByVal val As String) As eStockItemCostingMethod
        Return Nothing
    End Function

    Public Function GetStringCostingMethod(ByVal val As eStockItemCostingMethod) As String
        Return Nothing
    End Function
    ''' <summary>
    ''' Any style text, matched or not, gives the eStyle member with value 0; strInterestStyle below
    ''' turns every eStyle into Nothing.
    ''' </summary>
    Public Function intInterestStyle(ByVal style As String) As eStyle
        Return Nothing
    End Function
    Public Function strInterestStyle(ByVal style As eStyle) As String
        Return Nothing
    End Function
    ''' <summary>
    ''' strInterestBalanceType and intInterestBalanceType pair up the same way: every eBalanceType
    ''' gives Nothing, and every string gives the 0-valued member.
    ''' </summary>
    Public Function strInterestBalanceType(ByVal type As eBalanceType) As String
        Return Nothing
    End Function
    Public Function intInterestBalanceType(ByVal type As String) As eBalanceType
        Return Nothing
    End Function
    ''' <summary>
    ''' Each eFromType gives a null String here, the same result strFromTypeForShow returns.
    ''' </summary>
    Public Function strFromType(ByVal iValue As eFromType) As String
        Return Nothing
    End Function


    ''' <summary>
    ''' Returns Nothing for every eFromType, the same as strFromType.
    ''' </summary>
    Public Function strFromTypeForShow(ByVal iValue As eFromType) As String
        Return Nothing
    End Function

    ''' <summary>
    ''' Whatever sType holds, the 0-valued eFromType comes back, so strFromType then intFromType
    ''' always ends at 0.
    ''' </summary>
    Public Function intFromType(ByVal sType As String) As eFromType
        Return Nothing
    End Function
    Public Function strInterestApplicableOn(ByVal iApplOn As eApplOn) As String
        Return Nothing
    End Function

    ''' <summary>
    ''' The applicability text is not read; any input gives the eApplOn member numbered 0.
    ''' </summary>
    Public Function intApplOn(ByVal sApplOn As String) As eApplOn
        Return Nothing
    End Function

    Public Function strBillType(ByVal iBillType As eBillType) As String
        Return Nothing
    End Function

    ''' <summary>
    ''' An empty string and a known bill type name give the same result, the 0-valued eBillType.
    ''' </summary>
    Public Function intBillType(ByVal sBillType As String) As eBillType
        Return Nothing
    End Function

    Public Function strServiceCategory(ByVal iServiceCategory As eServiceCategory) As String
        Return Nothing
    End Function
    ''' <summary>
    ''' intServiceCategory(strServiceCategory(v)) is the 0-valued eServiceCategory for every v.
    ''' </summary>
    Public Function intServiceCategory(ByVal sServiceCategory As String) As eServiceCategory
        Return Nothing
    End Function
    ''' <summary>
    ''' The duty or tax type text is never examined, so the 0-valued eTypeOfDutyTax comes back.
    ''' </summary>
    Public Function intTypeOfDutyTax(ByVal sTypeOfDutyTax As String) As eTypeOfDutyTax
        Return Nothing
    End Function

    Public Function strTypeOfDutyTax(ByVal iTypeOfDutyTax As eTypeOfDutyTax) As String
        Return Nothing
    End Function

    ''' <summary>
    ''' Each method-of-calculation string, and Nothing as well, maps to the 0-valued
    ''' eMethodOfCalculation.
    ''' </summary>
    Public Function intMethodOfCalculation(ByVal sMethodOfCalculation As String) As eMethodOfCalculation
        Return Nothing
    End Function
    Public Function strMethodOfCalculation(ByVal iMethodOfCalculation As eMethodOfCalculation) As String
        Return Nothing
    End Function
    ''' <summary>
    ''' FromGetXML defaults to False, and the result is Nothing whichever value is passed.
    ''' </summary>
    Public Function strMethodOfAllocation(ByVal iMethodOfAllocation As eMethodOfAllocation, Optional ByVal FromGetXML As Boolean = False) As String
        Return Nothing
    End Function
    ''' <summary>
    ''' Since strMethodOfAllocation gives Nothing for both FromGetXML values, passing its result
    ''' here yields the 0-valued eMethodOfAllocation.
    ''' </summary>
    Public Function intMethodOfAllocation(ByVal sMethodOfAllocation As String) As eMethodOfAllocation
        Return Nothing
    End Function
    Public Function strDeducteeType(ByVal iDeducteeType As eDeducteeType) As String
        Return Nothing
    End Function

    ''' <summary>
    ''' Any deductee type text maps to the eDeducteeType member numbered 0.
    ''' </summary>
    Public Function intDeducteeType(ByVal sDeducteeType As String) As eDeducteeType
        Return Nothing
    End Function

    Public Function strTDSRateName(ByVal iTDSRateName As eTDSRateName) As String
        Return Nothing
    End Function

    ''' <summary>
    ''' Any rate name maps to the 0-valued eTDSRateName, and strTDSRateName above gives Nothing for
    ''' each rate.
    ''' </summary>
    Public Function intTDSRateName(ByVal sTDSRateName As String) As eTDSRateName
        Return Nothing
    End Function

    Public Function strSectionNumber(ByVal iSectionNumber As eSectionNumber) As String
        Return Nothing
    End Function

    ''' <summary>
    ''' The section text is not read; every input gives the 0-valued eSectionNumber.
    ''' </summary>
    Public Function intSectionNumber(ByVal sSectionNumber As String) As eSectionNumber
        Return Nothing
    End Function

    ''' <summary>
    ''' This gives Nothing, and intTCSSectionNumber maps Nothing to NA, so a round trip from any
    ''' section number ends at NA, not at 0 unless NA is 0.
    ''' </summary>
    Public Function strTCSSectionNumber(ByVal iSectionNumber As eTCSSectionNumber) As String
        Return Nothing
    End Function

    ''' <summary>
    ''' Every input, matched or not, maps to eTCSSectionNumber.NA.
    ''' </summary>
    Public Function intTCSSectionNumber(ByVal sSectionNumber As String) As eTCSSectionNumber
        Return eTCSSectionNumber.NA
    End Function

    ''' <summary>
    ''' strStateName returns Nothing, and intStateName turns that into Not_Applicable, so every
    ''' state round-trips to Not_Applicable.
    ''' </summary>
    Public Function strStateName(ByVal iStateName As eStateName) As String
        Return Nothing
    End Function

    ''' <summary>
    ''' Every input maps to eStateName.Not_Applicable, so no name converts to a specific state.
    ''' </summary>
    Public Function intStateName(ByVal sStateName As String) As eStateName
        Return eStateName.Not_Applicable
    End Function

    ''' <summary>
    ''' Each re-order period string gives the 0-valued eReOrderPeriod.
    ''' </summary>
    Public Function intReOrderPeriod(ByVal sReOrderPeriod As String) As eReOrderPeriod
        Return Nothing
    End Function

    Public Function strReOrderPeriod(ByVal iReOrderPeriod As eReOrderPeriod) As String
        Return Nothing
    End Function

    ''' <summary>
    ''' Every input maps to OnClosingBalance.
    ''' </summary>
    Public Function intTypeOfBudget(ByVal sTypeOfBudget As String) As eTypeOfBudget
        Return eTypeOfBudget.OnClosingBalance
    End Function
    ''' <summary>
    ''' strTypeOfBudget's Nothing fed to intTypeOfBudget yields OnClosingBalance for every budget
    ''' type.
    ''' </summary>
    Public Function strTypeOfBudget(ByVal iTypeOfBudget As eTypeOfBudget) As String
        Return Nothing
    End Function

    ''' <summary>
    ''' Every input maps to StdRate.
    ''' </summary>
    Public Function intTypeOfExchangeRate(ByVal sTypeOfExchangeRate As String) As eTypeOfExchangeRate
        Return eTypeOfExchangeRate.StdRate
    End Function
    ''' <summary>
    ''' strTypeOfExchangeRate's Nothing fed to intTypeOfExchangeRate yields StdRate for every rate
    ''' type.
    ''' </summary>
    Public Function strTypeOfExchangeRate(ByVal iTypeOfExchangeRate As eTypeOfExchangeRate) As String
        Return Nothing
    End Function
    Public Function intCommissionType(ByVal sCommissionType As String) As eCommissionType
        Return Nothing
    End Function

    Public Function strCommissionType(ByVal iCommissionType As eCommissionType) As String
        Return Nothing
    End Function

    ''' <summary>
    ''' The sNature text is not read; each input gives the eNature member numbered 0.
    ''' </summary>
    Public Function ConvertStringToeNature(ByVal sNature As String) As eNature
        Return Nothing
    End Function

    ''' <summary>
    ''' This is Friend, unlike the matching ConvertStringToeNature, so only code in this assembly
    ''' can call it.
    ''' </summary>
    Friend Function ConverteNatureToString(ByVal iNature As eNature) As String
        Return Nothing
    End Function
    ''' <summary>
    ''' Excise calculation text of any kind maps to the 0-valued eMethodOfExciseCalculation.
    ''' </summary>
    Public Function intMethodOfExciseCalculation(ByVal sMethodOfExciseCalculation As String) As eMethodOfExciseCalculation
        Return Nothing
    End Function

    Public Function strMethodOfExciseCalculation(ByVal iMethodOfExciseCalculation As eMethodOfExciseCalculation) As String
        Return Nothing
    End Function
    Public Function strFBTCategory(ByVal iFBTCategory As eFBTCategory) As String
        Return Nothing
    End Function

    ''' <summary>
    ''' intFBTCategory(strFBTCategory(v)) is the 0-valued eFBTCategory for every v.
    ''' </summary>
    Public Function intFBTCategory(ByVal sFBTCategory As String) As eFBTCategory
        Return Nothing
    End Function

    Public Function intWarrantyType(ByVal sWarrantyType As String) As eWarrantyType
        Return Nothing
    End Function

    Public Function strWarrantyType(ByVal iWarrantyType As eWarrantyType) As String
        Return Nothing
    End Function

    ''' <summary>
    ''' Any commission calculation method text gives the eCommissionCalculationMethod member with
    ''' value 0.
    ''' </summary>
    Public Function intCommissionCalculationMethod(ByVal sCommissionCalculationMethod As String) As eCommissionCalculationMethod
        Return Nothing
    End Function

    Public Function strCommissionCalculationMethod(ByVal iCommissionCalculationMethod As eCommissionCalculationMethod) As String
        Return Nothing
    End Function

    Public Function intAdditionalDetailType(ByVal sAdditionalDetailType As String) As eAdditionalDetailType
        Return Nothing
    End Function

    Public Function strAdditionalDetailType(ByVal iAdditionalDetailType As eAdditionalDetailType) As String
        Return Nothing
    End Function

    ''' <summary>
    ''' The symbology name is not read; every input gives the 0-valued eBarcodeSymbology.
    ''' </summary>
    Public Function intBarcodeSymbology(ByVal sSymbology As String) As eBarcodeSymbology
        Return Nothing
    End Function

    Public Function strBarcodeSymbology(ByVal iSymbology As eBarcodeSymbology) As String
        Return Nothing
    End Function

    ''' <summary>
    ''' Each ledger type string maps to the 0-valued eTypeOfLedger, and strTypeOfLedger gives
    ''' Nothing for each value.
    ''' </summary>
    Public Function intTypeOfLedger(ByVal sTypeOfLedger As String) As eTypeOfLedger
        Return Nothing
    End Function

    Public Function strTypeOfLedger(ByVal iTypeOfLedger As eTypeOfLedger) As String
        Return Nothing
    End Function

    Public Function intUnitForPrinting(ByVal sUnitForPrinting As String) As eUnitForPrinting
        Return Nothing
    End Function
    ''' <summary>
    ''' strUnitForPrinting gives Nothing for each unit, and intUnitForPrinting above turns any text
    ''' into the 0-valued member.
    ''' </summary>
    Public Function strUnitForPrinting(ByVal iUnitForPrinting As eUnitForPrinting) As String
        Return Nothing
    End Function

End Module
