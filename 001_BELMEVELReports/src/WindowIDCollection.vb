''' <summary>
''' The window IDs (019 WID) of the report windows that know themselves by an INT_WINDOW_ID number.
''' </summary>
Public NotInheritable Class WindowIDCollection

    Private Shared ReadOnly mIDs As New Dictionary(Of INT_WINDOW_ID, String) From {
        {INT_WINDOW_ID.RECEIPT_PAYMENT, Global.BELMEVEL.WID.Reports.AccountBooks.ReceiptsAndPayments}}

    ''' <summary>The window ID of the window numbered id (Nothing when it has none).</summary>
    Public Shared Function FindIWI(ByVal id As INT_WINDOW_ID) As String
        Dim wid As String = Nothing
        mIDs.TryGetValue(id, wid)
        Return wid
    End Function

End Class
