''' <summary>The layouts of a master screen's entry grid: Type1 is a header row, a title row, then the data rows.</summary>
Public Enum EDataEntryType
    Type1 = 1
End Enum
