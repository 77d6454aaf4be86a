' Defines the letter-of-credit master record (LCMaster), the view that loads it from table
' "tblLCMaster" keyed by "iLCMasterId" (LCMasterView), and two child record types with their
' views. LCMasterView turns each DataRow into an LCMaster through GetEntityFromDataRow, and the
' master in turn builds its child views on demand, mostly by locating a view class in this
' assembly and filtering it to "LCID=" plus its own key. Every tracked setter follows one pattern:
' it compares the new value with the stored one and raises the base EntityHasChanged flag only
' when they differ. Saving runs a permission hook, then validation, then the persisting call, and
' failures surface as exceptions rather than return values.
Imports BELMEVEL.DataAccessLayer

#Region " LCMaster "
''' <summary>
''' Master entity for one LC: the name, four flags, a parent LC and an owner string are
''' change-tracked; the child views below are rebuilt on every read, so callers that need one view
''' across several calls should hold on to the returned object.
''' </summary>
<Serializable()> _
Public Class LCMaster

    Inherits BaseMasterEntity
    Implements ILCMaster

#Region " Private member declarations "

    Private mParentLCMaster As LCMaster

    Private mbIsParentLCMasterLoaded As Boolean

    ''' <summary>
    ''' Written only by SaveAs, which stores the base LastEntity here once the renamed clone has
    ''' been saved.
    ''' </summary>
    Private mLast As LCMaster

    Private mLCName As String

    Private mMaintainCostingDetails As Boolean

    Private mMaintainLCTransactionDetails As Boolean

    Private mMaintainMaterialReceivingDetails As Boolean

    Private mMaintainIndentInformation As Boolean

    Private mAlterID As Integer

#End Region

#Region " Public properties "

    ''' <summary>
    ''' Plain auto-properties: unlike the tracked properties below, assigning RefreshID or
    ''' ReservedName never sets EntityHasChanged.
    ''' </summary>
    Public Property RefreshID() As eRefreshID

    Public Property ReservedName() As String

    ''' <summary>
    ''' VB's string &lt;&gt; treats Nothing and "" as equal, so assigning "" when the name is
    ''' Nothing (or the reverse) does not mark the entity changed.
    ''' </summary>
    Property LCName() As String Implements ILCMaster.LCName
        Get
            Return mLCName
        End Get
        Set(ByVal value As String)
            If mLCName <> value Then
                mLCName = value
                MyBase.EntityHasChanged = True
            End If
        End Set
    End Property

    ''' <summary>
    ''' Each of the four Maintain flags marks the entity changed only on a real toggle; assigning
    ''' True to a flag that is already True leaves a clean entity clean.
    ''' </summary>
    Property MaintainCostingDetails() As Boolean Implements ILCMaster.MaintainCostingDetails
        Get
            Return mMaintainCostingDetails
        End Get
        Set(ByVal value As Boolean)
            If mMaintainCostingDetails <> value Then
                mMaintainCostingDetails = value
                MyBase.EntityHasChanged = True
            End If
        End Set
    End Property

    Property MaintainLCTransactionDetails() As Boolean Implements ILCMaster.MaintainLCTransactionDetails
        Get
            Return mMaintainLCTransactionDetails
        End Get
        Set(ByVal value As Boolean)
            If mMaintainLCTransactionDetails <> value Then
                mMaintainLCTransactionDetails = value
                MyBase.EntityHasChanged = True
            End If
        End Set
    End Property

    Property MaintainMaterialReceivingDetails() As Boolean Implements ILCMaster.MaintainMaterialReceivingDetails
        Get
            Return mMaintainMaterialReceivingDetails
        End Get
        Set(ByVal value As Boolean)
            If mMaintainMaterialReceivingDetails <> value Then
                mMaintainMaterialReceivingDetails = value
                MyBase.EntityHasChanged = True
            End If
        End Set
    End Property

    Property MaintainIndentInformation() As Boolean Implements ILCMaster.MaintainIndentInformation
        Get
            Return mMaintainIndentInformation
        End Get
        Set(ByVal value As Boolean)
            If mMaintainIndentInformation <> value Then
                mMaintainIndentInformation = value
                MyBase.EntityHasChanged = True
            End If
        End Set
    End Property

    ''' <summary>
    ''' The parent is held in the base ParentEntity, not in a field of this class; the getter's
    ''' CType throws InvalidCastException if the base holds something that is not an ILCMaster.
    ''' </summary>
    Property ParentLCMaster() As ILCMaster Implements ILCMaster.ParentLCMaster
        Get
            Return CType(MyBase.ParentEntity, ILCMaster)
        End Get
        Set(ByVal Value As ILCMaster)
            ' Is compares references, so assigning a different object that represents the same
            ' parent LC still marks the entity changed.
            If Not MyBase.ParentEntity Is Value Then
                MyBase.ParentEntity = Value
                MyBase.EntityHasChanged = True
            End If
        End Set
    End Property

    ''' <summary>
    ''' The LC id is the base PrimaryKey. This is the value used in every child view filter below.
    ''' </summary>
    Private Property LCMasterID() As Integer
        Get
            ' Reads come from the base PrimaryKey while writes go through SetColumnValue on the
            ' column named by the view's PrimaryKeyFieldName, so the setter depends on m_view
            ' being set.
            Return Me.PrimaryKey
        End Get
        Set(ByVal Value As Integer)
            Me.SetColumnValue(m_view.PrimaryKeyFieldName, Value)
        End Set
    End Property

    ''' <summary>
    ''' The remote id is the base RemoteID, used by GetByRemoteID lookups.
    ''' </summary>
    Public ReadOnly Property RemoteID() As String Implements ILCMaster.RemoteID
        Get
            Return MyBase.RemoteID
        End Get
    End Property

    ''' <summary>
    ''' Backed only by mAlterID and private; setting it does not mark the entity changed.
    ''' </summary>
    Private Property AlterID() As Integer
        Get
            Return mAlterID
        End Get
        Set(ByVal Value As Integer)
            mAlterID = Value
        End Set
    End Property

    ''' <summary>
    ''' Maps onto the base OwnerID string rather than a field of its own.
    ''' </summary>
    Public Property Childs() As String
        Get
            Return MyBase.OwnerID
        End Get
        Set(ByVal value As String)
            ' Is compares string references, not text, so assigning "5" built separately from an
            ' existing "5" still sets EntityHasChanged.
            If Not MyBase.OwnerID Is value Then
                MyBase.OwnerID = value
                MyBase.EntityHasChanged = True
            End If
        End Set
    End Property

    ''' <summary>
    ''' Shadows the base View so callers get the typed ILCMasterView; the cast throws if the base
    ''' Entity is not one.
    ''' </summary>
    Public Shadows ReadOnly Property View() As ILCMasterView Implements ILCMaster.View
        Get
            Return CType(MyBase.Entity, ILCMasterView)
        End Get
    End Property

#End Region

#Region " Constructors "

    ''' <summary>
    ''' Used by LCMasterView.GetEntityFromDataRow to wrap a loaded row.
    ''' </summary>
    Public Sub New(ByVal _view As LCMasterView, ByVal row As DataRow)
        MyBase.New(_view, row)
    End Sub

    Public Sub New(ByVal _view As LCMasterView)
        MyBase.New(_view)
    End Sub

    ''' <summary>
    ''' Passes Nothing as the view to the base constructor.
    ''' </summary>
    Public Sub New()
        MyBase.New(Nothing)
    End Sub

#End Region

#Region " Public methods "

    ''' <summary>
    ''' Each call builds a new LCMasterView with bLoadAllData True.
    ''' </summary>
    Protected Overrides Function GetView() As IBaseView
        Return New LCMasterView(True)
    End Function

    ''' <summary>
    ''' Runs the delete hook first, then asks the base to delete by primary key.
    ''' </summary>
    Public Overrides Sub Delete()
        Me.HasPermissionToDelete()
        ExecuteIDCommand(CommandOperation.DeleteByKey)
    End Sub

    Public Overrides Function IsValid() As Boolean
        Return Me.InternalIsValid()
    End Function

    ''' <summary>
    ''' Order matters: hook, then InternalIsValid (which clears the last report), then InternalSave;
    ''' an invalid entity raises ApplicationException with BrokenRuleDescriptions and nothing is
    ''' written.
    ''' </summary>
    Public Overrides Sub Save()
        Me.HasPermissionToSave()
        If Me.InternalIsValid Then
            If Not Me.InternalSave Then
                Throw New ApplicationException("RES_SaveFailed")
            End If
        Else
            Throw New ApplicationException(BrokenRuleDescriptions)
        End If
    End Sub

    ''' <summary>
    ''' Saves a renamed clone and leaves this instance's own fields unchanged; only mLast is updated
    ''' here afterwards.
    ''' </summary>
    Public Overloads Sub SaveAs(ByVal newName As String) Implements ILCMaster.SaveAs
        Me.HasPermissionToSave()
        Dim clone As LCMaster = CType(Me.Clone, LCMaster)
        ' The rename goes through the LCName setter, so the clone is marked changed only if
        ' newName differs from the current name under VB string comparison.
        clone.LCName = newName
        ' IsValid on the clone runs the clone's InternalIsValid, so it is the clone's report that
        ' is cleared and its Valid flag that decides.
        If clone.IsValid Then
            If Not clone.InternalSave Then
                Throw New ApplicationException("RES_SaveFailed")
            End If
        Else
            Throw New ApplicationException(clone.BrokenRuleDescriptions)
        End If
        ' Reached only when the clone saved without an exception.
        mLast = Me.LastEntity
    End Sub

    Private Sub HasPermissionToSave()
    End Sub

    Private Sub HasPermissionToDelete()
    End Sub

    ''' <summary>
    ''' Hands itself to the base GetXML overload that takes an entity.
    ''' </summary>
    Public Overrides Function GetXML() As String
        Return Me.GetXML(Me)
    End Function

#End Region

#Region "My Public Methods"
    ''' <summary>
    ''' Loading goes straight to the base; nothing specific to this class is restored here.
    ''' </summary>
    Public Overrides Function LoadXML(ByVal xml As String) As Boolean
        Return MyBase.LoadXML(xml)
    End Function
