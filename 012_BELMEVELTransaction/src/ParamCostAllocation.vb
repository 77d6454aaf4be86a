''' <summary>
''' Value-type bundle of cost-allocation inputs. Assigning it copies the amount, flag and
''' abbreviation, while Voucher and AA still refer to the same objects.
''' </summary>
Public Structure ParamCostAllocation
    Private mVoucherTypeAbbr As String
    Public Property VoucherTypeAbbr() As String
        Get
            Return mVoucherTypeAbbr
        End Get
        Set(ByVal Value As String)
            mVoucherTypeAbbr = Value
        End Set
    End Property
    Public CostAllocationAmount As Decimal
    Public DrCrFlag As String
    Public Voucher As IVoucher
    Public AA As DRADEREL.AccountingAllocation
End Structure
