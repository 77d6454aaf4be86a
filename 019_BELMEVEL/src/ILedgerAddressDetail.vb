''' <summary>
''' Child row holding one named contact address of a ledger.
''' </summary>
Public Interface ILedgerAddressDetail
    Inherits IBaseChildEntity


    Property AddressName() As String

    Property ContactPerson() As String

    Property Company() As String

    Property JobTitle() As String

    Property Department() As String

    Property Address() As String

    Property EMail() As String

    Property Fax() As String

    Property BusinessPhone() As String

    Property BusinessPhone2() As String

    Property MobileNo() As String

    Property City() As String

    Property State() As String

    Property PinCode() As String

    Property Country() As String

    Property HomePhone() As String

    Property HomePhone2() As String

    ''' <summary>
    ''' Birthday and Anniversary are value-type Dates and read as Date.MinValue when unset.
    ''' </summary>
    Property Birthday() As Date

    Property Anniversary() As Date

    ''' <summary>
    ''' Shadows hides any inherited SaveAs, so which overload runs depends on the declared type of
    ''' the reference. This one also takes the parent ID as an Integer.
    ''' </summary>
    Shadows Sub SaveAs(ByVal ParentID As Integer, ByVal newName As String)

    ReadOnly Property View() As ILedgerAddressDetailView

End Interface
