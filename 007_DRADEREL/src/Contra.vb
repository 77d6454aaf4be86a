''' <summary>
''' A contra voucher: money moved between cash and bank ledgers, kept as a general voucher of its
''' own class (the voucher window names the class after the voucher type's kind).
''' </summary>
<Serializable()> Public Class Contra
    Inherits GeneralVoucher
End Class
