' Shared module with two numbered enums, one for account groups and one for voucher types, and
' lookup helpers keyed by a master item GUID or a numeric ID. ShowPopup has an empty body, and
' every function returns Nothing. The Boolean checks therefore yield False, while the stream and
' table lookups yield Nothing. The members share no state and need no call order.
Option Explicit On

Imports System.Data.OleDb
Imports System.IO
Imports BELMEVEL
Imports TPPIAPI
Imports BELMEVELMasterIAPI
Imports System.Data
Public Module General1
    ''' <summary>
    ''' Empty body, so neither title nor message is shown anywhere.
    ''' </summary>
    Public Sub ShowPopup(ByVal sTitle As String, ByVal sMessage As String)

    End Sub

    ''' <summary>
    ''' Returns Nothing whatever resource name is passed.
    ''' </summary>
    Public Function LoadXMLStream(ByVal res As String) As Stream
        Return Nothing
    End Function

    ''' <summary>
    ''' Values step by 10 from Capital_Account = 10 up to Indirect_Expenses = 280, leaving gaps
    ''' between neighbours.
    ''' </summary>
    Public Enum GroupPositionIndex
        Capital_Account = 10
        Loans_Liability = 20
        Current_Liabilities = 30
        Fixed_Assets = 40
        Investments = 50
        Current_Assets = 60
        Branch_Divisions = 70
        Misc_Expenses_Asset = 80
        Suspense_Ac = 90
        Reserves_Surplus = 100
        Bank_OD_Ac = 110
        Secured_Loans = 120
        Unsecured_Loans = 130
        Duties_Taxes = 140
        Provisions = 150
        Sundry_Creditors = 160
        Stock_in_hand = 170
        Deposits_Asset = 180
        Loans_Advances_Asset = 190
        Sundry_Debtors = 200
        Cash_in_hand = 210
        Bank_Accounts = 220
        Sales_Accounts = 230
        Purchase_Accounts = 240
        Direct_Incomes = 250
        Direct_Expenses = 260
        Indirect_Incomes = 270
        Indirect_Expenses = 280
    End Enum


    ''' <summary>
    ''' Return Nothing in a Boolean function gives False, so every GUID reads as not generated.
    ''' </summary>
    Public Function AlreadyGenerated(ByVal MasterItemGUID As String) As Boolean
        Return Nothing
    End Function
    ''' <summary>
    ''' Both DataExist overloads return False, for any GUID and for any ID, including zero or
    ''' negative ones.
    ''' </summary>
    Public Function DataExist(ByVal MasterItemGUID As String) As Boolean
        Return Nothing
    End Function
    Public Function DataExist(ByVal ID As Integer) As Boolean
        Return Nothing
    End Function
    ''' <summary>
    ''' Returns Nothing rather than an empty table, so a caller reading Rows must check for Nothing
    ''' first.
    ''' </summary>
    Public Function ChildStockItems(ByVal MasterItemGUID As String) As DataTable
        Return Nothing
    End Function
    ''' <summary>
    ''' Numbered consecutively from Contra = 1 to Manufacturing_Journal = 26, with no gaps.
    ''' </summary>
    Public Enum VouchTypeMaster
        Contra = 1
        Credit_Note = 2
        Debit_Note = 3
        Delivery_Note = 4
        Indent = 5
        Journal = 6
        Memorandum = 7
        Mfg_Plan = 8
        Payment = 9
        Physical_Stock = 10
        Purchase = 11
        Purchase_Order = 12
        Purchase_Quotation = 13
        Quotation = 14
        Receipt = 15
        Receipt_Note = 16
        Rejections_In = 17
        Rejections_Out = 18
        Reversing_Journal = 19
        Sales = 20
        Sales_Order = 21
        Sales_Plan = 22
        Stock_Journal = 23
        TDS_Journal = 24
        TDS_Payment = 25
        Manufacturing_Journal = 26
    End Enum

End Module