#End Region

#Region " Private methods "

    ''' <summary>
    ''' Does not re-run any rules: it clears the stored report and returns the Valid flag already
    ''' set, which is True for rows loaded through LCMasterView.
    ''' </summary>
    Private Function InternalIsValid() As Boolean
        Me.LastValidationReport = Nothing
        Return Me.Valid
    End Function

    ''' <summary>
    ''' Persists through the base SaveEntity, then refreshes the owning view with this entity; it
    ''' returns True whenever both calls return without throwing.
    ''' </summary>
    Private Function InternalSave() As Boolean
        SaveEntity(Me)
        m_view.UpdateBaseView(Me)
        Return True
    End Function

#End Region

#Region " Child Views "

    Public ReadOnly Property [Alias]() As IAliasLCMasterView Implements ILCMaster.Alias
        Get
            ' Each child view holds the rows whose LCID is this master's key. Each read builds
            ' the view again.
            Return New AliasLCMasterView(Me)
        End Get
    End Property

    ''' <summary>
    ''' Reads Alias once and uses that single view for both CreateRow and the new entity, so the row
    ''' and the entity belong to the same view instance.
    ''' </summary>
    Public Function CreateAliasRow() As IAliasLCMaster Implements ILCMaster.CreateAliasRow
        Dim view As AliasLCMasterView = CType(Me.[Alias], AliasLCMasterView)
        Return New AliasLCMaster(view, view.CreateRow())
    End Function


    ''' <summary>
    ''' The child view of viewInterface whose rows match filter &amp; value (e.g. "LCID=" and this
    ''' master's key): the view class of this library that implements it, built for this master;
    ''' Nothing when the library has none.
    ''' </summary>
    Private Function CreateView(ByVal filter As String, ByVal value As String, ByVal viewInterface As Type) As Object
        ' Scans every type in this assembly and returns the first concrete BaseView that
        ' implements viewInterface; the search is repeated on each call.
        For Each t As Type In GetType(LCMaster).Assembly.GetTypes()
            If viewInterface.IsAssignableFrom(t) AndAlso GetType(BaseView).IsAssignableFrom(t) AndAlso Not t.IsAbstract Then
                ' The chosen class must have a public constructor taking an LCMaster, otherwise
                ' Activator.CreateInstance throws MissingMethodException.
                Dim view As BaseView = CType(Activator.CreateInstance(t, Me), BaseView)
                ' The filter is a plain concatenation: with key 42 and filter "LCID=" the view
                ' gets "LCID=42"; an unsaved master with key 0 gets "LCID=0".
                view.Filter = filter & value
                Return view
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns Nothing when no class in the assembly implements ILCCostingDetailsView.
    ''' </summary>
    Public ReadOnly Property CostingDetails() As ILCCostingDetailsView Implements ILCMaster.CostingDetails
        Get
            Return Me.CreateView("LCID=", Me.LCMasterID.ToString(), GetType(ILCCostingDetailsView))
        End Get
    End Property

    ''' <summary>
    ''' Builds a fresh costing view and asks it for a new entity; if no implementing class exists,
    ''' the property returns Nothing and this call throws NullReferenceException.
    ''' </summary>
    Public Function CreateCostingDetailsRow() As ILCCostingDetails Implements ILCMaster.CreateCostingDetailsRow
        Return CType(Me.CostingDetails.GetNewEntity, ILCCostingDetails)
    End Function

    Public ReadOnly Property IndentInformation() As ILCIndentInformationView Implements ILCMaster.IndentInformation
        Get
            ' Same lookup as CostingDetails, for ILCIndentInformationView.
            Return Me.CreateView("LCID=", Me.LCMasterID.ToString(), GetType(ILCIndentInformationView))
        End Get
    End Property

    ''' <summary>
    ''' Needs an ILCIndentInformationView class in this assembly, since GetNewEntity is called on
    ''' the looked-up view.
    ''' </summary>
    Public Function CreateIndentInformationRow() As ILCIndentInformation Implements ILCMaster.CreateIndentInformationRow
        Return CType(Me.IndentInformation.GetNewEntity, ILCIndentInformation)
    End Function

    Public ReadOnly Property MaterialReceivingDetails() As ILCMaterialReceivingDetailsView Implements ILCMaster.MaterialReceivingDetails
        Get
            ' Built directly with this master as owner instead of through CreateView, so no
            ' "LCID=" filter string is set here; the owner link rests on the view's
            ' OwnerEntityFieldName.
            Return New LCMaterialReceivingDetailsView(Me)
        End Get
    End Property

    Public Function CreateMaterialReceivingDetailsRow() As ILCMaterialReceivingDetails Implements ILCMaster.CreateMaterialReceivingDetailsRow
        ' Holds the one view instance so the new row and the new entity share it, as in
        ' CreateAliasRow.
        Dim view As LCMaterialReceivingDetailsView = CType(Me.MaterialReceivingDetails, LCMaterialReceivingDetailsView)
        Return New LCMaterialReceivingDetails(view, view.CreateRow())
    End Function

    Public ReadOnly Property TransactionDetails() As ILCTransactionDetailsView Implements ILCMaster.TransactionDetails
        Get
            ' Same lookup as CostingDetails, for ILCTransactionDetailsView.
            Return Me.CreateView("LCID=", Me.LCMasterID.ToString(), GetType(ILCTransactionDetailsView))
        End Get
    End Property

    Public Function CreateTransactionDetailsRow() As ILCTransactionDetails Implements ILCMaster.CreateTransactionDetailsRow
        ' Needs an ILCTransactionDetailsView class in this assembly for the same reason as
        ' CreateCostingDetailsRow.
        Return CType(Me.TransactionDetails.GetNewEntity, ILCTransactionDetails)
    End Function

#End Region

#Region "Overrided functions."
    ''' <summary>
    ''' Forwards disposal to the base and releases nothing of its own.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
#End Region

#Region " Material receiving details "
    ''' <summary>
    ''' Plain auto-properties: they are not stored in the LC row, never set EntityHasChanged, and
    ''' are not tied to the LCMaterialReceivingDetails child rows; dates are Nullable so an unset
    ''' date stays Nothing.
    ''' </summary>
    Public Property GoodReceivedQty As Decimal Implements ILCMaster.GoodReceivedQty
    Public Property DateOfGoodsReceived As Nullable(Of Date) Implements ILCMaster.DateOfGoodsReceived
    Public Property DateDocSendToPort As Nullable(Of Date) Implements ILCMaster.DateDocSendToPort
    Public Property CurrencyFixingDate As Nullable(Of Date) Implements ILCMaster.CurrencyFixingDate
    Public Property CurrencyRate As Decimal Implements ILCMaster.CurrencyRate
    Public Property LocalCurrency As Integer Implements ILCMaster.LocalCurrency
    Public Property CommInvoiceQty As Decimal Implements ILCMaster.CommInvoiceQty
    Public Property CommInvoiceValue As Decimal Implements ILCMaster.CommInvoiceValue
    Public Property CustomInvoiceValue As Decimal Implements ILCMaster.CustomInvoiceValue
    Public Property BillOfEntryDate As Nullable(Of Date) Implements ILCMaster.BillOfEntryDate
    Public Property BillOfEntryNo As String Implements ILCMaster.BillOfEntryNo
    Public Property ClearingDate As Nullable(Of Date) Implements ILCMaster.ClearingDate
    Public Property InvCoverNoteNo As String Implements ILCMaster.InvCoverNoteNo
    Public Property BLAWBCNDate As Nullable(Of Date) Implements ILCMaster.BLAWBCNDate
    Public Property BLAWBCNNo As String Implements ILCMaster.BLAWBCNNo
    Public Property PortOfLoading As String Implements ILCMaster.PortOfLoading
    Public Property CFCompany As String Implements ILCMaster.CFCompany
    Public Property VesselName As String Implements ILCMaster.VesselName
    Public Property VoyageNo As String Implements ILCMaster.VoyageNo
    Public Property CommercialInvNo As String Implements ILCMaster.CommercialInvNo
    Public Property CommercialInvDate As Nullable(Of Date) Implements ILCMaster.CommercialInvDate
    Public Property CurrencyName As String Implements ILCMaster.CurrencyName

    ''' <summary>The rows of this LC's transaction details (its TransactionDetails view's table).</summary>
    Public Function GetTransactionDetails() As DataTable Implements ILCMaster.GetTransactionDetails
        ' Each call builds a new view through CreateView, so two calls return two separate tables;
        ' the Nothing check covers a missing view class.
        Dim details As ILCTransactionDetailsView = TransactionDetails
        If details Is Nothing Then Return Nothing
        Return details.DataTable
    End Function
