''' <summary>Guess: kinds of account group the excise screens list ledgers by (the GroupType of a group).</summary>
Public Enum eGroupType
    Current = 1
    Advices = 2
    BasicCustomDuty = 3
    AdditionalCustomDuty = 4
    EducationCess = 5
    AdditionalDuty = 6
    AdhocCustomDuty = 7
    HigherEducationCess = 8
End Enum
