Imports BELMEVEL

''' <summary>
''' Marked serializable, so any field added to this class must itself be serializable.
''' </summary>
<Serializable()> _
Public Class ReportOptionsBase
	Inherits CompareObject
	Implements BELMEVEL.IDisplayOptions

	Private mStartDate As DateTime
	Private mEndDate As DateTime
	Private mTitle As String
	Private mScaleFactor As Decimal
	Private mCompanyKey As Integer
	Private mAppearanceOfNames As eAppearanceOfNames
	Private mCurrencySymbol As String
	Private mCurrencyExchangeRate As Decimal

	''' <summary>How the amounts of a report are aligned.</summary>
	Public Enum eAlignment
		LeftAlign
		RightAlign
	End Enum

	Public Sub New()
	End Sub

	''' <summary>The date the report runs to, taken from the report window before the options are customized (guess from the name).</summary>
	Public Property SysTo() As Date

	Public Property CurrencySymbol() As String
		Get
			Return mCurrencySymbol
		End Get
		Set(ByVal Value As String)
			mCurrencySymbol = Value
		End Set
	End Property

	Public Property CurrencyExchangeRate() As Decimal
		Get
			Return mCurrencyExchangeRate
		End Get
		Set(ByVal Value As Decimal)
			mCurrencyExchangeRate = Value
		End Set
	End Property

	Public Property StartDate() As DateTime Implements BELMEVEL.IDisplayOptions.StartDate
		Get
			Return Me.mStartDate
		End Get
		Set(ByVal Value As DateTime)
			Me.mStartDate = Value
		End Set
	End Property

	Public Property EndDate() As DateTime Implements BELMEVEL.IDisplayOptions.EndDate
		Get
			Return Me.mEndDate
		End Get
		Set(ByVal Value As DateTime)
			Me.mEndDate = Value
		End Set
	End Property

	Public Property Title() As String Implements BELMEVEL.IDisplayOptions.Title
		Get
			Return Me.mTitle
		End Get
		Set(ByVal Value As String)
			Me.mTitle = Value
		End Set
	End Property

	Public Property ScaleFactor() As Decimal Implements BELMEVEL.IDisplayOptions.ScaleFactor
		Get
			' The stored value works as a key, not as the factor returned. It is truncated to
			' Int32, located in ScaleFactorArray, and the ScaleFactorList entry at that index
			' is returned. Values outside the Int32 range throw OverflowException.
			Return (ScaleFactorList(ScaleFactorArray.IndexOf(Decimal.ToInt32(Me.mScaleFactor)))) ' Default Scale Factor
		End Get
		Set(ByVal Value As Decimal)
			Me.mScaleFactor = Value
		End Set
	End Property

	Public Property CompanyKey() As Integer Implements BELMEVEL.IDisplayOptions.CompanyKey
		Get
			Return Me.mCompanyKey
		End Get
		Set(ByVal Value As Integer)
			Me.mCompanyKey = Value
		End Set
	End Property

	Public Property AppearanceOfNames() As eAppearanceOfNames Implements BELMEVEL.IDisplayOptions.AppearanceOfNames
		Get
			Return Me.mAppearanceOfNames
		End Get
		Set(ByVal Value As eAppearanceOfNames)
			Me.mAppearanceOfNames = Value
		End Set
	End Property

	''' <summary>
	''' Does nothing at this level; any reset behaviour comes from overrides.
	''' </summary>
	Public Overridable Sub Reset() Implements IDisplayOptions.Reset
	End Sub

	''' <summary>
	''' Reads the same field as CurrencySymbol.
	''' </summary>
	Public Function x() As String
		Return Me.mCurrencySymbol
	End Function

	''' <summary>
	''' Writes the same field as CurrencySymbol.
	''' </summary>
	Public Sub x(ByVal value As String)
		Me.mCurrencySymbol = value
	End Sub
	''' <summary>
	''' A deep copy of the options (through binary serialization, so every field must be
	''' serializable); a dialog edits the copy and the report keeps its own until OK.
	''' </summary>
	Public Function Clone() As Object
		Dim bf As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
		Using st As New System.IO.MemoryStream
			bf.Serialize(st, Me)
			st.Position = 0
			Return bf.Deserialize(st)
		End Using
	End Function

	''' <summary>The same deep copy as Clone.</summary>
	Public Function GetClone() As Object
		Return Clone()
	End Function

	''' <summary>The options were changed since the report was last built from them.</summary>
	Public Property IsDirty As Boolean

	''' <summary>The report's period as shown in its heading: "from to".</summary>
	Public Overridable Function GetDateRange() As String
		Return Format(StartDate, "dd-MMM-yyyy") & " to " & Format(EndDate, "dd-MMM-yyyy")
	End Function

	''' <summary>Takes the options the report was opened with as the ones to build it from.</summary>
	Public Overridable Sub SetReportParameter()
		IsDirty = True
	End Sub

	''' <summary>The columns of a multi-column report (one per period or company), and the report's place in a merge.</summary>
	Public ReadOnly Property Columns As New List(Of ReportColumn)
	Public Property SerialNumber As Integer
	Private Shared mLastSerialNumber As Integer

	''' <summary>Gives these options the next serial number, so merged columns keep their order.</summary>
	Public Sub GenerateSerialNumber()
		SerialNumber = System.Threading.Interlocked.Increment(mLastSerialNumber)
	End Sub

	''' <summary>Adds a column for startDate..endDate of the company companyKey.</summary>
	Public Sub AddColumn(ByVal startDate As Date, ByVal endDate As Date, ByVal companyKey As Integer)
		Columns.Add(New ReportColumn("C" & (Columns.Count + 1).ToString(), startDate, endDate, companyKey))
	End Sub

	''' <summary>Removes the column with the ID columnID; returns these options.</summary>
	Public Function RemoveColumn(ByVal columnID As String) As Object
		Columns.RemoveAll(Function(c) c.ID = columnID)
		Return Me
	End Function

	''' <summary>
	''' The options of each column: a copy of these options per column, dated and keyed by it
	''' (one copy of these options when there are no columns). The array is of this options type.
	''' </summary>
	Public Function UpdateList(ByVal options As Object) As Object
		Dim n As Integer = Math.Max(1, Columns.Count)
		Dim list As Array = Array.CreateInstance(Me.GetType(), n)
		For i As Integer = 0 To n - 1
			Dim copy As ReportOptionsBase = CType(Clone(), ReportOptionsBase)
			If Columns.Count > 0 Then
				copy.StartDate = Columns(i).StartDate
				copy.EndDate = Columns(i).EndDate
				copy.CompanyKey = Columns(i).CompanyKey
			End If
			list.SetValue(copy, i)
		Next
		Return list
	End Function

	''' <summary>The settings file the report's options were taken from (empty: the defaults).</summary>
	Public Property FileName As String

	Public Sub SetValue_Filename(ByVal fileName As String)
		Me.FileName = fileName
	End Sub

	''' <summary>The settings an options dialog saves by control name (see CustomizeProperty); For Each walks them.</summary>
	Public ReadOnly Property CustomProperties As New List(Of CustomizeProperty)

	Public Function GetEnumerator() As IEnumerator
		Return CustomProperties.GetEnumerator()
	End Function

End Class
