Imports System.Collections.Specialized

''' <summary>The texts the voucher screens show, looked up by their Enum_Language key.</summary>
Public NotInheritable Class Language

    Private Shared ReadOnly Texts As New Dictionary(Of Enum_Language, String) From {
        {Enum_Language.AgstRef, RefType.AgstRef},
        {Enum_Language.NewRef, RefType.NewRef},
        {Enum_Language.OnAccount, RefType.OnAccount},
        {Enum_Language.TaxAmountDr, "Tax Amount (Dr)"},
        {Enum_Language.TaxAmountCr, "Tax Amount (Cr)"}}

    ''' <summary>The text of key (the key's name when it has none).</summary>
    Public Shared Function GetMessage(ByVal key As Enum_Language) As String
        Dim text As String = Nothing
        If Texts.TryGetValue(key, text) Then Return text
        Return key.ToString()
    End Function

    ''' <summary>The texts of the keys (of the enum type given), in the order given.</summary>
    Public Shared Function GetStringCollection(ByVal enumType As Type, ByVal ParamArray keys() As Enum_Language) As StringCollection
        Dim list As New StringCollection
        For Each k As Enum_Language In keys
            list.Add(GetMessage(k))
        Next
        Return list
    End Function
End Class
