' Models a payroll payment head as a master entity and stores it in the PaymentHeads table.
' PaymentHead keeps its values in private fields, and most setters mark it dirty. Its Save inserts
' the row while the key is still 0 and updates it afterwards, with plug-in calls before and after.
' SaveAs creates an accounting ledger for the head, either locally or by sending a create command
' over the view's connection. PaymentHeadsView builds heads bound to itself, keeps the ones it
' creates and saves them in creation order, and gives each head its connection.
#Region " Imports "

Imports ADODB

Imports BELMEVEL.Core
Imports BELMEVEL.DBUtils

#End Region

#Region " PaymentHead "

''' <summary>
''' Values are read and written through paired Get/Set helpers. The key field stays 0 until the
''' first Save inserts a row and receives the new identity.
''' </summary>
<Serializable()> _
Public Class PaymentHead
	Inherits BaseMasterEntity
	Implements IPaymentHead

#Region " Class Member Declarations "
	''' <summary>
	''' Casts the base view to the payment-head view. Heads built by PaymentHeadsView or GetView
	''' supply that type, and SaveAs needs it for its Connection.
	''' </summary>
	Public Overloads ReadOnly Property View() As IPaymentHeadView Implements IPaymentHead.View
		Get
			Return CType(MyBase.View, IPaymentHeadView)
		End Get
	End Property

	''' <summary>
	''' Defaults to Amount, so a new head that never sets TaxSign saves that value.
	''' </summary>
	Private _taxSign As Enums.eTaxSign = Enums.eTaxSign.Amount

	Private _printInPaySlip As Boolean
	Private _printName As String
#End Region

#Region " Constructor "
	Public Sub New(ByVal _view As PaymentHeadsView, ByVal row As DataRow)
		MyBase.New(_view)
	End Sub

	Public Sub New(ByVal _view As PaymentHeadsView)
		MyBase.New(_view)
	End Sub

	Public Sub New()
		MyBase.New(Nothing)
	End Sub
#End Region

	'End Constructor
#Region " IDisposable Interface Members "
	''' <summary>
	''' Sub-entities are released only on a managed dispose of a head that is not yet disposed. A
	''' call with disposing False does nothing here.
	''' </summary>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If Not Me.IsDisposed Then
			If disposing Then
				ResetSubEntities()
			End If
		End If
	End Sub
#End Region

#Region " Stored values "
	Private _ledgerID As Integer
	Private _remoteID As String
	Private _alterID As Integer
	Private _name As String
	Private _abbreviation As String
	Private _isBlocked As Boolean

	''' <summary>The key of the head (its primary key).</summary>
	Public ReadOnly Property ID() As Integer
		Get
			Return PrimaryKey
		End Get
	End Property

	Private Function GetLedgerID() As Integer
		Return _ledgerID
	End Function

	Private Function GetRemoteID() As String
		Return _remoteID
	End Function

	Private Function GetAlterID() As Integer
		Return _alterID
	End Function

	''' <summary>
	''' Unlike the Name, Abbreviation and IsBlocked setters, changing AlterID does not mark the head
	''' dirty.
	''' </summary>
	Private Sub SetAlterId(ByVal value As Integer)
		_alterID = value
	End Sub

	Private Function GetName() As String
		Return _name
	End Function

	Private Sub SetName(ByVal value As String)
		_name = value
		MarkAsDirty()
	End Sub

	Private Function GetAbbreviation() As String
		Return _abbreviation
	End Function

	Private Sub SetAbbreviation(ByVal value As String)
		_abbreviation = value
		MarkAsDirty()
	End Sub

	Private Function GetIsBlocked() As Boolean
		Return _isBlocked
	End Function

	Private Sub SetIsBlocked(ByVal value As Boolean)
		_isBlocked = value
		MarkAsDirty()
	End Sub

	''' <summary>Guess: a head is system defined when its ledger is one of the program's own
	''' (created by no user, ledger ID below 1).</summary>
	Private Function GetIsSystemDefined() As Boolean
		' The test is strictly negative. A ledger ID of 0, the default for a head never given a
		' ledger, counts as user defined, as does 5; only -1 or lower counts as system defined.
		Return _ledgerID < 0
	End Function

	''' <summary>Guess: a payment head keeps no sub-entities (formula, slabs) loaded here, so
	''' there is nothing to release.</summary>
	Private Sub ResetSubEntities()
	End Sub