#End Region

End Class
#End Region

#Region " LCMasterView "
''' <summary>
''' Row-level access to "tblLCMaster", whose key column "iLCMasterId" is what LCMaster reads as
''' PrimaryKey and CreateView puts after "LCID=".
''' </summary>
<Serializable()> _
Public Class LCMasterView
    Inherits BaseMasterView
    Implements ILCMasterView

#Region " Constructors "

    ''' <summary>
    ''' bLoadAllData is passed to the base; LCMaster.GetView uses True.
    ''' </summary>
    Public Sub New(ByVal bLoadAllData As Boolean)
        MyBase.New("tblLCMaster", "iLCMasterId", bLoadAllData)
    End Sub

    Public Sub New()
        MyBase.New("tblLCMaster", "iLCMasterId")
    End Sub

    ''' <summary>
    ''' sFilter is passed to the base to narrow which master rows the view holds.
    ''' </summary>
    Public Sub New(ByVal sFilter As String)
        MyBase.New("tblLCMaster", "iLCMasterId", sFilter)
    End Sub

#End Region

#Region " Shared Methods "

#End Region

#Region " Public methods "

    ''' <summary>
    ''' The cast throws if the base CreateEntity returns something that is not an ILCMaster.
    ''' </summary>
    Public Function CreateLCMaster() As ILCMaster Implements ILCMasterView.CreateLCMaster
        Return CType(MyBase.CreateEntity(), ILCMaster)
    End Function

    ''' <summary>
    ''' CType of Nothing gives Nothing, so a missing key passes through; a result of another entity
    ''' type throws InvalidCastException.
    ''' </summary>
    Public Overrides Function GetByPrimaryKey(ByVal id As Int32) As IBaseEntity
        Return CType(MyBase.GetByPrimaryKey(id), LCMaster)
    End Function

    ''' <summary>
    ''' Same cast rule as GetByPrimaryKey, for a lookup by RemoteID.
    ''' </summary>
    Public Overrides Function GetByRemoteID(ByVal remoteID As String) As IBaseEntity
        Return CType(MyBase.GetByRemoteID(remoteID), LCMaster)
    End Function

