''' <summary>
''' Carries voucher-extract report options as a serializable object: daybook and sales-extract
''' flags, display flags, and the voucher type as an ID plus an abbreviation and a name. Each
''' property simply stores into and returns its private field, fulfilling IParamVoucherExtract,
''' while the start and end dates the form sets come from ReportOptionsBase.
''' </summary>
<Serializable()> _
Public Class ParamVoucherExtract
	Inherits ReportOptionsBase
	Implements IParamVoucherExtract

#Region " IParamVoucherExtract Implementation  "

	Private mFromDaybook As Boolean

	Private mIsSalesExtract As Boolean
	Private mShowDetailed As Boolean
	Private mExpandToAllLevel As Boolean
	Private mShowColumnar As Boolean
	Private mShowExtract As Boolean
	''' <summary>
	''' VchType, VchAbbr and VchTypeName are stored separately and never kept in step; the strings
	''' start as Nothing and the ID as 0, which the form's title treats as no voucher type chosen.
	''' </summary>
	Private mVchType As Int32
	Private mVchAbbr As String
	Private mVchTypeName As String
	Public Property FromDaybook() As Boolean Implements IParamVoucherExtract.FromDaybook
		Get
			Return mFromDaybook
		End Get
		Set(ByVal Value As Boolean)
			mFromDaybook = Value
		End Set
	End Property

	Public Property IsSalesExtract() As Boolean Implements IParamVoucherExtract.IsSalesExtract
		Get
			Return mIsSalesExtract
		End Get
		Set(ByVal Value As Boolean)
			mIsSalesExtract = Value
		End Set
	End Property

	Public Property ShowDetailed() As Boolean Implements IParamVoucherExtract.ShowDetailed
		Get
			Return mShowDetailed
		End Get
		Set(ByVal Value As Boolean)
			mShowDetailed = Value
		End Set
	End Property

	Public Property ExpandToAllLevel() As Boolean Implements IParamVoucherExtract.ExpandToAllLevel
		Get
			Return mExpandToAllLevel
		End Get
		Set(ByVal Value As Boolean)
			mExpandToAllLevel = Value
		End Set
	End Property

	Public Property ShowColumnar() As Boolean Implements IParamVoucherExtract.ShowColumnar
		Get
			Return mShowColumnar
		End Get
		Set(ByVal Value As Boolean)
			mShowColumnar = Value
		End Set
	End Property

	Public Property ShowExtract() As Boolean Implements IParamVoucherExtract.ShowExtract
		Get
			Return mShowExtract
		End Get
		Set(ByVal Value As Boolean)
			mShowExtract = Value
		End Set
	End Property

	Public Property VchType() As Int32 Implements IParamVoucherExtract.VchType
		Get
			Return mVchType
		End Get
		Set(ByVal Value As Int32)
			mVchType = Value
		End Set
	End Property

	Public Property VchAbbr() As String Implements IParamVoucherExtract.VchAbbr
		Get
			Return mVchAbbr
		End Get
		Set(ByVal Value As String)
			mVchAbbr = Value
		End Set
	End Property

	Public Property VchTypeName() As String Implements IParamVoucherExtract.VchTypeName
		Get
			Return mVchTypeName
		End Get
		Set(ByVal Value As String)
			mVchTypeName = Value
		End Set
	End Property

#End Region

	Public Sub New()
		' Runs the base constructor explicitly; all fields here start at their defaults.
		MyBase.New()
	End Sub

	Public Overrides Sub Reset()

	End Sub
End Class
