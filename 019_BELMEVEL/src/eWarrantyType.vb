' Units for a warranty period, from Day at 0 to Year at 2.
Imports System.Xml.Serialization

Public Enum eWarrantyType
    [Day] = 0
    Month = 1
    Year = 2
End Enum
