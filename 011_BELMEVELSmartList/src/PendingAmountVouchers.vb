' Lists pending-amount vouchers from the query with window ID Z00150. Section is overridden to
' return Nothing, and no delete action is added.
Imports BELMEVEL.Reports
<ReportAddInAttribute("Pending Amount Vouchers", "", "SmartList", "Vouchers", "3f66009c-44c2-44f8-ba97-5eb42d0b94c4", "1", "Valnerex")> _
Public Class PendingAmountVouchers
    Inherits BaseSmartListItem
    Public Sub New()
        MyBase.New("Z00150")
    End Sub
    Public Overrides Function Name() As String
        Return ReportFactory.GetAddInAttribute(Me.GetType).SmartList.Title
    End Function
    Protected Function getSortedColumns() As System.Collections.Generic.List(Of Reports.SortInfo)
        Return Nothing
    End Function

    Overrides ReadOnly Property SortedColumns() As System.Collections.Generic.List(Of BELMEVEL.Reports.SortInfo)
        Get
            Return getSortedColumns()
        End Get
    End Property

    ''' <summary>
    ''' This returns the same as the base class; the attribute's section isn't read here.
    ''' </summary>
    Public Overrides Function Section() As String
        Return Nothing
    End Function

    Public Overrides Function UniqueIdentifier() As String
        Return ReportFactory.GetAddInAttribute(Me.GetType).SmartList.ID
    End Function
End Class