#End Region

#Region " Private methods and Properies "

    ''' <summary>
    ''' Marks each loaded master Valid, so a row read from the table passes InternalIsValid and can
    ''' be saved without further checks.
    ''' </summary>
    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        Dim lcm As LCMaster = New LCMaster(Me, row)
        lcm.Valid = True
        Return lcm
    End Function
#End Region

#Region "Public Properties"
    ''' <summary>
    ''' Overloads the base GetXML and hands this view to the overload that takes an object.
    ''' </summary>
    Public Overloads Function GetXML() As String
        Return Me.GetXML(Me)
    End Function
#End Region
End Class
#End Region

#Region " LCMaterialReceivingDetails "
''' <summary>
''' One material-receiving row of an LC; its values live in private fields of this object, and its
''' dates are non-nullable, so an unset date reads as Date.MinValue instead of Nothing as on
''' LCMaster.
''' </summary>
<Serializable()> _
Public Class LCMaterialReceivingDetails
    Inherits BaseChildEntity
    Implements ILCMaterialReceivingDetails
#Region " Private member declarations "

    Private mBillOfEntryDate As Date

    Private mBillOfEntryNo As String

    Private mBLAWBCNDate As Date

    Private mBLAWBCNNo As String

    Private mCFCompany As String

    Private mClearingDate As Date

    Private mCommercialInvoiceDate As Date

    Private mCommercialInvoiceNo As String

    Private mCommissionInvoiceQty As Decimal

    Private mCommissionInvoiceValue As Decimal

    Private mCurrencyFixingDate As Date

    Private mCurrencyRate As Decimal

    Private mCustomInvoiceValue As Decimal

    Private mDocSendToPort As Date

    Private mGoodsReceivedDate As Date

    Private mGoodsReceivedQty As Decimal

    Private mInsuranceAmount As Decimal

    Private mInsuranceCoverNoteNo As String

    ''' <summary>
    ''' Compared by reference in its setter, so a different ICurrency object for the same currency
    ''' still counts as a change.
    ''' </summary>
    Private mLocalCurrencyBDT As ICurrency

    Private mPortOfLoading As String

    Private mVesselName As String

    Private mVoyageNo As String

