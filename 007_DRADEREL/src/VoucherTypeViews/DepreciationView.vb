''' <summary>
''' The view of the "Depreciation" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class DepreciationView
    Inherits VoucherView

    Public Const Label As String = "Depreciation"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
