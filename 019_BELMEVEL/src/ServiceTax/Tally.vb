' Supplies fixed display strings for organisation types and service categories as Public Const
' values. Each class also has a shared function that copies those constants into a new List(Of
' String). Callers can either compare a stored string against a constant or fill a list of choices
' from the function, and nothing is shared or cached between calls. The two service-category
' classes reuse many member names for different text, and occasionally use different names for
' identical text, so matching depends on which class produced a value. Option Strict Off lets
' implicit narrowing conversions and late-bound calls compile anywhere in this file.
Option Strict Off

Namespace ServiceTax


''' <summary>
''' Each constant holds the display text itself, so editing a spelling changes the value every
''' caller receives and compares against.
''' </summary>
Public Class TypeOfOrganisation
    ''' <summary>
    ''' Const values are copied into each caller when that caller is compiled. If another assembly
    ''' references these constants, it keeps the old text until it is rebuilt. Comparisons elsewhere
    ''' succeed only on exact text, because the file sets no Option Compare and the default is
    ''' binary, which is case-sensitive.
    ''' </summary>
    Public Const AssociationOfPersons As String = "Association of Persons"
    Public Const BodyOfIndividuals As String = "Body of Individuals"
    ''' <summary>
    ''' The two company entries differ only after " - ", so matching on a prefix such as "Company"
    ''' alone would not tell them apart. Co-Operative Society below uses a hyphen with no
    ''' surrounding spaces, which is a different pattern.
    ''' </summary>
    Public Const CompanyNonResident As String = "Company - Non Resident"
    Public Const CompanyResident As String = "Company - Resident"
    Public Const CoOperativeSociety As String = "Co-Operative Society"
    ''' <summary>
    ''' The value contains "/" and the capitals "HUF". Any parsing that splits on slashes, or any
    ''' case-sensitive match, must keep the text intact as written.
    ''' </summary>
    Public Const IndividualHUFNonResident As String = "Individual/HUF - Non Resident"
    Public Const IndividualHUFResident As String = "Individual/HUF - Resident"
    Public Const LocalAuthority As String = "Local Authority"
    Public Const PartnershipFirm As String = "Partnership Firm"
    ''' <summary>
    ''' The value is spelled exactly as the member name shows, "Juridicle". Stored or imported data
    ''' must use this same spelling to compare equal.
    ''' </summary>
    Public Const ArtificialJuridiclePerson As String = "Artificial Juridicle Person"

    ''' <summary>
    ''' Builds a new list on every call, so a caller may add or remove entries without affecting
    ''' later calls. It returns ten entries in declaration order, starting with
    ''' AssociationOfPersons.
    ''' </summary>
    Public Shared Function GetListOfTypeOfOrganisations() As List(Of String)
        ' Each call allocates a fresh list, so two calls return distinct objects even though their
        ' contents are the same.
        Dim lst As New List(Of String)
        ' The Add order fixes each entry's index. AssociationOfPersons is at 0, CompanyResident at
        ' 3 and ArtificialJuridiclePerson at 9. Inserting an Add before CompanyResident would move
        ' it to index 4 and shift every later entry by one.
        lst.Add(AssociationOfPersons)
        lst.Add(BodyOfIndividuals)
        lst.Add(CompanyNonResident)
        lst.Add(CompanyResident)
        lst.Add(CoOperativeSociety)
        lst.Add(IndividualHUFNonResident)
        lst.Add(IndividualHUFResident)
        lst.Add(LocalAuthority)
        lst.Add(PartnershipFirm)
        lst.Add(ArtificialJuridiclePerson)
        ' Any caller that stores a selected index rather than the text depends on the order of the
        ' Adds above staying unchanged.
        Return lst
    End Function
End Class