#End Region

#Region " Public properties "

    ''' <summary>
    ''' Shadows the base View to return the typed view interface; the cast throws if the base Entity
    ''' is of another type.
    ''' </summary>
    Public Shadows ReadOnly Property View() As ILCMaterialReceivingDetailsView Implements ILCMaterialReceivingDetails.View
        Get
            Return CType(MyBase.Entity, ILCMaterialReceivingDetailsView)
        End Get
    End Property

    ''' <summary>
    ''' Builds a view with no owner, unlike LCMaster.MaterialReceivingDetails, which passes the
    ''' master.
    ''' </summary>
    Protected Overrides Function GetView() As IBaseView
        Return New LCMaterialReceivingDetailsView()
    End Function

    ''' <summary>
    ''' Date &lt;&gt; compares values, so re-assigning the same date and time leaves the entity
    ''' unchanged.
    ''' </summary>
    Property BillOfEntryDate() As Date Implements ILCMaterialReceivingDetails.BillOfEntryDate
        Get
            Return mBillOfEntryDate
        End Get
        Set(ByVal value As Date)
            If mBillOfEntryDate <> value Then
                mBillOfEntryDate = value
                MyBase.EntityHasChanged = True
            End If
        End Set
    End Property

    ''' <summary>
    ''' As with LCName, Nothing and "" count as equal here, so switching between them does not set
    ''' EntityHasChanged.
    ''' </summary>
    Property BillOfEntryNo() As String Implements ILCMaterialReceivingDetails.BillOfEntryNo
        Get
            Return mBillOfEntryNo
        End Get
        Set(ByVal value As String)
            If mBillOfEntryNo <> value Then
                mBillOfEntryNo = value
                MyBase.EntityHasChanged = True
            End If
        End Set
    End Property

    Property BLAWBCNDate() As Date Implements ILCMaterialReceivingDetails.BLAWBCNDate
        Get
            Return mBLAWBCNDate
        End Get
        Set(ByVal value As Date)
            If mBLAWBCNDate <> value Then
                mBLAWBCNDate = value
                MyBase.EntityHasChanged = True
            End If
        End Set
    End Property

    Property BLAWBCNNo() As String Implements ILCMaterialReceivingDetails.BLAWBCNNo
        Get
            Return mBLAWBCNNo
        End Get
        Set(ByVal value As String)
            If mBLAWBCNNo <> value Then
                mBLAWBCNNo = value
                MyBase.EntityHasChanged = True
            End If
        End Set
    End Property

    Property CFCompany() As String Implements ILCMaterialReceivingDetails.CFCompany
        Get
            Return mCFCompany
        End Get
        Set(ByVal value As String)
            If mCFCompany <> value Then
                mCFCompany = value
                MyBase.EntityHasChanged = True
            End If
        End Set
    End Property

    Property ClearingDate() As Date Implements ILCMaterialReceivingDetails.ClearingDate
        Get
            Return mClearingDate
        End Get
        Set(ByVal value As Date)
            If mClearingDate <> value Then
                mClearingDate = value
                MyBase.EntityHasChanged = True
            End If
        End Set
    End Property

    Property CommercialInvoiceDate() As Date Implements ILCMaterialReceivingDetails.CommercialInvoiceDate
        Get
            Return mCommercialInvoiceDate
        End Get
        Set(ByVal value As Date)
            If mCommercialInvoiceDate <> value Then
                mCommercialInvoiceDate = value
                MyBase.EntityHasChanged = True
            End If
        End Set
    End Property

    Property CommercialInvoiceNo() As String Implements ILCMaterialReceivingDetails.CommercialInvoiceNo
        Get
            Return mCommercialInvoiceNo
        End Get
        Set(ByVal value As String)
            If mCommercialInvoiceNo <> value Then
                mCommercialInvoiceNo = value
                MyBase.EntityHasChanged = True
            End If
        End Set
    End Property

    Property CommissionInvoiceQty() As Decimal Implements ILCMaterialReceivingDetails.CommissionInvoiceQty
        Get
            Return mCommissionInvoiceQty
        End Get
        Set(ByVal value As Decimal)
            If mCommissionInvoiceQty <> value Then
                mCommissionInvoiceQty = value
                MyBase.EntityHasChanged = True
            End If
        End Set
    End Property

    Property CommissionInvoiceValue() As Decimal Implements ILCMaterialReceivingDetails.CommissionInvoiceValue
        Get
            Return mCommissionInvoiceValue
        End Get
        Set(ByVal value As Decimal)
            If mCommissionInvoiceValue <> value Then
                mCommissionInvoiceValue = value
                MyBase.EntityHasChanged = True
            End If
        End Set
    End Property

    Property CurrencyFixingDate() As Date Implements ILCMaterialReceivingDetails.CurrencyFixingDate
        Get
            Return mCurrencyFixingDate
        End Get
        Set(ByVal value As Date)
            If mCurrencyFixingDate <> value Then
                mCurrencyFixingDate = value
                MyBase.EntityHasChanged = True
            End If
        End Set
    End Property

    Property CurrencyRate() As Decimal Implements ILCMaterialReceivingDetails.CurrencyRate
        Get
            Return mCurrencyRate
        End Get
        Set(ByVal value As Decimal)
            If mCurrencyRate <> value Then
                mCurrencyRate = value
                MyBase.EntityHasChanged = True
            End If
        End Set
    End Property

    Property CustomInvoiceValue() As Decimal Implements ILCMaterialReceivingDetails.CustomInvoiceValue
        Get
            Return mCustomInvoiceValue
        End Get
        Set(ByVal value As Decimal)
            If mCustomInvoiceValue <> value Then
                mCustomInvoiceValue = value
                MyBase.EntityHasChanged = True
            End If
        End Set
    End Property

    Property DocSendToPort() As Date Implements ILCMaterialReceivingDetails.DocSendToPort
        Get
            Return mDocSendToPort
        End Get
        Set(ByVal value As Date)
            If mDocSendToPort <> value Then
                mDocSendToPort = value
                MyBase.EntityHasChanged = True
            End If
        End Set
    End Property

    Property GoodsReceivedDate() As Date Implements ILCMaterialReceivingDetails.GoodsReceivedDate
        Get
            Return mGoodsReceivedDate
        End Get
        Set(ByVal value As Date)
            If mGoodsReceivedDate <> value Then
                mGoodsReceivedDate = value
                MyBase.EntityHasChanged = True
            End If
        End Set
    End Property

    Property GoodsReceivedQty() As Decimal Implements ILCMaterialReceivingDetails.GoodsReceivedQty
        Get
            Return mGoodsReceivedQty
        End Get
        Set(ByVal value As Decimal)
            If mGoodsReceivedQty <> value Then
                mGoodsReceivedQty = value
                MyBase.EntityHasChanged = True
            End If
        End Set
    End Property

    Property InsuranceAmount() As Decimal Implements ILCMaterialReceivingDetails.InsuranceAmount
        Get
            Return mInsuranceAmount
        End Get
        Set(ByVal value As Decimal)
            If mInsuranceAmount <> value Then
                mInsuranceAmount = value
                MyBase.EntityHasChanged = True
            End If
        End Set
    End Property

    Property InsuranceCoverNoteNo() As String Implements ILCMaterialReceivingDetails.InsuranceCoverNoteNo
        Get
            Return mInsuranceCoverNoteNo
        End Get
        Set(ByVal value As String)
            If mInsuranceCoverNoteNo <> value Then
                mInsuranceCoverNoteNo = value
                MyBase.EntityHasChanged = True
            End If
        End Set
    End Property

    ''' <summary>
    ''' Uses IsNot, a reference comparison, unlike the value comparisons of the other setters.
    ''' </summary>
    Property LocalCurrencyBDT() As ICurrency Implements ILCMaterialReceivingDetails.LocalCurrencyBDT
        Get
            Return mLocalCurrencyBDT
        End Get
        Set(ByVal value As ICurrency)
            If mLocalCurrencyBDT IsNot value Then
                mLocalCurrencyBDT = value
                MyBase.EntityHasChanged = True
            End If
        End Set
    End Property

    Property PortOfLoading() As String Implements ILCMaterialReceivingDetails.PortOfLoading
        Get
            Return mPortOfLoading
        End Get
        Set(ByVal value As String)
            If mPortOfLoading <> value Then
                mPortOfLoading = value
                MyBase.EntityHasChanged = True
            End If
        End Set
    End Property

    Property VesselName() As String Implements ILCMaterialReceivingDetails.VesselName
        Get
            Return mVesselName
        End Get
        Set(ByVal value As String)
            If mVesselName <> value Then
                mVesselName = value
                MyBase.EntityHasChanged = True
            End If
        End Set
    End Property

    Property VoyageNo() As String Implements ILCMaterialReceivingDetails.VoyageNo
        Get
            Return mVoyageNo
        End Get
        Set(ByVal value As String)
            If mVoyageNo <> value Then
                mVoyageNo = value
                MyBase.EntityHasChanged = True
            End If
        End Set
    End Property

#End Region

#Region " Constructors "

    ''' <summary>
    ''' Used by LCMaterialReceivingDetailsView.GetEntityFromDataRow to wrap a loaded row.
    ''' </summary>
    Public Sub New(ByVal _view As LCMaterialReceivingDetailsView, ByVal row As DataRow)
        MyBase.New(_view, row)
    End Sub

    Public Sub New(ByVal _view As LCMaterialReceivingDetailsView)
        MyBase.New(_view)
    End Sub

