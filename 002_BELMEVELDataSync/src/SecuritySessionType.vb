''' <summary>
''' Three security session kinds, stored as the values 0 to 2.
''' </summary>
Public Enum SecuritySessionType As Integer
    Basic = 0
    KnownSymmetric = 1
    SelfEstablishingSymmetric = 2
End Enum
