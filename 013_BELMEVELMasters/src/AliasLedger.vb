' Wraps a single alias record of a ledger for use inside an AliasLedgerView, which creates
' instances from data rows through GetEntityFromDataRow. Both constructors pass the view and an
' optional row to BaseAliasEntity. View and Text return that base class's m_view and m_text, and
' GetXML serialises the entity as an AliasLedger element.
Imports System.Data.SqlClient

<Serializable()> Public Class AliasLedger
Inherits BaseAliasEntity
Implements IAliasLedger

#Region "Constructors"
Public Sub New(ByVal _view As AliasLedgerView, ByVal row As DataRow)
	MyBase.New(_view, row)
End Sub

   ''' <summary>
   ''' Supplies Nothing as the row for an entity not yet backed by data.
   ''' </summary>
   Public Sub New(ByVal _view As AliasLedgerView)
       MyBase.New(_view, Nothing)
   End Sub

#End Region

   Public ReadOnly Property View() As IAliasLedgerView Implements IAliasLedger.View
       Get
           Return m_view
       End Get
End Property

Public Property Text() As String Implements IAliasLedger.Text
	Get
		Return m_text
	End Get
	Set(ByVal Value As String)
	End Set
End Property

   Public Function Contains(ByVal name As String) As Boolean Implements IAliasLedger.Contains

   End Function

   Public Overrides Sub Save(ByVal Id As Integer)

   End Sub

   Public Overrides Function IsValid() As Boolean

   End Function

''' <summary>
''' Narrows the inherited m_view to AliasLedgerView before returning it as IBaseView.
''' </summary>
Protected Overrides Function GetView() As IBaseView
	Dim aView As AliasLedgerView
	aView = m_view
	Return aView
End Function

Public Overrides Function GetXML() As String
	Dim sb As New System.Text.StringBuilder(1000)
	sb.Append("<AliasLedger >")

	sb.Append("</AliasLedger>")
	Return sb.ToString

   End Function
#Region "Command Part"
#End Region

#Region " Business Rules "

#End Region

End Class
