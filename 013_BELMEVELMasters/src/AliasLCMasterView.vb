''' <summary>
''' Holds the alias entries of one LCMaster and makes an AliasLCMaster for a row; constructors
''' forward to BaseChildView, the first also passing the load-all flag.
''' </summary>
<Serializable()> Public Class AliasLCMasterView
   Inherits BaseChildView
       Implements IAliasLCMasterView


#Region "Constructors"
   Public Sub New(ByVal owner As LCMaster, ByVal bLoadAllData As Boolean)
       MyBase.New(owner, Nothing, Nothing, bLoadAllData)
   End Sub
   Public Sub New(ByVal owner As LCMaster)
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
   ''' Passes Me so the created entity's View returns this view.
   ''' </summary>
   Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
       Return New AliasLCMaster(Me, row)
   End Function

   Public Overrides Sub Delete()
   End Sub

End Class
