' Older version of the item rate lookup, marked Obsolete. GetPrice tries the price list, the item
' master rate, the latest voucher for the same ledger, the latest voucher for any ledger and the
' latest stock transaction in that order, and copies Rate and Discount out at the first step that
' returns a row. As in ItemPrice, the private lookups share the Rate and Discount fields and read
' their answers from the DAL's current record set. The price-list step here never succeeds. The
' voucher queries take their sign from tacc.vch_sign and join on VouchernumberDetailId.
Option Explicit On
Imports DordabexLib.DAL

''' <summary>
''' Any reference to this type raises a compiler warning because of the Obsolete attribute.
''' </summary>
<Obsolete()> Public Class ItemPriceOLD

    Dim ItemCode As Integer
    Dim dtVoucherDate As Date
    Dim PriceLevelId As Integer
    Dim dQty As Decimal
    Dim LedgerCode As Integer
    Dim Rate, Discount As Decimal
    Dim mSmartMessage As String
    Public ReadOnly Property SmartMessage() As String
        Get
            Return mSmartMessage
        End Get
    End Property
    Sub New(ByVal _ItemCode As Integer, ByVal _dtVoucherDate As Date, ByVal _PriceLevelId As Integer, ByVal _dQty As Decimal, Optional ByVal _ledgerCode As Integer = 0)
        ItemCode = _ItemCode
        dtVoucherDate = _dtVoucherDate
        dQty = _dQty
        LedgerCode = _ledgerCode
        PriceLevelId = _PriceLevelId

    End Sub
    Sub New(ByVal _ItemCode As Integer, ByVal _dtVoucherDate As Date, Optional ByVal _LedgerCode As Integer = 0)
        ItemCode = _ItemCode
        dtVoucherDate = _dtVoucherDate
        dQty = 1
        LedgerCode = _LedgerCode
        PriceLevelId = 0

    End Sub
    ''' <summary>
    ''' Always returns False, so a nonzero price level never decides the result in this class.
    ''' </summary>
    Private Function GetPriceListRate() As Boolean

        GetPriceListRate = False

    End Function

    Private Function GetStandardRate(ByVal bSellingRate As Boolean) As Boolean
        ' IsNull(...,0) makes any master row a hit, so the voucher fallbacks in GetPrice run only
        ' when this query gives no result.
        Return GetRateAndDiscount("Select IsNull(" & IIf(bSellingRate, "SellingRate", "PurchaseRate") & ",0), IsNull(" & IIf(bSellingRate, "SellingDiscount", "PurchaseDiscount") & ",0) from belmeVelMst_Stock Where ItemCode= " & ItemCode)

    End Function

    Private Function GetLastVoucherForLedgerRates(ByVal bSellingRate As Boolean) As Boolean

        ' For selling rates the rate column comes from _tinv rather than from the stock line. The
        ' date test is strictly earlier than dtVoucherDate, so vouchers on the same day are
        ' skipped; GetLastVoucherRates below uses <= instead.
        Return GetRateAndDiscount("SELECT " & IIf(bSellingRate, "_tinv", "belmeVelTrn_Stock") & ".rate, " & "tacc.vch_sign" & "*belmeVelTrn_Stock.DiscountPercentage AS DiscountPercentage  FROM belmeVelTrn_Stock  INNER JOIN " & IIf(bSellingRate, "_tinv", "tinv") & " ON belmeVelTrn_Stock.VoucherID = " & IIf(bSellingRate, "_tinv", "tinv") & ".Vch_code INNER JOIN tacc ON " & IIf(bSellingRate, "_tinv", "tinv") & ".VchType = tacc.VouchernumberDetailId WHERE (isnull(" & IIf(bSellingRate, "_tinv", "tinv") & ".Cancelled,0) <> 1)  AND (ItemCode = " & ItemCode & " ) AND dbo.belmeVelTrn_Stock.voucherid <> " & MainVoucherId & "  AND (ledgercode= " & LedgerCode & ") AND (" & IIf(bSellingRate, "_tinv", "tinv") & ".Vch_Date< '" & dtVoucherDate.ToString("dd-MMM-yyyy") & "') ORDER BY " & IIf(bSellingRate, "_tinv", "belmeVelTrn_Stock") & ".vch_num DESC")

    End Function

    Private Function GetLastVoucherRates(ByVal bSellingRate As Boolean) As Boolean
        Return GetRateAndDiscount("SELECT " & IIf(bSellingRate, "_tinv", "belmeVelTrn_Stock") & ".rate, " & "tacc.vch_sign" & "*belmeVelTrn_Stock.DiscountPercentage AS DiscountPercentage  FROM belmeVelTrn_Stock  INNER JOIN " & IIf(bSellingRate, "_tinv", "tinv") & " ON belmeVelTrn_Stock.VoucherID = " & IIf(bSellingRate, "_tinv", "tinv") & ".Vch_code INNER JOIN tacc ON " & IIf(bSellingRate, "_tinv", "tinv") & ".VchType = tacc.VouchernumberDetailId WHERE (isnull(" & IIf(bSellingRate, "_tinv", "tinv") & ".Cancelled,0) <> 1)  AND (ItemCode = " & ItemCode & ") AND dbo.belmeVelTrn_Stock.voucherid <> " & MainVoucherId & "  AND (" & IIf(bSellingRate, "_tinv", "tinv") & ".Vch_Date <= '" & dtVoucherDate.ToString("dd-MMM-yyyy") & "')  ORDER BY " & IIf(bSellingRate, "_tinv", "belmeVelTrn_Stock") & ".vch_num DESC")
    End Function

    Private Function GetRateAndDiscount(ByVal sSql As String) As Boolean

        ' Nothing from the scalar call means no row, so the function returns False and keeps Rate
        ' and Discount. Otherwise fields 0 and 1 of the record set are read as the rate and the
        ' discount.
        Select Case Select_Scalar_SQL(sSql)
            Case Nothing
                Return False
            Case Else
                Rate = _Data.RecordSet.Fields(0).Value
                Discount = _Data.RecordSet.Fields(1).Value
        End Select
        GetRateAndDiscount = True

    End Function

    Private Function GetOpeningRate() As Boolean
        Return GetRateAndDiscount("SELECT    belmeVelTrn_Stock.rate as ClosingRate , belmeVelTrn_Stock.DiscountPercentage as Discount1 FROM         belmeVelTrn_Stock INNER JOIN  tinv ON belmeVelTrn_Stock.VoucherID = tinv.Vch_code INNER JOIN  tacc ON tinv.VchType = tacc.Vch_Type LEFT OUTER JOIN  tLedConDis_Trn ON tinv.LedConDisId = tLedConDis_Trn.LedConDis_Id WHERE     (ItemCode = " & ItemCode & ") and  (tinv.Cancelled <> 1) AND (tinv.Vch_Date <= '" & dtVoucherDate.ToString("dd-MMM-yyyy") & "') ORDER BY belmeVelTrn_Stock.vch_num DESC ")
    End Function


    ''' <summary>
    ''' Unlike ItemPrice.GetPrice, the last step's result is checked as well. When no source
    ''' matches, the ByRef arguments keep whatever values the caller passed in.
    ''' </summary>
    Public Sub GetPrice(ByRef _Rate As Decimal, ByRef _Discount As Decimal, Optional ByVal SellingRate As Boolean = True)
        'SellingRate Flag is used to identify weather to find selling rate or purchase rate
        If PriceLevelId <> 0 Then
            If GetPriceListRate() = True Then
                _Rate = Rate
                _Discount = Discount
                Exit Sub
            End If
        End If

        If GetStandardRate(SellingRate) = True Then

            _Discount = Discount

            _Rate = Rate
            Exit Sub
        End If

        If GetLastVoucherForLedgerRates(SellingRate) = True Then
            _Rate = Rate
            _Discount = Discount
            Exit Sub
        End If

        If GetLastVoucherRates(SellingRate) = True Then
            _Rate = Rate
            _Discount = Discount
            Exit Sub
        End If

        If GetOpeningRate() = True Then
            _Rate = Rate
            _Discount = Discount
            Exit Sub
        End If
    End Sub
End Class
