''' <summary>
''' Translates between enumeration values and the display labels used for country, excise,
''' fringe-benefit tax, service tax, trial-balance and date-format settings, with a forward function
''' (enum to text) and a reverse function (text to enum) for each enumeration. Each forward function
''' returns a fixed label from a Select Case. Most reverse functions trim and lowercase the incoming
''' text and match it against the same labels written in lowercase, so a label produced by the
''' forward function parses back to its value. The functions share no state and need no call order.
''' Unmatched input is handled differently per pair: some fall back to a default member, some
''' forward functions return an empty string, and several reverse functions throw
''' IndexOutOfRangeException.
''' </summary>
Public Module Converter
#Region "Class Converter"
    ''' <summary>
    ''' Produces the country label. The labels match, once lowercased, the strings intCountry
    ''' accepts, so a value survives a round trip, e.g. UAE gives "U.A.E.", which lowercases to
    ''' "u.a.e." and maps back to UAE.
    ''' </summary>
    Public Function strCountry(ByVal iCountry As eCountry) As String
        Dim countryName As String
        Select Case iCountry
            Case eCountry.Bangladesh
                countryName = "Bangladesh"
            Case eCountry.Ghana
                countryName = "Ghana"
            Case eCountry.India
                countryName = "India"
            Case eCountry.Nepal
                countryName = "Nepal"
            Case eCountry.UAE
                countryName = "U.A.E."
            ' World is shown as "Not Listed", which intCountry lowercases to "not listed" and maps
            ' back to World.
            Case eCountry.World
                countryName = "Not Listed"
            ' Any enum value without its own case is labelled India, the same fallback intCountry
            ' uses for unknown text.
            Case Else
                countryName = "India"
        End Select
        ' countryName is assigned in every branch, Case Else included, so the result is never
        ' Nothing.
        Return countryName
    End Function
    ''' <summary>
    ''' Parses a country label back to eCountry. Matching ignores case and surrounding spaces, e.g.
    ''' "  GHANA " becomes "ghana" and yields Ghana.
    ''' </summary>
    Public Function intCountry(ByVal sCountry As String) As eCountry
        Dim country As eCountry
        ' Trim and ToLower are instance calls, so a Nothing argument raises NullReferenceException
        ' before any case is tested.
        Select Case sCountry.Trim.ToLower
            Case "bangladesh"
                country = eCountry.Bangladesh
            Case "ghana"
                country = eCountry.Ghana
            Case "india"
                country = eCountry.India
            Case "nepal"
                country = eCountry.Nepal
            Case "u.a.e."
                country = eCountry.UAE
            ' Both the spaced form that strCountry emits and a form without the space are accepted
            ' for World.
            Case "notlisted", "not listed"
                country = eCountry.World
            ' Unrecognised text, including an empty string, returns India instead of failing.
            Case Else
                country = eCountry.India
        End Select
        Return country
    End Function
    ''' <summary>
    ''' Returns the display label for an excise duty type. The mixed case and bracketed qualifiers
    ''' are what intExciseTypeOfDuty compares against after lowercasing.
    ''' </summary>
    Public Function strExciseTypeOfDuty(ByVal iExciseTypeOfDuty As eExciseTypeOfDuty) As String
        Select Case iExciseTypeOfDuty
            Case eExciseTypeOfDuty.NotApplicable
                Return "Not Applicable"
            Case eExciseTypeOfDuty.ADE
                Return "ADE"
            Case eExciseTypeOfDuty.AED_GSI
                Return "AED (GSI)"
            Case eExciseTypeOfDuty.AED_TTA
                Return "AED (TTA)"
            Case eExciseTypeOfDuty.AED_TTW
                Return "AED (TTW)"
            Case eExciseTypeOfDuty.BasicExciseDuty
                Return "Basic Excise Duty"
            Case eExciseTypeOfDuty.CVDOnImport
                Return "CVD (On Import)"
            Case eExciseTypeOfDuty.EducationCess
                Return "Education Cess"
            Case eExciseTypeOfDuty.NCCD
                Return "NCCD"
            Case eExciseTypeOfDuty.SpecialAdditionalDuty
                Return "Special Additional Duty"
            Case eExciseTypeOfDuty.SpecialExciseDuty
                Return "Special Excise Duty"
            Case eExciseTypeOfDuty.SecondaryEducationCess
                Return "Secondary Education Cess"
            Case eExciseTypeOfDuty.EducationCessonCVD
                Return "Education Cess on CVD"
            ' A value with no label gives an empty string, and that string does not parse back:
            ' intExciseTypeOfDuty has no case for "" and throws.
            Case Else
                Return ""
        End Select
    End Function
    ''' <summary>
    ''' Parses an excise duty label after trimming and lowercasing. Bracket spacing must match
    ''' exactly, so "AED (GSI)" gives AED_GSI while "AED(GSI)" reaches Case Else.
    ''' </summary>
    Public Function intExciseTypeOfDuty(ByVal sExciseTypeOfDuty As String) As eExciseTypeOfDuty
        ' Normalising once into Value lets every case below be written in lowercase.
        Dim Value As String = sExciseTypeOfDuty.Trim.ToLower

        Select Case Value
            Case "not applicable"
                Return eExciseTypeOfDuty.NotApplicable
            Case "ade"
                Return eExciseTypeOfDuty.ADE
            Case "aed (gsi)"
                Return eExciseTypeOfDuty.AED_GSI
            Case "aed (tta)"
                Return eExciseTypeOfDuty.AED_TTA
            Case "aed (ttw)"
                Return eExciseTypeOfDuty.AED_TTW
            Case "basic excise duty"
                Return eExciseTypeOfDuty.BasicExciseDuty
            Case "cvd (on import)"
                Return eExciseTypeOfDuty.CVDOnImport
            Case "education cess"
                Return eExciseTypeOfDuty.EducationCess
            Case "nccd"
                Return eExciseTypeOfDuty.NCCD
            Case "special additional duty"
                Return eExciseTypeOfDuty.SpecialAdditionalDuty
            Case "special excise duty"
                Return eExciseTypeOfDuty.SpecialExciseDuty
            Case "secondary education cess"
                Return eExciseTypeOfDuty.SecondaryEducationCess
            Case "education cess on cvd"
                Return eExciseTypeOfDuty.EducationCessonCVD
            ' IndexOutOfRangeException is the signal for unknown text here, so callers that must
            ' tolerate bad input need to catch that type.
            Case Else
                Throw New IndexOutOfRangeException
        End Select
    End Function

