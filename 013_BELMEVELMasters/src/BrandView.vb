''' <summary>
''' The company's brands (tblBrand, key ID).
''' </summary>
<Serializable()> _
Public Class BrandView
    Inherits BaseMasterView
    Implements IBrandView

    Public Sub New()
        ' The brands come from tblBrand and are keyed by its ID column.
        MyBase.New("tblBrand", "ID")
    End Sub

    Public Function CreateBrand() As IBrand Implements IBrandView.CreateBrand
        Return New Brand(Me)
    End Function

    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        ' Each row gets a new Brand owned by this view.
        Return New Brand(Me, row)
    End Function
End Class
