''' <summary>
''' The view of the "Style Silhouette" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class StyleSilhouetteView
    Inherits VoucherView

    Public Const Label As String = "Style Silhouette"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