#Region "Excise - Nature of Purchase"

    ''' <summary>
    ''' Returns the nature-of-purchase label. An unmapped value yields an empty string, which
    ''' intNatureOfPurchase reads back as NotApplicable.
    ''' </summary>
    Public Function strNatureOfPurchase(ByVal iNatureOfPurchase As eNatureOfPurchase) As String
        Select Case iNatureOfPurchase
            Case eNatureOfPurchase.NotApplicable
                Return "Not Applicable"
            Case eNatureOfPurchase.FirstStageDealer
                Return "First Stage Dealer"
            Case eNatureOfPurchase.Importer
                Return "Importer"
            Case eNatureOfPurchase.Manufacturer
                Return "Manufacturer"
            Case eNatureOfPurchase.SecondStageDealer
                Return "Second Stage Dealer"
            Case eNatureOfPurchase.SelfImporter
                Return "Self Importer"
            Case Else
                Return ""
        End Select
    End Function

    Public Function intNatureOfPurchase(ByVal sNatureOfPurchase As String) As eNatureOfPurchase
        ' The text is lowercased but not trimmed, so " Importer" with a leading space reaches Case
        ' Else and throws.
        Dim Value As String = sNatureOfPurchase.ToLower

        Select Case Value
            ' An empty string counts as NotApplicable here, so a blank field does not reach the
            ' exception below.
            Case "not applicable", ""
                Return eNatureOfPurchase.NotApplicable
            Case "first stage dealer"
                Return eNatureOfPurchase.FirstStageDealer
            Case "importer"
                Return eNatureOfPurchase.Importer
            Case "manufacturer"
                Return eNatureOfPurchase.Manufacturer
            Case "second stage dealer"
                Return eNatureOfPurchase.SecondStageDealer
            Case "self importer"
                Return eNatureOfPurchase.SelfImporter
            Case Else
                Throw New IndexOutOfRangeException
        End Select
    End Function
#End Region

