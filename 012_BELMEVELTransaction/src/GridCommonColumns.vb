Namespace Global.BELMEVEL.Common
    ''' <summary>
    ''' Guess: the hidden columns every voucher grid carries after its shown ones: the row's key,
    ''' the kind and name of its master (ledger or item), its voucher and its line.
    ''' </summary>
    Public Enum GridCommonColumns
        mGuid = 20
        mMgrTypeID = 21
        VoucherID = 22
        mLineID = 23
        mMgrName = 24
    End Enum
End Namespace
