''' <summary>
''' The column headings the bank reconciliation and bills receivable/payable reports share.
''' </summary>
Public Module ReportCaptions
    Public Const mlstrDate As String = "Date"
    Public Const mlstrLedgerDetails As String = "Particulars"
    Public Const mlstrVchType As String = "Vch Type"
    Public Const mlstrVchNumber As String = "Vch No."
    Public Const mlstrChequeNo As String = "Cheque No."
    Public Const mlstrBankDate As String = "Bank Date"
    Public Const mlstrDebitAmount As String = "Debit"
    Public Const mlstrCreditAmount As String = "Credit"
    Public Const mlstrRefNo As String = "Ref. No."
    Public Const mlstrTotalDays As String = "Days"
    Public Const mlstrNature As String = "Nature"
    Public Const mstrCreditNoteOS As String = "Credit Note Outstanding"

    ''' <summary>The heading of the column named key (the key itself when it has no other heading).</summary>
    Public Function getColumnHeader(ByVal key As String) As String
        Select Case key
            Case "Days" : Return mlstrTotalDays
            Case Else : Return key
        End Select
    End Function
End Module