#Region "Finance Act 2006 Base - FBT Category"

    ''' <summary>
    ''' Returns the FBT category label. Each label is the exact text that intFBTCatgeory matches
    ''' after lowercasing, with commas, slashes and parentheses included.
    ''' </summary>
    Public Function strFBTCategory(ByVal iFBTCategory As eFBTCategory) As String
        Select Case iFBTCategory
            Case eFBTCategory.NotApplicable
                Return "Not Applicable"
            Case eFBTCategory.Conference
                Return "Conference"
            Case eFBTCategory.Conveyance_ToursAndTravel_IncludingForeignTravel
                Return "Conveyance, Tours and Travel (Including Foreign Travel)"
            Case eFBTCategory.EmployeesWelfare
                Return "Employees Welfare"
            Case eFBTCategory.Entertainment
                Return "Entertainment"
            Case eFBTCategory.FestivalCelebration
                Return "Festival Celebration"
            Case eFBTCategory.Gift
                Return "Gift"
            Case eFBTCategory.GroupTermSuperannuationFund_Or_Insurance
                Return "Group Term Superannuation Fund / Insurance"
            Case eFBTCategory.HotelBoardingAndLodging
                Return "Hotel Boarding and Lodging"
            Case eFBTCategory.MaintenanceOfGuestHouse
                Return "Maintenance of Guest House"
            Case eFBTCategory.ProvisionForFreeOrConcessionalTicketsForPrivateJourney
                Return "Provision For Free Or Concessional Tickets for Private Journey"
            Case eFBTCategory.ProvisionOfHospitalityOfEveryKind
                Return "Provision of Hospitality of Every Kind"
            Case eFBTCategory.RepairRunningAndMaintenanceOfAircraft
                Return "Repair, Running and Maintenance of Aircraft"
            ' This label has no space after the first comma. The matching case in intFBTCatgeory
            ' uses the same spacing, so the two must be edited together to keep the round trip
            ' working.
            Case eFBTCategory.RepairRunningAndMaintenanceOfMotorCars
                Return "Repair,Running and Maintenance of Motor Cars"
            Case eFBTCategory.SalesPromotionIncludingPublicity
                Return "Sales Promotion Including Publicity"
            Case eFBTCategory.Scholarship
                Return "Scholarship"
            Case eFBTCategory.UseOfHealthClubAndSimilarFacilities
                Return "Use of Health Club and Similar Facilities"
            Case eFBTCategory.UseOfOtherClubFacilities
                Return "Use of Other Club Facilities"
            Case eFBTCategory.UseOfTelephone
                Return "Use of Telephone"
            Case eFBTCategory.ProvisionofServiceFacilityOrAmenitytoEmployee
                Return "Provision of Service, Facility Or Amenity to Employee"
            Case eFBTCategory.SharesAllotedOrTransferredFreeofCostOrConcessionalRate
                Return "Shares Alloted Or Transferred Free of Cost Or Concessional Rate"
            ' This label is also the tail of the Conveyance label above. Because whole strings are
            ' compared, the two stay distinct in both directions.
            Case eFBTCategory.ToursandTravelIncludingForeignTravel
                Return "Tours and Travel (Including Foreign Travel)"
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Parses an FBT category label after Trim and ToLower. Punctuation must be exact, and unknown
    ''' or empty text throws IndexOutOfRangeException.
    ''' </summary>
    Public Function intFBTCatgeory(ByVal sFBTCategory As String) As eFBTCategory
        Dim Value As String = sFBTCategory.Trim.ToLower

        Select Case Value
            Case "not applicable"
                Return eFBTCategory.NotApplicable
            Case "conference"
                Return eFBTCategory.Conference
            Case "conveyance, tours and travel (including foreign travel)"
                Return eFBTCategory.Conveyance_ToursAndTravel_IncludingForeignTravel
            Case "employees welfare"
                Return eFBTCategory.EmployeesWelfare
            Case "entertainment"
                Return eFBTCategory.Entertainment
            Case "festival celebration"
                Return eFBTCategory.FestivalCelebration
            Case "gift"
                Return eFBTCategory.Gift
            Case "group term superannuation fund / insurance"
                Return eFBTCategory.GroupTermSuperannuationFund_Or_Insurance
            Case "hotel boarding and lodging"
                Return eFBTCategory.HotelBoardingAndLodging
            Case "maintenance of guest house"
                Return eFBTCategory.MaintenanceOfGuestHouse
            Case "provision for free or concessional tickets for private journey"
                Return eFBTCategory.ProvisionForFreeOrConcessionalTicketsForPrivateJourney
            Case "provision of hospitality of every kind"
                Return eFBTCategory.ProvisionOfHospitalityOfEveryKind
            Case "repair, running and maintenance of aircraft"
                Return eFBTCategory.RepairRunningAndMaintenanceOfAircraft
            Case "repair,running and maintenance of motor cars"
                Return eFBTCategory.RepairRunningAndMaintenanceOfMotorCars
            Case "sales promotion including publicity"
                Return eFBTCategory.SalesPromotionIncludingPublicity
            Case "scholarship"
                Return eFBTCategory.Scholarship
            Case "use of health club and similar facilities"
                Return eFBTCategory.UseOfHealthClubAndSimilarFacilities
            Case "use of other club facilities"
                Return eFBTCategory.UseOfOtherClubFacilities
            Case "use of telephone"
                Return eFBTCategory.UseOfTelephone
            Case "provision of service, facility or amenity to employee"
                Return eFBTCategory.ProvisionofServiceFacilityOrAmenitytoEmployee
            Case "shares alloted or transferred free of cost or concessional rate"
                Return eFBTCategory.SharesAllotedOrTransferredFreeofCostOrConcessionalRate
            Case "tours and travel (including foreign travel)"
                Return eFBTCategory.ToursandTravelIncludingForeignTravel
            Case Else
                Throw New IndexOutOfRangeException
        End Select
    End Function

