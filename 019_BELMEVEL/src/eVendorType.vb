''' <summary>
''' Vendor kinds numbered from 0, so an unset value reads as Manufacturer.
''' </summary>
Public Enum eVendorType
    Manufacturer = 0
    IStageDealer = 1
    IIStageDealer = 2
    Importer = 3
End Enum
