' Wraps one data row of a ledger's address record as an ILedgerAddressDetail entity. Each public
' property reads or writes a named column through the base entity's default indexer. A second set
' of private interface members gives the same columns other names. Rows arrive through
' LedgerAddressDetailView, whose GetEntityFromDataRow builds this class around a loaded row.
' Saving stamps the owning ledger's id into LedgerID and hands the entity back to its view through
' UpdateBaseView; the parameterless Save reuses the LedgerID already in the row. IsDirty combines
' the base change flag with the row's DataRowState.
Imports BELMEVEL.Interface

''' <summary>
''' Summary for LedgerAddressDetail
''' </summary>

<Serializable()> _
Public Class LedgerAddressDetail
    Inherits BaseChildEntity
    Implements ILedgerAddressDetail

#Region "Variables"
    ''' <summary>
    ''' Builds a fresh GUID string with Guid.NewGuid on every read, so two reads give different
    ''' values rather than one stable id.
    ''' </summary>
    Private ReadOnly Property LedgerGUID() As String
        Get
            Return System.Guid.NewGuid.ToString
        End Get
    End Property
#End Region


#Region "Constructors"

    ''' <summary>
    ''' Wraps an existing row held by the view; LedgerAddressDetailView.GetEntityFromDataRow uses
    ''' this constructor when turning loaded rows into entities.
    ''' </summary>
    Public Sub New(ByVal _view As LedgerAddressDetailView, ByVal row As DataRow)
        MyBase.New(_view, row)
    End Sub
    ''' <summary>
    ''' Passes only the view to the base, for an entity not built from a loaded row.
    ''' </summary>
    Public Sub New(ByVal _view As LedgerAddressDetailView)
        MyBase.New(_view)
    End Sub

#End Region

#Region "Properties"
    ''' <summary>
    ''' Returns the base view converted implicitly to ILedgerAddressDetailView, so a base view of
    ''' another type fails with a cast error when this is read.
    ''' </summary>
    Public ReadOnly Property View() As ILedgerAddressDetailView Implements ILedgerAddressDetail.View
        Get
            Return MyBase.View
        End Get
    End Property

    ''' <summary>
    ''' Like every column property below, it goes through the base entity's default indexer, so the
    ''' string must name a column of the row's table.
    ''' </summary>
    Public Property Address() As String Implements ILedgerAddressDetail.Address
        Get
            Return Me("Address")
        End Get
        Set(ByVal Value As String)
            ' Writes change only the row; the change reaches the view when Save runs InternalSave
            ' and UpdateBaseView.
            Me("Address") = Value
        End Set
    End Property

    Public Property AddressName() As String Implements ILedgerAddressDetail.AddressName
        Get
            Return Me("AddressName")
        End Get
        Set(ByVal Value As String)
            Me("AddressName") = Value
        End Set
    End Property

    Public Property City() As String Implements ILedgerAddressDetail.City
        Get
            Return Me("City")
        End Get
        Set(ByVal Value As String)
            Me("City") = Value
        End Set
    End Property

    Public Property Company() As String Implements ILedgerAddressDetail.Company
        Get
            Return Me("Company")
        End Get
        Set(ByVal Value As String)
            Me("Company") = Value
        End Set
    End Property

    Public Property ContactPerson() As String Implements ILedgerAddressDetail.ContactPerson
        Get
            Return Me("ContactPerson")
        End Get
        Set(ByVal Value As String)
            Me("ContactPerson") = Value
        End Set
    End Property

    Public Property Country() As String Implements ILedgerAddressDetail.Country
        Get
            Return Me("Country")
        End Get
        Set(ByVal Value As String)
            Me("Country") = Value
        End Set
    End Property

    Public Property EMail() As String Implements ILedgerAddressDetail.EMail
        Get
            Return Me("EMail")
        End Get
        Set(ByVal Value As String)
            Me("EMail") = Value
        End Set
    End Property

    Public Property Fax() As String Implements ILedgerAddressDetail.Fax
        Get
            Return Me("Fax")
        End Get
        Set(ByVal Value As String)
            Me("Fax") = Value
        End Set
    End Property

    Public Property BusinessPhone() As String Implements ILedgerAddressDetail.BusinessPhone
        Get
            Return Me("BusinessPhone")
        End Get
        Set(ByVal Value As String)
            Me("BusinessPhone") = Value
        End Set
    End Property

    Public Property MobileNo() As String Implements ILedgerAddressDetail.MobileNo
        Get
            Return Me("MobileNo")
        End Get
        Set(ByVal value As String)
            Me("MobileNo") = value
        End Set
    End Property

    Public Property PinCode() As String Implements ILedgerAddressDetail.PinCode
        Get
            Return Me("PinCode")
        End Get
        Set(ByVal Value As String)
            Me("PinCode") = Value
        End Set
    End Property

    Public Property State() As String Implements ILedgerAddressDetail.State
        Get
            Return Me("State")
        End Get
        Set(ByVal Value As String)
            Me("State") = Value
        End Set
    End Property

    Public Property Department() As String Implements ILedgerAddressDetail.Department
        Get
            Return Me("Department")
        End Get
        Set(ByVal Value As String)
            Me("Department") = Value
        End Set
    End Property

    Public Property JobTitle() As String Implements ILedgerAddressDetail.JobTitle
        Get
            Return Me("JobTitle")
        End Get
        Set(ByVal Value As String)
            Me("JobTitle") = Value
        End Set
    End Property

    ''' <summary>
    ''' Maps to the column BusinessPhoneOptional, not BusinessPhone2, so renaming either side must
    ''' keep this pairing.
    ''' </summary>
    Public Property BusinessPhone2() As String Implements ILedgerAddressDetail.BusinessPhone2
        Get
            Return Me("BusinessPhoneOptional")
        End Get
        Set(ByVal Value As String)
            Me("BusinessPhoneOptional") = Value
        End Set
    End Property

    Public Property Anniversary() As Date Implements ILedgerAddressDetail.Anniversary
        Get
            ' The stored column value is converted implicitly to Date on return.
            Return Me("Anniversary")
        End Get
        Set(ByVal Value As Date)
            Me("Anniversary") = Value
        End Set
    End Property

    Public Property Birthday() As Date Implements ILedgerAddressDetail.Birthday
        Get
            Return Me("Birthday")
        End Get
        Set(ByVal Value As Date)
            Me("Birthday") = Value
        End Set
    End Property

    Public Property HomePhone() As String Implements ILedgerAddressDetail.HomePhone
        Get
            Return Me("HomePhone")
        End Get
        Set(ByVal Value As String)
            Me("HomePhone") = Value
        End Set
    End Property

    Public Property HomePhone2() As String Implements ILedgerAddressDetail.HomePhone2
        Get
            Return Me("HomePhone2")
        End Get
        Set(ByVal Value As String)
            Me("HomePhone2") = Value
        End Set
    End Property

