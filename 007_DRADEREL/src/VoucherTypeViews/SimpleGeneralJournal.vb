''' <summary>
''' The simple general journal screen's views.
''' </summary>
Public Class SimpleGeneralJournal

    ''' <summary>
    ''' The view of the "Simple General Journal" voucher type.
    ''' </summary>
    <Serializable()> Public Class VoucherView
        Inherits DRADEREL.VoucherView

        Public Const Label As String = "Simple General Journal"

        Public Shared ReadOnly Property VoucherType() As Integer
            Get
                Return VoucherTypeID(Label)
            End Get
        End Property

    End Class

End Class