#End Region

#Region " Public methods "
    ''' <summary>
    ''' parentId is the owning LC's key, passed on to the base Save through InternalSave; a False
    ''' result raises an Exception carrying the LastValidationReport text.
    ''' </summary>
    Public Overrides Sub Save(ByVal parentId As Integer)
        If Me.InternalSave(parentId) = False Then
            Throw New Exception(Me.LastValidationReport.ToString)
        End If

    End Sub

    Public Overrides Function IsValid() As Boolean
        Return Me.InternalIsValid()
    End Function

    ''' <summary>
    ''' Delegates to the base Save with the owner id and returns True once that call returns; a
    ''' failure there arrives as an exception.
    ''' </summary>
    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean
        MyBase.Save(OwnerID)
        Return True
    End Function

    Private Function InternalIsValid() As Boolean
        Return True
    End Function

#End Region
    ''' <summary>
    ''' Hands itself to the base GetXML overload that takes an entity.
    ''' </summary>
    Public Overrides Function GetXML() As String
        Return Me.GetXML(Me)
    End Function
#Region "Overrided functions"
    ''' <summary>
    ''' Forwards disposal to the base and releases nothing of its own.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
#End Region

End Class
#End Region

#Region " LCMaterialReceivingDetailsView "
''' <summary>
''' Child view of the material-receiving rows of one LC; every constructor passes Nothing for the
''' base's second and third arguments.
''' </summary>
<Serializable()> _
Public Class LCMaterialReceivingDetailsView
    Inherits BaseChildView
    Implements ILCMaterialReceivingDetailsView

#Region " Constructors "

    Public Sub New(ByVal owner As LCMaster, ByVal bLoadAllData As Boolean)
        MyBase.New(owner, Nothing, Nothing)
    End Sub

    Public Sub New(ByVal owner As LCMaster)
        MyBase.New(owner, Nothing, Nothing)
    End Sub
    Public Sub New()
        MyBase.New(Nothing, Nothing, Nothing)
    End Sub

#End Region

#Region " Protected Overridable Properties "

    ''' <summary>
    ''' Prefixes "LC" to the base owner field name: if the base gives "ID", the owner column becomes
    ''' "LCID", the same column CreateView filters on.
    ''' </summary>
    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            Return "LC" & MyBase.OwnerEntityFieldName
        End Get
    End Property

#End Region

#Region " Shared Methods "

#End Region

#Region " Private Methods "

    ''' <summary>
    ''' Wraps each row without setting Valid, unlike LCMasterView.GetEntityFromDataRow.
    ''' </summary>
    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        Return New LCMaterialReceivingDetails(Me, row)
    End Function

    ''' <summary>
    ''' Adds nothing to the base query.
    ''' </summary>
    Protected Overrides Function GetViewQuery() As String
        Return MyBase.GetViewQuery()
    End Function

#End Region

End Class
#End Region

#Region " LCRawMaterialInformation "
''' <summary>
''' Raw-material line of an LC that keeps no fields of its own: every property reads and writes
''' members of the LCRawMaterialInformationView held in the base Entity, so each access casts that
''' Entity and throws if it is another type.
''' </summary>
<Serializable()> _
Public Class LCRawMaterialInformation
    Inherits BaseChildEntity
    Implements ILCRawMaterialInformation
