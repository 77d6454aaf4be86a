' Holds the alias entries of one CostCategory and turns a data row into an AliasCostCategory bound
' to this view; owner and the optional load-all flag go straight to BaseChildView with two Nothing
' arguments.
Imports System.Data.SqlClient


<Serializable()> Public Class AliasCostCategoryView
   Inherits BaseChildView
       Implements IAliasCostCategoryView

#Region "Constructors"
   Public Sub New(ByVal owner As CostCategory, ByVal bLoadAllData As Boolean)
       MyBase.New(owner, Nothing, Nothing, bLoadAllData)
   End Sub

   Public Sub New(ByVal owner As CostCategory)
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
   ''' Passing Me makes the new entity's View return this same view.
   ''' </summary>
   Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
       Return New AliasCostCategory(Me, row)
   End Function

   Public Overrides Sub Delete()

   End Sub

End Class
