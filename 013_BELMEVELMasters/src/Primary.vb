''' <summary>Whether an account group is a primary group (NA when not stated).</summary>
Public Enum Primary As Integer
    NA = 0
    Yes = 1
    No = 2
End Enum
