''' <summary>
''' Lists allowance payment heads on top of PaymentHeadsView. Each of its three constructors (a
''' load-all flag, no arguments, or a filter string) is passed unchanged to the matching base
''' constructor. The class then overrides the factory, the primary-key lookup, the row-to-entity
''' mapping and the view query for allowances.
''' </summary>
<Serializable()> Public Class AllowanceView
    Inherits PaymentHeadsView
    Implements IAllowanceView

    'Methods
    Public Sub New(ByVal bLoadAllData As Boolean)
        MyBase.New(bLoadAllData)
    End Sub


    Public Sub New()
        MyBase.New()
    End Sub


    Public Sub New(ByVal sFilter As String)
        MyBase.New(sFilter)
    End Sub


    Public Overrides Function CreatePaymentHeads() As IPaymentHead _
        Implements IPaymentHeadView.CreatePaymentHeads
    End Function
     
    Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity _
        Implements IBaseMasterView.GetByPrimaryKey
    End Function
     
    Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) _
        As IBaseEntity
    End Function
     
    Protected Overrides Function GetViewQuery() As String
    End Function
     
    Public Function GetXML() As String Implements IAllowanceView.GetXML
    End Function
End Class
