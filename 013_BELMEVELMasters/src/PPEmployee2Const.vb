''' <summary>
''' Column names shared by child rows: the owner record's ID and the company's ID.
''' </summary>
Public Module PPEmployee2Const
    Public Const OWNERID As String = "OwnerID"
    Public Const COMPANYID As String = "CompanyID"
End Module
