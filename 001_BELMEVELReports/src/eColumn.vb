''' <summary>
''' The column a report groups its rows by (ParamJobWorkAnalysis.Group1Order .. Group3Order).
''' </summary>
Public Enum eColumn
    ''' <summary>No grouping.</summary>
    NONE
End Enum
