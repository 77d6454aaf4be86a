''' <summary>Captions of the screens in the language the user prefers (English).</summary>
Public Module PreferedLanguage
    Public Const MOStatus As String = "MO Status"
End Module
