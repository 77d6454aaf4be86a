Namespace Global.BELMEVEL.DatabaseLayer
    ''' <summary>
    ''' Ledger figures the depreciation reports read from the company database (LEDGER).
    ''' </summary>
    Public NotInheritable Class DBLedger
        Private Sub New()
        End Sub

        ''' <summary>
        ''' The ledger's depreciation rate (a percentage, LEDGER.DepreciationRate) as text; "0" when
        ''' the ledger has none.
        ''' </summary>
        Public Shared Function GetRate(ByVal ledgerID As Integer) As String
            Dim rate As Object = New DBMisc().ExecuteQueryReturnField("SELECT DepreciationRate FROM LEDGER WHERE ID = @p0", ledgerID)
            If rate Is Nothing OrElse IsDBNull(rate) Then Return "0"
            Return CDec(rate).ToString(Globalization.CultureInfo.CurrentCulture)
        End Function
    End Class
End Namespace
