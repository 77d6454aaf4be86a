''' <summary>
''' The transaction row of an LC master: mode of purchase, the opening bank picked as an ILedger
''' with its branch and applicant, and insurance, advising and advising-through banks held as plain
''' text. It also carries draft, HS code, origin, destination and transport terms, five milestone
''' dates, and the LC amount in its Currency.
''' </summary>
Public Interface ILCTransactionDetails
    Inherits IBaseChildEntity

    Property ModeOfPurchase() As String
    Property LCOpeningBank() As ILedger
    Property LCOpeningBranch() As String
    Property LCApplicantName() As String
    Property InsuranceCompany() As String
    Property AdvisingBank() As String
    Property AdvisingBranch() As String
    Property AdvThroughBank() As String
    Property AdvThroughBranch() As String
    Property DraftDrawnAt() As String
    Property LCANumber() As String
    Property HSCode() As String
    Property CountryOfOrigin() As String
    Property PortOfDestination() As String
    Property TransportationMode() As String
    Property LastDateOfShipment() As Date
    Property LCExpiryDate() As Date
    Property PartShipment() As String
    Property TransShipment() As String
    Property ETDDate() As Date
    Property ETAPortDate() As Date
    Property ETAFactoryDate() As Date
    Property LCAmount() As Decimal
    Property Currency() As ICurrency

    ReadOnly Property View() As ILCTransactionDetailsView

End Interface
