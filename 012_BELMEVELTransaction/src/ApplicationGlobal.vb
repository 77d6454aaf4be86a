Namespace Global.BELMEVEL
    ''' <summary>
    ''' Program-wide settings and helpers the voucher screens read: the empty string they reset
    ''' fields to, whether the additional cost of purchase is kept in the master database, the
    ''' company's multi-currency switch and the currency exchange window.
    ''' </summary>
    Public Module ApplicationGlobal
        Public Const vbNullString As String = ""

        ''' <summary>Whether additional cost vouchers are also kept in the master database (off).</summary>
        Public ADDITIONAL_COST_OF_PURCHASE_DB As Boolean

        ''' <summary>Whether the company keeps amounts in more than one currency (set by the company's features).</summary>
        Public CurrencyEnabled As Boolean

        Public Function IsCurrencyEnabled() As Boolean
            Return CurrencyEnabled
        End Function

        ''' <summary>Shows the currency master for the exchange rates of a screen's currency.</summary>
        Public Sub DisplayCurrencyForm(ByVal view As BELMEVEL.Transaction.CurrencyMaster.ENUM_CURRENCY_VIEW, ByVal panelName As String, ByVal windowID As String)
            Using f As New BELMEVEL.Masters.frmCurrency(windowID)
                f.ShowDialog()
            End Using
        End Sub
    End Module
End Namespace
