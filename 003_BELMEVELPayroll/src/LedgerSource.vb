''' <summary>
''' Where a ledger made by another module comes from: the kind of source record and the module's
''' fixed source ID, stored with the ledger (SetSourceFlag).
''' </summary>
Public Class LedgerSource
    Public Enum SourceType
        PaymentHead = 1
    End Enum

    Public Enum StaticID
        PayrollPaymentHead = 1
    End Enum
End Class
