''' <summary>
''' Small value checks the entities share.
''' </summary>
Public Module GeneralUtilities

    Public Function IsNotZero(ByVal value As Decimal) As Boolean
        Return value <> Decimal.Zero
    End Function

End Module
