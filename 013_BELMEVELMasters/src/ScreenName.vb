''' <summary>The screens whose errors are logged by name (UpdateExceptionDB).</summary>
Public Enum ScreenName As Integer
    Account_Groups = 1
End Enum
