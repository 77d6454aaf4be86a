''' <summary>
''' The company's tenders (tblTender, key ID).
''' </summary>
<Serializable()> _
Public Class TenderView
    Inherits BaseMasterView
    Implements ITenderView

    Public Sub New()
        ' Tenders are read from tblTender, keyed by ID.
        MyBase.New("tblTender", "ID")
    End Sub

    Public Function CreateTender() As ITender Implements ITenderView.CreateTender
        ' The new tender is bound to this view and written only when saved.
        Return New Tender(Me)
    End Function

    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        ' Each row is wrapped in a new Tender of this view.
        Return New Tender(Me, row)
    End Function
End Class
