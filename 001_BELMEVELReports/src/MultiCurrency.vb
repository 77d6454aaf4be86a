''' <summary>Whether a report's amounts are kept in two currencies (options' MultiCFlag).</summary>
Public Enum MultiCurrency
    No = 0
    Yes = 1
End Enum
