Imports BELMEVEL.Reports.Collection

''' <summary>
''' Options and DisplayOptions are the same field, so setting either one changes both.
''' </summary>
<Serializable()> Public Class LetterOfCreditData
    Implements IReportData

    Private Data As LetterOfCredit.Data
    Public DisplayOptions As ParamLetterOfCredit

    ''' <summary>
    ''' The letter of credit of the options (LCId; the first one kept when it is 0) as the LC screen
    ''' saved it in tblLCMaster: its name and one Row with its details.
    ''' </summary>
    Public Function GetData() As Object Implements IReportData.GetData
        Data = New LetterOfCredit.Data With {.Rows = New LetterOfCredit.RowCollection}
        PutLCData()
        Return Data
    End Function

    Public Property Options() As Object Implements IReportData.Options
        Get
            Return Me.DisplayOptions
        End Get
        Set(ByVal Value As Object)
            Me.DisplayOptions = Value
        End Set
    End Property

    ''' <summary>
    ''' The LC's row of tblLCMaster into Data (its name, currency and rate, goods received, invoices, bill of entry and shipping details).
    ''' </summary>
    Private Sub PutLCData()
        Dim dt As DataTable = New DBMisc().GetDataTableSQL("SELECT * FROM tblLCMaster WHERE iLCMasterId = @p0 OR (@p0 = 0 AND iLCMasterId = (SELECT MIN(iLCMasterId) FROM tblLCMaster))", DisplayOptions.LCId)
        If dt.Rows.Count = 0 Then Return
        Dim r As DataRow = dt.Rows(0)
        Dim n As Func(Of String, Decimal) = Function(c) CheckNullDecimal(r(c))
        Dim s As Func(Of String, String) = Function(c) CheckNullString(r(c))
        Data.LCName = s("LCName")
        Data.Rows.Add(New LetterOfCredit.Row With {.Currency = s("CurrencyName"), .CurrencyRate = n("CurrencyRate"), .GoodsReceivedQty = n("GoodReceivedQty"),
            .CommInvoiceNo = s("CommercialInvNo"), .CommInvoiceQty = n("CommInvoiceQty"), .CommInvoiceValue = n("CommInvoiceValue"), .CustomInvoiceValue = n("CustomInvoiceValue"),
            .BillOfEntryNo = s("BillOfEntryNo"), .PortOfLoading = s("PortOfLoading"), .CfCompany = s("CFCompany"), .VesselName = s("VesselName"), .VoyageNo = s("VoyageNo")})
    End Sub
End Class
