''' <summary>
''' Barcode symbologies with explicit integer codes 0 through 35, so each member keeps its number
''' even if the list is reordered; NotApplicable is -1, outside that range, for the not-applicable
''' case.
''' </summary>
Public Enum eBarCodeType
    Code_39 = 0
    Extended_39 = 1
    Codabar = 2
    Standard_2_of_5 = 3
    Interleaved_2_of_5 = 4
    Matrix_2_of_5 = 5
    Code_93 = 6
    Extended_93 = 7
    Code_128 = 8
    EAN_128 = 9
    SSCC = 10
    EAN_14 = 11
    EAN_13 = 12
    EAN_13_plus_2 = 13
    EAN_13_plus_5 = 14
    EAN_8 = 15
    EAN_8_plus_2 = 16
    EAN_8_plus_5 = 17
    UPC_A = 18
    UPC_A_plus_2 = 19
    UPC_A_plus_5 = 20
    UPC_E = 21
    MSI_Plessey = 22
    Plessey = 23
    DeutschePost = 24
    PostNet = 25
    Planet_12 = 26
    Planet_14 = 27
    RM4SCC = 28
    FourState = 29
    ISBN = 30
    ISSN = 31
    ISMN = 32
    Telepen = 33
    TelepenA = 34
    TelepenN = 35
    NotApplicable = -1
End Enum