#End Region

#Region "Finance Act 2007 - FBT Assessee category "

    ''' <summary>
    ''' Returns the FBT assessee category label. The slashes and wording match what
    ''' intFBTAssesseeCategory expects once the text is lowercased.
    ''' </summary>
    Public Function strFBTAssesseeCategory(ByVal iFBTAssesseeCategory As eFBTAssesseeCategory) As String
        Select Case iFBTAssesseeCategory
            Case eFBTAssesseeCategory.NotApplicable
                Return "Not Applicable"
            Case eFBTAssesseeCategory.CarriageOfPassengersOrGoodsByAircraft
                Return "Carriage of Passengers Or Goods by Aircraft"
            Case eFBTAssesseeCategory.CarriageOfPassengersOrGoodsByMotorCar
                Return "Carriage of Passengers Or Goods by Motor Car"
            Case eFBTAssesseeCategory.ConstructionBusiness
                Return "Construction Business"
            Case eFBTAssesseeCategory.Hotel
                Return "Hotel"
            Case eFBTAssesseeCategory.InTheBusinessOfCarriagePassengers
                Return "In the Business of Carriage Passengers"
            Case eFBTAssesseeCategory.ManufactureOrProductionOfComputerSoftware
                Return "Manufacture/Production of Computer Software"
            Case eFBTAssesseeCategory.ManufactureOrProductionOfPharmaceuticals
                Return "Manufacture/Production of Pharmaceuticals"
            Case eFBTAssesseeCategory.Others
                Return "Others"
            Case eFBTAssesseeCategory.CarriageofPassengersOrGoodsbyShip
                Return "Carriage of Passengers Or Goods by Ship"
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Parses the assessee category without regard to case or padding, e.g. " HOTEL " becomes
    ''' "hotel" and gives Hotel. Blank text throws.
    ''' </summary>
    Public Function intFBTAssesseeCategory(ByVal sFBTAssesseeCategory As String) As eFBTAssesseeCategory
        Dim Value As String = sFBTAssesseeCategory.Trim.ToLower
        Select Case Value
            Case "not applicable"
                Return eFBTAssesseeCategory.NotApplicable
            Case "carriage of passengers or goods by aircraft"
                Return eFBTAssesseeCategory.CarriageOfPassengersOrGoodsByAircraft
            Case "carriage of passengers or goods by motor car"
                Return eFBTAssesseeCategory.CarriageOfPassengersOrGoodsByMotorCar
            Case "construction business"
                Return eFBTAssesseeCategory.ConstructionBusiness
            Case "hotel"
                Return eFBTAssesseeCategory.Hotel
            Case "in the business of carriage passengers"
                Return eFBTAssesseeCategory.InTheBusinessOfCarriagePassengers
            Case "manufacture/production of computer software"
                Return eFBTAssesseeCategory.ManufactureOrProductionOfComputerSoftware
            Case "manufacture/production of pharmaceuticals"
                Return eFBTAssesseeCategory.ManufactureOrProductionOfPharmaceuticals
            Case "others"
                Return eFBTAssesseeCategory.Others
            Case "carriage of passengers or goods by ship"
                Return eFBTAssesseeCategory.CarriageofPassengersOrGoodsbyShip
            Case Else
                Throw New IndexOutOfRangeException
        End Select
    End Function

