''' <summary>
''' Groups the type, number and date of a CST form issued and of one received, and is inherited by
''' the credit and debit note interfaces.
''' </summary>
Public Interface ICSTDetails

    Property CSTFormIssueType() As String
    Property CSTFormIssueNumber() As String
    Property CSTFormIssueDate() As Date
    Property CSTFormRecvType() As String
    Property CSTFormRecvNumber() As String
    Property CSTFormRecvDate() As Date


End Interface
