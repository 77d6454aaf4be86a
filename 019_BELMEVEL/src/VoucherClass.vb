Partial Public Class VoucherClass
    Inherits BaseChildEntity

End Class
