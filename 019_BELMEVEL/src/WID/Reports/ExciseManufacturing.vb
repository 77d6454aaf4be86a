Namespace WID.Reports
''' <summary>
''' Excise reports for manufacturing units. Many values here share one tail and differ only in their
''' first character. A value edited by hand can easily become another member's key, so copy values
''' whole.
''' </summary>
Public Class ExciseManufacturing
    'Captive consumption
    Public Const AnnexureVLabourJobparty As String = "{n5765be8-8938-4b18-9b1a-7f5de1041533}"

    Public Const AnnexureIVLabourJobself As String = "{v5765be8-8938-4b18-9b1a-7f5de1041533}"
    Public Const DailyProductionReport As String = "{z5765be8-8938-4b18-9b1a-7f5de1041533}"

    Public Const StockLedgerForCaptiveUse As String = "{s5765be8-8938-4b18-9b1a-7f5de1041533}"

    Public Const ERI_Letter As String = "{e5765be8-8938-4b18-9b1a-7f5de1041533}"

    Public Const CT3_Register As String = "{c5765be8-8938-4b18-9b1a-7f5de1041533}"

    Public Const Annexure22ForCaptiveUse As String = "{t5765be8-8938-4b18-9b1a-7f5de1041533}"
    Public Const Duty_Payable_To_Central_Excise As String = "{m5765be8-8938-4b18-9b1a-7f5de1041533}"
    Public Const Duty_Payable_Report As String = "{y5765be8-8938-4b18-9b1a-7f5de1041533}"
    Public Const Duty_Recivable_Report As String = "{l5765be8-8938-4b18-9b1a-7f5de1041533}"
    Public Const Personal_Ledger_Account As String = "{x5765be8-8938-4b18-9b1a-7f5de1041533}"

    'Excise Form RG I on one go/one voucher basis for which form is filled
    Public Const RG_I As String = "{p5765be8-8938-4b18-9b1a-7f5de1041533}"
    'Excise RG23 Part II cumulative
    Public Const RG23_A_PartII As String = "{d5765be8-8938-4b18-9b1a-7f5de1041533}"
    'RG23A manual interface
    Public Const RG23_A_PartI As String = "{9ddd2e3b-ebb7-489c-93c1-807790d47512}"
    'RG23C manual interface
    Public Const RG23_C_PartI As String = "{64970b0d-548c-4c88-903a-fa44df99f4c9}"
    Public Const RG23_C_PartII As String = "{ac2a76d7-13cf-4880-8125-330560b37593}"
    'RG-23A interface (Part 1)
    Public Const Cenvat_Role_Input As String = "{8e661d54-922c-4f8b-a3bb-0ae92ebe038c}"
    'RG-23A interface (Part 2, capital goods)
    Public Const Cenvat_Role_Capital As String = "{20163253-58d5-487d-ab0e-2ea9f3071f63}"
    'Cenvat rule shifting from excise journal for capital goods to input goods
    Public Const Capital_Goods__Rule_Abstract As String = "{00749d06-c2bd-4da2-ac1d-24226e7c6f7c}"
    ''' <summary>
    ''' Input-goods counterpart of the capital-goods abstract above. The two keep separate values.
    ''' </summary>
    Public Const Input_Goods__Rule_Abstract As String = "{8a0cc0b5-b272-4e9c-99b8-9fa353130f36}"
    'Central Excise Form RT5
    Public Const Form_RT_5 As String = "{e2296acb-13a3-49f0-8272-842f30a80852}"
    'Excise TR6 challan
    Public Const TR6_Challan As String = "{f6e216d7-3bba-404c-aebc-d5c7f9f4cd6f}"
End Class
End Namespace
