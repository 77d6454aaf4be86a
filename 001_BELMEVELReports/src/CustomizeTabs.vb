''' <summary>
''' Opens a report's tabbed options dialog on a tab, through the report's own opener. Guess from
''' frmItemMovementAnalysis, the only caller.
''' </summary>
Public Class CustomizeTabs
    Private ReadOnly mOpen As Action(Of eTabIndex, Integer)

    Public Sub New(ByVal open As Action(Of eTabIndex, Integer))
        mOpen = open
    End Sub

    Public Sub ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Integer = 0)
        mOpen(eTab, iUserTabIndex)
    End Sub
End Class
