''' <summary>
''' The kinds of master a screen enters; each kind's masters are in the table named after it
''' without the "E_" (ID, Name): E_WorkCenter in WorkCenter.
''' </summary>
Public Enum FeatureEntryType
    E_WorkCenter = 1
End Enum
