''' <summary>
''' The report layout definition the window shares with its header and totals grids: where the
''' scrolled grid's left edge is, so the others line up with it. Guess: one shared instance.
''' </summary>
Public Class Define
    Private Shared mInstance As Define

    Public Shared Function GetDefineInstance() As Define
        If mInstance Is Nothing Then mInstance = New Define
        Return mInstance
    End Function

    ''' <summary>The left edge (x) the report's grids line up with.</summary>
    Public ReadOnly Property Left As Integer

    Public Sub SetLeft(ByVal x As Integer)
        _Left = x
    End Sub
End Class
