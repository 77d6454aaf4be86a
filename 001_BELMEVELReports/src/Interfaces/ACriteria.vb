Namespace Global.BELMEVEL.Interfaces.Parent
    ''' <summary>The look settings the report toolbar buttons take (XpButton.XpThemes).</summary>
    Public Class ACriteria
        ''' <summary>The colour theme of an XP-style button (a guess: only Blue is used).</summary>
        Public Enum eXPColors
            Blue
            Olive
            Silver
        End Enum
    End Class
End Namespace
