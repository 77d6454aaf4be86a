' Builds the voucher-level depreciation table for one ledger from a ParamVoucherDetails. GetData
' first looks up the ledger's depreciation rate. Only when that rate is positive does it pick the
' bill-wise or the plain queries, appending deduction rows after addition rows. The chosen
' collection goes to MakeDataTable.GetDataTable; it is Nothing when the rate is zero, negative or
' unreadable.
Imports Reports.Data

Imports BELMEVEL.Reports.Collection.Depreciation

<Serializable()> _
Public Class DepreciationVoucherData
    Implements IReportData

    Public DisplayOptions As ParamVoucherDetails

#Region "GetData"
    Function GetData() As Object Implements IReportData.GetData

        Dim dt As DataTable
        Dim OutRows As VoucherDetailRowCollection = Nothing

        Dim DepRates As Decimal = GetDepreciationRate()
        If DepRates > 0 Then
            IsBillWiseOn()

            If IsBillWiseOn() = True Then
                OutRows = GetDepreciationAdditionDetailsForBillWise()
                OutRows.AddRange(GetDepreciationDeductionDetailsForBillWise())

            Else
                ' The plain queries serve ledgers whose non-bill-allocated count is higher, and
                ' also ledgers whose count lookup failed.
                OutRows = GetDepreciationAdditionDetails()
                OutRows.AddRange(GetDepreciationDeductionDetails())
            End If



        End If
        Return MakeDataTable.GetDataTable(OutRows, dt)
    End Function

    ''' <summary>
    ''' Any exception is caught, and the function then ends without Return. It therefore yields
    ''' Decimal's default of 0, so GetData gathers no rows for that ledger.
    ''' </summary>
    Private Function GetDepreciationRate() As Decimal
        Try
            Return DatabaseLayer.DBLedger.GetRate(DisplayOptions.LedgerID)

        Catch

        End Try
    End Function

    ''' <summary>
    ''' Chooses bill-wise when the bill-allocated count is at least the non-bill-allocated count: 4
    ''' against 4 or 5 against 2 gives True, and 1 against 3 gives False. Val reads an empty or
    ''' non-numeric string as 0. On an exception the function ends without Return and so gives
    ''' False, the Boolean default.
    ''' </summary>
    Private Function IsBillWiseOn() As Boolean
        Try
            Dim StrAddBillallocation As String = DatabaseLayer.DBVoucherLedgerInfo.GetBillAllocDepreciationLedgerCount(DisplayOptions.LedgerID)
            Dim StrAddNonBillallocation As String = DatabaseLayer.DBVoucherLedgerInfo.GetNonBillAllocDepreciationLedgerCount(DisplayOptions.LedgerID)

            If Val(StrAddBillallocation) >= Val(StrAddNonBillallocation) Then
                Return True
            Else
                Return False
            End If


        Catch
        End Try
    End Function

    Private Function GetDepreciationAdditionDetails() As VoucherDetailRowCollection
        Return FactoryDepreciation.GetVoucherRowsAddition(DisplayOptions.LedgerID)

    End Function

    Private Function GetDepreciationDeductionDetails() As VoucherDetailRowCollection
        Return FactoryDepreciation.GetVoucherRowsDeduction(DisplayOptions.LedgerID)

    End Function

    Private Function GetDepreciationAdditionDetailsForBillWise() As VoucherDetailRowCollection
        Return FactoryDepreciation.GetVoucherRowsAdditionForBillWise(DisplayOptions.LedgerID)

    End Function

    Private Function GetDepreciationDeductionDetailsForBillWise() As VoucherDetailRowCollection
        Return FactoryDepreciation.GetVoucherRowsDeductionForBillWise(DisplayOptions.LedgerID)

    End Function
#End Region

#Region "Get Set Options"
    Public Property Options() As Object Implements IReportData.Options
        Get
            Return Me.DisplayOptions
        End Get
        Set(ByVal Value As Object)
            Me.DisplayOptions = CType(Value, ParamVoucherDetails)
        End Set
    End Property

#End Region
End Class
