' Value structures that bundle inventory, batch and voucher references for detail dialogs.
' Assigning one copies its fields, so both copies then point at the same allocation and voucher
' objects.
Option Explicit On

Imports System.Windows.Forms
Public Structure ParamAdditionalCost
    Dim IA As DRADEREL.InventoryAllocation, BA As DRADEREL.BatchAllocation
End Structure

Public Structure ParamBatchDetails
    Dim BA As DRADEREL.BatchAllocation
End Structure

Public Structure ParamSerialNo
    Dim VoucherTypeAbbr As String
    Dim bIsMfgJrnl As Boolean
    Dim IsAutoFill As Boolean
    Dim IA As DRADEREL.InventoryAllocation
    Dim voucher As DRADEREL.Voucher
    Dim BA As DRADEREL.BatchAllocation
End Structure
