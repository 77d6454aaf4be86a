''' <summary>
''' The names the report dialogs offer in their lists: the list captions and, for the stock
''' summary, how an item's name appears.
''' </summary>
Public NotInheritable Class ReportUI
    Private Sub New()
    End Sub

    ''' <summary>The captions of the lists the names are offered under.</summary>
    Public NotInheritable Class cAddRemoveMultiName
        Private Sub New()
        End Sub
        Public Const ActivityLog As String = "Activity Log"
        Public Const Group As String = "Group"
    End Class

    ''' <summary>How a stock summary shows an item's name and its collection.</summary>
    Public NotInheritable Class cSummaryItemName
        Private Sub New()
        End Sub
        Public Const DoNotExpandColln As String = "Do Not Expand Collection"
        Public Const ExpandColln As String = "Expand Collection"
        Public Const ExpandCollnByOrg As String = "Expand Collection by Organisation"
        Public Const ExpandBothWays As String = "Expand Both Ways"
        Public Const ExpandCollnByOrgBothWays As String = "Expand Collection by Organisation Both Ways"
    End Class
End Class
