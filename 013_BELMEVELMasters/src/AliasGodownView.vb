' Groups the alias entries of one Godown and produces an AliasGodown for a given row; constructors
' pass owner, two Nothing values and optionally the load-all flag to BaseChildView.
Imports System.Data.SqlClient
<Serializable()> Public Class AliasGodownView
   Inherits BaseChildView
       Implements IAliasGodownView

#Region "Constructors"
   Public Sub New(ByVal owner As Godown, ByVal bLoadAllData As Boolean)
       MyBase.New(owner, Nothing, Nothing, bLoadAllData)
   End Sub
   Public Sub New(ByVal owner As Godown)
       MyBase.New(owner, Nothing, Nothing)
   End Sub
   Public Sub New()
       MyBase.New(Nothing, Nothing, Nothing)
   End Sub
#End Region

   Public Overrides ReadOnly Property OwnerEntityFieldName() As String
           Get
       End Get
   End Property

   ''' <summary>
   ''' The entity receives Me, so its View leads back to this view.
   ''' </summary>
   Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
       Return New AliasGodown(Me, row)
   End Function

   Public Overrides Sub Delete()
   End Sub

End Class
