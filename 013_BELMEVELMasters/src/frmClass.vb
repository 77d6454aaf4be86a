''' <summary>
''' Voucher class screen that frmVoucherType keeps for its voucher classes (the screen's layout
''' is not in the sources: an empty dialog).
''' </summary>
Public Class frmClass
    Inherits BaseDialog2
End Class