#Region " Private member declarations "

#End Region

#Region " Public properties "

    Public Shadows ReadOnly Property View() As ILCRawMaterialInformationView Implements ILCRawMaterialInformation.View
        Get
            Return CType(MyBase.Entity, ILCRawMaterialInformationView)
        End Get
    End Property

    Protected Overrides Function GetView() As IBaseView
        ' Builds a view with no owner.
        Return New LCRawMaterialInformationView()
    End Function

    ''' <summary>
    ''' Example: with the view's Amount at 100, assigning 100 leaves the entity clean and assigning
    ''' 120 writes 120 to the view and sets EntityHasChanged.
    ''' </summary>
    Property Amount() As Decimal Implements ILCRawMaterialInformation.Amount
        Get
            Return CType(MyBase.Entity, LCRawMaterialInformationView).Amount
        End Get
        Set(ByVal value As Decimal)
            If CType(MyBase.Entity, LCRawMaterialInformationView).Amount <> value Then
                CType(MyBase.Entity, LCRawMaterialInformationView).Amount = value
                MyBase.EntityHasChanged = True
            End If
        End Set
    End Property

    Property DescriptionOfGoods() As IStockItem Implements ILCRawMaterialInformation.DescriptionOfGoods
        Get
            Return CType(MyBase.Entity, LCRawMaterialInformationView).DescriptionOfGoods
        End Get
        Set(ByVal value As IStockItem)
            ' Reference comparison, so a different object for the same stock item counts as a
            ' change.
            If CType(MyBase.Entity, LCRawMaterialInformationView).DescriptionOfGoods IsNot value Then
                ' The setter casts to the concrete StockItem, so any other IStockItem
                ' implementation throws InvalidCastException.
                CType(MyBase.Entity, LCRawMaterialInformationView).DescriptionOfGoods = CType(value, StockItem)
                MyBase.EntityHasChanged = True
            End If
        End Set
    End Property

    Property Quantity() As Decimal Implements ILCRawMaterialInformation.Quantity
        Get
            Return CType(MyBase.Entity, LCRawMaterialInformationView).Quantity
        End Get
        Set(ByVal value As Decimal)
            If CType(MyBase.Entity, LCRawMaterialInformationView).Quantity <> value Then
                CType(MyBase.Entity, LCRawMaterialInformationView).Quantity = value
                MyBase.EntityHasChanged = True
            End If
        End Set
    End Property

    Property Rate() As Decimal Implements ILCRawMaterialInformation.Rate
        Get
            Return CType(MyBase.Entity, LCRawMaterialInformationView).Rate
        End Get
        Set(ByVal value As Decimal)
            If CType(MyBase.Entity, LCRawMaterialInformationView).Rate <> value Then
                CType(MyBase.Entity, LCRawMaterialInformationView).Rate = value
                MyBase.EntityHasChanged = True
            End If
        End Set
    End Property

    Property Unit() As IUnitOfMeasure Implements ILCRawMaterialInformation.Unit
        Get
            Return CType(MyBase.Entity, LCRawMaterialInformationView).Unit
        End Get
        Set(ByVal value As IUnitOfMeasure)
            If CType(MyBase.Entity, LCRawMaterialInformationView).Unit IsNot value Then
                ' As with DescriptionOfGoods, only a concrete UnitOfMeasure can be assigned; other
                ' IUnitOfMeasure types throw on the cast.
                CType(MyBase.Entity, LCRawMaterialInformationView).Unit = CType(value, UnitOfMeasure)
                MyBase.EntityHasChanged = True
            End If
        End Set
    End Property