''' <summary>
''' Many member names here also appear in MajorServiceCategoryName but hold different text. For
''' example, AuthorizedServiceStation is "Authorized Service Station" here and "Servicing of Motor
''' Vehicles" there. A string taken from one class does not equal the same-named member of the
''' other.
''' </summary>
Public Class MajorServiceCategoryNameOld
    ''' <summary>
    ''' ChrW(20) is the control character with code 20, below space (32) and "A" (65). Under ordinal
    ''' comparison this entry sorts ahead of every other name. It also keeps NA unequal to a plain
    ''' "Not Applicable".
    ''' </summary>
    Public Const NA As String = ChrW(20) & " Not Applicable"
    ''' <summary>
    ''' Values in this class use "&amp;" where the newer class often writes "and". For example,
    ''' StorageAndWarehouse is "Storage &amp; Warehouse" here and "Storage and Warehouse Service"
    ''' there.
    ''' </summary>
    Public Const AdvertisingAgency As String = "Advertising Agency"
    Public Const AirportService As String = "Airport Service"
    Public Const AirTravelAgent As String = "Air Travel Agent"
    Public Const Architect As String = "Architect"
    Public Const AuthorizedServiceStation As String = "Authorized Service Station"
    ''' <summary>
    ''' "Banking &amp; Financial Service" here has the newer class's counterpart under a different
    ''' member name, BankingAndOtherFinancialServices, with the text "Banking and Financial".
    ''' Neither the name nor the text carries over between the classes.
    ''' </summary>
    Public Const BankingAndFinancialService As String = "Banking & Financial Service"
    Public Const BeautyTreatment As String = "Beauty Treatment"
    Public Const Broadcasting As String = "Broadcasting"
    Public Const BusinessAuxiliary As String = "Business Auxiliary"
    Public Const BusinessExhibition As String = "Business Exhibition"
    Public Const CableOperators As String = "Cable Operators"
    Public Const CargoHandling As String = "Cargo Handling"
    Public Const CharteredAccountant As String = "Chartered Accountant"
    Public Const CleaningServices As String = "Cleaning Services"
    Public Const ClearingAndForwardingAgent As String = "Clearing & Forwarding Agent"
    ''' <summary>
    ''' This text, "Commercial Training &amp; Coaching", is identical to
    ''' CommercialTrainingAndCoachingCentre in the newer class. A string from either class compares
    ''' equal even though the member names differ.
    ''' </summary>
    Public Const CommercialTrainingAndCoaching As String = "Commercial Training & Coaching"
    Public Const Construction As String = "Construction"
    Public Const ConstructionofResidentialComplex As String = "Construction of Residential Complex"
    Public Const ConsultingEngineer As String = "Consulting Engineer"
    Public Const Convention As String = "Convention"
    Public Const Courier As String = "Courier"
    Public Const CreditRatingAgency As String = "Credit Rating Agency"
    Public Const CustomHouseAgent As String = "Custom House Agent"
    Public Const DredgingServices As String = "Dredging Services"
    Public Const DryCleaning As String = "Dry Cleaning"
    ''' <summary>
    ''' Both the member name and the value spell the last word with a lowercase "l" before
    ''' "nstallation". Text typed with a capital "I" will not match it. The newer class holds
    ''' "Erection, Commissioning and Installation" under CommissioningAndRepairServices instead.
    ''' </summary>
    Public Const Erection_Commissioninglnstallation As String = "Erection, Commissioning lnstallation"
    Public Const Facsimile As String = "Facsimile"
    Public Const FashionDesigning As String = "Fashion Designing"
    Public Const ForwardContract As String = "Forward Contract"
    Public Const Franchise As String = "Franchise"
    Public Const GeneralInsuranceBusiness As String = "General Insurance Business"
    Public Const GoodsTransportAgency As String = "Goods Transport Agency"
    Public Const GoodsTransportOperator As String = "Goods Transport Operator"
    Public Const HealthClubandFitnessCenters As String = "Health Club and Fitness Centers"
    Public Const InsuranceAuxiliary As String = "Insurance Auxiliary"
    Public Const IntellectualProperty As String = "Intellectual Property"
    Public Const InteriorDecorator As String = "Interior Decorator"
    Public Const InternetCafe As String = "Internet Cafe"
    Public Const LeasedCircuits As String = "Leased Circuits"
    Public Const LifeInsurance As String = "Life Insurance"
    Public Const MailingListCompilation As String = "Mailing List Compilation"
    Public Const MaintenanceandRepairService As String = "Maintenance and Repair Service"
    Public Const ManagementConsultant As String = "Management Consultant"
    Public Const MandapKeeper As String = "Mandap Keeper"
    Public Const MarketResearchAgency As String = "Market Research Agency"
    ''' <summary>
    ''' This value equals MechnizedSlaughterHouse in the newer class, so the text matches across
    ''' classes although the member names are spelled differently.
    ''' </summary>
    Public Const MechanizedSlaughterHouse As String = "Mechanized Slaughter House"
    Public Const MembershipofClubs As String = "Membership of Clubs"
    Public Const OnlineInfoDBAccessAndRetrieval As String = "Online Info DB Access & Retrieval"
    Public Const OpinionPoll As String = "Opinion Poll"
    Public Const OutdoorCaterers As String = "Outdoor Caterers"
    Public Const PackagingServices As String = "Packaging Services"
    Public Const Pager As String = "Pager"
    Public Const PandalOrShamiana As String = "Pandal Or Shamiana"
    Public Const Photography As String = "Photography"
    Public Const Placement As String = "Placement"
    Public Const Port As String = "Port"
    Public Const PracticingCompanySecretary As String = "Practicing Company Secretary"
    Public Const PracticingCostAccountant As String = "Practicing Cost Accountant"
    Public Const RailTravelAgent As String = "Rail Travel Agent"
    Public Const RealEstateAgents As String = "Real Estate Agents"
    Public Const Rent_A_CabService As String = "Rent-A-Cab Service"
    ''' <summary>
    ''' The lowercase "t" in "technical" is part of the value. With binary comparison, "Scientific
    ''' &amp; Technical Consultancy" will not match it.
    ''' </summary>
    Public Const ScientificAndtechnicalConsultancy As String = "Scientific & technical Consultancy"
    Public Const SecurityAgency As String = "Security Agency"
    Public Const ShareBroker As String = "Share Broker"
    Public Const SitePreparationandClearance As String = "Site Preparation and Clearance"
    Public Const SoundRecording As String = "Sound Recording"
    ''' <summary>
    ''' The apostrophe here is the typographic character U+2019, not the ASCII one. A typed "Steamer
    ''' Agent's Service" will not match this value, and the file must be saved in an encoding that
    ''' keeps the character.
    ''' </summary>
    Public Const SteamerAgentsService As String = "Steamer Agent’s Service"
    Public Const StorageAndWarehouse As String = "Storage & Warehouse"
    Public Const SurveyandMapMaking As String = "Survey and Map Making"
    Public Const SurveyAndExplorationofMinerals As String = "Survey & Exploration of Minerals"
    Public Const TechnicalTestingAndAnalysis As String = "Technical Testing & Analysis"
    Public Const Telegraph As String = "Telegraph"
    Public Const TelephoneService As String = "Telephone Service"
    Public Const Telex As String = "Telex"
    Public Const TourOperator As String = "Tour Operator"
    Public Const TransportofGoodsbyAir As String = "Transport of Goods by Air"
    ''' <summary>
    ''' The value has a slash between "Pipeline" and "Conduits". The newer class's counterpart,
    ''' TransportofGoodsThroughPipelineConduits, holds the different text "Transport of Goods by
    ''' Pipeline".
    ''' </summary>
    Public Const TransportofGoodsThroughPipeline_Conduits As String = "Transport of Goods Through Pipeline/Conduits"
    ''' <summary>
    ''' The parentheses and slash are part of the value, so callers that trim or split display text
    ''' must keep them to get a match.
    ''' </summary>
    Public Const TravelAgent_OtherThanAir_Rail As String = "Travel Agent (Other Than Air/Rail)"
    Public Const TVAndRadioProgramProduction As String = "TV & Radio Program Production"
    Public Const UnderWriter As String = "Under Writer"
    Public Const VideoTapeProduction As String = "Video Tape Production"
    ''' <summary>
    ''' Returns a new list of 82 entries, one for each constant above, in declaration order with NA
    ''' first.
    ''' </summary>
    Public Shared Function GetListOfMajorServiceCategoryNames() As List(Of String)
        ' The list is rebuilt on every call, so changes a caller makes to one returned list do not
        ' show up in later calls.
        Dim lst As New List(Of String)
        ' Adding NA first puts it at index 0 without any sorting. With the 82 entries,
        ' VideoTapeProduction ends up at index 81.
        lst.Add(NA)
        lst.Add(AdvertisingAgency)
        lst.Add(AirportService)
        lst.Add(AirTravelAgent)
        lst.Add(Architect)
        ' AuthorizedServiceStation sits at index 5 here but at index 9 in the newer class's list.
        ' An index saved from one list does not point to the same entry in the other.
        lst.Add(AuthorizedServiceStation)
        lst.Add(BankingAndFinancialService)
        lst.Add(BeautyTreatment)
        lst.Add(Broadcasting)
        lst.Add(BusinessAuxiliary)
        lst.Add(BusinessExhibition)
        lst.Add(CableOperators)
        lst.Add(CargoHandling)
        lst.Add(CharteredAccountant)
        lst.Add(CleaningServices)
        lst.Add(ClearingAndForwardingAgent)
        lst.Add(CommercialTrainingAndCoaching)
        lst.Add(Construction)
        lst.Add(ConstructionofResidentialComplex)
        lst.Add(ConsultingEngineer)
        lst.Add(Convention)
        lst.Add(Courier)
        lst.Add(CreditRatingAgency)
        lst.Add(CustomHouseAgent)
        lst.Add(DredgingServices)
        lst.Add(DryCleaning)
        lst.Add(Erection_Commissioninglnstallation)
        lst.Add(Facsimile)
        lst.Add(FashionDesigning)
        lst.Add(ForwardContract)
        lst.Add(Franchise)
        lst.Add(GeneralInsuranceBusiness)
        lst.Add(GoodsTransportAgency)
        lst.Add(GoodsTransportOperator)
        lst.Add(HealthClubandFitnessCenters)
        lst.Add(InsuranceAuxiliary)
        lst.Add(IntellectualProperty)
        lst.Add(InteriorDecorator)
        lst.Add(InternetCafe)
        lst.Add(LeasedCircuits)
        lst.Add(LifeInsurance)
        lst.Add(MailingListCompilation)
        lst.Add(MaintenanceandRepairService)
        lst.Add(ManagementConsultant)
        lst.Add(MandapKeeper)
        lst.Add(MarketResearchAgency)
        lst.Add(MechanizedSlaughterHouse)
        lst.Add(MembershipofClubs)
        lst.Add(OnlineInfoDBAccessAndRetrieval)
        lst.Add(OpinionPoll)
        lst.Add(OutdoorCaterers)
        lst.Add(PackagingServices)
        lst.Add(Pager)
        lst.Add(PandalOrShamiana)
        lst.Add(Photography)
        lst.Add(Placement)
        lst.Add(Port)
        lst.Add(PracticingCompanySecretary)
        lst.Add(PracticingCostAccountant)
        lst.Add(RailTravelAgent)
        lst.Add(RealEstateAgents)
        lst.Add(Rent_A_CabService)
        lst.Add(ScientificAndtechnicalConsultancy)
        lst.Add(SecurityAgency)
        lst.Add(ShareBroker)
        lst.Add(SitePreparationandClearance)
        lst.Add(SoundRecording)
        ' The typographic apostrophe in this constant is carried into the list unchanged. Any text
        ' compared against this entry must contain the same character.
        lst.Add(SteamerAgentsService)
        lst.Add(StorageAndWarehouse)
        ' SurveyandMapMaking is added before SurveyAndExplorationofMinerals here. The newer class
        ' adds them in the opposite order, so their relative positions differ between the two
        ' lists.
        lst.Add(SurveyandMapMaking)
        lst.Add(SurveyAndExplorationofMinerals)
        lst.Add(TechnicalTestingAndAnalysis)
        lst.Add(Telegraph)
        lst.Add(TelephoneService)
        lst.Add(Telex)
        lst.Add(TourOperator)
        lst.Add(TransportofGoodsbyAir)
        lst.Add(TransportofGoodsThroughPipeline_Conduits)
        lst.Add(TravelAgent_OtherThanAir_Rail)
        lst.Add(TVAndRadioProgramProduction)
        lst.Add(UnderWriter)
        lst.Add(VideoTapeProduction)

        ' The result contains no duplicates because every constant in this class holds distinct
        ' text.
        Return lst
    End Function

End Class

''' <summary>
''' Several member names differ from the older class, for example BankingAndOtherFinancialServices
''' and RentACabService. Code moved from one class to the other must rename those references as well
''' as accept the changed text.
''' </summary>
Public Class MajorServiceCategoryName
    ''' <summary>
    ''' Identical to NA in MajorServiceCategoryNameOld, so the not-applicable entry compares equal
    ''' whichever class supplied it. The ChrW(20) prefix places it first under ordinal sorting.
    ''' </summary>
    Public Const NA As String = ChrW(20) & " Not Applicable"
    ''' <summary>
    ''' AdvertisingAgency, CableOperators and several other entries hold the same text in both
    ''' classes, so comparisons on those values work whichever class produced them.
    ''' </summary>
    Public Const AdvertisingAgency As String = "Advertising Agency"
    Public Const AdvertisingofSpaceOrTime As String = "Advertising of Space Or Time"
    ''' <summary>
    ''' The value ends with the singular "Passenger" even though the member name is plural. Only the
    ''' value takes part in comparisons.
    ''' </summary>
    Public Const AirTransportofPassengers As String = "Air Transport of Passenger"
    ''' <summary>
    ''' The value here is "Air Travel Agency", while the older class's AirTravelAgent is "Air Travel
    ''' Agent", so the two do not compare equal.
    ''' </summary>
    Public Const AirTravelAgent As String = "Air Travel Agency"
    Public Const AirportService As String = "Airport Services"
    Public Const Architect As String = "Architects Services"
    Public Const ATMOperationandMaintenance As String = "ATM Operations"
    ''' <summary>
    ''' The apostrophe here is the ASCII character, unlike the typographic one in the older class's
    ''' SteamerAgentsService. Text typed on a keyboard will match this value.
    ''' </summary>
    Public Const AuctioneersServices As String = "Auctioneer's Services"
    Public Const AuthorizedServiceStation As String = "Servicing of Motor Vehicles"
    Public Const BankingAndOtherFinancialServices As String = "Banking and Financial"
    Public Const BeautyParlours As String = "Beauty Parlours"
    Public Const Broadcasting As String = "Broadcasting Service"
    Public Const BusinessAuxiliary As String = "Business Auxiliary Services"
    Public Const BusinessExhibition As String = "Business and Exhibition Services"
    Public Const BusinessSupportServices As String = "Business Support Services"
    Public Const CableOperators As String = "Cable Operators"
    Public Const CargoHandling As String = "Cargo Handling Services"
    Public Const CharteredAccountant As String = "Chartered Accountants"
    Public Const CleaningServices As String = "Cleaning Services"
    Public Const ClearingAndForwardingAgent As String = "Clearing and Forwarding Agency"
    ''' <summary>
    ''' The text is identical to CommercialTrainingAndCoaching in the older class even though the
    ''' member name gains "Centre".
    ''' </summary>
    Public Const CommercialTrainingAndCoachingCentre As String = "Commercial Training & Coaching"
    ''' <summary>
    ''' The member name refers to repair, but the value is "Erection, Commissioning and
    ''' Installation". Comparisons and displays see only the value.
    ''' </summary>
    Public Const CommissioningAndRepairServices As String = "Erection, Commissioning and Installation"
    ''' <summary>
    ''' The value contains two slashes and is much longer than the older class's "Construction".
    ''' Fixed-width displays or stored columns must allow for its length.
    ''' </summary>
    Public Const Construction As String = "Construction Services in Commercial/Industrial/Civil"
    Public Const ConstructionofResidentialComplex As String = "Construction of Res. Complex"
    Public Const ConsultingEngineer As String = "Consulting Engineer"
    Public Const Convention As String = "Convention Service"
    Public Const Courier As String = "Courier Agency"
    Public Const CreditCardRelatedServices As String = "Credit Card Related Services"
    Public Const CreditRatingAgency As String = "Credit Rating Agencies"
    Public Const CustomHouseAgent As String = "Custom House Agent"
    Public Const DredgingServices As String = "Dredging Services"
    Public Const DryCleaning As String = "Dry Cleaning Services"
    Public Const EventManagement As String = "Event Management Service"
    Public Const Facsimile As String = "Facsimile Services"
    Public Const FashionDesigning As String = "Fashion Designer Services"
    Public Const ForwardContract As String = "Forward Contract Services"
    Public Const Franchise As String = "Franchise Services"
    Public Const GeneralInsuranceBusiness As String = "General Insurance Business"
    ''' <summary>
    ''' The same member name holds "Goods Transport Agency" in the older class. Here the text is
    ''' "Transport of Goods by Road".
    ''' </summary>
    Public Const GoodsTransportAgency As String = "Transport of Goods by Road"
    Public Const GoodsTransportOperator As String = "Goods Transport Operators"
    Public Const HealthClubAndFitnessCenters As String = "Health Club and Fitness Center"
    Public Const InsuranceAuxiliary As String = "Insurance Auxiliary"
    Public Const IntellectualProperty As String = "Intellectual Property Services Other Than Copyright"
    Public Const InteriorDecorationDesigners As String = "Interior Decorators"
    ''' <summary>
    ''' Both the member name and the value contain the non-ASCII letter "é". The source file must
    ''' keep that character, and a value typed with a plain "e" will not match.
    ''' </summary>
    Public Const InternetCafé As String = "Internet Café"
    Public Const InternetTelephonyServices As String = "Internet Telephony Service"
    Public Const LeasedCircuits As String = "Leased Circuits"
    Public Const LifeInsurance As String = "Life Insurance Services"
    Public Const MailingListCompilation As String = "Mailing List Compilation"
    Public Const ManPowerRecruitment As String = "Manpower Recruitment Agency"
    Public Const ManagementConsultant As String = "Management Consultants"
    ''' <summary>
    ''' The value is "Maintenance Or Repair Service", and the older class's counterpart under a
    ''' different name is "Maintenance and Repair Service". The two differ in both the joining word
    ''' and name.
    ''' </summary>
    Public Const ManagementMaintenanceOrRepair As String = "Maintenance Or Repair Service"
    Public Const MandapKeeper As String = "Mandap Keeper"
    Public Const MarketResearchAgency As String = "Market Research Agency"
    ''' <summary>
    ''' The member name is spelled differently from the older class's MechanizedSlaughterHouse, but
    ''' the value is identical. Code moved between classes must rename the reference even though the
    ''' text still matches.
    ''' </summary>
    Public Const MechnizedSlaughterHouse As String = "Mechanized Slaughter House"
    Public Const MembershipofClubs As String = "Membership of Clubs"
    Public Const OnlineInfoDBAccessAndRetrieval As String = "Online Information and Data"
    Public Const OpinionPoll As String = "Opinion Poll Services"
    Public Const OutdoorCaterers As String = "Outdoor Catering"
    Public Const PackagingServices As String = "Packaging Services"
    Public Const PandalOrShamiana As String = "Pandal Or Shamiana Services"
    Public Const Photography As String = "Photography Service"
    Public Const Port As String = "Port Services"
    Public Const PracticingCompanySecretary As String = "Company Secretaries"
    Public Const PracticingCostAccountant As String = "Cost Accountants"
    Public Const PublicRelationsServices As String = "Public Relations Service"
    ''' <summary>
    ''' The member name RadioPaging holds "Pager Services". The older class used the member Pager
    ''' with the text "Pager".
    ''' </summary>
    Public Const RadioPaging As String = "Pager Services"
    Public Const RailTravelAgent As String = "Rail Travel Agent"
    ''' <summary>
    ''' The text "Real Estate Agents" is identical to the older class's RealEstateAgents, under a
    ''' different member name.
    ''' </summary>
    Public Const RealEstateAgentConsultant As String = "Real Estate Agents"
    Public Const RecoveryAgent As String = "Recovery Agent"
    Public Const RegistrartoanIssue As String = "Registrar to an Issue"
    ''' <summary>
    ''' The value matches the older Rent_A_CabService exactly. Only the member name dropped its
    ''' underscores.
    ''' </summary>
    Public Const RentACabService As String = "Rent-A-Cab Service"
    Public Const ScientificAndTechnicalConsultancy As String = "Scientific and Technical Consultancy"
    Public Const SecurityDetectiveAgency As String = "Security Agencies"
    Public Const ShareTransferAgent As String = "Share Transfer Agent"
    Public Const ShipManagementServices As String = "Ship Management Service"
    Public Const SitePreparationandClearance As String = "Site Preparation and Clearance"
    Public Const SoundRecording As String = "Sound Recording Service"
    Public Const SponsorshipServicesOtherThanSports As String = "Sponsorship Service"
    ''' <summary>
    ''' The value has no apostrophe at all. It matches neither the older class's typographic
    ''' "Agent’s" text nor an ASCII-apostrophe version.
    ''' </summary>
    Public Const SteamerAgentsService As String = "Steamer Agent"
    Public Const StockBroker As String = "Stock Broker"
    Public Const StorageAndWarehouse As String = "Storage and Warehouse Service"
    Public Const SurveyAndExplorationofMinerals As String = "Survey and Exploration of Mineral"
    Public Const SurveyandMapMaking As String = "Survey and Map Making"
    Public Const Telegraph As String = "Telegraph Service"
    Public Const TelephoneService As String = "Telephone Services"
    Public Const Telex As String = "Telex Services"
    Public Const TestInspectionAndCertification As String = "Test, Inspection, Certification"
    Public Const TourOperator As String = "Tour Operator"
    Public Const TransportofGoodsbyAir As String = "Transport of Goods by Air"
    ''' <summary>
    ''' The value "Containers by Rail" is much shorter than the member name. A lookup by text must
    ''' use this short form.
    ''' </summary>
    Public Const TransportofGoodsinContainersbyRail As String = "Containers by Rail"
    Public Const TransportofGoodsThroughPipelineConduits As String = "Transport of Goods by Pipeline"
    Public Const TransportofPersonsbyCruiseShips As String = "Transport by Cruise Ships"
    ''' <summary>
    ''' The parentheses, the slash and the repeated "Agents" are all part of the value that is
    ''' compared and shown.
    ''' </summary>
    Public Const TravelAgentOtherThanAirRail As String = "Travel Agents (Other Than Air/Rail Travel Agents)"
    Public Const TVAndRadioProgramProduction As String = "TV Or Radio Programme Production"
    Public Const UnderWriter As String = "Under Writers"
    Public Const VideoTapeProduction As String = "Video Tape Production"

    ''' <summary>
    ''' Returns a new list of 98 entries, one for each constant above, with NA first. Entry order
    ''' comes from these Add calls, not from the declarations.
    ''' </summary>
    Public Shared Function GetListOfMajorServiceCategoryNames() As List(Of String)
        ' A new list is allocated per call, so a caller may sort or trim its copy without
        ' affecting other callers.
        Dim lst As New List(Of String)
        ' NA is placed at index 0 explicitly. With 98 entries, VideoTapeProduction ends at index
        ' 97, and InsuranceAuxiliary lands at index 40, just before GoodsTransportOperator.
        lst.Add(NA)
        lst.Add(AdvertisingAgency)
        lst.Add(AdvertisingofSpaceOrTime)
        lst.Add(AirTransportofPassengers)
        lst.Add(AirTravelAgent)
        lst.Add(AirportService)
        lst.Add(Architect)
        lst.Add(ATMOperationandMaintenance)
        lst.Add(AuctioneersServices)
        lst.Add(AuthorizedServiceStation)
        lst.Add(BankingAndOtherFinancialServices)
        lst.Add(BeautyParlours)
        lst.Add(Broadcasting)
        lst.Add(BusinessAuxiliary)
        lst.Add(BusinessExhibition)
        lst.Add(BusinessSupportServices)
        lst.Add(CableOperators)
        lst.Add(CargoHandling)
        lst.Add(CharteredAccountant)
        lst.Add(CleaningServices)
        lst.Add(ClearingAndForwardingAgent)
        lst.Add(CommercialTrainingAndCoachingCentre)
        lst.Add(CommissioningAndRepairServices)
        lst.Add(Construction)
        lst.Add(ConstructionofResidentialComplex)
        lst.Add(ConsultingEngineer)
        lst.Add(Convention)
        lst.Add(Courier)
        lst.Add(CreditCardRelatedServices)
        lst.Add(CreditRatingAgency)
        lst.Add(CustomHouseAgent)
        lst.Add(DredgingServices)
        lst.Add(DryCleaning)
        lst.Add(EventManagement)
        lst.Add(Facsimile)
        lst.Add(FashionDesigning)
        lst.Add(ForwardContract)
        lst.Add(Franchise)
        lst.Add(GeneralInsuranceBusiness)
        lst.Add(GoodsTransportAgency)
        ' InsuranceAuxiliary is added before GoodsTransportOperator, although it is declared after
        ' it. Moving either line shifts the positions of both entries.
        lst.Add(InsuranceAuxiliary)
        lst.Add(GoodsTransportOperator)
        lst.Add(HealthClubAndFitnessCenters)
        lst.Add(IntellectualProperty)
        lst.Add(InteriorDecorationDesigners)
        ' The member reference carries the "é" character, so the file must stay in an encoding
        ' that keeps it, or this line and the declaration will no longer refer to the same name.
        lst.Add(InternetCafé)
        lst.Add(InternetTelephonyServices)
        lst.Add(LeasedCircuits)
        lst.Add(LifeInsurance)
        lst.Add(MailingListCompilation)
        lst.Add(ManPowerRecruitment)
        lst.Add(ManagementConsultant)
        lst.Add(ManagementMaintenanceOrRepair)
        lst.Add(MandapKeeper)
        lst.Add(MarketResearchAgency)
        lst.Add(MechnizedSlaughterHouse)
        lst.Add(MembershipofClubs)
        lst.Add(OnlineInfoDBAccessAndRetrieval)
        lst.Add(OpinionPoll)
        lst.Add(OutdoorCaterers)
        lst.Add(PackagingServices)
        lst.Add(PandalOrShamiana)
        lst.Add(Photography)
        lst.Add(Port)
        lst.Add(PracticingCompanySecretary)
        lst.Add(PracticingCostAccountant)
        lst.Add(PublicRelationsServices)
        ' Entries follow member-name order, not text order. RadioPaging places "Pager Services"
        ' between "Public Relations Service" and "Rail Travel Agent".
        lst.Add(RadioPaging)
        lst.Add(RailTravelAgent)
        lst.Add(RealEstateAgentConsultant)
        lst.Add(RecoveryAgent)
        lst.Add(RegistrartoanIssue)
        lst.Add(RentACabService)
        lst.Add(ScientificAndTechnicalConsultancy)
        lst.Add(SecurityDetectiveAgency)
        lst.Add(ShareTransferAgent)
        lst.Add(ShipManagementServices)
        lst.Add(SitePreparationandClearance)
        lst.Add(SoundRecording)
        lst.Add(SponsorshipServicesOtherThanSports)
        lst.Add(SteamerAgentsService)
        lst.Add(StockBroker)
        lst.Add(StorageAndWarehouse)
        ' SurveyAndExplorationofMinerals comes before SurveyandMapMaking here, which reverses the
        ' older class's order. Lists from the two classes cannot be matched up by position.
        lst.Add(SurveyAndExplorationofMinerals)
        lst.Add(SurveyandMapMaking)
        lst.Add(Telegraph)
        lst.Add(TelephoneService)
        lst.Add(Telex)
        lst.Add(TestInspectionAndCertification)
        lst.Add(TourOperator)
        lst.Add(TransportofGoodsbyAir)
        lst.Add(TransportofGoodsinContainersbyRail)
        lst.Add(TransportofGoodsThroughPipelineConduits)
        lst.Add(TransportofPersonsbyCruiseShips)
        lst.Add(TravelAgentOtherThanAirRail)
        lst.Add(TVAndRadioProgramProduction)
        lst.Add(UnderWriter)
        lst.Add(VideoTapeProduction)
        ' Every constant in this class holds distinct text, so the returned list has no duplicates
        ' and looking up a value's index gives a single position.
        Return lst
    End Function

End Class

End Namespace