#End Region

#Region "Finance Act 2007 - FBT Assessee Name"

    ''' <summary>
    ''' Returns the assessee name label. The label for ArtificialJuridicalPersons is worded
    ''' differently from the member name, and intFBTAssesseeName accepts that wording.
    ''' </summary>
    Public Function strFBTAssesseeName(ByVal iFBTAssesseeName As eFBTAssesseeName) As String
        Select Case iFBTAssesseeName
            Case eFBTAssesseeName.NotApplicable
                Return "Not Applicable"
            Case eFBTAssesseeName.ArtificialJuridicalPersons
                Return "Artificial Judicial Person/s"
            Case eFBTAssesseeName.AssociationOfPersons
                Return "Association of Persons"
            Case eFBTAssesseeName.BodyOfIndividuals
                Return "Body of Individuals"
            Case eFBTAssesseeName.FirmsOrDomesticCompanies
                Return "Firms/ Domestic Companies"
            Case eFBTAssesseeName.LocalAuthority
                Return "Local Authority"
            Case eFBTAssesseeName.NonDomesticCompanies
                Return "Non - Domestic Companies"
            Case Else
                Return ""
        End Select
    End Function

    Public Function intFBTAssesseeName(ByVal sFBTAssesseeName As String) As eFBTAssesseeName
        Dim Value As String = sFBTAssesseeName.Trim.ToLower
        Select Case Value
            Case "not applicable"
                Return eFBTAssesseeName.NotApplicable
            ' Two spellings map to the same member: the one strFBTAssesseeName emits and a
            ' singular form, so either text parses.
            Case "artificial juridical person", "artificial judicial person/s"
                Return eFBTAssesseeName.ArtificialJuridicalPersons
            Case "association of persons"
                Return eFBTAssesseeName.AssociationOfPersons
            Case "body of individuals"
                Return eFBTAssesseeName.BodyOfIndividuals
            ' The space after the slash here, and around the dash below, are part of the label and
            ' must be present in the input.
            Case "firms/ domestic companies"
                Return eFBTAssesseeName.FirmsOrDomesticCompanies
            Case "local authority"
                Return eFBTAssesseeName.LocalAuthority
            Case "non - domestic companies"
                Return eFBTAssesseeName.NonDomesticCompanies
            Case Else
                Throw New IndexOutOfRangeException
        End Select
    End Function

#End Region

#Region "Finance Act 2007 - FBT Payment Type"

    ''' <summary>
    ''' Returns the payment type label with its bracketed number as part of the text.
    ''' intFBTPaymentType needs that bracketed part to match.
    ''' </summary>
    Public Function strFBTPaymentType(ByVal iFBTPaymentType As eFBTPaymentType) As String
        Select Case iFBTPaymentType
            Case eFBTPaymentType.AdvanceTax
                Return "Advance Tax (100)"
            Case eFBTPaymentType.SelfAssessmentTax
                Return "Self Assessment Tax (300)"
            Case eFBTPaymentType.TaxOnRegularAssessment
                Return "Tax On Regular Assessment (400)"
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Declared as Integer rather than the enum, so each eFBTPaymentType member is converted to its
    ''' underlying number on return. "advance tax" without the bracketed part throws.
    ''' </summary>
    Public Function intFBTPaymentType(ByVal sFBTPaymentType As String) As Integer
        Dim Value As String = sFBTPaymentType.Trim.ToLower
        Select Case Value
            Case "advance tax (100)"
                Return eFBTPaymentType.AdvanceTax
            Case "self assessment tax (300)"
                Return eFBTPaymentType.SelfAssessmentTax
            Case "tax on regular assessment (400)"
                Return eFBTPaymentType.TaxOnRegularAssessment
            Case Else
                Throw New IndexOutOfRangeException
        End Select
    End Function

#End Region

