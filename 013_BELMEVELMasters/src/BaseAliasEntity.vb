''' <summary>
''' Business Logic
''' </summary>
<Serializable()> _
Public Class BaseAliasEntity : Inherits BaseChildEntity

#Region "Constructors"
	''' <summary>
	''' Both constructors drop their arguments and pass Nothing to the base, so the record starts
	''' with no view and no row.
	''' </summary>
	Public Sub New(ByVal _view As IBaseChildView, ByVal row As DataRow)
		MyBase.New(DirectCast(Nothing, BaseView))
	End Sub

	Public Sub New(ByVal _view As IBaseView)
		MyBase.New(DirectCast(Nothing, BaseView))
	End Sub
#End Region

	''' <summary>The alias text (the row's Alias column).</summary>
	Protected Property m_text() As String
		Get
			' With no row, reads give an empty string. The first set creates a row (on a
			' standalone table when there is no view) and adds an Alias column to it.
			Return CStr(GetColumnValue("Alias", ""))
		End Get
		Set(ByVal value As String)
			SetColumnValue("Alias", value)
		End Set
	End Property

#Region "Protected Methods"
	Protected Overridable Function InternalContains(ByVal name As String) As Boolean
		Return False
	End Function

	Protected Overridable Function InternalSave(ByVal parentID As Integer, ByVal [alias] As String) As Boolean
		Return False
	End Function

	Protected Overridable Function InternalIsValid(ByVal OwnerEntity As IBaseEntity, ByVal sParentTableName As String, ByVal Text As String) As Boolean
		Return False
	End Function

	Protected Function GetAliasXML(ByVal sAliasName As String, Optional ByVal TagName As String = "NAME") As String
		Return ""
	End Function

#End Region
End Class
