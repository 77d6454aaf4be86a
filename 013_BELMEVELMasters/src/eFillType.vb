''' <summary>How a look-up list is filled and matched: by the rows' ID or by their name.</summary>
Public Enum eFillType
    FillByID
    FillByName
End Enum
