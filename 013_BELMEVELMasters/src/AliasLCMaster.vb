' Represents one alias record of an LCMaster, created by an AliasLCMasterView from its rows
' through GetEntityFromDataRow. Construction goes through BaseAliasEntity with the owning view and
' either a row or Nothing. The View and Text properties expose the base fields m_view and m_text
' under IAliasLCMaster, and GetXML returns an element named after the class.
Imports System.Data.SqlClient

<Serializable()> Public Class AliasLCMaster
   Inherits BaseAliasEntity
       Implements IAliasLCMaster

#Region "Constructors"
   Public Sub New(ByVal _view As AliasLCMasterView, ByVal row As DataRow)
       MyBase.New(_view, row)
   End Sub

   ''' <summary>
   ''' Builds an entity that has no data row behind it.
   ''' </summary>
   Public Sub New(ByVal _view As AliasLCMasterView)
       MyBase.New(_view, Nothing)
   End Sub

#End Region

   Public ReadOnly Property View() As IAliasLCMasterView Implements IAliasLCMaster.View
       Get
           Return m_view
       End Get
   End Property

   Public Property Text() As String Implements IAliasLCMaster.Text
       Get
           Return m_text
       End Get
       Set(ByVal Value As String)
       End Set
   End Property

   Public Function Contains(ByVal name As String) As Boolean Implements IAliasLCMaster.Contains

   End Function

   Public Overrides Sub Save(ByVal Id As Integer)

   End Sub

   Public Overrides Function IsValid() As Boolean

   End Function

   ''' <summary>
   ''' Converts m_view to AliasLCMasterView via a typed local and returns it as IBaseView.
   ''' </summary>
   Protected Overrides Function GetView() As IBaseView
       Dim aView As AliasLCMasterView
       aView = m_view
       Return aView
   End Function

   ''' <summary>
   ''' Output holds only the AliasLCMaster start and end tags; capacity 1000 only presizes the
   ''' buffer.
   ''' </summary>
   Public Overrides Function GetXML() As String
       Dim sb As New System.Text.StringBuilder(1000)
       sb.Append("<AliasLCMaster >")

       sb.Append("</AliasLCMaster>")
       Return sb.ToString

   End Function
#Region "Command Part"
#End Region

#Region " Business Rules "

#End Region
End Class
