' Declares manufacturing keys under BELMEVEL.WID.Reports in two classes, ManufacturingProcess for
' order-level entries and ManufacturingJournal for journal-based ones; the Imports line lets this
' file name members of BELMEVEL.WID without that prefix.
Imports BELMEVEL.WID
Namespace WID.Reports
Public Class ManufacturingProcess
    ''' <summary>
    ''' The first three values differ only in their second character, so an edit to one must keep it
    ''' apart from the others.
    ''' </summary>
    Public Const OrderComparisionvarience As String = "{5725EEED-4D44-4b36-8171-8904A9594A8F}"
    Public Const OrderComparision As String = "{5625EEED-4D44-4b36-8171-8904A9594A8F}"
    Public Const OrderDetail As String = "{5525EEED-4D44-4b36-8171-8904A9594A8F}"
    Public Const OrderStatus As String = "{C86A15E5-7059-4be3-831F-03C105C20F7B}"
    Public Const OrderWiseCosting As String = "{4DCB3030-1BB3-44e3-81E1-E005AA5CFA42}"
End Class

Public Class ManufacturingJournal

    'Manufacturing journal voucher - variance costing
    Public Const VarianceCosting As String = "{93FDA24D-85F2-41d3-B0D6-7FFD42055A3B}"

    'Manufacturing journal reorder
    Public Const Reorder As String = "{85C97240-20E8-48ef-B6EB-E9767DD842F5}"

    'Manufacturing journal comparison
    Public Const Comparission As String = "{0571F8AA-7A98-40c4-8FBD-9CF1A00A7509}"
End Class
End Namespace
