' Plain data holders that group the values one step of invoice handling works with (party details,
' POS address, payment and units) into a single object, with public fields and one property but no
' logic or checks.
Imports Landevel.UI
Imports Microsoft.PointOfService
#Region "Parameter Classes"

Public Class ParamPartyDetails
    Public IsAutoFill As Boolean
    Public IsInGrid As Boolean
    Public IsFirstTime As Boolean
    Public IsFillFromCombo As Boolean
    Public OldPartyLedgerId As Integer
    Public IsFromMemorize As Boolean
    Public Invoice As DRADEREL.InvoiceVoucher
    Private mPlaceofReceiptByShipperTextValue As XpComboBox
    ''' <summary>
    ''' Passes the value straight through to the private field with no checks, so Nothing is stored
    ''' as is.
    ''' </summary>
    Public Property PlaceofReceiptByShipperTextValue() As XpComboBox
        Get
            Return mPlaceofReceiptByShipperTextValue
        End Get
        Set(ByVal value As XpComboBox)
            mPlaceofReceiptByShipperTextValue = value
        End Set
    End Property
End Class
Public Class ParamPOSAddress

    Public Invoice As DRADEREL.InvoiceVoucher
End Class
Public Class ParamPOSPayment
    Public TotalAmount As Decimal
    Public Invoice As DRADEREL.InvoiceVoucher
    ''' <summary>
    ''' Stays Nothing until a caller assigns a list, whereas oDRADERELDataContract below is created
    ''' with each instance.
    ''' </summary>
    Public msrs As List(Of Msr)
    ''' <summary>The invoice's payment data: its date and the tender postings merged into it.</summary>
    Public oDRADERELDataContract As New DRADERELDataContract
    ''' <summary>Pending cash, credit card and bank postings of the tender rows.</summary>
    Public oCashAccountingAllocation As DRADEREL.AccountingAllocation
    Public oCreditCardAccountingAllocation As DRADEREL.AccountingAllocation
    Public oBankAccountingAllocation As DRADEREL.AccountingAllocation
End Class
Public Class ParamUnits
    Public IA As DRADEREL.InventoryAllocation
End Class
#End Region
