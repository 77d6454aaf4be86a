''' <summary>
''' A general voucher that carries an ApplicableUpto date and time.
''' </summary>
Public Interface IReversingJournal
    Inherits IGeneralVoucher

    Property ApplicableUpto() As DateTime

End Interface
