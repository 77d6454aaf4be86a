''' <summary>
''' Holds the alias entries of one SalesPerson and turns a row into an AliasSalesPerson;
''' constructors pass owner, two Nothing values and optionally the load-all flag to BaseChildView.
''' </summary>
<Serializable()> Public Class AliasSalesPersonView
Inherits BaseChildView
	Implements IAliasSalesPersonView


#Region "Constructors"
   Public Sub New(ByVal owner As SalesPerson, ByVal bLoadAllData As Boolean)
       MyBase.New(owner, Nothing, Nothing, bLoadAllData)
End Sub
   Public Sub New(ByVal owner As SalesPerson)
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
   ''' The new entity gets Me, so its View leads back here.
   ''' </summary>
   Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
       Return New AliasSalesPerson(Me, row)
   End Function

   Public Overrides Sub Delete()
   End Sub

End Class
