Namespace Global.BELMEVEL

    ''' <summary>
    ''' Helpers the report customization pages use to move option values onto their controls.
    ''' </summary>
    Public Module Infrastructure

        ''' <summary>
        ''' Copies value into target when value is set (not Nothing); otherwise target keeps what
        ''' it holds.
        ''' </summary>
        Public Sub IfValue(ByVal value As Object, ByRef target As Object)
            If value IsNot Nothing Then target = value
        End Sub

    End Module

End Namespace
