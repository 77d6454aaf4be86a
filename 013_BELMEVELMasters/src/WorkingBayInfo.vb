''' <summary>What the opener of a master screen hands it: the entry to show, or a new entry.</summary>
Public Class WorkingBayInfo
    ''' <summary>The key of the entry to show first; -1 for none (the screen resets it once used).</summary>
    Public UnderViewID As Integer = -1
    ''' <summary>True when the screen should start with a new entry.</summary>
    Public bNew As Boolean
End Class
