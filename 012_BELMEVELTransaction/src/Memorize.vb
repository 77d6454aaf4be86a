' Holds one memorized-document record (name, reminder flag, frequency text and start date) and
' moves it to and from storage through MemorizeDAL. The ID constructor reads the row up front.
' Save then inserts or updates depending on whether an ID is held, and Delete removes the held ID.
' VoucherID and TotalAmount are written only on the insert path.
#Region " Imports "

Imports BELMEVEL.DAL
Imports TPPloader
Imports UtilityLibrary
Imports ADODB
Imports BELMEVEL.Reports
Imports Common

#End Region

Public Class Memorize
	Private mDocumentname As String
	Private mRemindMe As Boolean
	Private mHowOften As String
	Private mStartDate As Date
	Private mVouchersID As Integer
	''' <summary>
	''' Table read by the ID constructor. LoadData copies row 0 from it again, so it needs that
	''' constructor and a non-empty result.
	''' </summary>
	Private dt As DataTable

	Public Sub New()

	End Sub

	''' <summary>
	''' With no matching row every field keeps its default, so mVouchersID stays 0 and a later Save
	''' inserts a new record instead of updating.
	''' </summary>
	Public Sub New(ByVal ID As Integer)
		dt = GetData(ID)
		If dt.Rows.Count = 0 Then
			Exit Sub
		End If
		With dt.Rows(0)
			mVouchersID = .Item("ID")
			mDocumentname = .Item("DocumentName")
			mRemindMe = .Item("RemindMe")
			mHowOften = .Item("HowOften")
			mStartDate = .Item("StartDate")
		End With
	End Sub

#Region "Properties"
	Public Property VouchersID() As Integer
		Get
			Return mVouchersID
		End Get
		Set(ByVal Value As Integer)
			mVouchersID = Value
		End Set
	End Property

	''' <summary>The voucher memorized and its amount (kept with a new entry).</summary>
	Public Property VoucherID As Integer
	Public Property TotalAmount As Decimal

	Public Property DocumentName() As String
		Get
			Return mDocumentname
		End Get
		Set(ByVal Value As String)
			mDocumentname = Value
		End Set
	End Property

	Public Property RemindMe() As Boolean
		Get
			Return mRemindMe
		End Get
		Set(ByVal Value As Boolean)
			mRemindMe = Value
		End Set
	End Property

	Public Property HowOften() As String
		Get
			Return mHowOften
		End Get
		Set(ByVal Value As String)
			mHowOften = Value
		End Set
	End Property

	Public Property StartDate() As Date
		Get
			Return mStartDate
		End Get
		Set(ByVal Value As Date)
			mStartDate = Value
		End Set
	End Property
#End Region

#Region "Methods"

	''' <summary>
	''' A failed delete shows message S05. The caller gets no result, so it cannot tell success from
	''' failure.
	''' </summary>
	Public Sub Delete()
		Dim Success As Boolean
		Success = DeleteData(mVouchersID)
		If Success = False Then
			LoadMsgBox.ShowDialog(LoadMsgBox.GetMessage("S05"))
			Exit Sub
		End If
	End Sub

	''' <summary>
	''' Trim turns Nothing into an empty string, so a name that is Nothing or only spaces counts as
	''' invalid.
	''' </summary>
	Public Function IsValid() As Boolean
		Select Case Trim(mDocumentname)
			Case ""
				Return False
			Case Else
				Return True
		End Select
	End Function

	Public Sub LoadData()
		mDocumentname = dt.Rows(0).Item("DocumentName")
		mRemindMe = dt.Rows(0).Item("RemindMe")
		mHowOften = dt.Rows(0).Item("HowOften")
		mStartDate = dt.Rows(0).Item("StartDate")
	End Sub

	''' <summary>
	''' An ID of 0 marks an unsaved record and routes to Insert, the only call that also passes
	''' VoucherID and TotalAmount. The update call does not pass them.
	''' </summary>
	Public Function Save() As Boolean
		If mVouchersID = 0 Then
			Return InsertData(DocumentName, RemindMe, HowOften, StartDate)
		Else
			Return UpdateData(mVouchersID, DocumentName, RemindMe, HowOften, StartDate)
		End If
	End Function

	Public Sub Dispose()
	End Sub

	''' <summary>
	''' Each helper builds its own MemorizeDAL for a single call.
	''' </summary>
	Private Function GetData(ByVal ID As Integer) As DataTable
		Return New MemorizeDAL().GetData(ID)
	End Function

	Private Function InsertData(ByVal DocumentName As String, ByVal RemindMe As Boolean, ByVal HowOften As String, ByVal StartDate As Date) As Boolean
		Return New MemorizeDAL().Insert(DocumentName, RemindMe, HowOften, StartDate, VoucherID, TotalAmount)
	End Function

	Private Function UpdateData(ByVal ID As Integer, ByVal DocumentName As String, ByVal RemindMe As Boolean, ByVal HowOften As String, ByVal StartDate As Date) As Boolean
		Return New MemorizeDAL().Save(ID, DocumentName, RemindMe, HowOften, StartDate)
	End Function

	Private Function DeleteData(ByVal ID As Integer) As Boolean
		Return New MemorizeDAL().Delete(ID)
	End Function


#End Region

End Class
