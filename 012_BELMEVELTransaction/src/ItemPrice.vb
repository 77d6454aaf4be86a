' Works out a default rate and discount for one item on a voucher date. It tries sources in a
' fixed order and stops at the first one that returns a row: the price list for a price level, the
' item master's standard rate, the latest voucher line for the same ledger, the latest voucher
' line for any ledger, and finally the latest stock transaction. Each private lookup builds SQL
' text, runs it through the DAL helpers and leaves its answer in the private Rate and Discount
' fields. GetPrice then copies those fields to its ByRef arguments. Set MainVoucherId before
' calling GetPrice so that the voucher being edited does not supply its own rate.
Imports DordabexLib.DAL

Public Class ItemPrice
    Dim ItemCode As Integer
    Dim dtVoucherDate As Date
    Dim PriceLevelID As Integer
    Dim dQty As Decimal
    Dim LedgerCode As Integer
    ''' <summary>
    ''' These two fields hold the working result shared by every lookup. Each successful query
    ''' overwrites both, and a failed one leaves them as they were, so on a fresh instance they
    ''' start at zero.
    ''' </summary>
    Dim Rate, Discount As Decimal
    Dim mSmartMessage As String
    ''' <summary>The voucher being entered, left out of the last-voucher rates (0 for a new voucher).</summary>
    Public MainVoucherId As Integer
    Sub New(ByVal _ItemCode As Integer, ByVal _dtVoucherDate As Date, ByVal _PriceLevelId As Integer, ByVal _dQty As Decimal, Optional ByVal _ledgerCode As Integer = 0)
        ItemCode = _ItemCode
        dtVoucherDate = _dtVoucherDate
        dQty = _dQty
        LedgerCode = _ledgerCode
        PriceLevelID = _PriceLevelId
    End Sub
    ''' <summary>
    ''' Shortcut for a single unit with no price level: PriceLevelID 0 makes GetPrice skip the
    ''' price-list step.
    ''' </summary>
    Sub New(ByVal _ItemCode As Integer, ByVal _dtVoucherDate As Date, Optional ByVal _LedgerCode As Integer = 0)
        ItemCode = _ItemCode
        dtVoucherDate = _dtVoucherDate
        dQty = 1
        LedgerCode = _LedgerCode
        PriceLevelID = 0
    End Sub
    Public ReadOnly Property SmartMessage() As String
        Get
            Return mSmartMessage
        End Get
    End Property

    ''' <summary>
    ''' SellingRate chooses the selling or purchase columns, and for the voucher lookups it also
    ''' chooses between the _tinv and tinv tables. The last step ignores GetOpeningRate's result and
    ''' copies the fields anyway, so when no source matches on a fresh instance the caller gets rate
    ''' 0 and discount 0.
    ''' </summary>
    Sub GetPrice(ByRef _Rate As Decimal, ByRef _Discount As Decimal, Optional ByVal SellingRate As Boolean = True)
        If PriceLevelID <> 0 Then
            If GetPriceListRateUsingPriceLevel() = True Then
                _Rate = Rate
                _Discount = Discount
                Exit Sub
            End If
        End If

        If GetStandardRate(SellingRate) = True Then
            _Rate = Rate
            _Discount = Discount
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

        GetOpeningRate()
        _Rate = Rate
        _Discount = Discount
    End Sub