#End Region

#Region "Base Class Member Implementations"
    ''' <summary>
    ''' Returns true if the entity has been marked for deletion
    ''' </summary>
    Public Property MarkedForDeletion As Boolean

    ''' <summary>
    ''' Returns true if the entity has been newly created and not yet saved
    ''' </summary>
    Public Property NewlyCreated As Boolean

    ''' <summary>
    ''' Saves the current entity in the database
    ''' </summary>
    Public Overrides Sub Save(ByVal parentId As Integer)
        ' InternalSave's Boolean result is dropped here because the base member is a Sub.
        Me.InternalSave(parentId)
    End Sub

    ''' <summary>
    ''' Returns true if the data in the entity is valid
    ''' </summary>
    Public Overrides Function IsValid() As Boolean
        Return Me.InternalIsValid()
    End Function

    Protected Overrides Function GetView() As IBaseView
        ' Supplies the typed View to the base class as its IBaseView.
        Return Me.View
    End Function

    Public Function CheckWhetherToSave() As Boolean
        ' Returns False for every entity, whatever its row state.
        Return False
    End Function

#End Region

    ''' <summary>
    ''' Returns true if the data in the entity is valid
    ''' </summary>
    Private Function InternalIsValid() As Boolean
        ' No checks run, so every entity is reported valid regardless of its column contents.
        Return True
    End Function
    ''' <summary>
    ''' Saves the current entity in the database
    ''' </summary>
    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean
        ' Stores DBNull in the key column when it reads as Nothing, so the view receives a
        ' database null for a detail that has no key yet.
        If Me.Row("LedGerAddressDetailID") Is Nothing Then
            Row("LedGerAddressDetailID") = DBNull.Value
        End If
        ' Stamps the owner ledger's id into LedgerID, the column LedgerAddressDetailView names as
        ' OwnerEntityFieldName; for example, Save(42) leaves LedgerID = 42 before the view update.
        Me("LedgerID") = OwnerID
        ' Hands this entity to its owning view so the view records the row change; True is
        ' returned afterwards without any check on the outcome.
        m_view.UpdateBaseView(Me)
        Return True
    End Function

    Private Function InternalSaveAs(ByVal OwnerID As Integer, ByVal newName As String) As Boolean

    End Function

    Public Overrides Function GetXML() As String
        ' Returns an empty string, not Nothing.
        Return ""
    End Function

    Public Sub SaveAs(ByVal ParentID As Integer, ByVal newName As String) Implements ILedgerAddressDetail.SaveAs
        InternalSaveAs(ParentID, newName)
    End Sub

