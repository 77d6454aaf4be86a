' Gathers shared declarations for voucher handling: a class that bundles a voucher with a
' foreign-exchange currency ID and two currency strings, enumerations for query kinds and voucher
' sort order, and string constants for reference types. Nothing here is a method, so there is no
' call order; the module's public field is global state that any code in the project can read or
' write.
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports SLPrinting
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.DateAndTime
Imports Microsoft.VisualBasic.Compatibility
Imports System.Data.SqlClient
Public Class ParamCurrency
    Public voucher As BELMEVEL.IVoucher
    Public ForExCurrencyID As Integer
    ''' <summary>
    ''' A single As clause gives both variables the String type.
    ''' </summary>
    Public curCombo1, curCombo2 As String
End Class

Public Module General2
#Region "Class CommonQuery"

    Public Enum CommonQuery
        LedgerQuery
        StockItemQuery
        GodownQuery
    End Enum
#End Region

    Public WhichVoucherTypeID As Integer


    ''' <summary>
    ''' Values step by 10 from 10 to 230, so sorting by the numeric value keeps the listed order of
    ''' voucher types.
    ''' </summary>
    Public Enum SortPosition
        Contra = 10
        Payment = 20
        Receipt = 30
        Journal = 40
        Credit_Note = 50
        Debit_Note = 60
        Sales = 70
        Purchase = 80
        Delivery_Note = 90
        RECEIPT_NOTE = 100
        REJECTIONS_out = 110
        REJECTIONS_IN = 120
        PHYSICAL_STOCK = 130
        Stock_Journal = 140
        MEMORANDUM = 150
        REVERSING_JOURNAL = 160
        Sales_Order = 170
        Purchase_Order = 180
        MFG_PLAN = 190
        SALES_PLAN = 200
        QUOTATION = 210
        INDENT = 220
        PURCHASE_QUOTATION = 230
    End Enum

    Public Class RefType
        Public Const OnAccount As String = "On Account"
        Public Const Advance As String = "Advance"
        Public Const NewRef As String = "New Ref"
        Public Const AgstRef As String = "Agst Ref"
        Public Const TDS As String = "TDS"
    End Class

    Private IsVoucherMode As Boolean
End Module
