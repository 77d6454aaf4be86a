' Lists currencies from the query with window ID Z00100 and lets a row be deleted by its
' tblCurrency record.
Imports BELMEVEL.Reports
<ReportAddInAttribute("Currency", "", "SmartList", "Masters", "9a573ecd-0d9f-4b6f-b01f-e7733f8fe864", "1", "Valnerex")> _
Public Class Currency
    Inherits BaseSmartListItem
    Public Sub New()
        MyBase.New("Z00100")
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
    ''' Deletes the row's currency (its Symbol is the name), kept for Restore Deleted Data.
    ''' </summary>
    Public Overrides Sub DeleteSelectedItem(ByVal dr As DataRow)
        ' Symbol serves both as the key into tblCurrency.Currency_Name and as the label text. For
        ' example, a row with Symbol "USD" is labelled with the title followed by ": USD".
        frmSmartList.DeleteAndKeep("tblCurrency", "Currency_Name", dr("Symbol"), Name() & ": " & dr("Symbol").ToString())
    End Sub
    Public Overrides Function UniqueIdentifier() As String
        Return ReportFactory.GetAddInAttribute(Me.GetType).SmartList.ID
    End Function
End Class
