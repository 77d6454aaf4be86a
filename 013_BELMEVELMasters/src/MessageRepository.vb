''' <summary>
''' Text of the screen messages named by EnumMsgID; {0}, {1}... take args.
''' </summary>
Public Module MessageRepository
    Public Function getMessage(ByVal id As EnumMsgID, ByVal ParamArray args() As Object) As String
        Dim text As String
        Select Case id
            Case EnumMsgID.msgInvoiceType : text = "Invoice Type"
            Case EnumMsgID.msgSeqNo : text = "Seq. No."
            Case EnumMsgID.msgVoucherExists : text = "This voucher class already exists."
            Case Else : text = "Enter at most {0} characters."
        End Select
        Return String.Format(text, args)
    End Function
End Module
