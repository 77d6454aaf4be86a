''' <summary>
''' How a voucher class posts the lines entered under it. Guess: only NoClassWise is read by the
''' callers; the other member is the plain opposite.
''' </summary>
Public Enum ePostVoucherClassWise
    NoClassWise = 0
    ClassWise = 1
End Enum
