''' <summary>The list queries of the report dialogs, by the table group they read.</summary>
Public NotInheritable Class SQLStatement
    Private Sub New()
    End Sub

    ''' <summary>The stock item list of the stock query dialog.</summary>
    Public NotInheritable Class USERTABLE1
        Private Sub New()
        End Sub

        Public Const gSQL_LoadStocks As String = "SELECT Name FROM tblStockItem ORDER BY Name"
    End Class
End Class
