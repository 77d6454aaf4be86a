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

    ''' <summary>The same fields under the names the address screen uses (Name is AddressName, Contact is ContactPerson, Pin is PinCode...).</summary>
    Property Name() As String
    Property Contact() As String
    Property CompanyName() As String
    Property Phone() As String
    Property Phone2() As String
    Property Mobile() As String
    Property Pin() As String
    Property Birthdate() As Date
    ''' <summary>The detail's key (0 until it is saved).</summary>
    ReadOnly Property DetailId() As Integer
    ''' <summary>True when the detail has changes not saved yet.</summary>
    ReadOnly Property IsDirty() As Boolean
    ''' <summary>The error of the last load or save that failed; Nothing when none.</summary>
    ReadOnly Property [Error]() As ErrorInfo
    ''' <summary>Saves the detail under its ledger; False when it could not.</summary>
    Overloads Function Save() As Boolean
    ''' <summary>Saves a copy of the detail under newName; False when it could not.</summary>
    Shadows Function SaveAs(ByVal newName As String) As Boolean
End Interface
