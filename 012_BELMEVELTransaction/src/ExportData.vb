''' <summary>
''' Groups a public AutoGenerateXML entry point with private helpers: four row-table getters, a save
''' step that takes a file name, and a first-voucher-ID lookup. As shown, each getter returns
''' Nothing, and the Integer lookup's Nothing becomes 0.
''' </summary>
Public Class ExportData

    Public Sub AutoGenerateXML()

    End Sub

    Private Sub SaveToDatabase(ByVal fName As String)

    End Sub

    Private Function GetCNoteRows() As DataTable

        Return Nothing
    End Function

    Private Function GetDNoteRows() As DataTable

        Return Nothing
    End Function

    Private Function GetPurchaseRows() As DataTable

        Return Nothing
    End Function

    Private Function GetSalesRows() As DataTable

        Return Nothing
    End Function

    Private Function GetFirstVouchersID(ByVal VoucherTypeAbbr As String, ByVal IsSales As Boolean) As Integer

        Return Nothing
    End Function
End Class
