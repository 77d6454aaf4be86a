' Collects alias entries under one CostCentre and creates an AliasCostCentre for a row on request;
' all three constructors forward to BaseChildView, the first adding the load-all flag.
Imports System.Data.SqlClient
Imports BELMEVEL.DatabaseDirect
<Serializable()> Public Class AliasCostCentreView
   Inherits BaseChildView
       Implements IAliasCostCentreView

#Region "Constructors"
   Public Sub New(ByVal owner As CostCentre, ByVal bLoadAllData As Boolean)
       MyBase.New(owner, Nothing, Nothing, bLoadAllData)
   End Sub
   Public Sub New(ByVal owner As CostCentre)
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
   ''' Handing Me to the entity keeps its View property pointing at this collection.
   ''' </summary>
   Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
       Return New AliasCostCentre(Me, row)
   End Function

   Public Overrides Sub Delete()
   End Sub

End Class
