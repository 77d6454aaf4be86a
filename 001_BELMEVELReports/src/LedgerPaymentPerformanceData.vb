' Holds the ledger payment performance options supplied through the IReportData Options property,
' and converts a detail row's XValue into the application's base currency. The conversion calls
' ReportUtil.CurrencyMultiplier with the row's value and currency, the base currency, the
' connection string and a caller-supplied multiplier.
Imports BELMEVEL.Reports.ReportUtil

''' <summary>
''' Report data for ledger payment performance, configured through
''' ParamLedgerPaymentPerformance.
''' </summary>
<Serializable()> _
Public Class LedgerPaymentPerformanceData

    Implements IReportData

    Private DisplayOptions As ParamLedgerPaymentPerformance

    ''' <summary>
    ''' Converts XValue from NewCurrencyID into the base currency through
    ''' ReportUtil.CurrencyMultiplier, scaled by Multipler.
    ''' </summary>
    Private Function Multicurrency(ByVal Multipler As Decimal, ByRef data As Collection.LedgerPaymentPerformance.OtherLedgerDetailsRow)
        ' The function has no As clause, so it returns the conversion result typed as Object.
        Return ReportUtil.CurrencyMultiplier(data.XValue, data.NewCurrencyID, CurrentApp.BaseCurrency, mstrConnectionString, Multipler)
    End Function

    Private Sub GetLedgerDetailRow(ByVal rows As Collection.LedgerPaymentPerformance.LedgerPaymentRowCollection, ByVal Multipler As Decimal)

    End Sub

    Public Function GetData() As Object Implements IReportData.GetData

        Dim gt As System.Collections.ArrayList

    End Function

    Public Property Options() As Object Implements IReportData.Options
        Get
            Return Me.DisplayOptions
        End Get
        Set(ByVal Value As Object)
            ' Assigning the Object to the typed field converts it at run time, so a value of any
            ' other type raises an InvalidCastException.
            Me.DisplayOptions = Value
        End Set
    End Property

    Private Sub PutPerformanceByFormula(ByRef LppDetails As Collection.LedgerPaymentPerformance.OtherLedgerDetailsRow)

    End Sub

    Private Function PutData() As Collection.LedgerPaymentPerformance.OtherLedgerDetailsRow
    End Function

End Class
