''' <summary>
''' Names of the ledgers the program creates itself. Guess from frmLedgersOfFBTcategory, the only
''' caller: the contra ledgers of other taxes on sales and purchases.
''' </summary>
Public NotInheritable Class LedgerConstants
    Private Sub New()
    End Sub

    Public NotInheritable Class PrimaryNames
        Private Sub New()
        End Sub

        Public Const SalesOtherTaxContraLedger As String = "Sales Other Tax Contra"
        Public Const PurchaseOtherTaxContraLedger As String = "Purchase Other Tax Contra"
    End Class
End Class