#End Region

#Region " Constructors "

    Public Sub New(ByVal _view As LCRawMaterialInformationView, ByVal row As DataRow)
        MyBase.New(_view, row)
    End Sub

    Public Sub New(ByVal _view As LCRawMaterialInformationView)
        MyBase.New(_view)
    End Sub

#End Region

#Region " Public methods "

    ''' <summary>
    ''' parentID is passed through InternalSave to the base Save as the owner id; a False result
    ''' raises an Exception with the report text.
    ''' </summary>
    Public Overrides Sub Save(ByVal parentID As Integer)
        If Me.InternalSave(parentID) = False Then
            Throw New Exception(Me.LastValidationReport.ToString)
        End If
    End Sub

    Public Overrides Function IsValid() As Boolean
        Return Me.InternalIsValid()
    End Function

    ''' <summary>
    ''' Returns True once the base Save returns; failures there surface as exceptions.
    ''' </summary>
    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean
        MyBase.Save(OwnerID)
        Return True
    End Function

    ''' <summary>
    ''' Like LCMaster.InternalIsValid, clears the stored report and returns the Valid flag without
    ''' re-running any rules.
    ''' </summary>
    Private Function InternalIsValid() As Boolean
        Me.LastValidationReport = Nothing
        Return Me.Valid
    End Function

#End Region
    Public Overrides Function GetXML() As String
        Return Me.GetXML(Me)
    End Function
#Region "Overrided functions."
    ''' <summary>
    ''' Forwards disposal to the base and releases nothing of its own.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
#End Region

End Class
#End Region
