''' <summary>
''' Names of the registry values SysRegistry keeps, and the values they take.
''' </summary>
Public NotInheritable Class RegistryKeys
    Public NotInheritable Class Basic
        Public Const InstallValue As String = "InstallValue"
        Public Const IsFullVersion As String = "IsFullVersion"
        Public Const OriginalExpiry As String = "OriginalExpiry"
    End Class

    Public NotInheritable Class Values
        Public Const TrueValue As String = "True"
        Public Const FalseValue As String = "False"
    End Class
End Class
