''' <summary>
''' The open company's financial year as the reports use it.
''' </summary>
Public Module ModFinancialYear
    ''' <summary>The first day of the current financial year (gFromDate).</summary>
    Public ReadOnly Property WmsFyStartDate() As Date
        Get
            Return gFromDate
        End Get
    End Property
End Module
