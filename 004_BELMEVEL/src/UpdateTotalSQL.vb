Option Explicit On

Imports Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports System.Math
''' <summary>
''' Another BaseUpdateData step. Update has an empty body, so calling it leaves the database
''' unchanged.
''' </summary>
Public Class UpdateTotalSQL
    Inherits BaseUpdateData

    Dim cTarget As ADOX.CatalogClass

    Public Overrides Sub Update(ByVal sDataLocation As String)

    End Sub


    Private Sub UpdateTotalVoucherAmount()
        'This sub is to update VoucherTypeID.....!
        'This is a new column...!
        'Question Arises here, Should we base this on Voucher Type Name or Abbr.........
        'The data in the New Column is to be taken from the Voucher type table ......!
    End Sub

    Private Sub UpdateBillwisePendingAmount()
    End Sub

    Private Sub UpdateBillwisePendingAmountWithForEx()
    End Sub

    'To update the Bill Sundry Sequence Field....!
    Private Sub UpdateSequence()
    End Sub

    Private Function GenerateVchNo(ByVal VoucherDate As Date, ByVal FinancialFrom As Date) As String
    End Function

    Private Sub UpdateBalanceExciseQty()
    End Sub

    Private Sub UpdatePaymentMode()
    End Sub
End Class