#End Region

#Region " IPaymentHead Interface "
	Public ReadOnly Property LedgerID() As Integer Implements IPaymentHead.LedgerID
		Get
			Return Me.GetLedgerID()
		End Get
	End Property

	Public Shadows ReadOnly Property RemoteID() As String Implements IPaymentHead.RemoteID
		Get
			Return Me.GetRemoteID()
		End Get
	End Property

	Private Property AlterID() As Integer
		Get
			Return Me.GetAlterID()
		End Get
		Set(ByVal Value As Integer)
			Me.SetAlterId(value)
		End Set
	End Property

	Public Shadows Property Name() As String Implements IPaymentHead.Name
		Get
			Return Me.GetName()
		End Get
		Set(ByVal Value As String)
			Me.SetName(value)
		End Set
	End Property

	Public Shadows Property Abbreviation() As String Implements IPaymentHead.Abbreviation
		Get
			Return Me.GetAbbreviation()
		End Get
		Set(ByVal value As String)
			Me.SetAbbreviation(value)
		End Set
	End Property

	Public Shadows Property IsBlocked() As Boolean Implements IPaymentHead.IsBlocked
		Get
			Return Me.GetIsBlocked()
		End Get
		Set(ByVal value As Boolean)
			Me.SetIsBlocked(value)
		End Set
	End Property


	Public Shadows ReadOnly Property IsSystemDefined() As Boolean Implements IPaymentHead.IsSystemDefined
		Get
			Return Me.GetIsSystemDefined()
		End Get
	End Property


	Public Shadows Property PrintInPaySlip() As Boolean Implements IPaymentHead.PrintInPaySlip
		Get
			Return _printInPaySlip
		End Get
		Set(ByVal value As Boolean)
			_printInPaySlip = value
			Me.MarkAsDirty()
		End Set
	End Property


	Public Shadows Property PrintName() As String Implements IPaymentHead.PrintName
		Get
			Return _printName
		End Get
		Set(ByVal value As String)
			_printName = value
			Me.MarkAsDirty()
		End Set
	End Property

	Private _tax As Decimal

	Public Shadows Property Tax() As Decimal Implements IPaymentHead.Tax
		Get
			Return _tax
		End Get
		Set(ByVal value As Decimal)
			_tax = Value
			Me.MarkAsDirty()
		End Set
	End Property

	Private _taxable As Boolean
	Public Shadows Property Taxable() As Boolean Implements IPaymentHead.Taxable
		Get
			Return _taxable
		End Get
		Set(ByVal value As Boolean)
			_taxable = Value
			Me.MarkAsDirty()
		End Set
	End Property

	Public Property TaxSign() As Enums.eTaxSign Implements IPaymentHead.TaxSign
		Get
			Return _taxSign
		End Get
		Set(ByVal Value As Enums.eTaxSign)
			_taxSign = Value
			Me.MarkAsDirty()
		End Set
	End Property

	''' <summary>
	''' These three auto-properties change without marking the head dirty, but Save still writes
	''' them because it always sends every column.
	''' </summary>
	Public Property AffectsESIC As Boolean

	Public Property AffectsPF As Boolean

	Public Property UseForGratuity As Boolean


	Public Overrides Sub Delete()
		MyBase.Delete()
	End Sub
	Public Overrides Function IsValid() As Boolean
		MyBase.IsValid()
		Return InternalIsValid()
	End Function
	''' <summary>Allowance or deduction.</summary>
	Public Property HeadType As Enums.ePaymentHeadType

	Private _key As Integer

	''' <summary>
	''' Starts at 0 and is set only by Save from SCOPE_IDENTITY, so 0 means the head has no row yet.
	''' </summary>
	Public Overrides ReadOnly Property PrimaryKey() As Integer
		Get
			Return _key
		End Get
	End Property

	''' <summary>
	''' Adds the head to PaymentHeads, or stores it again once it is saved; the business-logic
	''' plug-ins run before and after.
	''' </summary>
	Public Overrides Sub Save()
		' Pre-save plug-ins run before the base save and the table write, so they can still change
		' the values that get stored.
		PluginManager.RunPreSave(Me)
		MyBase.Save()
		' Position matters: element n binds to @Pn, so Name is @P0 and _key is @P12, and enums go
		' as their integer values. The INSERT uses only @P0 to @P11, while the UPDATE needs @P12
		' for its WHERE.
		Dim values As Object() = {Name, Abbreviation, PrintName, CInt(HeadType), IsBlocked, PrintInPaySlip, Taxable, Tax, CInt(TaxSign), AffectsESIC, AffectsPF, UseForGratuity, _key}
		' A key of 0 means the head is not yet stored. For example, a fresh head inserts,
		' SCOPE_IDENTITY returns 42, and _key becomes 42, so the next Save updates the row WHERE
		' ID = 42.
		If _key = 0 Then
			_key = CInt(PayrollQuery.Scalar("INSERT INTO PaymentHeads (Name, Abbreviation, PrintName, HeadType, IsBlocked, PrintInPaySlip, Taxable, Tax, TaxSign, AffectsESIC, AffectsPF, UseForGratuity) VALUES (@P0, @P1, @P2, @P3, @P4, @P5, @P6, @P7, @P8, @P9, @P10, @P11); SELECT SCOPE_IDENTITY()", values))
		Else
			PayrollQuery.Scalar("UPDATE PaymentHeads SET Name = @P0, Abbreviation = @P1, PrintName = @P2, HeadType = @P3, IsBlocked = @P4, PrintInPaySlip = @P5, Taxable = @P6, Tax = @P7, TaxSign = @P8, AffectsESIC = @P9, AffectsPF = @P10, UseForGratuity = @P11 WHERE ID = @P12", values)
		End If
		' Runs after the table write and before the post-save plug-ins, so those see the head with
		' its final key.
		M_DbDataStore.ExecuteQuery(Me.GetXML)
		PluginManager.RunPostSave(Me)
	End Sub

	''' <summary>
	''' Creates a new ledger named newName for this head and leaves the head's own row and fields as
	''' they are. The ledger takes the head's abbreviation as alias, a fresh GUID as remote ID, zero
	''' credit settings and a source flag pointing back to this head's ID.
	''' </summary>
	Public Overridable Overloads Sub SaveAs(ByVal newName As String) Implements IPaymentHead.SaveAs
		If Me.View.Connection.Instance.IsWorkingLocal Then
			Dim ledgers As BELMEVELLedgers = New BELMEVELLedgers()
			' Ledgers are loaded for creator -1 when the head's current name is a system-defined
			' ledger, and otherwise for the signed-in user. The Find below then looks up the
			' ledger named after this head to copy its group.
			ledgers.Load("CREATORID = " & If(BELMEVELLedger.IsSystemDefined(Me.Name), -1, BELMEVELConnection.GetUserId))
			Dim paymentHeadLedger As BELMEVELLedger = New BELMEVELLedger()
			With paymentHeadLedger
				.Name = newName
				.Alias = Me.Abbreviation
				.RemoteID = System.Guid.NewGuid.ToString()
				.Group = ledgers.Find(Me.Name).Group
				.CurrencyName = "₹"
				.CreditPeriod = 0
				.CreditLimit = 0
				.CreditPrd = 0
				.SetSourceFlag(LedgerSource.SourceType.PaymentHead, Me.ID, LedgerSource.StaticID.PayrollPaymentHead)
				Call .SaveXML()
			End With
		Else
			' On this path the ledger is not saved directly: its XML is prefixed with the command
			' word "Create " and sent over the view's connection. The group is looked up by a
			' fixed name rather than copied from an existing ledger.
			Dim createPH As String = "Create "
			Dim paymentHeadLedger As BELMEVELLedger = New BELMEVELLedger()
			With paymentHeadLedger
				.Name = newName
				.Alias = Me.Abbreviation
				.RemoteID = System.Guid.NewGuid.ToString()
				.Group = BELMEVELLedger.FindGroupId("Payroll-Payment Head")
				.CurrencyName = "₹"
				.CreditPeriod = 0
				.CreditLimit = 0
				.CreditPrd = 0
				.SetSourceFlag(LedgerSource.SourceType.PaymentHead, Me.ID, LedgerSource.StaticID.PayrollPaymentHead)
				createPH += .GetXML()
			End With
			Me.View.Connection.ExecuteQuery(createPH)
		End If
	End Sub
	Public Overrides Function GetXML() As String
		Return ""
	End Function

	Public Overrides Function LoadXML(ByVal xml As String) As Boolean
		Return True
	End Function

	Private Function InternalIsValid() As Boolean
		Return True
	End Function

#End Region
	''' <summary>
	''' Lets the base class build a fresh PaymentHeadsView when it needs one for this head.
	''' </summary>
	Protected Overrides Function GetView() As IBaseView
		Return New PaymentHeadsView
	End Function