#Region " Names the address screen uses "
    ''' <summary>
    ''' These private members implement interface names such as Name, Contact and CompanyName. Each
    ''' alias forwards to the matching public property, so both names read and write one column;
    ''' setting Name to "Main" through ILedgerAddressDetail sets AddressName and its column.
    ''' </summary>
    Private Property NameAlias() As String Implements ILedgerAddressDetail.Name
        Get
            Return AddressName
        End Get
        Set(ByVal value As String)
            AddressName = value
        End Set
    End Property

    Private Property ContactAlias() As String Implements ILedgerAddressDetail.Contact
        Get
            Return ContactPerson
        End Get
        Set(ByVal value As String)
            ContactPerson = value
        End Set
    End Property

    Private Property CompanyNameAlias() As String Implements ILedgerAddressDetail.CompanyName
        Get
            Return Company
        End Get
        Set(ByVal value As String)
            Company = value
        End Set
    End Property

    Private Property PhoneAlias() As String Implements ILedgerAddressDetail.Phone
        Get
            Return BusinessPhone
        End Get
        Set(ByVal value As String)
            BusinessPhone = value
        End Set
    End Property

    ''' <summary>
    ''' Phone2 goes through BusinessPhone2, so its value ends up in the BusinessPhoneOptional
    ''' column.
    ''' </summary>
    Private Property Phone2Alias() As String Implements ILedgerAddressDetail.Phone2
        Get
            Return BusinessPhone2
        End Get
        Set(ByVal value As String)
            BusinessPhone2 = value
        End Set
    End Property

    Private Property MobileAlias() As String Implements ILedgerAddressDetail.Mobile
        Get
            Return MobileNo
        End Get
        Set(ByVal value As String)
            MobileNo = value
        End Set
    End Property

    Private Property PinAlias() As String Implements ILedgerAddressDetail.Pin
        Get
            Return PinCode
        End Get
        Set(ByVal value As String)
            PinCode = value
        End Set
    End Property

    Private Property BirthdateAlias() As Date Implements ILedgerAddressDetail.Birthdate
        Get
            ' Birthdate and Birthday both read and write the single Birthday column.
            Return Birthday
        End Get
        Set(ByVal value As Date)
            Birthday = value
        End Set
    End Property

    Public ReadOnly Property DetailId() As Integer Implements ILedgerAddressDetail.DetailId
        Get
            ' Exposes the base entity's PrimaryKey as the interface's DetailId.
            Return PrimaryKey
        End Get
    End Property

    Public ReadOnly Property IsDirty() As Boolean Implements ILedgerAddressDetail.IsDirty
        Get
            ' Dirty only when a row exists and either the base change flag is set or the row state
            ' is Added or Modified. A row with no change flag that is Unchanged, Deleted or
            ' Detached gives False. With no row, AndAlso returns False without reading
            ' EntityHasChanged.
            Return Row IsNot Nothing AndAlso (EntityHasChanged OrElse Row.RowState = DataRowState.Added OrElse Row.RowState = DataRowState.Modified)
        End Get
    End Property

    ''' <summary>The error of the last save that failed; Nothing when none.</summary>
    Public ReadOnly Property [Error]() As ErrorInfo Implements ILedgerAddressDetail.Error

    ''' <summary>Saves the detail under the ledger its LedgerID names.</summary>
    Public Overloads Function Save() As Boolean Implements ILedgerAddressDetail.Save
        ' Reads the ledger id already in the row, calling GetColumnValue with 0 as its second
        ' argument, and saves under that same owner. It returns InternalSave's result, which is
        ' True.
        Return InternalSave(CInt(GetColumnValue("LedgerID", 0)))
    End Function

    ''' <summary>Saves a copy under newName for the ledger its LedgerID names.</summary>
    Public Function SaveAs(ByVal newName As String) As Boolean Implements ILedgerAddressDetail.SaveAs
        Return InternalSaveAs(CInt(GetColumnValue("LedgerID", 0)), newName)
    End Function
#End Region

End Class