#Region "Get Item Rate "
    ''' <summary>
    ''' IsNull(...,0) turns a missing master rate into zero, so any item row in belmeVelMst_Stock
    ''' counts as a hit. The voucher-based fallbacks in GetPrice are reached only when this query
    ''' gives no result.
    ''' </summary>
    Private Function GetStandardRate(ByVal bSellingRate As Boolean) As Boolean
        Return GetRateAndDiscount("Select IsNull(" & IIf(bSellingRate, "SellingRate", "PurchaseRate") & ",0), IsNull(" & IIf(bSellingRate, "SellingDiscount", "PurchaseDiscount") & ",0) from belmeVelMst_Stock Where ItemCode= " & ItemCode)
    End Function

    Private Function GetLastVoucherForLedgerRates(ByVal bSellingRate As Boolean) As Boolean

        ' The discount is multiplied by the voucher type's SalesOrPurchase value. Rows are sorted
        ' by voucher number descending, so the first row is the highest-numbered voucher dated on
        ' or before dtVoucherDate, and that row is the one GetRateAndDiscount reads.
        Return GetRateAndDiscount("SELECT belmeVelTrn_Stock.rate, belmeVelMst_Type.SalesOrPurchase*belmeVelTrn_Stock.DiscountPercentage AS DiscountPercentage  FROM belmeVelTrn_Stock  INNER JOIN " & IIf(bSellingRate, "_tinv", "tinv") & " ON belmeVelTrn_Stock.VoucherID = " & IIf(bSellingRate, "_tinv", "tinv") & ".Vch_code INNER JOIN belmeVelMst_Type ON " & IIf(bSellingRate, "_tinv", "tinv") & ".VchType = belmeVelMst_Type.Vouchernumber WHERE (isnull(" & IIf(bSellingRate, "_tinv", "tinv") & ".Cancelled,0) <> 1)  AND (ItemCode = " & ItemCode & " ) AND dbo.belmeVelTrn_Stock.voucherid <> " & MainVoucherId & "  AND (ledgercode= " & LedgerCode & ") AND (" & IIf(bSellingRate, "_tinv", "tinv") & ".Vch_Date<= '" & dtVoucherDate.ToString("dd-MMM-yyyy") & "') ORDER BY " & IIf(bSellingRate, "_tinv", "belmeVelTrn_Stock") & ".vch_num DESC")
    End Function

    Private Function GetLastVoucherRates(ByVal bSellingRate As Boolean) As Boolean
        ' Same query as the ledger-specific lookup but without the ledgercode filter, so the
        ' latest voucher line for the item from any party is used.
        Return GetRateAndDiscount("SELECT belmeVelTrn_Stock.rate, belmeVelMst_Type.SalesOrPurchase*belmeVelTrn_Stock.DiscountPercentage AS DiscountPercentage  FROM belmeVelTrn_Stock  INNER JOIN " & IIf(bSellingRate, "_tinv", "tinv") & " ON belmeVelTrn_Stock.VoucherID = " & IIf(bSellingRate, "_tinv", "tinv") & ".Vch_code INNER JOIN belmeVelMst_Type ON " & IIf(bSellingRate, "_tinv", "tinv") & ".VchType = belmeVelMst_Type.Vouchernumber WHERE (isnull(" & IIf(bSellingRate, "_tinv", "tinv") & ".Cancelled,0) <> 1)  AND (ItemCode = " & ItemCode & ") AND dbo.belmeVelTrn_Stock.voucherid <> " & MainVoucherId & "  AND (" & IIf(bSellingRate, "_tinv", "tinv") & ".Vch_Date <= '" & dtVoucherDate.ToString("dd-MMM-yyyy") & "')  ORDER BY " & IIf(bSellingRate, "_tinv", "belmeVelTrn_Stock") & ".vch_num DESC")
    End Function

    ''' <summary>
    ''' Returns False and leaves Rate and Discount untouched when the scalar call gives Nothing.
    ''' Otherwise it reads the first two fields of the DAL's current record set, so every caller's
    ''' SELECT must list the rate first and the discount second.
    ''' </summary>
    Private Function GetRateAndDiscount(ByVal sSql As String) As Boolean
        Select Case Select_Scalar_SQL(sSql)
            Case Nothing
                Return False
            Case Else
                Rate = _Data.RecordSet.Fields(0).Value
                Discount = _Data.RecordSet.Fields(1).Value
        End Select
        Return True

    End Function

    Private Function GetOpeningRate() As Boolean
        ' Last fallback. Unlike the voucher lookups above, it does not exclude MainVoucherId and
        ' does not apply the SalesOrPurchase multiplier to the discount.
        Return GetRateAndDiscount("SELECT    belmeVelTrn_Stock.rate as ClosingRate , belmeVelTrn_Stock.DiscountPercentage as Discount1 FROM         belmeVelTrn_Stock INNER JOIN  tinv ON belmeVelTrn_Stock.VoucherID = tinv.Vch_code INNER JOIN  tacc ON tinv.VchType = tacc.Vch_Type LEFT OUTER JOIN  tLedConDis_Trn ON tinv.LedConDisId = tLedConDis_Trn.LedConDis_Id WHERE     (ItemCode = " & ItemCode & ") and  (tinv.Cancelled <> 1) AND (tinv.Vch_Date <= '" & dtVoucherDate.ToString("dd-MMM-yyyy") & "') ORDER BY belmeVelTrn_Stock.vch_num DESC ")
    End Function
    Private Function GetPriceListRateUsingPriceLevel() As Boolean
        Dim _Rate As New DataTable
        _Rate = GetApplicablePriceList()
        ' A nonzero row count converts to True. Only the first row is used, which is the mapping
        ' with the latest ApplicableFrom on or before the voucher date, and it counts only when
        ' both the selling rate and the selling discount are non-null.
        If _Rate.Rows.Count Then
            If Not IsDBNull(_Rate.Rows(0)("sellingrate")) AndAlso Not IsDBNull(_Rate.Rows(0)("sellingdiscount")) Then
                Rate = _Rate.Rows(0)("sellingrate")
                Discount = _Rate.Rows(0)("sellingdiscount")
                Return True
            End If
        End If
        Return False
    End Function
    Private Function GetApplicablePriceList() As DataTable
        Dim sSQL As String
        sSQL = ""
        sSQL &= "SELECT distinct top 1 tPriceListMapping.PriceListMappingCode, tPriceListMapping.PriceLevelCode, tPriceListMapping.PriceListCode," & Environment.NewLine
        sSQL &= "tPriceListMapping.ApplicableFrom, tPriceList_Trn.sellingrate, tPriceList_Trn.sellingdiscount" & Environment.NewLine
        sSQL &= "FROM tPriceListMapping INNER JOIN" & Environment.NewLine
        sSQL &= "tPriceList_Trn ON tPriceListMapping.PriceListCode = tPriceList_Trn.pricelistcode" & Environment.NewLine
        sSQL &= "WHERE tPriceListMapping.Inactive <> 1 and "
        sSQL &= "tPriceList_Trn.Itemcode = " & ItemCode & "" & Environment.NewLine
        sSQL &= " AND  tPriceList_Trn.uomcode=" & dQty & Environment.NewLine
        sSQL &= " and tPriceListMapping.applicablefrom<='" & dtVoucherDate.ToString("dd-MMM-yyyy") & "' order by tPriceListMapping.applicablefrom desc" & Environment.NewLine
        Select Case Select_Datatable_SQL(sSQL)
            Case Nothing
            Case Else
                For iRow As Integer = 0 To _Data.DataTable.Rows.Count - 1
                    checkDayExistInPriceList(_Data.DataTable.Rows(iRow)("pricelistmappingcode"))
                Next
        End Select
        Return _Data.DataTable
    End Function
    Private Function checkDayExistInPriceList(ByVal days As Byte) As Boolean
        Return True
    End Function
#End Region
End Class