#Region "Type of tax payment"

    ''' <summary>
    ''' Returns the tax payment type label. NA is shown as "Not Applicable", the text that
    ''' intTypeOfTaxPayment maps back to NA.
    ''' </summary>
    Public Function strTypeOfTaxPayment(ByVal iTypeOfTaxPayment As eTypeOfTaxPayment) As String
        Select Case iTypeOfTaxPayment
            Case eTypeOfTaxPayment.NA
                Return "Not Applicable"
            Case eTypeOfTaxPayment.Arrears
                Return "Arrears"
            Case eTypeOfTaxPayment.Interest
                Return "Interest"
            Case eTypeOfTaxPayment.Others
                Return "Others"
            Case eTypeOfTaxPayment.Penalty
                Return "Penalty"
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Declared as Integer, so each eTypeOfTaxPayment member is converted to its underlying number
    ''' on return.
    ''' </summary>
    Public Function intTypeOfTaxPayment(ByVal sTypeOfTaxPayment As String) As Integer
        Dim Value As String = sTypeOfTaxPayment.Trim.ToLower
        Select Case Value
            Case "not applicable"
                Return eTypeOfTaxPayment.NA
            Case "arrears"
                Return eTypeOfTaxPayment.Arrears
            Case "interest"
                Return eTypeOfTaxPayment.Interest
            Case "others"
                Return eTypeOfTaxPayment.Others
            Case "penalty"
                Return eTypeOfTaxPayment.Penalty
            ' Blank text returns the literal 0 instead of throwing, so an empty field is accepted.
            Case ""
                Return 0
            Case Else
                Throw New IndexOutOfRangeException
        End Select
    End Function

#End Region

#Region "Finance Act 2007 - Service Tax Classification"

    ''' <summary>
    ''' Returns the service tax classification label. NA is shown as "Not Applicable", and any
    ''' unlisted value gives an empty string.
    ''' </summary>
    Public Function strServiceTaxClassification(ByVal iServiceTaxClassification As eServiceTaxClassification) As String
        Select Case iServiceTaxClassification
            Case eServiceTaxClassification.NA
                Return "Not Applicable"
            Case eServiceTaxClassification.Exempt
                Return "Exempt"
            Case eServiceTaxClassification.Export
                Return "Export"
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Declared as Integer, so enum members are converted on return. Blank text and "not
    ''' applicable" both give NA; any other unknown text throws.
    ''' </summary>
    Public Function intServiceTaxClassification(ByVal sServiceTaxClassification As String) As Integer
        Dim Value As String = sServiceTaxClassification.Trim.ToLower
        Select Case Value
            Case "not applicable", ""
                Return eServiceTaxClassification.NA
            Case "exempt"
                Return eServiceTaxClassification.Exempt
            Case "export"
                Return eServiceTaxClassification.Export
            Case Else
                Throw New IndexOutOfRangeException
        End Select
    End Function

#End Region

