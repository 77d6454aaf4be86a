' Holds a shared log4net logger and, under VoucherType, the voucher types' abbreviations as string
' constants. Some abbreviations are shared: Journal and Tds_Journal are both "Jrnl", Payment and
' Tds_Payment "Pymt", Quotation and Sales_Quotation "Quotation", Manufacturing_Journal and
' Stock_Journal "Stk Jrnl". An abbreviation alone therefore cannot tell those types apart.
Imports log4net
Imports log4net.Config
Imports System.Runtime.InteropServices
Imports System.Security.Permissions
Imports Microsoft.Win32
Imports System.Windows.Forms
Imports Xheo.Licensing

Public Class LogManager
    ''' <summary>
    ''' Shared by all code and stays Nothing until something assigns it.
    ''' </summary>
    Public Shared Log As log4net.ILog
End Class

Namespace VoucherType
Public Class Abbr
    Public Const Contra As String = "Ctra"
    Public Const Credit_Note As String = "C/Note"
    Public Const Debit_Note As String = "D/Note"
    Public Const Delivery_Note As String = "Dely Note"
    Public Const Indent As String = "Indent"

    Public Const Journal As String = "Jrnl"
    Public Const Memorandum As String = "Memo"
    Public Const Manufacturing_Journal As String = "Stk Jrnl"
    Public Const Mfg_Plan As String = "Mfg Plan"
    Public Const Payment As String = "Pymt"

    Public Const Physical_Stock As String = "Phy Stk" ' did not change because physical voucher type should not appear in payroll . 
    Public Const Purchase As String = "Purc"
    Public Const Purchase_Order As String = "Purc Order"
    Public Const Purchase_Quotation As String = "Purc Quot"
    Public Const Quotation As String = "Quotation"
    Public Const Receipt As String = "Rcpt"
    Public Const Receipt_Note As String = "Rcpt Note"

    Public Const Rejections_In As String = "Rej In"
    Public Const Rejections_Out As String = "Rej Out"
    Public Const Reversing_Journal As String = "Rev Jrnl"
    Public Const Sales As String = "Sale"
    Public Const Sales_Quotation As String = "Quotation"
    Public Const Sales_Order As String = "Sales Order"
    Public Const Sales_Plan As String = "Sales Plan"
    Public Const Stock_Journal As String = "Stk Jrnl"
    Public Const Tds_Journal As String = "Jrnl"
    Public Const Tds_Payment As String = "Pymt"
End Class
End Namespace
