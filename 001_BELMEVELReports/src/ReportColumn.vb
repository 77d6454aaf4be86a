''' <summary>
''' One column of a multi-column report (a period of a company), with the ID its figures are
''' filed under.
''' </summary>
<Serializable()> _
Public Class ReportColumn
    Public Property ID As String
    Public Property StartDate As Date
    Public Property EndDate As Date
    Public Property CompanyKey As Integer

    Public Sub New(ByVal id As String, ByVal startDate As Date, ByVal endDate As Date, ByVal companyKey As Integer)
        Me.ID = id
        Me.StartDate = startDate
        Me.EndDate = endDate
        Me.CompanyKey = companyKey
    End Sub
End Class
