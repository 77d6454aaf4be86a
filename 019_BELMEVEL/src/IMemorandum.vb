''' <summary>
''' A memorandum voucher: a general voucher kept out of the books (007's Memorandum).
''' </summary>
Public Interface IMemorandum
    Inherits IGeneralVoucher

End Interface
