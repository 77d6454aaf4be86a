''' <summary>The kinds of entry a voucher grid cell takes.</summary>
Public NotInheritable Class BELMEVELGridCell
    Public Enum enumEditType
        Text
        Numeric
    End Enum
End Class
