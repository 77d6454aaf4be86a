''' <summary>
''' Keeps the excise-related entries of one transaction as a serializable record: register numbers
''' and dates, challan references, an arrears choice and two yes/no flags. Each property only reads
''' or writes one private field and implements the matching BELMEVEL.IExciseRules member. Four
''' subclasses reuse all of this storage unchanged, each adding only its own interface and
''' Serializable mark. Whichever kind is built, the same fields are carried and serialized.
''' </summary>
<Serializable()> Public Class ExciseRules
	Implements BELMEVEL.IExciseRules

	''' <summary>
	''' The register, TR6 and PLA numbers are Integers, so an unset one reads as 0 and cannot be
	''' told apart from a stored 0. ChallanNo, by contrast, is a String.
	''' </summary>
	Private mExMfg_RG23AIINo As Integer
	Private mExMfg_RG23CIINo As Integer
	Private mExMfg_RG23CInspectionDate As Date
	Private mExMfg_RG23CInstallationDate As Date
	Private mExMfg_RG23CUseDate As Date
	''' <summary>
	''' Booleans default to False, so an object that was never filled in reports no imported raw
	''' material and no capital goods purchase.
	''' </summary>
	Private mExMfg_RawMaterialImported As Boolean
	Private mExMfg_TR6ChallanNo As Integer
	Private mExMfg_PLASrNo As Integer
	''' <summary>
	''' Before any set, this reads as the eExciseArrears value numbered 0.
	''' </summary>
	Private mExMfg_Arrears As BELMEVEL.eExciseArrears
	Private mExMfg_ChallanNo As String
	Private mExMfg_ChallanDate As Date
	Private mExMfg_DutyTakeDate As Date
	Private mExMfg_CapitalGoodsPurchased As Boolean

	''' <summary>
	''' Any Date is accepted, Date.MinValue included. No ordering against the challan or register
	''' dates is checked.
	''' </summary>
	Public Property ExMfg_DutyTakeDate() As Date Implements BELMEVEL.IExciseRules.ExMfg_DutyTakeDate
		Get
			Return Me.mExMfg_DutyTakeDate
		End Get
		Set(ByVal value As Date)
			Me.mExMfg_DutyTakeDate = value
		End Set
	End Property

	Public Property ExMfg_RG23AIINo() As Integer Implements BELMEVEL.IExciseRules.ExMfg_RG23AIINo
		Get
			Return Me.mExMfg_RG23AIINo
		End Get
		Set(ByVal Value As Integer)
			Me.mExMfg_RG23AIINo = Value
		End Set
	End Property

	Public Property ExMfg_RG23CIINo() As Integer Implements BELMEVEL.IExciseRules.ExMfg_RG23CIINo
		Get
			Return Me.mExMfg_RG23CIINo
		End Get
		Set(ByVal Value As Integer)
			Me.mExMfg_RG23CIINo = Value
		End Set
	End Property

	Public Property ExMfg_RG23CInspectionDate() As Date Implements BELMEVEL.IExciseRules.ExMfg_RG23CInspectionDate
		Get
			Return Me.mExMfg_RG23CInspectionDate
		End Get
		Set(ByVal Value As Date)
			Me.mExMfg_RG23CInspectionDate = Value
		End Set
	End Property

	Public Property ExMfg_RG23CInstallationDate() As Date Implements BELMEVEL.IExciseRules.ExMfg_RG23CInstallationDate
		Get
			Return Me.mExMfg_RG23CInstallationDate
		End Get
		Set(ByVal Value As Date)
			Me.mExMfg_RG23CInstallationDate = Value
		End Set
	End Property

	Public Property ExMfg_RG23CUseDate() As Date Implements BELMEVEL.IExciseRules.ExMfg_RG23CUseDate
		Get
			Return Me.mExMfg_RG23CUseDate
		End Get
		Set(ByVal Value As Date)
			Me.mExMfg_RG23CUseDate = Value
		End Set
	End Property

	Public Property ExMfg_RawMaterialImported() As Boolean Implements BELMEVEL.IExciseRules.ExMfg_RawMaterialImported
		Get
			Return Me.mExMfg_RawMaterialImported
		End Get
		Set(ByVal Value As Boolean)
			Me.mExMfg_RawMaterialImported = Value
		End Set
	End Property

	Public Property ExMfg_TR6ChallanNo() As Integer Implements BELMEVEL.IExciseRules.ExMfg_TR6ChallanNo
		Get
			Return Me.mExMfg_TR6ChallanNo
		End Get
		Set(ByVal Value As Integer)
			Me.mExMfg_TR6ChallanNo = Value
		End Set
	End Property

	Public Property ExMfg_PLASrNo() As Integer Implements BELMEVEL.IExciseRules.ExMfg_PLASrNo
		Get
			Return Me.mExMfg_PLASrNo
		End Get
		Set(ByVal Value As Integer)
			Me.mExMfg_PLASrNo = Value
		End Set
	End Property

	''' <summary>
	''' The setter does not check that the value is a defined eExciseArrears member, because a VB
	''' enum variable accepts any value of its underlying type.
	''' </summary>
	Public Property ExMfg_Arrears() As BELMEVEL.eExciseArrears Implements BELMEVEL.IExciseRules.ExMfg_Arrears
		Get
			Return Me.mExMfg_Arrears
		End Get
		Set(ByVal Value As BELMEVEL.eExciseArrears)
			Me.mExMfg_Arrears = Value
		End Set
	End Property

	Public Property ExMfg_ChallanNo() As String Implements BELMEVEL.IExciseRules.ExMfg_ChallanNo
		Get
			Return Me.mExMfg_ChallanNo
		End Get
		Set(ByVal Value As String)
			Me.mExMfg_ChallanNo = Value
		End Set
	End Property

	Public Property ExMfg_ChallanDate() As Date Implements BELMEVEL.IExciseRules.ExMfg_ChallanDate
		Get
			Return Me.mExMfg_ChallanDate
		End Get
		Set(ByVal Value As Date)
			Me.mExMfg_ChallanDate = Value
		End Set
	End Property

	Public Property ExMfg_CapitalGoodsPurchased() As Boolean Implements BELMEVEL.IExciseRules.ExMfg_CapitalGoodsPurchased
		Get
			Return Me.mExMfg_CapitalGoodsPurchased
		End Get
		Set(ByVal value As Boolean)
			Me.mExMfg_CapitalGoodsPurchased = value
		End Set
	End Property

End Class

''' <summary>
''' SerializableAttribute is not inherited, so each subclass repeats it. Without it, serializing an
''' instance would fail even though ExciseRules itself is marked.
''' </summary>
<Serializable()> Public Class PurchaseInvoiceExciseRules
	Inherits ExciseRules
	Implements BELMEVEL.IPurchaseInvoiceExciseRules

End Class

''' <summary>
''' This class has the same fields and behaviour as ExciseRules and differs only in the interface it
''' declares.
''' </summary>
<Serializable()> Public Class CreditNoteInvoiceExciseRules
	Inherits ExciseRules
	Implements BELMEVEL.ICreditNoteInvoiceExciseRules

End Class

<Serializable()> Public Class PaymentExciseRules
	Inherits ExciseRules
	Implements BELMEVEL.IPaymentExciseRules

End Class

''' <summary>
''' Like the other subclasses it adds no state, so turning one kind into another means copying each
''' property across.
''' </summary>
<Serializable()> Public Class ReceiptExciseRules
	Inherits ExciseRules
	Implements BELMEVEL.IReceiptExciseRules

End Class