End Class

<Serializable()> _
Public Class PaymentHeadsView
	Inherits BaseMasterView
	Implements IPaymentHeadView

#Region " Constructor "
	''' <summary>
	''' All three constructors pass Nothing to the base view, so the argument chosen does not change
	''' how the view starts.
	''' </summary>
	Public Sub New(ByVal bLoadAllData As Boolean)
		MyBase.New(Nothing, Nothing)
	End Sub

	Public Sub New()
		MyBase.New(Nothing, Nothing)
	End Sub

	Public Sub New(ByVal sFilter As String)
		MyBase.New(Nothing, Nothing)
	End Sub
#End Region

	'End Constructor

	Public Overridable Overloads Function CreatePaymentHeads() As IPaymentHead Implements IPaymentHeadView.CreatePaymentHeads
		' The new head is bound to this view and kept in _heads, which is the only way a head
		' joins the list that Save walks.
		Dim paymentHead As IPaymentHead
		paymentHead = New PaymentHead(Me)
		_heads.Add(paymentHead)
		Return paymentHead
	End Function

	Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity
		Return MyBase.GetByPrimaryKey(id)
	End Function

	''' <summary>
	''' Heads built from data rows are not added to _heads, so the view's Save does not reach them.
	''' </summary>
	Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
		Return New PaymentHead(Me, row)
	End Function

	Protected Overrides Function GetViewQuery() As String
		Dim viewQuery As String

		Return viewQuery
	End Function

	''' <summary>
	''' Each view has one connection, created with it; heads bound to the view reach it through
	''' View.Connection in SaveAs.
	''' </summary>
	Private ReadOnly m_Connection As New PayrollConnection()
	Public ReadOnly Property Connection() As PayrollConnection Implements IPaymentHeadView.Connection
		Get
			Return m_Connection
		End Get
	End Property

	''' <summary>The heads made by this view (CreatePaymentHeads).</summary>
	Private ReadOnly _heads As New List(Of IPaymentHead)

	''' <summary>Saves every payment head the view holds.</summary>
	Public Sub Save() Implements IPaymentHeadView.Save
		' Saves in creation order, one head at a time through its own Save, so each runs its
		' plug-ins and gets its key. An empty list saves nothing.
		For Each head As IPaymentHead In _heads
			CType(head, IBaseMasterEntity).Save()
		Next
	End Sub

	Public Function GetXML() As String Implements IPaymentHeadView.GetXML
		Return CType(Me, IPaymentHead).GetXML()
	End Function

End Class

#End Region
