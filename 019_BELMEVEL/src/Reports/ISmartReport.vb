Namespace Reports
    ''' <summary>
    ''' A smart report: a printed report add-in (address list, phone list) listed with the smart
    ''' lists.
    ''' </summary>
    Public Interface ISmartReport
        Inherits ISmartReportBase
    End Interface
End Namespace