#Region "Excise Opening - Discount Scheme"
    ''' <summary>
    ''' Returns the discount scheme label. Values other than the two listed yield an empty string.
    ''' </summary>
    Public Function strDiscountScheme(ByVal iDiscountScheme As eDiscountScheme) As String
        Select Case iDiscountScheme
            Case eDiscountScheme.FreeQuantity
                Return "Free Quantity"
            Case eDiscountScheme.RateOfDiscount
                Return "Rate Of Discount"
            Case Else
                Return ""
        End Select
    End Function

    Public Function intDiscountScheme(ByVal sDiscountScheme As String) As eDiscountScheme
        Dim Value As String = sDiscountScheme.Trim.ToLower
        Select Case Value
            Case "free quantity"
                Return eDiscountScheme.FreeQuantity
            Case "rate of discount"
                Return eDiscountScheme.RateOfDiscount
        End Select
    End Function
#End Region

#Region "Excise Opening - Type of item"
    ''' <summary>
    ''' Enum-to-label overload of GetTypeOfItem. VB chooses between this and the String overload
    ''' below by the argument's compile-time type.
    ''' </summary>
    Public Function GetTypeOfItem(ByVal iTypeOfItem As eTypeOfItem) As String
        Select Case iTypeOfItem
            Case eTypeOfItem.RawMaterial
                Return "Raw Material"

            Case eTypeOfItem.SemiFinished
                Return "Semi Finished"

            Case eTypeOfItem.Finished
                Return "Finished"

            Case eTypeOfItem.Machinery_or_Stores
                Return "Machinery/Stores"

            Case eTypeOfItem.PackingMaterial
                Return "Packing Material"

            Case eTypeOfItem.Trading
                Return "Trading"

            Case eTypeOfItem.Scrap
                Return "Scrap"

            ' Values without a label, NotApplicable among them, give an empty string. The String
            ' overload maps that back to NotApplicable.
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Label-to-enum overload. It matches trimmed, lowercased text, e.g. "Machinery/Stores" becomes
    ''' "machinery/stores" and gives Machinery_or_Stores.
    ''' </summary>
    Public Function GetTypeOfItem(ByVal sTypeOfItem As String) As eTypeOfItem
        Dim Value As String = sTypeOfItem.Trim.ToLower
        Select Case Value
            Case "raw material"
                Return eTypeOfItem.RawMaterial
            Case "semi finished"
                Return eTypeOfItem.SemiFinished
            Case "finished"
                Return eTypeOfItem.Finished
            Case "machinery/stores"
                Return eTypeOfItem.Machinery_or_Stores
            Case "packing material"
                Return eTypeOfItem.PackingMaterial
            Case "trading"
                Return eTypeOfItem.Trading
            Case "scrap"
                Return eTypeOfItem.Scrap
            ' Any unmatched text, including an empty string, falls back to NotApplicable instead
            ' of throwing.
            Case Else
                Return eTypeOfItem.NotApplicable
        End Select
    End Function

#End Region

#Region "Excise Opening - Excise Rule"

    ''' <summary>
    ''' Returns the excise rule label. The hyphenated forms such as "CT-1" and "Non-Modvatable" are
    ''' what the String overload matches after lowercasing.
    ''' </summary>
    Public Function GetExciseRule(ByVal iExciseRule As eExciseRule) As String
        Select Case iExciseRule
            Case eExciseRule.CaptiveUse
                Return "Captive Use"
            Case eExciseRule.CT1
                Return "CT-1"
            Case eExciseRule.CT3
                Return "CT-3"
            Case eExciseRule.EouExport
                Return "EOU Export"
            Case eExciseRule.Modvatable
                Return "Modvatable"
            Case eExciseRule.NonModvatable
                Return "Non-Modvatable"
            Case Else
                Return ""
        End Select
    End Function

    Public Function GetExciseRule(ByVal sExciseRule As String) As eExciseRule
        Dim Value As String = sExciseRule.Trim.ToLower
        Select Case Value
            Case "captive use"
                Return eExciseRule.CaptiveUse
            Case "ct-1"
                Return eExciseRule.CT1
            Case "ct-3"
                Return eExciseRule.CT3
            Case "eou export"
                Return eExciseRule.EouExport
            Case "modvatable"
                Return eExciseRule.Modvatable
            Case "non-modvatable"
                Return eExciseRule.NonModvatable
        End Select
    End Function

#End Region

#Region "Excise - Arrears"

    ''' <summary>
    ''' Returns the excise arrears label. "Rule8" has no space, and the String overload expects the
    ''' same text.
    ''' </summary>
    Public Function GetExciseArrears(ByVal iExciseArrears As eExciseArrears) As String
        Select Case iExciseArrears
            Case eExciseArrears.NA
                Return "Not Applicable"
            Case eExciseArrears.ArrearsOthers
                Return "Arrears Others"
            Case eExciseArrears.ArrearsRule8
                Return "Arrears Rule8"
            Case eExciseArrears.InterestOthers
                Return "Interest Others"
            Case eExciseArrears.InterestRule8
                Return "Interest Rule8"
            Case eExciseArrears.Misc
                Return "Misc"
            Case Else
                Return ""
        End Select
    End Function

    Public Function GetExciseArrears(ByVal sExciseArrears As String) As eExciseArrears
        Dim Value As String = sExciseArrears.Trim.ToLower
        Select Case Value
            Case "not applicable"
                Return eExciseArrears.NA
            Case "arrears others"
                Return eExciseArrears.ArrearsOthers
            Case "arrears rule8"
                Return eExciseArrears.ArrearsRule8
            Case "interest others"
                Return eExciseArrears.InterestOthers
            Case "interest rule8"
                Return eExciseArrears.InterestRule8
            Case "misc"
                Return eExciseArrears.Misc
        End Select
    End Function

#End Region

#Region "Excise Type"

    ''' <summary>
    ''' Returns the register label for an excise opening type. Any value other than the three listed
    ''' is labelled PLA.
    ''' </summary>
    Public Function GetExciseOpeningType(ByVal value As eExciseOpeningType) As String
        Select Case value
            Case eExciseOpeningType.PLA
                Return "PLA"
            Case eExciseOpeningType.RG23A
                Return "RG23A"
            Case eExciseOpeningType.RG23C
                Return "RG23C"
            Case Else
                Return "PLA"
        End Select
    End Function

    ''' <summary>
    ''' Parses the register label without regard to case or padding. Blank or unknown text yields
    ''' PLA rather than an error.
    ''' </summary>
    Public Function GetExciseOpeningType(ByVal value As String) As eExciseOpeningType
        Select Case value.Trim.ToLower
            Case "pla"
                Return eExciseOpeningType.PLA
            Case "rg23a"
                Return eExciseOpeningType.RG23A
            Case "rg23c"
                Return eExciseOpeningType.RG23C
            Case Else
                Return eExciseOpeningType.PLA
        End Select
    End Function

#End Region

#Region "Trial Balance - Operating"

    ''' <summary>
    ''' Returns the cash-flow activity label. NA and any other unlisted value become "Not
    ''' Applicable".
    ''' </summary>
    Public Function GetTypeOfActivities(ByVal value As eTypeOfActivities) As String
        Select Case value
            Case eTypeOfActivities.OperatingActivities
                Return "Operating Activities"
            Case eTypeOfActivities.InvestingActivities
                Return "Investing Activities"
            Case eTypeOfActivities.FinancingActivities
                Return "Financing Activities"
            Case Else
                Return "Not Applicable"
        End Select
    End Function

    Public Function GetTypeOfActivities(ByVal value As String) As eTypeOfActivities
        ' The text is only lowercased, not trimmed. "Not Applicable" has no case of its own but
        ' reaches Case Else, which returns NA, so the round trip still holds.
        Select Case value.ToLower
            Case "operating activities"
                Return eTypeOfActivities.OperatingActivities
            Case "investing activities"
                Return eTypeOfActivities.InvestingActivities
            Case "financing activities"
                Return eTypeOfActivities.FinancingActivities
            Case Else
                Return eTypeOfActivities.NA
        End Select
    End Function

#End Region

#Region "Date formating"

    ''' <summary>
    ''' Returns a .NET custom date format string for the chosen layout, e.g. DD_MMM_YYYY gives
    ''' "dd-MMM-yyyy": two-digit day, abbreviated month name and four-digit year, joined by hyphens.
    ''' </summary>
    Public Function GetDateFormat(ByVal value As eDateFormat) As String
        Select Case value
            Case eDateFormat.DDMMMYYYY
                Return "dd MMM yyyy"
            Case eDateFormat.DDMMYYYY
                ' "MM" is the two-digit numeric month, so this layout shows no month name.
                Return "dd MM yyyy"
            Case eDateFormat.MMMYYYY
                Return "MMM yyyy"
            Case eDateFormat.MMYYYY
                Return "MM yyyy"
            Case eDateFormat.DD_MMM_YYYY
                Return "dd-MMM-yyyy"
            ' Every member without its own case, DMMMYYYY among them, uses "d MMM yyyy", so the
            ' day is written without a leading zero.
            Case Else
                Return "d MMM yyyy"
        End Select
    End Function

    ''' <summary>
    ''' Maps a format string back to eDateFormat. The comparison is exact and case-sensitive because
    ''' "MM" (month) and "mm" (minute) mean different things in .NET format strings.
    ''' </summary>
    Public Function GetExpiryDateFormat(ByVal value As String) As eDateFormat
        Select Case value
            Case "dd-MMM-yyyy"
                Return eDateFormat.DD_MMM_YYYY
            Case "dd MMM yyyy"
                Return eDateFormat.DDMMMYYYY
            Case "dd MM yyyy"
                Return eDateFormat.DDMMYYYY
            Case "MMM yyyy"
                Return eDateFormat.MMMYYYY
            Case "MM yyyy"
                Return eDateFormat.MMYYYY
            ' Any unrecognised pattern maps to DMMMYYYY, which GetDateFormat turns back into "d
            ' MMM yyyy", so the pair stays consistent for unknown input.
            Case Else
                Return eDateFormat.DMMMYYYY
        End Select
    End Function

#End Region

#End Region
End Module
